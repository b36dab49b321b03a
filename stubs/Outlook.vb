' Stand-in for Microsoft.Office.Interop.Outlook (Outlook is not to be had here): only the types
' and members EmailForm names, so that it compiles. Type.GetTypeFromProgID("Outlook.Application")
' fails on this machine, so EmailForm reports InitializationFailed before any of these is used.
Namespace Global.Microsoft.Office.Interop.Outlook
    Public Enum OlDefaultFolders
        olFolderOutbox = 4
        olFolderSentMail = 5
    End Enum
    Public Enum OlItemType
        olMailItem = 0
    End Enum
    Public Enum OlInspectorClose
        olSave = 0
    End Enum
    Public Interface MAPIFolder
    End Interface
    Public Interface Attachments
        Function Add(ByVal Source As Object) As Object
    End Interface
    Public Interface _NameSpace
        Sub Logon(ByVal Profile As Object, ByVal Password As Object, ByVal ShowDialog As Object, ByVal NewSession As Object)
        Sub Logoff()
        Function GetDefaultFolder(ByVal FolderType As OlDefaultFolders) As MAPIFolder
    End Interface
    Public Interface _MailItem
        ReadOnly Property Attachments() As Attachments
        Property [To]() As String
        Property BCC() As String
        Property Subject() As String
        Property HTMLBody() As String
        Property SaveSentMessageFolder() As MAPIFolder
        Sub Close(ByVal SaveMode As OlInspectorClose)
        Sub Save()
        Sub Display(Optional ByVal Modal As Object = Nothing)
    End Interface
End Namespace
