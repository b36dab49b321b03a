''' <summary>
''' Composes a memo from one user to another and saves it into the recipient's memo file. On load,
''' both user combos are filled from the user-name file, and the sender is preselected from this
''' computer's pin setup record. Sending checks the recipient and time, fills memorec0 from the
''' controls and the current customer record, saves it through FindEmptyMemoRecAndSave and hides the
''' form. Both combos share a typed-key search that builds up in keysfind, and selnum holds the last
''' 1-based selection.
''' </summary>
Public Class MemoNewForm
    Public ToUserNum As Integer
    Public memoRecnum As Integer
    Public selnum As Integer
    Private Sub MemoNewForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim fname As String = memoPath & "UserName6.fil"

        Dim reccount As Integer = 0
        LOADFile(fname, reccount, 4, Userln)
        ' Item k of each combo holds User0(k + 1), which is why SelectedIndex + 1 serves as the
        ' user number throughout the form.
        For I = 1 To 50
            FromCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
            toCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
        Next
        reccount = 0
        Dim IX As Integer = 1
        loadone("pinSetup" & computer & ".fil", reccount, IX, 26, pinsetupln)
        ' A blank or non-numeric user field gives Val 0 and falls back to "01", the first item;
        ' for example, "07" selects index 6.
        If Val(pinSetup0.user0) < 1 Then pinSetup0.user0 = "01"
        FromCombo.SelectedIndex = Val(pinSetup0.user0) - 1
    End Sub

    Private Sub MemoNewForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires on Hide, so the recipient list is focused and opened only when
        ' the form is being shown.
        If Me.Visible = True Then
            toCombo.Select()
            toCombo.DroppedDown = True
        End If
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        Me.Hide()
    End Sub
    Private Sub SendBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendBut.Click, Label12.Click, Panel1.Click
        ' With no recipient chosen, SelectedIndex is -1, so the sum is 0.
        If toCombo.SelectedIndex + 1 = 0 Then
            Beep()
            toCombo.Select()
            toCombo.DroppedDown = True
            Exit Sub
        End If
        memorec0.memotag0 = "0"
        memorec0.read0 = "0"
        memorec0.From0 = FromCombo.SelectedIndex + 1
        memorec0.memotype0 = typeCombo.SelectedIndex + 1
        memorec0.urgent0 = urgentCombo.SelectedIndex + 1
        ' The colon must sit at zero-based index 2. Appending "00" and keeping five characters
        ' pads short input, e.g. "09:" becomes "09:00" and "09:3" becomes "09:30".
        If TimeBox.Text.LastIndexOf(":") = 2 Then
            memorec0.time0 = Mid(TimeBox.Text & "00", 1, 5)
        Else
            Beep()
            MsgBox("Time not valid use 'hh:mm'")
            Exit Sub
        End If
        ' A blank day takes today's day, and a single digit is zero-padded, e.g. "7" becomes "07";
        ' the month gets the same treatment.
        If Trim(dayBox.Text) = "" Then dayBox.Text = dateday0
        If Len(Trim(dayBox.Text)) = 1 Then dayBox.Text = "0" & Trim(dayBox.Text)
        memorec0.day0 = dayBox.Text
        If Trim(monthBox.Text) = "" Then monthBox.Text = datemonth0
        If Len(Trim(monthBox.Text)) = 1 Then monthBox.Text = "0" & Trim(monthBox.Text)
        memorec0.Month0 = monthBox.Text
        If Trim(yearBox.Text) = "" Then yearBox.Text = dateyear0
        ' A year shorter than four characters, e.g. "24", is replaced by the current year.
        If Len(Trim(yearBox.Text)) < 4 Then yearBox.Text = dateyear0
        memorec0.year0 = yearBox.Text
        memorec0.Account0 = custrec0.custnum0
        memorec0.email0 = custrec0.email0

        memorec0.description0 = Trim(memoBox.Text) & " "
        ToUserNum = toCombo.SelectedIndex + 1
        ' The recipient number picks the file, e.g. toCombo index 2 writes to "memo-3.fil".
        Dim fname As String = "memo-" & ToUserNum.ToString & ".fil"
        Dim reccount As Integer = 0
        FindEmptyMemoRecAndSave(fname, reccount, memoRecnum, memoLn)
        ' Reuses the exit handler, so a successful send hides the form.
        texitbut_Click(Nothing, Nothing)
    End Sub
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = sender.tag
        Panel1.BackColor = RGB(251, 241, 178)

    End Sub
    Private Sub Panel1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseLeave
        Panel1.BackColor = Color.Transparent
    End Sub

    Private Sub toCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles toCombo.KeyDown, FromCombo.KeyDown
        ' Moving focus can disturb the combo's index, so the index captured beforehand is put
        ' back.
        If e.KeyData = Keys.Return Then
            selnum = Val(sender.SelectedIndex + 1)
            Me.SelectNextControl(sender, True, True, True, True)
            sender.selectedindex = selnum - 1
            Exit Sub
        End If
        If e.KeyData = Keys.Space Then
            keysfind = ""
            helpbox.Text = ""
        End If
        ' The accepted range spans D0 through NumPad9, so it takes letter keys as well as both
        ' digit rows.
        If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.NumPad9 Then Exit Sub

        Dim findone As String
        ' Numpad codes above 95 are shifted by 48 to their digit, e.g. NumPad5 (101) gives "5";
        ' other keys use the key code as the character, e.g. D5 gives "5".
        If e.KeyValue > 95 Then
            findone = Chr(e.KeyValue - 48)
        Else
            findone = Chr(e.KeyCode)
        End If

        keysfind += findone
        ' Suppressing the key stops the combo's own key handling from changing the selection.
        e.SuppressKeyPress = True
        Dim retry As Integer = 0
