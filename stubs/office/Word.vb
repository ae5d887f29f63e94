' Stand-in for Word, for running the program without Office.
Namespace Microsoft.Office.Interop.Word

    Public Enum WdAlertLevel
        wdAlertsNone = 0
    End Enum

    Public Enum WdHeaderFooterIndex
        wdHeaderFooterPrimary = 1
    End Enum

    Public Enum WdRelativeHorizontalPosition
        wdRelativeHorizontalPositionMargin = 0
    End Enum

    Public Enum WdRelativeVerticalPosition
        wdRelativeVerticalPositionMargin = 0
    End Enum

    Public Enum WdShapePosition
        wdShapeCenter = -999995
    End Enum

    Public Enum WdTableDirection
        wdTableDirectionRtl = 0
        wdTableDirectionLtr = 1
    End Enum

    Public Enum WdLineStyle
        wdLineStyleSingle = 1
        wdLineStyleDouble = 7
    End Enum

    Public Enum WdLineWidth
        wdLineWidth300pt = 24
    End Enum

    Public Enum WdColor
        wdColorRed = 255
    End Enum

    Public Enum WdCellVerticalAlignment
        wdCellAlignVerticalCenter = 1
    End Enum

    <ProgId("Word.Application")>
    Public Class Application
        Public Property Visible As Boolean
        ' -1: all alerts shown.
        Public Property DisplayAlerts As Integer = -1
        Public ReadOnly Property Documents As New Documents

        ''' <summary>The document added last.</summary>
        Public ReadOnly Property ActiveDocument As Document
            Get
                Return Documents(Documents.Count)
            End Get
        End Property

        Public ReadOnly Property Selection As Selection
            Get
                ' Each call gives a new Selection, yet all of them share the document's single
                ' SelectionRange, which never moves; in Word the selection follows what is
                ' selected in the active window.
                Return New Selection(ActiveDocument)
            End Get
        End Property

        ''' <summary>
        ''' SaveChanges is ignored and nothing is saved or asked for; in Word, Quit saves, discards
        ''' or prompts according to SaveChanges.
        ''' </summary>
        Public Sub Quit(Optional SaveChanges As Object = Nothing)
            Documents.L.Clear()
            Visible = False
        End Sub
    End Class

    Public Class Documents
        Inherits OfficeList(Of Document)

        ''' <summary>
        ''' Template is ignored, so every new document is the same empty one; Word builds the new
        ''' document from the given template.
        ''' </summary>
        Public Function Add(Optional Template As Object = Nothing) As Document
            Dim d As New Document
            L.Add(d)
            Return d
        End Function
    End Class

    ''' <summary>A new document: one section, one empty paragraph, no tables.</summary>
    Public Class Document
        Public ReadOnly Property PageSetup As New PageSetup
        Public ReadOnly Property Sections As New OfficeList(Of Section)
        Public ReadOnly Property Paragraphs As New OfficeList(Of Paragraph)
        Public ReadOnly Property Tables As New Tables
        Public ReadOnly Property Comments As New Comments
        Friend ReadOnly SelectionRange As New Range

        Friend Sub New()
            Sections.L.Add(New Section)
            Paragraphs.L.Add(New Paragraph)
        End Sub
    End Class

    Public Class Selection
        Private ReadOnly Doc As Document

        Friend Sub New(doc As Document)
            Me.Doc = doc
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return Doc.SelectionRange
            End Get
        End Property

        Public ReadOnly Property Comments As Comments
            Get
                Return Doc.Comments
            End Get
        End Property
    End Class

    Public Class Range
        Public Property Text As String = ""
    End Class

    Public Class Comments
        Inherits OfficeList(Of Comment)

        Public Function Add(Range As Range, Optional Text As Object = Nothing) As Comment
            Dim c As New Comment With {.Scope = Range}
            c.Range.Text = CStr(Text)
            L.Add(c)
            Return c
        End Function
    End Class

    Public Class Comment
        Public Property Scope As Range
        Public ReadOnly Property Range As New Range
    End Class

    ''' <summary>Sizes in points, Word's defaults.</summary>
    Public Class PageSetup
        Public Property TopMargin As Single = 72
        Public Property BottomMargin As Single = 72
        Public Property LeftMargin As Single = 72
        Public Property RightMargin As Single = 72
        Public Property Gutter As Single
        Public Property FooterDistance As Single = 36
    End Class

    Public Class Section
        Public ReadOnly Property Borders As New Borders
        Public ReadOnly Property Headers As New OfficeList(Of HeaderFooter)
        Public ReadOnly Property Footers As New OfficeList(Of HeaderFooter)

        Friend Sub New()
            ' Primary, first page and even pages.
            For i = 1 To 3
                Headers.L.Add(New HeaderFooter)
                Footers.L.Add(New HeaderFooter)
            Next
        End Sub
    End Class

    Public Class HeaderFooter
        Public ReadOnly Property Range As New Range
        Public ReadOnly Property Shapes As New Shapes
    End Class

    Public Class Shapes
        Inherits OfficeList(Of Shape)

        ''' <summary>
        ''' Only Left and Top are kept: the preset, text, font, size, bold, italic and anchor are
        ''' dropped, whereas Word draws WordArt with that text and font.
        ''' </summary>
        Public Function AddTextEffect(PresetTextEffect As Object, Text As String, FontName As String, FontSize As Single,
                                      FontBold As Object, FontItalic As Object, Left As Single, Top As Single,
                                      Optional Anchor As Object = Nothing) As Shape
            Dim s As New Shape With {.Left = Left, .Top = Top}
            L.Add(s)
            Return s
        End Function
    End Class

    Public Class Shape
        Public ReadOnly Property Fill As New FillFormat
        Public ReadOnly Property Line As New LineFormat
        Public Property Rotation As Single
        Public Property RelativeHorizontalPosition As WdRelativeHorizontalPosition
        Public Property RelativeVerticalPosition As WdRelativeVerticalPosition
        Public Property Left As Single
        Public Property Top As Single
    End Class

    Public Class FillFormat
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
        Public ReadOnly Property ForeColor As New ColorFormat

        ''' <summary>One colour: the fill keeps no other kind here.</summary>
        Public Sub Solid()
        End Sub
    End Class

    Public Class ColorFormat
        Public Property RGB As Integer
    End Class

    Public Class LineFormat
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
    End Class

    Public Class Borders
        Public Property InsideLineStyle As WdLineStyle
        Public Property OutsideLineStyle As WdLineStyle
        Public Property OutsideLineWidth As WdLineWidth
        Public Property InsideColor As WdColor
        Public Property OutsideColor As WdColor
        Public Property Shadow As Boolean
    End Class

    ''' <summary>Sizes in points; 12 is single spacing.</summary>
    Public Class Paragraph
        Public Property LineSpacing As Single = 12
        Public Property FirstLineIndent As Single
        Public Property LeftIndent As Single
        Public Property RightIndent As Single
        Public ReadOnly Property Borders As New Borders
    End Class

    Public Class Tables
        Inherits OfficeList(Of Table)

        ''' <summary>
        ''' Range, DefaultTableBehavior and AutoFitBehavior are ignored and the document's text is
        ''' left as it was; Word inserts the table at Range.
        ''' </summary>
        Public Function Add(Range As Range, NumRows As Integer, NumColumns As Integer, Optional DefaultTableBehavior As Object = Nothing, Optional AutoFitBehavior As Object = Nothing) As Table
            Dim t As New Table
            For r = 1 To NumRows
                Dim row As New Row
                For c = 1 To NumColumns
                    row.Cells.L.Add(New Cell)
                Next
                t.Rows.L.Add(row)
            Next
            For c = 1 To NumColumns
                t.Columns.L.Add(New Column)
            Next
            L.Add(t)
            Return t
        End Function
    End Class

    Public Class Table
        Public Property TableDirection As WdTableDirection = WdTableDirection.wdTableDirectionLtr
        Public ReadOnly Property Borders As New Borders
        Public ReadOnly Property Rows As New OfficeList(Of Row)
        Public ReadOnly Property Columns As New OfficeList(Of Column)

        Public Function Cell(Row As Integer, Column As Integer) As Cell
            Return Rows(Row).Cells(Column)
        End Function
    End Class

    Public Class Row
        Public Property Height As Single
        Public ReadOnly Property Cells As New OfficeList(Of Cell)
    End Class

    Public Class Column
        Public Property Width As Single
    End Class

    Public Class Cell
        Public ReadOnly Property Range As New Range
        Public Property VerticalAlignment As Integer
    End Class

End Namespace
