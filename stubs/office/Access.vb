' Stand-in for Access, for running the program without Office.
Imports Microsoft.Office.Interop.Access.Dao

Namespace Microsoft.Office.Interop.Access

    Public Enum AcNewDatabaseFormat
        acNewDatabaseFormatAccess2007 = 12
    End Enum

    Public Enum AcQuitOption
        acQuitSaveAll = 1
        acQuitSaveNone = 2
    End Enum

    ' 2 is acSaveNo.
    Public Enum AcCloseSave
        acSavePrompt = 0
        acSaveYes = 1
        acSaveNo = 2
    End Enum

    Public Enum AcObjectType
        acDefault = -1
        acTable = 0
        acForm = 2
        acReport = 3
    End Enum

    Public Enum AcFormView
        acDesign = 1
    End Enum

    Public Enum AcView
        acViewNormal = 0
        acViewDesign = 1
        acViewPreview = 2
    End Enum

    Public Enum AcOpenDataMode
        acEdit = 1
    End Enum

    Public Enum AcFormOpenDataMode
        acFormPropertySettings = -1
    End Enum

    Public Enum AcWindowMode
        acWindowNormal = 0
    End Enum

    Public Enum AcSection
        acDetail = 0
        acPageHeader = 3
    End Enum

    Public Enum AcControlType
        acLabel = 100
        acImage = 103
        acCommandButton = 104
        acTextBox = 109
        acComboBox = 111
    End Enum

    ''' <summary>
    ''' Access with one current database at a time. The database's design (tables, relations,
    ''' saved forms and reports) is the store that DAO opens on the same path; the forms and
    ''' reports open in this instance are its own.
    ''' </summary>
    <ProgId("Access.Application")>
    Public Class Application
        Private Store As DbStore
        Public Property Visible As Boolean
        Public ReadOnly Property Forms As New OfficeList(Of Form) With {.Base = 0}
        Public ReadOnly Property Reports As New OfficeList(Of Report) With {.Base = 0}
        Public ReadOnly Property DoCmd As DoCmd

        Public Sub New()
            DoCmd = New DoCmd(Me)
        End Sub

        Friend ReadOnly Property Db As DbStore
            Get
                If Store Is Nothing Then Throw New InvalidOperationException("No database is open.")
                Return Store
            End Get
        End Property

        ''' <summary>
        ''' The FileFormat argument is ignored here, while Access uses it to choose the format of
        ''' the new database file.
        ''' </summary>
        Public Sub NewCurrentDatabase(filepath As String, Optional FileFormat As AcNewDatabaseFormat = AcNewDatabaseFormat.acNewDatabaseFormatAccess2007)
            CloseAll(True)
            Store = DbStore.Open(filepath, True)
        End Sub

        ''' <summary>
        ''' Exclusive and bstrPassword are ignored here, while Access opens the database exclusively
        ''' or with that password.
        ''' </summary>
        Public Sub OpenCurrentDatabase(filepath As String, Optional Exclusive As Boolean = False, Optional bstrPassword As String = "")
            CloseAll(True)
            Store = DbStore.Open(filepath, False)
        End Sub

        Public Sub CloseCurrentDatabase()
            CloseAll(True)
        End Sub

        ''' <summary>
        ''' Unlike Access, which ends the application, this only closes the objects and the database
        ''' and hides the instance, which can then open another database.
        ''' </summary>
        Public Sub Quit(Optional [Option] As AcQuitOption = AcQuitOption.acQuitSaveAll)
            CloseAll([Option] <> AcQuitOption.acQuitSaveNone)
            Visible = False
        End Sub

        ''' <summary>Closes the open forms and reports, saving them or not, and the database.</summary>
        Private Sub CloseAll(save As Boolean)
            If Store IsNot Nothing AndAlso save Then
                For Each f In Forms.L
                    DoCmd.Keep(Store.Forms, f)
                Next
                For Each r In Reports.L
                    DoCmd.Keep(Store.Reports, r)
                Next
            End If
            Forms.L.Clear()
            Reports.L.Clear()
            Store = Nothing
        End Sub

        Public Function CurrentDb() As Database
            Return New Database(Db)
        End Function

        Public ReadOnly Property CurrentProject As CurrentProject
            Get
                Return New CurrentProject(Db)
            End Get
        End Property

        ''' <summary>A new form, open in design view, named Form1, Form2... as the next free name.</summary>
        Public Function CreateForm(Optional Database As Object = Nothing, Optional FormTemplate As Object = Nothing) As Form
            Dim f As New Form With {.Name = FreeName("Form", Db.Forms.Concat(Forms.L))}
            Forms.L.Add(f)
            DoCmd.Active = f
            Return f
        End Function

        Public Function CreateReport(Optional Database As Object = Nothing, Optional ReportTemplate As Object = Nothing) As Report
            Dim r As New Report With {.Name = FreeName("Report", Db.Reports.Concat(Reports.L))}
            Reports.L.Add(r)
            DoCmd.Active = r
            Return r
        End Function

        Private Shared Function FreeName(prefix As String, taken As IEnumerable(Of FormOrReport)) As String
            Dim n = 1
            While taken.Any(Function(x) String.Equals(x.Name, prefix & n, StringComparison.OrdinalIgnoreCase))
                n += 1
            End While
            Return prefix & n
        End Function

        Public Function CreateControl(FormName As String, ControlType As AcControlType, Optional Section As AcSection = AcSection.acDetail,
                                      Optional Parent As Object = Nothing, Optional ColumnName As Object = Nothing,
                                      Optional Left As Object = Nothing, Optional Top As Object = Nothing,
                                      Optional Width As Object = Nothing, Optional Height As Object = Nothing) As Control
            ' Parent is ignored, and the form only has to be open, in any view, where Access
            ' requires it to be open in design view.
            Return Forms(FormName).AddControl(ControlType, Section, ColumnName, Left, Top, Width, Height)
        End Function

        Public Function CreateReportControl(ReportName As String, ControlType As AcControlType, Optional Section As AcSection = AcSection.acDetail,
                                            Optional Parent As Object = Nothing, Optional ColumnName As Object = Nothing,
                                            Optional Left As Object = Nothing, Optional Top As Object = Nothing,
                                            Optional Width As Object = Nothing, Optional Height As Object = Nothing) As Control
            Return Reports(ReportName).AddControl(ControlType, Section, ColumnName, Left, Top, Width, Height)
        End Function
    End Class

    Public Class DoCmd
        Private ReadOnly App As Application
        Friend Warnings As Boolean = True, Maximized As Boolean
        ' The active object: the form or report last created or opened.
        Friend Active As FormOrReport

        Friend Sub New(app As Application)
            Me.App = app
        End Sub

        ''' <summary>Closes an open form or report, saving it unless Save is acSaveNo. Tables are not held open here.</summary>
        Public Sub Close(ObjectType As AcObjectType, ObjectName As String, Optional Save As AcCloseSave = AcCloseSave.acSavePrompt)
            ' Save defaults to acSavePrompt, which asks the user in Access; here every value but
            ' acSaveNo saves without asking. acDefault, which closes the active window in Access,
            ' does nothing here.
            If ObjectType = AcObjectType.acForm Then Shut(App.Forms.L, App.Db.Forms, ObjectName, Save <> AcCloseSave.acSaveNo)
            If ObjectType = AcObjectType.acReport Then Shut(App.Reports.L, App.Db.Reports, ObjectName, Save <> AcCloseSave.acSaveNo)
        End Sub

        Private Shared Sub Shut(Of T As FormOrReport)(open As List(Of T), saved As List(Of T), name As String, save As Boolean)
            For Each o In open.ToArray()
                If String.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase) Then
                    If save Then Keep(saved, o)
                    open.Remove(o)
                    o.Controls.Closed = True
                End If
            Next
        End Sub

        ''' <summary>Saves an object in place of the saved one with its name, or after the others.</summary>
        Friend Shared Sub Keep(Of T As FormOrReport)(saved As List(Of T), o As T)
            Dim i = saved.IndexOf(o)
            If i < 0 Then i = saved.FindIndex(Function(x) String.Equals(x.Name, o.Name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then saved.Add(o) Else saved(i) = o
        End Sub

        ''' <summary>
        ''' Saves the open object of that name; with no such object, the last one opened is saved under the name.
        ''' With no type, the active object is saved, under the name if one is given.
        ''' </summary>
        Public Sub Save(Optional ObjectType As AcObjectType = AcObjectType.acDefault, Optional ObjectName As String = "")
            If ObjectType = AcObjectType.acForm Then Store(App.Forms.L, App.Db.Forms, ObjectName)
            If ObjectType = AcObjectType.acReport Then Store(App.Reports.L, App.Db.Reports, ObjectName)
            If ObjectType = AcObjectType.acDefault AndAlso Active IsNot Nothing Then
                If ObjectName <> "" Then Active.Name = ObjectName
                If TypeOf Active Is Form Then Keep(App.Db.Forms, CType(Active, Form)) Else Keep(App.Db.Reports, CType(Active, Report))
            End If
        End Sub

        Private Shared Sub Store(Of T As FormOrReport)(open As List(Of T), saved As List(Of T), name As String)
            Dim o = open.LastOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            If o Is Nothing AndAlso open.Count > 0 Then
                o = open.Last()
                o.Name = name
            End If
            If o IsNot Nothing Then Keep(saved, o)
        End Sub

        ''' <summary>
        ''' Only the form's name is used: the view, filter, where condition, data mode, window mode
        ''' and OpenArgs that Access applies are ignored.
        ''' </summary>
        Public Sub OpenForm(FormName As String, Optional View As AcFormView = 0, Optional FilterName As Object = Nothing,
                            Optional WhereCondition As Object = Nothing, Optional DataMode As AcFormOpenDataMode = AcFormOpenDataMode.acFormPropertySettings,
                            Optional WindowMode As AcWindowMode = AcWindowMode.acWindowNormal, Optional OpenArgs As Object = Nothing)
            Open(App.Forms.L, App.Db.Forms, FormName)
            Active = App.Forms(FormName)
        End Sub

        ''' <summary>
        ''' View is ignored, so acViewNormal, which prints the report in Access, only opens it here.
        ''' </summary>
        Public Sub OpenReport(ReportName As String, Optional View As AcView = AcView.acViewNormal)
            Open(App.Reports.L, App.Db.Reports, ReportName)
            Active = App.Reports(ReportName)
        End Sub

        Private Shared Sub Open(Of T As FormOrReport)(open As List(Of T), saved As List(Of T), name As String)
            Dim o = saved.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            If o Is Nothing Then Throw New ArgumentException("There is no object named " & name & ".")
            If Not open.Contains(o) Then open.Add(o)
            o.Controls.Closed = False
        End Sub

        ''' <summary>Only checks that the table is there: tables are not held open here.</summary>
        Public Sub OpenTable(TableName As String, Optional View As AcView = AcView.acViewNormal, Optional DataMode As AcOpenDataMode = AcOpenDataMode.acEdit)
            ' View and DataMode are ignored, and no datasheet is shown as Access would show it.
            Dim t = App.Db.TableDefs(TableName)
        End Sub

        ''' <summary>
        ''' Maximize and Restore only set a flag; no window changes size as it would in Access.
        ''' </summary>
        Public Sub Maximize()
            Maximized = True
        End Sub

        Public Sub Restore()
            Maximized = False
        End Sub

        ''' <summary>
        ''' Only stores the setting; no confirmation messages are shown here whether it is on or
        ''' off.
        ''' </summary>
        Public Sub SetWarnings(WarningsOn As Boolean)
            Warnings = WarningsOn
        End Sub
    End Class

    ''' <summary>The saved forms and reports of the current database, as they are when asked.</summary>
    Public Class CurrentProject
        Private ReadOnly Db As DbStore

        Friend Sub New(db As DbStore)
            Me.Db = db
        End Sub

        Public ReadOnly Property AllForms As OfficeList(Of AccessObject)
            Get
                Return List(Db.Forms)
            End Get
        End Property

        Public ReadOnly Property AllReports As OfficeList(Of AccessObject)
            Get
                Return List(Db.Reports)
            End Get
        End Property

        Private Shared Function List(saved As IEnumerable(Of FormOrReport)) As OfficeList(Of AccessObject)
            Dim l As New OfficeList(Of AccessObject) With {.Base = 0}
            l.L.AddRange(saved.Select(Function(x) New AccessObject With {.Name = x.Name}))
            Return l
        End Function
    End Class

    ''' <summary>
    ''' Only Name is kept, without IsLoaded and the other members of Access's AccessObject.
    ''' </summary>
    Public Class AccessObject
        Public Property Name As String
    End Class

    ''' <summary>What forms and reports share: name, source, controls and sections.</summary>
    Public MustInherit Class FormOrReport
        Public Property Name As String
        Public Property RecordSource As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer
        Public ReadOnly Property Controls As New ControlList With {.Base = 0}
        Private ReadOnly Sections As New Dictionary(Of Integer, Section)
        Private Made As Integer

        ''' <summary>0 is the detail section, 3 the page header.</summary>
        Public ReadOnly Property Section(Index As Integer) As Section
            Get
                ' Any index gives a section, made on first use, where Access raises an error for a
                ' section the object does not have.
                If Not Sections.ContainsKey(Index) Then Sections(Index) = New Section
                Return Sections(Index)
            End Get
        End Property

        ''' <summary>A control by position or name, or the section named Detail.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String AndAlso String.Equals(CStr(Index), "Detail", StringComparison.OrdinalIgnoreCase) Then Return Section(0)
                Return Controls(Index)
            End Get
        End Property

        ''' <summary>A new control, named by its kind and the count of controls made on this object: Text0, Label1...</summary>
        Friend Function AddControl(type As AcControlType, section As AcSection, column As Object, left As Object, top As Object, width As Object, height As Object) As Control
            Dim c As Control, kind As String
            Select Case type
                Case AcControlType.acLabel : c = New Label : kind = "Label"
                Case AcControlType.acTextBox : c = New TextBox : kind = "Text"
                ' Images, command buttons and combo boxes are plain Control objects here, without
                ' the members of Access's own classes for them.
                Case AcControlType.acImage : c = New Control : kind = "Image"
                Case AcControlType.acCommandButton : c = New Control : kind = "Command"
                Case AcControlType.acComboBox : c = New Control : kind = "Combo"
                Case Else : c = New Control : kind = "Control"
            End Select
            With c.Properties
                .Item("Name").Value = kind & Made
                .Item("ControlType").Value = CInt(type)
                .Item("ControlSource").Value = If(column, "")
                .Item("Section").Value = CInt(section)
                .Item("Left").Value = If(left, 0)
                .Item("Top").Value = If(top, 0)
                .Item("Width").Value = If(width, 0)
                .Item("Height").Value = If(height, 0)
            End With
            Made += 1
            Controls.L.Add(c)
            Return c
        End Function
    End Class

    ''' <summary>A form's or report's controls: walking them fails once it is closed, as in Access.</summary>
    Public Class ControlList
        Inherits OfficeList(Of Control)
        Friend Closed As Boolean

        Public Shadows Iterator Function GetEnumerator() As IEnumerator
            For Each c In L.ToArray()
                If Closed Then Throw New InvalidOperationException("The object is closed.")
                Yield c
            Next
        End Function
    End Class

    Public Class Form
        Inherits FormOrReport
        Public Property AutoCenter As Boolean
        Public Property NavigationButtons As Boolean = True
        Public Property RecordSelectors As Boolean = True
        ' 3: both scroll bars.
        Public Property ScrollBars As Integer = 3
        Public Property AllowEdits As Boolean = True
        Public Property AllowDeletions As Boolean = True
        Public Property AllowAdditions As Boolean = True
        Public Property AllowFilters As Boolean = True
        Public Property ShortcutMenu As Boolean = True
        Public Property ViewsAllowed As Integer
        Public Property CloseButton As Boolean = True
    End Class

    Public Class Report
        Inherits FormOrReport
    End Class

    Public Class Section
        Public Property Height As Integer
        Public Property BackColor As Integer = 16777215
    End Class

    ''' <summary>A control's property: Access's own kind, not DAO's.</summary>
    Public Class AccessProperty
        Public Property Name As String
        Public Property Value As Object

        ''' <summary>Properties from name, value pairs, in that order.</summary>
        Friend Shared Function Bag(ParamArray pairs() As Object) As OfficeList(Of AccessProperty)
            Dim b As New OfficeList(Of AccessProperty) With {.Base = 0}
            For i = 0 To pairs.Length - 1 Step 2
                b.L.Add(New AccessProperty With {.Name = CStr(pairs(i)), .Value = pairs(i + 1)})
            Next
            Return b
        End Function
    End Class

    ''' <summary>
    ''' A control keeps all its settings in Properties, in Access's order (ControlType before the
    ''' sources, Section and Caption); the named members read and write them there.
    ''' </summary>
    Public Class Control
        ''' <summary>
        ''' Only these fifteen names exist, so any other property name throws from the list's
        ''' lookup, while Access controls carry many more properties.
        ''' </summary>
        Public ReadOnly Property Properties As OfficeList(Of AccessProperty) = AccessProperty.Bag(
            "Name", "", "ControlType", 0, "ControlSource", "", "RowSource", "", "RowSourceType", "", "Section", 0,
            "Caption", "", "Visible", True, "Left", 0, "Top", 0, "Width", 0, "Height", 0, "BackColor", 16777215,
            "FontBold", False, "OnClickEmMacro", "")

        Friend Sub New()
        End Sub

        Public Property Name As String
            Get
                Return Properties("Name").Value
            End Get
            Set(value As String)
                Properties("Name").Value = value
            End Set
        End Property

        Public Property Caption As String
            Get
                Return Properties("Caption").Value
            End Get
            Set(value As String)
                Properties("Caption").Value = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return Properties("Width").Value
            End Get
            Set(value As Integer)
                Properties("Width").Value = value
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return Properties("Height").Value
            End Get
            Set(value As Integer)
                Properties("Height").Value = value
            End Set
        End Property

        Public Property FontBold As Boolean
            Get
                Return Properties("FontBold").Value
            End Get
            Set(value As Boolean)
                Properties("FontBold").Value = value
            End Set
        End Property

        Public Property BackColor As Integer
            Get
                Return Properties("BackColor").Value
            End Get
            Set(value As Integer)
                Properties("BackColor").Value = value
            End Set
        End Property
    End Class

    Public Class TextBox
        Inherits Control
    End Class

    Public Class Label
        Inherits Control
    End Class

End Namespace
