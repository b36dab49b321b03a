Public Class Holdform
    ''' <summary>
    ''' On load the list points at NetPath; with allholdCk checked it matches every till's held top
    ''' files ("*.H??"), otherwise only this till's, e.g. computer "3" gives Val 3, formatted "03",
    ''' pattern "*.H03".
    ''' </summary>
    Private Sub Holdform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Load
        FileListBox1.path = NetPath
        If allholdCk.Checked = True Then
            FileListBox1.Pattern = "*.H??"
        Else
            FileListBox1.Pattern = ("*.H" & Format(Val(computer), "00"))
        End If
        FileListBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Each time the form is shown the list is refreshed and its first entry selected. If PosTop0
    ''' shows a sale in progress (actnum0 above 1 or a nonzero total0), the form holds it at once
    ''' through holdButt_Click; otherwise Hold is disabled and focus goes to the list so a held sale
    ''' can be loaded.
    ''' </summary>
    Private Sub Holdform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.VisibleChanged
        If Me.Visible Then
            If allholdCk.Checked = True Then
                FileListBox1.Pattern = "*.H??"
            Else
                FileListBox1.Pattern = ("*.H" & Format(Val(computer), "00"))
            End If
            FileListBox1.Refresh()
            If FileListBox1.Items.Count > 0 Then
                FileListBox1.SetSelected(0, True)
            End If
            If CInt(Val(PosTop0.actnum0)) > 1 Or PosTop0.total0 <> 0 Then
                holdButt.Enabled = True
                LoadBut.Enabled = False
                Call holdButt_Click(Nothing, Nothing)

            Else
                holdButt.Enabled = False
                LoadBut.Enabled = True
                FileListBox1.Select()
            End If
        End If
    End Sub

    Private Sub holdButt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdButt.Click
        ' The Curbot and Curtop files are saved before the copies below, so the held pair carries
        ' the current sale, and saved again after pointForm.resetpos.
        Dim curFile As String = "Curbot" & computer & ".pos"
        saveone(curFile, 1, 1, 27, posbotln)
        curFile = "Curtop" & computer & ".pos"
        saveone(curFile, 1, 1, 28, postopln)
        Dim dte As Date = Now
        Rub = Replace(PosTop0.Name0, "*", " ")
        ' The invalid characters come from the running platform, so the same name may be cleaned
        ' differently on each system.
        For Each c As Char In IO.Path.GetInvalidFileNameChars()
            Rub = Replace(Rub, c, " ")
        Next
        ' Padding with 30 spaces before Mid keeps the cut within range for short names; Trim then
        ' drops the padding, so "Bob" stays "Bob" and a 40-character name keeps its first 30.
        Rub = Trim(Mid(Rub & Space(30), 1, 30))
        ' The stem looks like "14-05-09   dd-mm   Name". The name is cut to 30 characters, with
        ' "*" and the characters a file name can't hold turned into spaces.
        Rub = dte.ToString("HH-mm-ss   ") & PosTop0.day0 & "-" & PosTop0.month0 & "   " & Rub
        ' held matches the name of the .H copy made below and is reselected in the list at the
        ' end.
        Dim held As String = Rub & " .H" & Format(Val(computer), "00")
        changeamount = " "
        loadPosToInvoicingREC(PosTop0, posBot0)
        ' Top goes to the .H file and bottom to the .B file under one shared stem; LoadBut_Click
        ' finds the .B partner by swapping only the extension.
        FileCopy(NetPath & "Curtop" & computer & ".pos", NetPath & Rub & " .H" & Format(Val(computer), "00"))
        FileCopy(NetPath & "Curbot" & computer & ".pos", NetPath & Rub & " .B" & Format(Val(computer), "00"))
        FileListBox1.Refresh()
        pointForm.resetpos()
        holdButt.Enabled = False
        LoadBut.Enabled = True
        curFile = "Curbot" & computer & ".pos"
        saveone(curFile, 1, 1, 27, posbotln)
        curFile = "Curtop" & computer & ".pos"
        saveone(curFile, 1, 1, 28, postopln)
        ' When allholdCk is unchecked the new hold is in the list, since its suffix matches this
        ' till's pattern.
        FileListBox1.SelectedItem = held
        FileListBox1.Select()
    End Sub

    ''' <summary>
    ''' Loading copies the selected .H file to this till's Curtop file and its .B partner to Curbot,
    ''' then deletes both and reloads pointForm. With all holds listed, this can pull in another
    ''' till's held sale. With nothing selected it only beeps.
    ''' </summary>
    Private Sub LoadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadBut.Click
        If FileListBox1.SelectedIndex = -1 Then
            Beep()
            Exit Sub
        End If
        Rub = CType(FileListBox1.SelectedItem, String)
        Dim heldTop As String = Rub
        ' On any error the message is shown and the load stops; the held files are deleted only
        ' once both are copied.
        On Error GoTo SkipCommand
        FileCopy(NetPath & Rub, NetPath & "Curtop" & computer & ".pos")
        ' For "Name .H03", tillDigits is "03" and the stem "Name " becomes "Name .B03".
        Dim tillDigits As String = Rub.Substring(Rub.LastIndexOf(".") + 2)
        ' Mid is 1-based, so a length of LastIndexOf(".") keeps everything before the dot: in
        ' "Name .H03" the dot is at index 5, giving "Name ".
        Rub = Mid(Rub, 1, Rub.LastIndexOf("."))
        Rub = Rub & ".B" & tillDigits
        FileCopy(NetPath & Rub, NetPath & "Curbot" & computer & ".pos")
        Kill(NetPath & heldTop)
        Kill(NetPath & Rub)
        pointForm.pointForm_Load(Nothing, Nothing)
        ' Close, not Hide: under Mono a modal form that is only hidden returns from ShowDialog but
        ' leaves the till disabled. A closed modal form is kept, as a hidden one is.
        Close()
        Exit Sub