retry:
        helpbox.Text = keysfind & " .. " & Chr(e.KeyValue - 48)
        H = -1
        For I = 0 To sender.Items.Count - 1
            ' Searches of two or more characters match the start of the item text, e.g. "12"
            ' matches "12 - ...".
            If Strings.Left(Trim(sender.items.item(I).ToString) & Space(30), Len(keysfind)) = keysfind And Len(keysfind) > 1 Then
                H = I
                Exit For
            End If

            ' Matches the uppercased text from the sixth character on, which falls on the name
            ' when the user number is two characters long.
            If Mid(UCase(Trim(sender.items.item(I).ToString)) & Space(30), 6, Len(keysfind)) = keysfind Then
                H = I
                Exit For
            End If
        Next
        ' A failed multi-key search restarts once with only the latest key and beeps; a second
        ' failure leaves the selection unchanged.
        If H = -1 And retry = 0 And Len(keysfind) > 1 Then
            keysfind = findone
            retry = 1
            Beep()
            GoTo retry
        Else
            If H > -1 Then
                sender.selectedindex = H
                selnum = H + 1
            End If

        End If
    End Sub

    Private Sub toCombo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toCombo.Click, FromCombo.Click
        selnum = Val(sender.SelectedIndex + 1)
    End Sub

    Private Sub memoBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memoBox.Enter
        custInputForm.C1Spell1.CheckTyping(memoBox)
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Height = 509
            Me.Width = 768
            memoBox.Focus()
        Else
            ' A window smaller than the default size is first restored to 768 by 509 instead of
            ' being maximized.
            If Me.Height < 508 And Me.Width < 766 Then
                Me.Height = 509
                Me.Width = 768
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
            memoBox.Focus()
        End If
        Exit Sub
    End Sub

    Private Sub texitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.MouseEnter, dayBox.MouseEnter, TimeBox.MouseEnter, yearBox.MouseEnter, monthBox.MouseEnter, AccountBox.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, Tminbut.MouseEnter, memoBox.MouseEnter, Panel1.MouseEnter, Label12.MouseEnter
        ' Each hovered control's Tag becomes the help text.
        helpbox.Text = sender.tag
    End Sub
    Private Sub urgentCombo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles urgentCombo.MouseEnter, typeCombo.MouseEnter, FromCombo.MouseEnter, toCombo.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("MemoNew.htm")
    End Sub
End Class
