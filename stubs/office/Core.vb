' Stand-in for the shared Office library, for running the program without Office.
Namespace Microsoft.Office.Core

    Public Enum MsoTriState
        msoFalse = 0
        msoTrue = -1
    End Enum

    Public Enum MsoPresetTextEffect
        msoTextEffect1 = 0
    End Enum

    ''' <summary>
    ''' The stand-in's collections: a list read by number from Base (1 in Office, 0 in Access and
    ''' DAO) or by the Name of an item.
    ''' </summary>
    Public Class OfficeList(Of T)
        Implements IEnumerable

        Friend ReadOnly L As New List(Of T)
        Friend Base As Integer = 1

        Default Public ReadOnly Property Item(Index As Object) As T
            Get
                If TypeOf Index Is String Then
                    For Each x In L
                        If String.Equals(CStr(CallByName(x, "Name", CallType.Get)), CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return x
                    Next
                    Throw New ArgumentException("Item not found in this collection: " & CStr(Index))
                End If
                Return L(CInt(Index) - Base)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return L.Count
            End Get
        End Property

        ''' <summary>Walks a copy, so an item can be deleted inside the loop.</summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return L.ToArray().GetEnumerator()
        End Function
    End Class

End Namespace
