' Stand-in for DAO, Access's database engine, for running the program without Office.
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Access.Dao

    Public Enum DataTypeEnum
        dbLong = 4
        dbCurrency = 5
        dbDate = 8
        dbText = 10
    End Enum

    ''' <summary>
    ''' One database file as Access and DAO see it, kept for the whole process and found by its
    ''' path (in any case): its tables, relations and the saved forms and reports. It holds the
    ''' design of the tables, not their rows.
    ''' </summary>
    Friend Class DbStore
        Private Shared ReadOnly Stores As New Dictionary(Of String, DbStore)(StringComparer.OrdinalIgnoreCase)
        Friend ReadOnly TableDefs As New DaoList(Of TableDef)
        Friend ReadOnly Relations As New Relations
        Friend ReadOnly Forms As New List(Of Form)
        Friend ReadOnly Reports As New List(Of Report)

        ''' <summary>The store of a path; fresh makes it new and empty.</summary>
        Friend Shared Function Open(path As String, fresh As Boolean) As DbStore
            SyncLock Stores
                If fresh OrElse Not Stores.ContainsKey(path) Then Stores(path) = New DbStore
                Return Stores(path)
            End SyncLock
        End Function
    End Class

    ''' <summary>DAO's collections: read from 0 or by name.</summary>
    Public Class DaoList(Of T)
        Inherits OfficeList(Of T)

        Friend Sub New()
            Base = 0
        End Sub

        Public Sub Append(obj As T)
            L.Add(obj)
        End Sub

        ''' <summary>Nothing to read again: the collection is always the store's own.</summary>
        Public Sub Refresh()
        End Sub
    End Class

    Public Class DBEngine
        Public Function OpenDatabase(Name As String, Optional Options As Object = Nothing, Optional [ReadOnly] As Object = Nothing, Optional Connect As Object = Nothing) As Database
            Return New Database(DbStore.Open(Name, False))
        End Function
    End Class

    Public Class Database
        Private Store As DbStore
        Public ReadOnly Property Recordsets As New DaoList(Of Recordset)

        Friend Sub New(store As DbStore)
            Me.Store = store
        End Sub

        Private ReadOnly Property Db As DbStore
            Get
                If Store Is Nothing Then Throw New InvalidOperationException("The database is closed.")
                Return Store
            End Get
        End Property

        Public ReadOnly Property TableDefs As DaoList(Of TableDef)
            Get
                Return Db.TableDefs
            End Get
        End Property

        Public ReadOnly Property Relations As Relations
            Get
                Return Db.Relations
            End Get
        End Property

        Public Function CreateTableDef(Name As String) As TableDef
            Return New TableDef(Name)
        End Function

        Public Function CreateRelation(Name As String, Table As String, ForeignTable As String, Optional Attributes As Integer = 0) As Relation
            Return New Relation With {.Name = Name, .Table = Table, .ForeignTable = ForeignTable, .Attributes = Attributes}
        End Function

        ''' <summary>
        ''' A table by name, or "SELECT a, [b] FROM [table]": the fields chosen, with no rows (the
        ''' store keeps none).
        ''' </summary>
        Public Function OpenRecordset(Name As String, Optional Type As Object = Nothing, Optional Options As Object = Nothing, Optional LockEdit As Object = Nothing) As Recordset
            Dim m = Regex.Match(Name, "^\s*SELECT\s+(.+?)\s+FROM\s+(\[[^\]]+\]|\w+)", RegexOptions.IgnoreCase)
            Dim t = TableDefs(If(m.Success, m.Groups(2).Value.Trim("["c, "]"c), Name))
            Dim cols = If(m.Success, m.Groups(1).Value.Split(","c).Select(Function(c) c.Trim().Trim("["c, "]"c)).ToList(), New List(Of String) From {"*"})
            Dim rs As New Recordset
            For Each f As Field In t.Fields
                If cols.Contains("*") OrElse cols.Contains(f.Name, StringComparer.OrdinalIgnoreCase) Then rs.Fields.Append(f)
            Next
            Return rs
        End Function

        ''' <summary>Closing a closed database fails, as in DAO.</summary>
        Public Sub Close()
            If Store Is Nothing Then Throw New InvalidOperationException("The database is closed.")
            Store = Nothing
        End Sub
    End Class

    Public Class TableDef
        Public ReadOnly Property Properties As DaoList(Of [Property])
        Public ReadOnly Property Fields As New DaoList(Of Field)

        Friend Sub New(name As String)
            Properties = [Property].Bag("Name", name)
        End Sub

        Public Property Name As String
            Get
                Return Properties("Name").Value
            End Get
            Set(value As String)
                Properties("Name").Value = value
            End Set
        End Property

        ''' <summary>Type is DAO's number, a DataTypeEnum value.</summary>
        Public Function CreateField(Name As String, Type As Short, Optional Size As Integer = 0) As Field
            Return New Field(Name, Type, Size)
        End Function
    End Class

    Public Class Field
        Public ReadOnly Property Properties As DaoList(Of [Property])

        Friend Sub New(name As String, type As Short, size As Integer)
            Properties = [Property].Bag("Name", name, "Type", type, "Size", size)
        End Sub

        Public Property Name As String
            Get
                Return Properties("Name").Value
            End Get
            Set(value As String)
                Properties("Name").Value = value
            End Set
        End Property

        Public Property Type As Short
            Get
                Return Properties("Type").Value
            End Get
            Set(value As Short)
                Properties("Type").Value = value
            End Set
        End Property

        Public Property Size As Integer
            Get
                Return Properties("Size").Value
            End Get
            Set(value As Integer)
                Properties("Size").Value = value
            End Set
        End Property
    End Class

    Public Class Recordset
        Public ReadOnly Property Fields As New DaoList(Of Field)

        ''' <summary>Nothing is held open.</summary>
        Public Sub Close()
        End Sub
    End Class

    Public Class Relations
        Inherits DaoList(Of Relation)
    End Class

    Public Class Relation
        Public Property Name As String
        Public Property Table As String
        Public Property ForeignTable As String
        Public Property Attributes As Integer
    End Class

    Public Class [Property]
        Public Property Name As String
        Public Property Value As Object

        ''' <summary>Properties from name, value pairs, in that order.</summary>
        Friend Shared Function Bag(ParamArray pairs() As Object) As DaoList(Of [Property])
            Dim b As New DaoList(Of [Property])
            For i = 0 To pairs.Length - 1 Step 2
                b.Append(New [Property] With {.Name = CStr(pairs(i)), .Value = pairs(i + 1)})
            Next
            Return b
        End Function
    End Class

End Namespace
