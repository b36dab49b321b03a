' Edits five contact slots kept in the shared contactaray0.cLine0 array (indexes 0 to 4), showing
' one slot at a time, with cindex marking the slot on screen. Each time the form becomes visible
' it picks edit or read-only mode from whether exitbut is visible. It highlights the tab button
' for cindex and copies that slot's fields into the boxes. Clicking a tab writes the boxes back
' into the current slot with savecontacts, then fills them from the new slot with loadcontacts.
' exitbut saves the current slot before hiding, but okbut hides without calling savecontacts.
Imports System.Windows.Forms.Form
Imports C1.Win.C1Spell


Public Class contactform
    ''' <summary>
    ''' Stays valid between showings because the form is hidden rather than closed. Read-only mode
    ''' reuses whatever value it last had, and it also picks which tab button is highlighted.
    ''' </summary>
    Public cindex As Integer  '  holds the current contact array index


    Private Sub contactform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is the process's current directory followed by the literal text.
        Me.Text = CurDir() & "\ Invoices"

    End Sub
    '  set up to the last item selected 
    Private Sub contactform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' VisibleChanged fires on both show and hide, so all the setup runs only on the transition
        ' to visible.
        If Me.Visible = True Then
            '  compute the name for each contact, and the accounts default
            If custrec0.ActType0 = "0" Then
                Ctypebox.Visible = True
            Else
                Ctypebox.Visible = False

            End If
            ' exitbut's visibility is the mode switch: visible means every field is unlocked for
            ' editing, otherwise the boxes are locked below.
            If exitbut.Visible = True Then     '  enable user to change information as this is a new account
                positionBox.Focus()
                positionBox.SelectAll()
                Me.Contactbox.ReadOnly = False
                positionBox.ReadOnly = False
                Me.phbox.ReadOnly = False
                Me.Faxbox.ReadOnly = False
                Me.mobBox.ReadOnly = False
                Me.EmailBox.ReadOnly = False
                contactdefaultCk.Enabled = True
                Ctypebox.Enabled = True

                ' The leading "&n" makes Alt+n a keyboard shortcut for the tab. The caption uses
                ' the trimmed position, or "CONTACT" when it is blank, so a position of "  Manager
                ' " gives "&1 Manager".
                If Trim(contactaray0.cLine0(0).cposition0) <> "" Then
                    tabBut1.Text = "&1 " & Trim(contactaray0.cLine0(0).cposition0)
                Else
                    tabBut1.Text = "&1" & " CONTACT"
                End If

                If Trim(contactaray0.cLine0(1).cposition0) <> "" Then
                    tabBut2.Text = "&2 " & Trim(contactaray0.cLine0(1).cposition0)
                Else
                    tabBut2.Text = "&2" & " CONTACT"
                End If
                If Trim(contactaray0.cLine0(2).cposition0) <> "" Then
                    tabBut3.Text = "&3 " & Trim(contactaray0.cLine0(2).cposition0)
                Else
                    tabBut3.Text = "&3" & " CONTACT"
                End If

                If Trim(contactaray0.cLine0(3).cposition0) <> "" Then
                    tabBut4.Text = "&4 " & Trim(contactaray0.cLine0(3).cposition0)
                Else
                    tabBut4.Text = "&4 CONTACT"
                End If


                If Trim(contactaray0.cLine0(4).cposition0) <> "" Then
                    tabBut5.Text = "&5 " & Trim(contactaray0.cLine0(4).cposition0)
                Else
                    tabBut5.Text = "&5" & " CONTACT"
                End If

                '  find the records lable
                For I = 0 To 4
                    ' Edit mode opens on the first slot tagged "1" as default. If no slot is
                    ' tagged, cindex keeps its previous value.
                    If contactaray0.cLine0(I).ctag0 = "1" Then
                        cindex = I
                        Exit For

                    End If
                Next
            Else       '   READ ONLY

                ' In read-only mode focus goes to the tab of the slot last used, since cindex is
                ' not recomputed here.
                If cindex = 0 Then
                    tabBut1.Focus()
                End If
                If cindex = 1 Then
                    tabBut2.Focus()
                End If
                If cindex = 2 Then
                    tabBut3.Focus()
                End If
                If cindex = 3 Then
                    tabBut4.Focus()
                End If
                If cindex = 4 Then
                    tabBut5.Focus()
                End If
                Me.Contactbox.ReadOnly = True
                positionBox.ReadOnly = True
                Me.phbox.ReadOnly = True
                Me.Faxbox.ReadOnly = True
                Me.mobBox.ReadOnly = True
                Me.EmailBox.ReadOnly = True
                contactdefaultCk.Enabled = False
                Ctypebox.Enabled = False
            End If
            ' Only the active tab is enlarged and coloured here. The others are not reset, which
            ' relies on okbut and exitbut restoring the highlighted tab before hiding.
            If cindex = 0 Then
                tabBut1.Height = 35
                tabBut1.BackColor = Color.Khaki
            End If
            If cindex = 1 Then
                tabBut2.Height = 35
                tabBut2.BackColor = Color.Khaki
            End If
            If cindex = 2 Then
                tabBut3.Height = 35
                tabBut3.BackColor = Color.Khaki
            End If
            If cindex = 3 Then
                tabBut4.Height = 35
                tabBut4.BackColor = Color.Khaki
            End If
            If cindex = 4 Then
                tabBut5.Height = 35
                tabBut5.BackColor = Color.Khaki
            End If

            ' Trim removes the trailing space that savecontacts appends to every field.
            Me.Contactbox.Text = Trim(contactaray0.cLine0(cindex).contactname0)
            positionBox.Text = Trim(contactaray0.cLine0(cindex).cposition0)
            Me.phbox.Text = Trim(contactaray0.cLine0(cindex).cph0)
            Me.Faxbox.Text = Trim(contactaray0.cLine0(cindex).cfax0)

            Me.mobBox.Text = Trim(contactaray0.cLine0(cindex).cMOB0)
            Me.EmailBox.Text = Trim(contactaray0.cLine0(cindex).cemail0)

            If contactaray0.cLine0(cindex).ctag0 = "1" Then
                ' Setting Checked raises contactdefaultCk_CheckedChanged, which clears every
                ' slot's tag and re-marks cindex. That leaves the tags consistent because this
                ' branch runs only when this slot is already "1".
                contactdefaultCk.Checked = True
            Else
                contactdefaultCk.Checked = False
            End If
            ' Val turns the stored text into the combo index, and an empty or non-numeric ctype0
            ' gives 0.
            Ctypebox.SelectedIndex = Val(contactaray0.cLine0(cindex).ctype0)
            ' The shared conpos value chooses the box that gets the caret: 1 position, 2 name, 3
            ' phone, 4 fax, 5 mobile, 6 email. Any other value leaves focus where the mode branch
            ' put it.
            If conpos = 1 Then
                positionBox.Select()
                positionBox.SelectAll()
            End If
            If conpos = 2 Then
                Contactbox.Select()
                Contactbox.SelectAll()
            End If
            If conpos = 3 Then
                phbox.Select()
                phbox.SelectAll()
            End If
            If conpos = 4 Then
                Faxbox.Select()
                Faxbox.SelectAll()
            End If
            If conpos = 5 Then
                mobBox.Select()
                mobBox.SelectAll()
            End If
            If conpos = 6 Then
                EmailBox.Select()
                EmailBox.SelectAll()
            End If

            '  setup the keys if need be
            If Val(pinSetup0.keysOn0) = 1 Or Val(pinSetup0.autoKeys0) = 1 Then loadkeys(Me, 0)

        End If
    End Sub
    '  save the current screen
    Private Sub savecontacts(ByVal num As Integer)

        ' Each field is stored trimmed with one trailing space appended, so a name typed as "  Bob
        ' " is saved as "Bob ".
        contactaray0.cLine0(num).contactname0 = Trim(Me.Contactbox.Text) & " "
        contactaray0.cLine0(num).cposition0 = Trim(positionBox.Text) & " "
        contactaray0.cLine0(num).cph0 = Trim(Me.phbox.Text) & " "
        contactaray0.cLine0(num).cfax0 = Trim(Me.Faxbox.Text) & " "
        contactaray0.cLine0(num).cMOB0 = Trim(Me.mobBox.Text) & " "
        contactaray0.cLine0(num).cemail0 = Trim(Me.EmailBox.Text) & " "
        ' Only this slot's tag is written here. Clearing the other slots' tags happens in
        ' contactdefaultCk_CheckedChanged.
        If contactdefaultCk.Checked = True Then
            contactaray0.cLine0(num).ctag0 = "1"
        Else
            contactaray0.cLine0(num).ctag0 = "0"
        End If
        ' The combo index is stored as text, so with no selection the stored value is "-1".
        contactaray0.cLine0(num).ctype0 = Ctypebox.SelectedIndex.ToString()

    End Sub
    '  load the contact information for the selected contact
    Private Sub loadcontacts(ByVal num As Integer, ByVal sender As Object)
        ' Every tab is first reset to the normal height and colour, then the clicked one is
        ' raised. sender is late-bound, so it must be a control exposing Height and BackColor.
        tabBut1.Height = 32
        tabBut1.BackColor = Color.PaleGoldenrod
        tabBut2.Height = 32
        tabBut2.BackColor = Color.PaleGoldenrod
        tabBut3.Height = 32
        tabBut3.BackColor = Color.PaleGoldenrod
        tabBut4.Height = 32
        tabBut4.BackColor = Color.PaleGoldenrod
        tabBut5.Height = 32
        tabBut5.BackColor = Color.PaleGoldenrod
        sender.Height = 35
        sender.BackColor = Color.Khaki
        Me.Contactbox.Text = Trim(contactaray0.cLine0(num).contactname0)
        positionBox.Text = Trim(contactaray0.cLine0(num).cposition0)
        Me.phbox.Text = Trim(contactaray0.cLine0(num).cph0)
        Me.Faxbox.Text = Trim(contactaray0.cLine0(num).cfax0)
        Me.mobBox.Text = Trim(contactaray0.cLine0(num).cMOB0)
        Me.EmailBox.Text = Trim(contactaray0.cLine0(num).cemail0)
        If contactaray0.cLine0(num).ctag0 = "1" Then
            contactdefaultCk.Checked = True
        Else
            contactdefaultCk.Checked = False
        End If
        Ctypebox.SelectedIndex = Val(contactaray0.cLine0(num).ctype0)
    End Sub
    Private Sub tabBut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabBut1.Click
        ' Saving must happen before cindex changes, or the on-screen edits would be written into
        ' the newly chosen slot. Clicking the tab already shown just saves and reloads the same
        ' slot.
        savecontacts(cindex)
        cindex = 0
        loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()
    End Sub

    Private Sub tabBut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabBut2.Click
        savecontacts(cindex)
        cindex = 1
        loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()

    End Sub

    Private Sub tabBut3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabBut3.Click
        savecontacts(cindex)
        cindex = 2
        loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()
    End Sub

    Private Sub tabBut4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabBut4.Click
        savecontacts(cindex)
        cindex = 3
        loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()
    End Sub

    Private Sub tabBut5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabBut5.Click
        savecontacts(cindex)
        cindex = 4
        loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()
    End Sub
    ''' <summary>
    ''' Ticking makes the current slot the only default by zeroing all five tags first. Unticking
    ''' changes nothing here, and the slot gets "0" when savecontacts next runs.
    ''' </summary>
    Private Sub contactdefaultCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contactdefaultCk.CheckedChanged
        If contactdefaultCk.Checked = True Then
            For I = 0 To 4
                contactaray0.cLine0(I).ctag0 = "0"
            Next
            contactaray0.cLine0(cindex).ctag0 = "1"
        End If
    End Sub
    Private Sub contactform_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Contactbox.Leave, positionBox.Leave
        ' Shared by the name and position boxes. Their text is passed through BCaseF on leaving,
        ' using late binding on sender.
        sender.Text = BCaseF(sender.Text)
    End Sub
    Private Sub contactform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles contactdefaultCk.KeyDown, positionBox.KeyDown, Contactbox.KeyDown, phbox.KeyDown, Faxbox.KeyDown, mobBox.KeyDown, EmailBox.KeyDown, Ctypebox.KeyDown

        ' Enter and Down move forward through the tab order, and Up moves back, wrapping at either
        ' end. SuppressKeyPress keeps the key from reaching the control itself, so the combo does
        ' not also change its selection on Down or Up.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub
    Private Sub EmailBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailBox.Leave
        ' The address is lowercased and trimmed, so the space check below only catches inner
        ' spaces. Both checks only warn: the text is kept and focus moves on. An empty box passes
        ' both checks.
        EmailBox.Text = LCase(Trim(EmailBox.Text))
        If InStr(EmailBox.Text, " ") > 0 Then
            MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", MsgBoxStyle.Critical)
        End If
        If InStr(EmailBox.Text, "@") = 0 And Len(EmailBox.Text) > 0 Then
            MsgBox("EMAIL ADDRESS HAS NO @ IN IT", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub contactdefaultCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles contactdefaultCk.Enter
        ' Help text for every control comes from its Tag. The checkbox turns blue while focused
        ' and goes back to Khaki on Leave.
        helpbox.Text = sender.tag
        contactdefaultCk.BackColor = Color.DodgerBlue

    End Sub
    Private Sub contactdefaultCk_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles contactdefaultCk.Leave
        contactdefaultCk.BackColor = Color.Khaki
    End Sub

    Private Sub Ctypebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ctypebox.Enter

        helpbox.Text = sender.tag
        ' The combo opens its list as soon as it gains focus.
        Ctypebox.DroppedDown = True

    End Sub
    Private Sub positionBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles positionBox.Enter, Contactbox.Enter
        helpbox.Text = sender.tag
        ' Live spell checking of the name and position boxes uses the C1Spell component owned by
        ' custInputForm.
        custInputForm.C1Spell1.CheckTyping(sender)

    End Sub

    ''' <summary>
    ''' One handler shows the Tag help text when these controls gain focus or the mouse passes over
    ''' them.
    ''' </summary>
    Private Sub phBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailBox.MouseEnter, EmailBox.Enter, positionBox.MouseEnter, contactdefaultCk.MouseEnter, Contactbox.MouseEnter, phbox.MouseEnter, Faxbox.Enter, phbox.Enter, mobBox.Enter, Faxbox.MouseEnter, mobBox.MouseEnter, Ctypebox.MouseEnter
        helpbox.Text = sender.tag

    End Sub

    ''' <summary>
    ''' The tab, OK and exit buttons show their Tag help on hover, and the OK and exit buttons also
    ''' show it on focus.
    ''' </summary>
    Private Sub tabBut1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabBut1.MouseEnter, tabBut2.MouseEnter, tabBut3.MouseEnter, tabBut4.MouseEnter, tabBut5.MouseEnter, okbut.MouseEnter, exitbut.Enter, exitbut.MouseEnter, okbut.Enter

        helpbox.Text = sender.tag

    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click

        ' Restoring the highlighted tab here is what lets the next showing highlight a single tab.
        ' Edits made to the current slot since the last tab click are not written back by this
        ' path.
        If cindex = 0 Then
            tabBut1.Height = 32
            tabBut1.BackColor = Color.PaleGoldenrod
        End If
        If cindex = 1 Then
            tabBut2.Height = 32
            tabBut2.BackColor = Color.PaleGoldenrod
        End If
        If cindex = 2 Then
            tabBut3.Height = 32
            tabBut3.BackColor = Color.PaleGoldenrod
        End If
        If cindex = 3 Then
            tabBut4.Height = 32
            tabBut4.BackColor = Color.PaleGoldenrod
        End If
        If cindex = 4 Then
            tabBut5.Height = 32
            tabBut5.BackColor = Color.PaleGoldenrod
        End If

        ' positionBox is focused before hiding, so it is the active control when the form is next
        ' shown.
        positionBox.Focus()
        Me.Hide()
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' The current slot is saved first, so the last edits survive the hide.
        savecontacts(cindex)
        If cindex = 0 Then
            tabBut1.Height = 32
            tabBut1.BackColor = Color.PaleGoldenrod
        End If
        If cindex = 1 Then
            tabBut2.Height = 32
            tabBut2.BackColor = Color.PaleGoldenrod
        End If
        If cindex = 2 Then
            tabBut3.Height = 32
            tabBut3.BackColor = Color.PaleGoldenrod
        End If
        If cindex = 3 Then
            tabBut4.Height = 32
            tabBut4.BackColor = Color.PaleGoldenrod
        End If
        If cindex = 4 Then
            tabBut5.Height = 32
            tabBut5.BackColor = Color.PaleGoldenrod
        End If
        positionBox.Focus()
        Me.Hide()
    End Sub

    Private Sub phbox_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDoubleClick, mobBox.MouseDoubleClick, Faxbox.MouseDoubleClick
        ' A double-click on the phone, fax or mobile box passes its text to DialComPort with the
        ' trimmed port and baud settings from pinSetup0.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Calls loadkeys directly, regardless of the keysOn0 and autoKeys0 flags checked when the
        ' form is shown.
        loadkeys(Me, 0)

    End Sub

End Class
