' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FileListBox (the VB6 compatibility
' library is not to be had here): a ListBox that lists the names of the files in Path that
' match Pattern, without regard to case as on Windows. Only the members the till calls.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6
    Public Class FileListBox
        Inherits System.Windows.Forms.ListBox

        Private filePath As String = ""
        Private filePattern As String = "*.*"

        Public Property Path() As String
            Get
                Return filePath
            End Get
            Set(ByVal value As String)
                filePath = value
                Refresh()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return filePattern
            End Get
            Set(ByVal value As String)
                filePattern = value
                Refresh()
            End Set
        End Property

        Public ReadOnly Property FileName() As String
            Get
                If SelectedIndex < 0 Then Return ""
                Return CStr(SelectedItem)
            End Get
        End Property

        ' Re-reads the folder.
        Public Overrides Sub Refresh()
            Items.Clear()
            Dim folder As String = filePath
            If folder = "" Then folder = System.IO.Directory.GetCurrentDirectory()
            If System.IO.Directory.Exists(folder) Then
                Dim names As New List(Of String)
                For Each f As String In System.IO.Directory.GetFiles(folder)
                    Dim n As String = System.IO.Path.GetFileName(f)
                    For Each p As String In filePattern.Split(";"c)
                        If n.ToUpperInvariant() Like p.Trim().ToUpperInvariant() Then names.Add(n) : Exit For
                    Next
                Next
                names.Sort(StringComparer.OrdinalIgnoreCase)
                Items.AddRange(names.ToArray())
            End If
            MyBase.Refresh()
        End Sub
    End Class
End Namespace
