' Stand-in for the licensing library's licence objects: no licence server can be reached, so every registration is refused.
Public Class Licence
    Private ReadOnly name As String

    Public Sub New(name As String)
        Me.name = name
    End Sub

    ''' <summary>The customer reference that a serial is issued for: the licence and this machine.</summary>
    Public ReadOnly Property Reference As String
        Get
            Return name & "-" & Environment.MachineName
        End Get
    End Property

    Public Function Register(code As String) As Boolean
        Return False
    End Function
End Class

Public Module Licences
    Public ReadOnly ICDL1 As New Licence("ICDL1")
    Public ReadOnly ICDL2 As New Licence("ICDL2")
End Module
