''' <summary>
''' Starts the till as its users do: a copy of the sample company in a folder of its own, that
''' folder as the current one, and pointForm shown. Tests that share the till's globals run one
''' at a time (one collection).
''' </summary>
Public Module Till
    Public ReadOnly Property SampleData As String
        Get
            Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
            Do Until Directory.Exists(Path.Combine(dir, "data", "company"))
                dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
            Loop
            Return Path.Combine(dir, "data")
        End Get
    End Property

    ' A fresh copy of the sample company, made the current folder.
    Public Function NewCompany() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "till-" & Guid.NewGuid().ToString("N"))
        For Each f As String In Directory.GetFiles(SampleData, "*", SearchOption.AllDirectories)
            Dim dest As String = Path.Combine(dir, f.Substring(SampleData.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(dest))
            File.Copy(f, dest)
        Next
        Directory.SetCurrentDirectory(dir)
        PosGlobals.tagCompany = 0
        PosGlobals.restart = 0
        PosGlobals.loadtest = 0
        Return dir
    End Function

    ' Answers the next modal dialog the till opens (a form shown with ShowDialog, or a message
    ' box) by calling answer with it from inside the dialog's own loop; answer closes it.
    Public Sub WhenDialog(ByVal answer As Action(Of Form))
        Dim handler As EventHandler = Nothing
        handler = Sub(s, e)
                      ' The newest modal form is the dialog just opened.
                      For n As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                          Dim f As Form = Application.OpenForms(n)
                          If f.Modal AndAlso f.Visible Then
                              RemoveHandler Application.Idle, handler
                              answer(f)
                              Exit Sub
                          End If
                      Next
                  End Sub
        AddHandler Application.Idle, handler
    End Sub

    ' The caption and text of a message box (Mono's message box draws its text itself).
    Public Function MessageText(ByVal box As Form) As String
        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If field Is Nothing Then Return box.Text
        Return box.Text & ": " & CStr(field.GetValue(box))
    End Function

    ' An unfinished sale of qty NAIL50 at 12.50 left in the till's current-sale files, as a
    ' till that was stopped leaves it.
    Public Sub SaleOnFile(ByVal qty As Integer)
        loaddate()
        cleanpostop()
        ReDim posBot0.posItem0(79)
        For n As Integer = 0 To 79
            cleanposbot(posBot0.posItem0(n))
        Next
        posBot0.posItem0(0).partnum0 = "NAIL50"
        posBot0.posItem0(0).partname0 = "Nails 50mm 1kg box"
        posBot0.posItem0(0).Qty0 = qty.ToString
        posBot0.posItem0(0).tax0 = "10"
        posBot0.posItem0(0).Sell0 = "12.50"
        PosTop0.total0 = (12.5 * qty).ToString("0.00")
        NetPath = "company" & Path.DirectorySeparatorChar
        saveone("Curbot1.pos", 0, 1, 27, posbotln)
        saveone("Curtop1.pos", 0, 1, 28, postopln)
    End Sub

    ' Starts the till on a new copy of the sample company and shows its main form.
    Public Function Start() As pointForm
        NewCompany()
        Dim f As New pointForm()
        f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module
