' Stand-in for Outlook, for running the program without Office.
Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlDefaultFolders
        olFolderInbox = 6
        olFolderContacts = 10
        olFolderDrafts = 16
    End Enum

    Public Enum OlImportance
        olImportanceNormal = 1
        olImportanceHigh = 2
    End Enum

    Public Enum OlItemType
        olDistributionListItem = 7
    End Enum

    ''' <summary>Outlook runs once: every Application reaches the same session and its folders.</summary>
    <ProgId("Outlook.Application")>
    Public Class Application
        Public ReadOnly Property Version As String = "16.0.0.0000"

        Public Function GetNamespace(Type As String) As [NameSpace]
            Return [NameSpace].Session
        End Function
    End Class

    Public Class [NameSpace]
        Friend Shared ReadOnly Session As New [NameSpace]
        Private ReadOnly Defaults As New Dictionary(Of OlDefaultFolders, MAPIFolder)

        Public Function GetDefaultFolder(FolderType As OlDefaultFolders) As MAPIFolder
            SyncLock Defaults
                If Not Defaults.ContainsKey(FolderType) Then
                    ' olFolderDrafts gives "Drafts".
                    Defaults(FolderType) = New MAPIFolder(FolderType.ToString().Substring(8), Nothing, FolderType = OlDefaultFolders.olFolderContacts)
                End If
                Return Defaults(FolderType)
            End SyncLock
        End Function
    End Class

    Public Class MAPIFolder
        Public ReadOnly Property Name As String
        Public ReadOnly Property Items As Items
        Public ReadOnly Property Folders As Folders
        Private ReadOnly Parent As Folders

        Friend Sub New(name As String, parent As Folders, contacts As Boolean)
            Me.Name = name
            Me.Parent = parent
            Items = New Items(contacts)
            Folders = New Folders(contacts)
        End Sub

        ''' <summary>Removes a folder from its parent; the default folders stay.</summary>
        Public Sub Delete()
            If Parent Is Nothing Then Throw New InvalidOperationException("A default folder cannot be deleted.")
            Parent.L.Remove(Me)
        End Sub
    End Class

    Public Class Folders
        Inherits OfficeList(Of MAPIFolder)
        Private ReadOnly Contacts As Boolean

        Friend Sub New(contacts As Boolean)
            Me.Contacts = contacts
        End Sub

        Public Function Add(Name As String, Optional Type As Object = Nothing) As MAPIFolder
            Dim f As New MAPIFolder(Name, Me, Contacts)
            L.Add(f)
            Return f
        End Function
    End Class

    ''' <summary>A folder's items: contacts in a contacts folder, mail items elsewhere.</summary>
    Public Class Items
        Inherits OfficeList(Of Object)
        Private ReadOnly Contacts As Boolean

        Friend Sub New(contacts As Boolean)
            Me.Contacts = contacts
        End Sub

        ''' <summary>The new item is in the folder at once; in a contacts folder, olDistributionListItem makes a contact group.</summary>
        Public Function Add(Optional Type As Object = Nothing) As Object
            ' Only a contacts folder looks at Type; elsewhere every added item is a MailItem,
            ' while Outlook makes whatever item type is asked for.
            Dim i As Object = If(Contacts, If(Type IsNot Nothing AndAlso CInt(Type) = OlItemType.olDistributionListItem, CObj(New DistListItem(Me)), New ContactItem(Me)), New MailItem(Me))
            ' The item joins the folder at once, whereas in Outlook a new item shows in the folder
            ' only after it is saved.
            L.Add(i)
            Return i
        End Function
    End Class

    ''' <summary>An item of a folder: deleting it takes it out of that folder.</summary>
    Public MustInherit Class FolderItem
        Private ReadOnly Owner As Items

        Friend Sub New(owner As Items)
            Me.Owner = owner
        End Sub

        Public Sub Delete()
            Owner.L.Remove(Me)
        End Sub
    End Class

    Public Class MailItem
        Inherits FolderItem
        Public Property [To] As String = ""
        Public Property BCC As String = ""
        Public Property Subject As String = ""
        Public Property Body As String = ""
        Public Property Importance As OlImportance = OlImportance.olImportanceNormal
        Public ReadOnly Property Attachments As New Attachments

        Friend Sub New(owner As Items)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class ContactItem
        Inherits FolderItem

        Friend Sub New(owner As Items)
            MyBase.New(owner)
        End Sub
    End Class

    ''' <summary>A contact group.</summary>
    Public Class DistListItem
        Inherits FolderItem

        Friend Sub New(owner As Items)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class Attachments
        Inherits OfficeList(Of Object)

        Public Function Add(Source As Object) As Object
            L.Add(Source)
            Return Source
        End Function
    End Class

End Namespace