SkipCommand:
        MsgBox("An error loading the Held Invoice! " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical, "ERROR")
    End Sub

    Private Sub HoldExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HoldExitBut.Click
        ' Going back to this till's pattern first means the count below lights pointForm's on-hold
        ' button only for this till's own holds.
        If allholdCk.Checked = True Then
            FileListBox1.Pattern = ("*.H" & Format(Val(computer), "00"))
            FileListBox1.Refresh()
        End If
        If FileListBox1.Items.Count > 0 Then
            pointForm.onholdbut.BackgroundImage = My.Resources.butinorg
        Else
            pointForm.onholdbut.BackgroundImage = Nothing
        End If
        Close()
    End Sub

    Private Sub FileListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileListBox1.DoubleClick
        If LoadBut.Enabled = True Then
            Call LoadBut_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub FileListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileListBox1.KeyDown
        If e.KeyData = Keys.Enter Then
            If LoadBut.Enabled = True Then
                Call LoadBut_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub Holdform_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyData = Keys.Escape Then
            Call HoldExitBut_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("PosHold.htm")
    End Sub

    Private Sub holdupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdupBut.Click
        ' With nothing selected, SelectedIndex is -1, so up only beeps; at the top entry it beeps
        ' and keeps the selection.
        If FileListBox1.Items.Count = 0 Then
            Beep()
            Exit Sub
        End If
        FileListBox1.Select()
        holdlistindex = FileListBox1.SelectedIndex
        If holdlistindex > 0 Then
            holdlistindex -= 1
        Else
            Beep()
        End If
        FileListBox1.SelectedIndex = holdlistindex
        FileListBox1.Select()

    End Sub

    Private Sub holdDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdDnBut.Click
        If FileListBox1.Items.Count = 0 Then
            Beep()
            Exit Sub
        End If
        FileListBox1.Select()
        holdlistindex = FileListBox1.SelectedIndex
        ' With nothing selected, -1 is below the last index, so down selects the first entry; at
        ' the last entry it beeps and stays.
        If holdlistindex < FileListBox1.Items.Count - 1 Then
            holdlistindex += 1
        Else
            Beep()
        End If
        FileListBox1.SelectedIndex = holdlistindex
        FileListBox1.Select()

    End Sub

    ''' <summary>
    ''' The first tick after a MouseDown waits the 700 ms left by MouseUp or by the stop branch.
    ''' Each tick then sets 50 ms, so the list keeps stepping until MouseUp sets scrollbut to 0.
    ''' </summary>
    Private Sub Timerscroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerscroll.Tick
        Timerscroll.Interval = 50
        If scrollbut = 1 Then
            Call holdDnBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 2 Then
            Call holdupBut_Click(Nothing, Nothing)
        Else
            Timerscroll.Enabled = False
            Timerscroll.Interval = 700
        End If
    End Sub

    Private Sub holdupBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles holdupBut.MouseDown
        scrollbut = 2
        Timerscroll.Enabled = True

    End Sub

    Private Sub holdDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles holdDnBut.MouseDown
        scrollbut = 1
        Timerscroll.Enabled = True
    End Sub

    ''' <summary>
    ''' One handler serves both arrow buttons, so releasing either one stops the repeat.
    ''' </summary>
    Private Sub holdDnBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles holdDnBut.MouseUp, holdupBut.MouseUp
        scrollbut = 0
        Timerscroll.Enabled = False
        Timerscroll.Interval = 700
    End Sub

    Private Sub holdupBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles holdupBut.MouseEnter, holdDnBut.MouseEnter, holdButt.MouseEnter, LoadBut.MouseEnter, HoldExitBut.MouseEnter
        ' Tag is read late-bound from whichever button the pointer entered, and its text is shown
        ' as a hint.
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' The form is already visible here, so besides re-filtering the list this can also trigger an
    ''' automatic hold when a sale is in progress.
    ''' </summary>
    Private Sub allholdCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allholdCk.CheckedChanged
        Call Holdform_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Holdform_VisibleChanged(Nothing, Nothing)
    End Sub
End Class
