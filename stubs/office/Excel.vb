' Stand-in for Excel, for running the program without Office.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignRight = -4152
    End Enum

    Public Enum XlVAlign
        xlVAlignCenter = -4108
    End Enum

    Public Enum XlUnderlineStyle
        xlUnderlineStyleSingle = 2
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        ''' <summary>Every Excel started in this process, as their windows would stand on the desktop.</summary>
        Public Shared ReadOnly Started As New List(Of Application)
        Public Property Visible As Boolean

        Public Sub New()
            Started.Add(Me)
        End Sub
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Version As String = "16.0"
        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>The sheets of the active workbook, the one added last.</summary>
        Public ReadOnly Property Sheets As OfficeList(Of Worksheet)
            Get
                Return Workbooks(Workbooks.Count).Worksheets
            End Get
        End Property

        Public Sub Quit()
            Workbooks.L.Clear()
            Visible = False
        End Sub
    End Class

    Public Class Workbooks
        Inherits OfficeList(Of Workbook)

        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Dim wb As New Workbook
            L.Add(wb)
            Return wb
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New OfficeList(Of Worksheet)

        Friend Sub New()
            Worksheets.L.Add(New Worksheet With {.Name = "Sheet1"})
        End Sub

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return Worksheets(1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public Property Name As String
        Public Property DisplayRightToLeft As Boolean
        Public ReadOnly Property PageSetup As New PageSetup
        Friend ReadOnly Store As New Dictionary(Of Long, Range)

        ''' <summary>One cell ("B2") or a block ("H5:H10").</summary>
        Public ReadOnly Property Range(Cell1 As Object) As Range
            Get
                ' Only A1-style addresses with at most one colon are read here; a range name or a
                ' comma list such as "A1,B2", which Excel accepts, makes Pos throw.
                Dim a = CStr(Cell1).Split(":"c)
                Dim p = Pos(a(0)), q = Pos(a(a.Length - 1))
                If a.Length = 1 Then Return Cell(p(0), p(1))
                Return New Range(Me, p(0), p(1), q(0), q(1))
            End Get
        End Property

        ''' <summary>All the cells; Cells(row, column) is one of them.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384)
            End Get
        End Property

        Friend Function Cell(r As Integer, c As Integer) As Range
            Dim k = r * 100000L + c
            If Not Store.ContainsKey(k) Then Store(k) = New Range(Me, r, c, r, c)
            Return Store(k)
        End Function

        ''' <summary>Row and column of an address such as "$B$12".</summary>
        Friend Shared Function Pos(a As String) As Integer()
            Dim s = a.Replace("$", "").Trim().ToUpperInvariant(), i = 0, c = 0
            While i < s.Length AndAlso Char.IsLetter(s(i))
                c = c * 26 + AscW(s(i)) - 64
                i += 1
            End While
            If c = 0 OrElse i = s.Length Then Throw New ArgumentException("Not a cell address: " & a)
            Return {Integer.Parse(s.Substring(i), CultureInfo.InvariantCulture), c}
        End Function
    End Class

    Public Class PageSetup
        Public Property OddAndEvenPagesHeaderFooter As Boolean
        Public Property DifferentFirstPageHeaderFooter As Boolean
        Public Property CenterHeader As String = ""
        Public Property LeftFooter As String = ""
        Public Property BlackAndWhite As Boolean
        Public Property PrintGridlines As Boolean
        Public Property PrintErrors As Integer
    End Class

    ''' <summary>
    ''' A cell or a block of cells. Each cell is kept as its own Range in the sheet; a block reads
    ''' its first cell and writes all of its cells.
    ''' </summary>
    Public Class Range
        Private ReadOnly Sheet As Worksheet, R1, C1, R2, C2 As Integer
        Private Raw As Object, Busy As Boolean
        ' Excel's defaults: general and bottom alignment, horizontal text.
        Private HAlign As Integer = 1, VAlign As Integer = -4107, Orient As Integer = -4128
        Private Merge, Wrap As Boolean
        Private ReadOnly F As New Font, I As New Interior, D As New DisplayFormat

        Friend Sub New(sheet As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.Sheet = sheet : Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
        End Sub

        Private ReadOnly Property First As Range
            Get
                Return Sheet.Cell(R1, C1)
            End Get
        End Property

        Private Iterator Function All() As IEnumerable(Of Range)
            For r = R1 To R2
                For c = C1 To C2
                    Yield Sheet.Cell(r, c)
                Next
            Next
        End Function

        Default Public ReadOnly Property Item(RowIndex As Object, ColumnIndex As Object) As Range
            Get
                Return Sheet.Cell(R1 + CInt(RowIndex) - 1, C1 + CInt(ColumnIndex) - 1)
            End Get
        End Property

        ''' <summary>What is entered: a text starting with "=" is a formula, a number text a number.</summary>
        Public Property Value As Object
            Get
                ' For a block this gives only the first cell's value, whereas Excel returns a
                ' two-dimensional array holding every cell of the block.
                Return First.Calc()
            End Get
            Set(v As Object)
                Dim d As Double
                If IsDBNull(v) Then
                    v = Nothing
                ElseIf TypeOf v Is String AndAlso Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                    v = d
                ElseIf v IsNot Nothing AndAlso Not TypeOf v Is String AndAlso Not TypeOf v Is Boolean AndAlso IsNumeric(v) Then
                    v = CDbl(v)
                End If
                For Each c In All()
                    c.Raw = v
                Next
            End Set
        End Property

        Public Property Formula As Object
            Get
                Dim v = First.Raw
                ' For a block this too reads only the first cell, where Excel returns an array of
                ' the formulas of all cells.
                Return If(TypeOf v Is Double, CDbl(v).ToString(CultureInfo.InvariantCulture), If(v, ""))
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property

        Public ReadOnly Property HasFormula As Boolean
            Get
                Return First.IsFormula()
            End Get
        End Property

        Public ReadOnly Property Text As String
            Get
                Return Show(First.Calc())
            End Get
        End Property

        Public Property HorizontalAlignment As Integer
            Get
                Return First.HAlign
            End Get
            Set(v As Integer)
                For Each c In All()
                    c.HAlign = v
                Next
            End Set
        End Property

        Public Property VerticalAlignment As Integer
            Get
                Return First.VAlign
            End Get
            Set(v As Integer)
                For Each c In All()
                    c.VAlign = v
                Next
            End Set
        End Property

        Public Property Orientation As Integer
            Get
                Return First.Orient
            End Get
            Set(v As Integer)
                For Each c In All()
                    c.Orient = v
                Next
            End Set
        End Property

        Public Property MergeCells As Boolean
            Get
                Return First.Merge
            End Get
            Set(v As Boolean)
                For Each c In All()
                    c.Merge = v
                Next
            End Set
        End Property

        Public Property WrapText As Boolean
            Get
                Return First.Wrap
            End Get
            Set(v As Boolean)
                For Each c In All()
                    c.Wrap = v
                Next
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return First.F
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return First.I
            End Get
        End Property

        Public ReadOnly Property DisplayFormat As DisplayFormat
            Get
                Return First.D
            End Get
        End Property

        ''' <summary>
        ''' Does nothing here; Excel moves the selection to these cells.
        ''' </summary>
        Public Sub [Select]()
        End Sub

        ''' <summary>Empties the cells of the block.</summary>
        Public Sub Delete()
            ' Only empties the cells, formats included. Excel's Range.Delete also shifts the cells
            ' below or to the right into the gap.
            For Each k In Sheet.Store.Keys.ToArray()
                Dim r = CInt(k \ 100000), c = CInt(k Mod 100000)
                If r >= R1 AndAlso r <= R2 AndAlso c >= C1 AndAlso c <= C2 Then Sheet.Store.Remove(k)
            Next
        End Sub

        Private Function IsFormula() As Boolean
            Return TypeOf Raw Is String AndAlso CStr(Raw).StartsWith("=")
        End Function

        ''' <summary>The cell's value; a formula that reaches back to its own cell ends in an error value.</summary>
        Friend Function Calc() As Object
            If Not IsFormula() Then Return Raw
            ' Errors come back as text such as "#REF!" or "#VALUE!". Through interop, Excel's
            ' Value gives an error value as an integer code instead.
            If Busy Then Return "#REF!"
            Busy = True
            Try
                Return New Formula(Sheet, CStr(Raw)).Run()
            Catch ex As Exception
                ' Any failure ends as "#VALUE!", an unknown function name included, where Excel
                ' shows #NAME? for a name it does not know.
                Return "#VALUE!"
            Finally
                Busy = False
            End Try
        End Function

        ''' <summary>A value as the cell shows it in the General format: up to 10 significant digits.</summary>
        Friend Shared Function Show(v As Object) As String
            If TypeOf v Is Boolean Then Return If(CBool(v), "TRUE", "FALSE")
            If TypeOf v Is Double Then Return CDbl(v).ToString("G10", CultureInfo.InvariantCulture)
            Return If(v Is Nothing, "", CStr(v))
        End Function

        Friend Iterator Function Values() As IEnumerable(Of Object)
            For Each c In All()
                Yield c.Calc()
            Next
        End Function
    End Class

    Public Class Font
        Public Property Bold As Boolean
        Public Property Underline As Integer = -4142
    End Class

    Public Class Interior
        Public Property Color As Integer = 16777215
    End Class

    Public Class DisplayFormat
        Public Property FormulaHidden As Boolean
    End Class

    ''' <summary>
    ''' Works out a formula: numbers, texts, cells and blocks of cells, + - * / ^ &amp; and
    ''' comparisons, and the functions SUM MAX ROUND SQRT COUNTIF LEFT MID IF MOD PI POWER NOW.
    ''' </summary>
    Friend Class Formula
        Private ReadOnly Sheet As Worksheet, S As String
        Private P As Integer = 1

        Friend Sub New(sheet As Worksheet, s As String)
            Me.Sheet = sheet : Me.S = s
        End Sub

        Friend Function Run() As Object
            Dim v = Compare()
            If P < S.Length Then Throw New FormatException(S)
            Return If(TypeOf v Is List(Of Object), CType(v, List(Of Object))(0), v)
        End Function

        Private Function Eat(t As String) As Boolean
            While P < S.Length AndAlso S(P) = " "c
                P += 1
            End While
            If String.Compare(S, P, t, 0, t.Length, StringComparison.OrdinalIgnoreCase) <> 0 Then Return False
            P += t.Length
            Return True
        End Function

        Private Function Compare() As Object
            Dim a = Join()
            For Each op In {"<>", "<=", ">=", "=", "<", ">"}
                If Eat(op) Then Return Test(a, op, Join())
            Next
            Return a
        End Function

        Private Function Join() As Object
            Dim a = Sum()
            While Eat("&")
                a = Range.Show(a) & Range.Show(Sum())
            End While
            Return a
        End Function

        Private Function Sum() As Object
            Dim a = Product()
            Do
                If Eat("+") Then
                    a = Num(a) + Num(Product())
                ElseIf Eat("-") Then
                    a = Num(a) - Num(Product())
                Else
                    Return a
                End If
            Loop
        End Function

        Private Function Product() As Object
            Dim a = Power()
            Do
                If Eat("*") Then
                    a = Num(a) * Num(Power())
                ElseIf Eat("/") Then
                    ' Dividing by zero gives infinity or NaN here, not Excel's #DIV/0! error.
                    a = Num(a) / Num(Power())
                Else
                    Return a
                End If
            Loop
        End Function

        Private Function Power() As Object
            Dim a = Unary()
            While Eat("^")
                a = Num(a) ^ Num(Unary())
            End While
            Return a
        End Function

        Private Function Unary() As Object
            If Eat("-") Then Return -Num(Unary())
            If Eat("+") Then Return Unary()
            Return Atom()
        End Function

        Private Function Atom() As Object
            If Eat("(") Then
                Dim v = Compare()
                If Not Eat(")") Then Throw New FormatException(S)
                Return v
            End If
            If Eat("""") Then
                Dim t = ""
                Do
                    Dim k = S.IndexOf(""""c, P)
                    t &= S.Substring(P, k - P)
                    P = k + 1
                    If Not Eat("""") Then Return t
                    t &= """"
                Loop
            End If
            Dim st = P
            While P < S.Length AndAlso (Char.IsLetterOrDigit(S(P)) OrElse S(P) = "."c OrElse S(P) = "$"c)
                P += 1
            End While
            Dim w = S.Substring(st, P - st).ToUpperInvariant()
            Dim d As Double
            If Double.TryParse(w, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
            If w = "TRUE" OrElse w = "FALSE" Then Return w = "TRUE"
            If Eat("(") Then Return Calls(w)
            Dim a = Worksheet.Pos(w), b = a
            If Eat(":") Then
                st = P
                While P < S.Length AndAlso (Char.IsLetterOrDigit(S(P)) OrElse S(P) = "$"c)
                    P += 1
                End While
                b = Worksheet.Pos(S.Substring(st, P - st))
                Return New Range(Sheet, a(0), a(1), b(0), b(1)).Values().ToList()
            End If
            Return Sheet.Cell(a(0), a(1)).Calc()
        End Function

        Private Function Calls(name As String) As Object
            Dim a As New List(Of Object)
            If Not Eat(")") Then
                Do
                    a.Add(Compare())
                Loop While Eat(",")
                If Not Eat(")") Then Throw New FormatException(S)
            End If
            Dim nums = a.SelectMany(Function(x) If(TypeOf x Is List(Of Object), CType(x, IEnumerable(Of Object)), New Object() {x})).OfType(Of Double)()
            Select Case name
                Case "SUM" : Return nums.Sum()
                Case "MAX" : Return If(nums.Any(), nums.Max(), 0.0)
                Case "ROUND" : Return CDbl(Math.Round(CDec(Num(a(0))), CInt(Num(a(1))), MidpointRounding.AwayFromZero))
                Case "SQRT" : Return Math.Sqrt(Num(a(0)))
                Case "POWER" : Return Num(a(0)) ^ Num(a(1))
                Case "MOD" : Return Num(a(0)) - Num(a(1)) * Math.Floor(Num(a(0)) / Num(a(1)))
                Case "PI" : Return Math.PI
                Case "NOW" : Return Date.Now.ToOADate()
                Case "LEFT" : Return Strings.Left(Range.Show(a(0)), If(a.Count > 1, CInt(Num(a(1))), 1))
                Case "MID" : Return Mid(Range.Show(a(0)), CInt(Num(a(1))), CInt(Num(a(2))))
                Case "IF" : Return If(Truth(a(0)), a(1), If(a.Count > 2, a(2), False))
                Case "COUNTIF" : Return CountIf(CType(a(0), List(Of Object)), Range.Show(a(1)))
            End Select
            Throw New NotSupportedException(name)
        End Function

        ''' <summary>Counts the cells that meet a test such as "&gt;10", "abc" or "" (empty).</summary>
        Private Function CountIf(cells As List(Of Object), crit As String) As Double
            Dim op = "="
            For Each o In {"<>", "<=", ">=", "=", "<", ">"}
                If crit.StartsWith(o) Then
                    op = o
                    crit = crit.Substring(o.Length)
                    Exit For
                End If
            Next
            Dim d As Double, isNum = Double.TryParse(crit, NumberStyles.Float, CultureInfo.InvariantCulture, d)
            Dim n = 0
            For Each c In cells
                If c Is Nothing OrElse Range.Show(c) = "" Then
                    If crit = "" AndAlso op = "=" Then n += 1
                ElseIf isNum Then
                    If TypeOf c Is Double AndAlso Test(c, op, d) Then n += 1
                ElseIf crit <> "" AndAlso Test(Range.Show(c), op, crit) Then
                    n += 1
                End If
            Next
            Return n
        End Function

        Private Shared Function Test(a As Object, op As String, b As Object) As Boolean
            Dim c As Integer
            If (a Is Nothing OrElse TypeOf a Is Double) AndAlso (b Is Nothing OrElse TypeOf b Is Double) Then
                c = Num(a).CompareTo(Num(b))
            Else
                c = String.Compare(Range.Show(a), Range.Show(b), StringComparison.OrdinalIgnoreCase)
            End If
            Select Case op
                Case "=" : Return c = 0
                Case "<>" : Return c <> 0
                Case "<" : Return c < 0
                Case ">" : Return c > 0
                Case "<=" : Return c <= 0
                Case Else : Return c >= 0
            End Select
        End Function

        Private Shared Function Truth(v As Object) As Boolean
            Return If(TypeOf v Is Boolean, CBool(v), Num(v) <> 0)
        End Function

        Private Shared Function Num(v As Object) As Double
            If v Is Nothing Then Return 0
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            If TypeOf v Is String Then Return Double.Parse(CStr(v), CultureInfo.InvariantCulture)
            Return CDbl(v)
        End Function
    End Class

End Namespace
