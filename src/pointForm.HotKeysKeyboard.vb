' Runs the point-of-sale form's touch controls: 40 hot key buttons spread over four pages chosen
' by four menu keys, an on-screen keyboard that edits editBox, and the title-bar buttons for
' resize, minimize, help and exit. A hot key press finds its record in hotkey0 from the key's tag
' plus the page offset hotmenu. It copies that record's ask and find flags into the check boxes,
' runs its scan, find, refine or discount action, and then restores the flags from posCompSetup0.
' A right click edits a hot key through HotKeyEditForm, or edits a menu key in place and saves it
' to hotkeys.fil. Keyboard keys insert or delete at the saved caret and rerun scanBoxpartfind
' while keyenter is 1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class pointForm
    Inherits Form
#Region "Windows Code"
	''' <summary>
	''' A left click runs the hot key and a right click opens its editor, behind a PIN when the
	''' station setup locks hot keys. The record index t is the button's tag plus hotmenu, so a key
	''' tagged 5 on page 3 (hotmenu 80) uses hotkey0(85).
	''' </summary>
	Private Sub b1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b1.MouseDown, b2.MouseDown, b3.MouseDown, b4.MouseDown, b5.MouseDown, b6.MouseDown, b7.MouseDown, b8.MouseDown, b9.MouseDown, b10.MouseDown, b11.MouseDown, b12.MouseDown, b13.MouseDown, b14.MouseDown, b15.MouseDown, b16.MouseDown, b17.MouseDown, b18.MouseDown, b19.MouseDown, b20.MouseDown, b21.MouseDown, b22.MouseDown, b23.MouseDown, b24.MouseDown, b25.MouseDown, b26.MouseDown, b27.MouseDown, b28.MouseDown, b29.MouseDown, b30.MouseDown, b31.MouseDown, b32.MouseDown, b33.MouseDown, b34.MouseDown, b35.MouseDown, b36.MouseDown, b37.MouseDown, b38.MouseDown, b39.MouseDown, b40.MouseDown
		Dim t As Integer
		t = Val(sender.tag) + hotmenu
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			' The PIN prompt appears only when pinPosSetup0 is a nonzero number and hotPinLock0 is
			' "1"; otherwise the editor opens directly. pinAsked is set to 18 before the dialog
			' and examined after it.
			If Val(Trim(pinSetup0.pinPosSetup0)) <> 0 And posCompSetup0.hotPinLock0 = "1" Then
				PasswordForm.Label2.Text = "Setup Pos Change Pin"
				pinAsked = 18
				PasswordForm.ShowDialog()
				' Activate and BringToFront return the POS form to the front once the modal dialog
				' closes.
				Activate()
				Me.BringToFront()
				' A pinAsked result of 0 after the dialog ends the edit: the popup is reset, both
				' discount check boxes are cleared and the edit form is not opened.
				If pinAsked = 0 Then
					popupBut()
					DiscountNxCk.Checked = False
					DisNCk.Checked = False
					scanBox.Select()
					Exit Sub
				End If
			End If
			' The editor receives the absolute record index, not the button number.
			HotKeyEditForm.hotindex = t
			HotKeyEditForm.ShowDialog()
			' Running the current page's menu click again redraws the 40 captions, so an edited
			' caption shows at once. It goes through showHotPage, which may also reload the stock
			' file named by that page's menu record.
			If hotmenu = 0 Then
				m1_Click(sender, e)
			End If
			If hotmenu = 40 Then
				m2_Click(sender, e)
			End If
			If hotmenu = 80 Then
				m3_Click(sender, e)
			End If
			If hotmenu = 120 Then
				m4_Click(sender, e)
			End If
			Activate()
			Me.BringToFront()
			Exit Sub
		End If
		' The hot key's own ask and find flags ("1" means on) are copied into the check boxes
		' before its action runs, so the actions below see them.
		If hotkey0(t).AskQut0 = "1" Then
			AskQutCk.Checked = True
		Else
			AskQutCk.Checked = False
		End If
		If hotkey0(t).AskPrice0 = "1" Then
			AskPriceCk.Checked = True
		Else
			AskPriceCk.Checked = False
		End If
		If hotkey0(t).AskDis0 = "1" Then
			AskDisCk.Checked = True
		Else
			AskDisCk.Checked = False
		End If
		If hotkey0(t).findpartnum0 = "1" Then
			partnumCk.Checked = True
		Else
			partnumCk.Checked = False
		End If
		If hotkey0(t).findpartdes0 = "1" Then
			descripCk.Checked = True
		Else
			descripCk.Checked = False
		End If
		If hotkey0(t).findpartcatalog0 = "1" Then
			catalogCk.Checked = True
		Else
			catalogCk.Checked = False
		End If
		If hotkey0(t).findpartgroup0 = "1" Then
			groupCk.Checked = True
		Else
			groupCk.Checked = False
		End If
		If hotkey0(t).findpartnote0 = "1" Then
			noteCk.Checked = True
		Else
			noteCk.Checked = False
		End If
		' hotmode0 picks the action: 1 scan, 2 find, 3 refine. Mode 1 calls scanBut_Click only
		' while stockpanel is visible, and modes 2 and 3 call findBut_Click only while it is
		' hidden.
		If Val(hotkey0(t).hotmode0) = 1 And stockpanel.Visible = True Then
			scanBut_Click(Nothing, Nothing)
		End If
		If Val(hotkey0(t).hotmode0) = 2 Then
			If Not stockpanel.Visible Then
				findBut_Click(Nothing, Nothing)
			End If
			' Find mode puts finddata0 into findbox and runs findCk_Click; mode 3 does the same
			' but runs refineCK_Click.
			findbox.Text = Trim(hotkey0(t).finddata0)
			findCk_Click(Nothing, Nothing)
		End If
		If Val(hotkey0(t).hotmode0) = 3 Then
			If Not stockpanel.Visible Then
				findBut_Click(Nothing, Nothing)
			End If
			findbox.Text = Trim(hotkey0(t).finddata0)
			refineCK_Click(Nothing, Nothing)
		End If
		' With exstend0 = 1 the key's text is appended to what scanBox already holds, so "12"
		' typed and then a key holding "34" gives "1234"; otherwise the key's text replaces it.
		If Val(hotkey0(t).hotmode0) = 1 Then
			If Val(hotkey0(t).exstend0) = 1 Then
				scanBox.Text = scanBox.Text & Trim(hotkey0(t).finddata0)
			Else
				scanBox.Text = Trim(hotkey0(t).finddata0)
			End If
		End If
		' A discount key passes its record index to adjTotBut_Click through the shared hotkeynum
		' field and does no part lookup.
		If Val(hotkey0(t).hotmode0) = 1 And Val(hotkey0(t).discount0) = 1 Then
			hotkeynum = t
			adjTotBut_Click(sender, e)
		ElseIf Val(hotkey0(t).hotmode0) = 1 And Val(hotkey0(t).Precode0) = 0 Then
			' keysfind is the whole scanBox text in upper case, including any text the key
			' appended to.
			keysfind = UCase(Trim(scanBox.Text))
			plistnum = 0
			' Scans parttemp0(1..temparayENDI) for part numbers that start with the typed text,
			' ignoring case. Each prefix hit overwrites plistnum and the labels, so the last hit
			' wins unless an exact match stops the loop. With "AB" and the items "AB12", "AB", the
			' loop stops on "AB". No hit at all leaves plistnum 0.
			For I = 1 To temparayENDI
				If VB.Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) = keysfind Then
					plistnum = I
					partnumLabel.Text = parttemp0(I).partnum0
					partDesLabel.Text = parttemp0(I).partname0
					If UCase(Trim(keysfind)) = UCase(Trim(parttemp0(I).partnum0)) Then Exit For
				End If
			Next I
			' When nothing matches, the typed text is shown with a NOT FOUND label, and keysfind
			' and scanBox are both cleared so the next entry starts fresh.
			If plistnum = 0 Then
				VB.Beep()
				MsgBox("NUMBER NOT FOUND")
				partnumLabel.Text = keysfind
				partDesLabel.Text = "** NOT FOUND **"
				keysfind = ""
				scanBox.Text = ""
				If posmode = 1 Then scanBox.Select()
				If posmode = 3 Then findbox.Select()
			Else
				' A match hands off to ScanOkSame, with plistnum pointing at the chosen parttemp0
				' entry.
				If Val(hotkey0(t).Precode0) = 0 Then ScanOkSame()
			End If
        End If
        ' Whatever the hot key did, the check boxes go back to the station defaults in
        ' posCompSetup0, so a key's flags hold only for this press. The ask defaults come from the
        ' IAsk fields, and DCollateCk is set only here, never from the hot key record.
        If posCompSetup0.IAskQut0 = "1" Then
            AskQutCk.Checked = True
        Else
            AskQutCk.Checked = False
        End If
        If posCompSetup0.IAskPrice0 = "1" Then
            AskPriceCk.Checked = True
        Else
            AskPriceCk.Checked = False
        End If
        If posCompSetup0.IAskDis0 = "1" Then
            AskDisCk.Checked = True
        Else
            AskDisCk.Checked = False
        End If
        If posCompSetup0.findpartnum0 = "1" Then
            partnumCk.Checked = True
        Else
            partnumCk.Checked = False
        End If
        If posCompSetup0.findpartdes0 = "1" Then
            descripCk.Checked = True
        Else
            descripCk.Checked = False
        End If
        If posCompSetup0.findpartcatalog0 = "1" Then
            catalogCk.Checked = True
        Else
            catalogCk.Checked = False
        End If
        If posCompSetup0.findpartgroup0 = "1" Then
            groupCk.Checked = True
        Else
            groupCk.Checked = False
        End If
        If posCompSetup0.findpartnote0 = "1" Then
            noteCk.Checked = True
        Else
            noteCk.Checked = False
        End If
        If posCompSetup0.DontCollate0 = "1" Then
            DCollateCk.Checked = True
        Else
            DCollateCk.Checked = False
        End If
        ' In scan mode the hot key panel is shown again and focus returns to the scan box.
        If posmode = 1 Then
            HotKeyPanel.Visible = True
            scanBox.Select()
        End If
        If posmode = 3 Then findbox.Select()
    End Sub
    Private Sub b40_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b40.MouseEnter, b39.MouseEnter, b38.MouseEnter, b37.MouseEnter, b36.MouseEnter, b35.MouseEnter, b34.MouseEnter, b33.MouseEnter, b32.MouseEnter, b31.MouseEnter, b30.MouseEnter, b29.MouseEnter, b28.MouseEnter, b27.MouseEnter, b26.MouseEnter, b25.MouseEnter, b24.MouseEnter, b23.MouseEnter, b22.MouseEnter, b21.MouseEnter, b20.MouseEnter, b19.MouseEnter, b18.MouseEnter, b17.MouseEnter, b16.MouseEnter, b15.MouseEnter, b14.MouseEnter, b13.MouseEnter, b12.MouseEnter, b11.MouseEnter, b10.MouseEnter, b9.MouseEnter, b8.MouseEnter, b7.MouseEnter, b6.MouseEnter, b5.MouseEnter, b4.MouseEnter, b3.MouseEnter, b2.MouseEnter, b1.MouseEnter
		helpbox.Text = "To program Hot Keys right click on the button you wish to setup."
    End Sub
    Private Sub m1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles m1.MouseEnter, m2.MouseEnter, m3.MouseEnter, m4.MouseEnter
		helpbox.Text = "To program Menu Keys right click on the button you wish to setup."
    End Sub
    Private Sub HotkeyExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HotkeyExit.Click
		' Hiding sets hotkeyShowoff to 1 and shows keyPanel in the hot keys' place;
		' hotkeyshow_Click sets the flag back to 0.
		HotKeyPanel.Visible = False
		hotkeyShowoff = 1
        keyPanel.Visible = True
        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
	End Sub
    Private Sub HotkeyExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HotkeyExit.MouseEnter
        helpbox.Text = "Click to hide Hot Keys"
    End Sub
	''' <summary>
	''' A right click binds a menu key to a stock file and a caption. The record is 160 plus the
	''' tag, while showHotPage reads 161 plus offset \ 40, so the two agree only when m1 to m4 carry
	''' tags 1 to 4.
	''' </summary>
	Private Sub m1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m1.MouseDown, m2.MouseDown, m3.MouseDown, m4.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            CNT = 160 + Val(sender.tag)
            ' Cancel is the default button through DefaultButton2. OK stores the current filebox
            ' name; Cancel stores a single space, which Trim turns into "" in showHotPage, so no
            ' file switch happens.
            If MsgBox("Press OK to set this menu to Find or Scan ONLY on the '" & UCase(filebox.Text) & "' Stock file." & Chr(13) & "To use a different stock file select the file before changing the menu button." & Chr(13) & "Press CANCEL to not Specify a file just use the selected one.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2, " ") = MsgBoxResult.Cancel Then
                hotkey0(CNT).finddata0 = " "
            Else
                hotkey0(CNT).finddata0 = Trim(filebox.Text)
            End If
            ' InputBox returns an empty string on Cancel, which keeps the caption.
            Rub = InputBox("Enter the Caption for this menu button", "HotKey Menu Button Change ", Trim(hotkey0(CNT).caption0))
            If Rub <> "" Then hotkey0(CNT).caption0 = Rub
            ' Only record CNT is written back to hotkeys.fil, and then the button shows the
            ' trimmed caption.
            saveone("hotkeys.fil", 0, CNT, 25, hotln)
            sender.text = Trim(hotkey0(CNT).caption0)
        End If
	End Sub
    ' The menu keys m1 to m4 show hot key pages 1 to 4: the captions of that page's 40 keys, and
    ' hotmenu, the page offset b1_MouseDown adds to a key's tag.
    Private Sub m1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m1.Click
        showHotPage(0)
    End Sub
    Private Sub m2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m2.Click
        showHotPage(40)
    End Sub
    Private Sub m3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m3.Click
        showHotPage(80)
    End Sub
    Private Sub m4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m4.Click
        showHotPage(120)
    End Sub
    ''' <summary>
    ''' Example: showHotPage(80) sets hotmenu to 80, labels hotbut(1..40) from records 81 to 120 and
    ''' reads menu record 163.
    ''' </summary>
    Private Sub showHotPage(ByVal offset As Integer)
        hotmenu = offset
        For key As Integer = 1 To 40
            hotbut(key).Text = Trim(hotkey0(offset + key).caption0)
        Next
        ' A menu key set to a stock file (right click, m1_MouseDown) finds and scans on that file:
        ' the page's menu record 161 to 164 names it, or holds a space for the selected file.
        Dim menufile As String = Trim(hotkey0(161 + offset \ 40).finddata0)
        ' The comparison ignores case, and parts are reloaded only when the file really differs,
        ' so clicking the same page again does not reload them.
        If menufile <> "" And UCase(menufile) <> UCase(Trim(filebox.Text)) Then
            filebox.Text = menufile
            loadparts()
            resetStocklist()
        End If
    End Sub
	Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
		' Only clicks below y = 112, in the picture box's own coordinates, call setupform.draw.
		If e.Y > 112 Then
			setupform.draw()
		End If
	End Sub
	Private Sub StaffLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StaffLabel.Click
		staffBut_Click(Nothing, Nothing)
	End Sub
	Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
		' Both dimensions are set together, so a form that is too short but wider than 1024 is
		' narrowed to 1024.
		If Me.Height < 730 Or Me.Width < 1024 Then
			Me.Height = 730
            Me.Width = 1024
		End If
        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
	End Sub
	Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
		' A zero total with actnum0 = 1 counts as no sale in progress. Otherwise AbortBut_Click
		' runs and the totals are checked again, and if a sale remains the form stays open.
		If Val(PosTop0.total0) = 0 And CInt(Val(PosTop0.actnum0)) = 1 Then
			'no active sales go to main form
			Me.BringToFront()
		Else
			AbortBut_Click(Nothing, Nothing)
			If Val(PosTop0.total0) <> 0 Or CInt(Val(PosTop0.actnum0)) > 1 Then
				'transaction still in process so don't close
				Exit Sub
			End If
		End If
		' Before exiting, posmode 4 retotals and refills the boxes and posmodes 5 and 7 save the
		' customer name, so that state is in place when the current bottom file is saved.
		If posmode = 4 Then
			editRetotal(1)
			fillboxs()
		End If
		If posmode = 7 Or posmode = 5 Then
			savecustname()
		End If
		' The file name includes computer, so each station keeps its own Curbot file.
		saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
		TimerPole.Enabled = False
		' The pole timer is stopped and the pole display is blanked with two 40-space lines. End
		' then stops the application at once, without raising the form closing events.
		If posCompSetup0.poleOn0 = "1" Then setupform.displaypole(Space(40), Space(40), False)
        End
	End Sub
	Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
	Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
		loadhelp("posmenu.htm")
	End Sub

	Private Sub hotkeyshow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hotkeyshow.Click
		HotKeyPanel.Visible = True
		hotkeyShowoff = 0
	End Sub
	''' <summary>
	''' One handler serves the letter, digit and symbol keys of the on-screen keyboard; the key's
	''' caption is the text inserted. The caret is saved first because assigning editBox.Text moves
	''' it, and it is put back at the end.
	''' </summary>
	Private Sub keysNorm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Nkey0.MouseDown, Nkey9.MouseDown, Nkey8.MouseDown, Nkey7.MouseDown, Nkey6.MouseDown, Nkey5.MouseDown, Nkey4.MouseDown, Nkey3.MouseDown, Nkey2.MouseDown, Nkey1.MouseDown, key1.MouseDown, key2.MouseDown, key3.MouseDown, key4.MouseDown, key5.MouseDown, key6.MouseDown, key7.MouseDown, key8.MouseDown, key9.MouseDown, key10.MouseDown, key11.MouseDown, key12.MouseDown, key13.MouseDown, key14.MouseDown, key15.MouseDown, key16.MouseDown, key17.MouseDown, key18.MouseDown, key19.MouseDown, key20.MouseDown, key21.MouseDown, key22.MouseDown, key23.MouseDown, key24.MouseDown, key25.MouseDown, key26.MouseDown, Label62.MouseDown, Label57.MouseDown, Label56.MouseDown, Label54.MouseDown, Label23.MouseDown
        Dim kcur As Integer
        sender.BackColor = System.Drawing.Color.LightGoldenrodYellow
        kcur = editBox.SelectionStart
        ' Any selection is deleted first, so the key replaces it.
        If editBox.SelectedText.Length > 0 Then
            editBox.Text = editBox.Text.Remove(editBox.SelectionStart, editBox.SelectedText.Length)
        End If
        ' While keyenter is 3, the X key in either case (the caption is upper-cased) turns the
        ' price in editBox into a tax-inclusive one instead of typing. If taxbox(row) is empty or
        ' zero, the default rate from AllSetup0 is used and also written into the current sale
        ' item's tax0.
        If UCase(sender.text) = "X" And keyenter = 3 Then
            If Val(taxbox(row).Text) = 0 Then
                tax = Trim(AllSetup0.taxdefault0) / 100
                posBot0.posItem0(botrecnum).tax0 = Trim(AllSetup0.taxdefault0)
            Else
                tax = Val(taxbox(row).Text) / 100
            End If
            Dim saprice As Decimal
            ' Example: a price of 10 at rate 8 gives tax 0.08 and 10 + 10 * 0.08 = 10.8. A zero
            ' rate leaves the price unchanged, and focus then moves to the row's tax box.
            saprice = Val(editBox.Text.ToString)
            If tax <> 0 Then
                saprice = saprice + (saprice * tax)
            End If
            editBox.Text = saprice.ToString
            taxbox(row).Select()
            Exit Sub
        End If
        ' In keyenter mode 1 each keystroke reruns scanBoxpartfind, so the lookup follows the text
        ' as it is typed.
        editBox.Text = edittext(editBox.Text, sender.text, kcur, editBox.Text.Length)
        If keyenter = 1 Then scanBoxpartfind()
        editBox.Select()
        editBox.SelectionStart = kcur
    End Sub
	''' <summary>
	''' key1's caption decides the direction. "A" means the letters are upper case, so all 26 letter
	''' keys switch to lower case; any other caption switches them to upper case.
	''' </summary>
	Private Sub capskey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles capskey.MouseDown
		capskey.BackColor = System.Drawing.Color.LightGoldenrodYellow
        If key1.Text = "A" Then
            key1.Text = LCase(key1.Text)
            key2.Text = LCase(key2.Text)
            key3.Text = LCase(key3.Text)
            key4.Text = LCase(key4.Text)
            key5.Text = LCase(key5.Text)
            key6.Text = LCase(key6.Text)
            key7.Text = LCase(key7.Text)
            key8.Text = LCase(key8.Text)
            key9.Text = LCase(key9.Text)
            key10.Text = LCase(key10.Text)
            key11.Text = LCase(key11.Text)
            key12.Text = LCase(key12.Text)
            key13.Text = LCase(key13.Text)
            key14.Text = LCase(key14.Text)
            key15.Text = LCase(key15.Text)
            key16.Text = LCase(key16.Text)
            key17.Text = LCase(key17.Text)
            key18.Text = LCase(key18.Text)
            key19.Text = LCase(key19.Text)
            key20.Text = LCase(key20.Text)
            key21.Text = LCase(key21.Text)
            key22.Text = LCase(key22.Text)
            key23.Text = LCase(key23.Text)
            key24.Text = LCase(key24.Text)
            key25.Text = LCase(key25.Text)
            key26.Text = LCase(key26.Text)
        Else
            key1.Text = UCase(key1.Text)
            key2.Text = UCase(key2.Text)
            key3.Text = UCase(key3.Text)
            key4.Text = UCase(key4.Text)
            key5.Text = UCase(key5.Text)
            key6.Text = UCase(key6.Text)
            key7.Text = UCase(key7.Text)
            key8.Text = UCase(key8.Text)
            key9.Text = UCase(key9.Text)
            key10.Text = UCase(key10.Text)
            key11.Text = UCase(key11.Text)
            key12.Text = UCase(key12.Text)
            key13.Text = UCase(key13.Text)
            key14.Text = UCase(key14.Text)
            key15.Text = UCase(key15.Text)
            key16.Text = UCase(key16.Text)
            key17.Text = UCase(key17.Text)
            key18.Text = UCase(key18.Text)
            key19.Text = UCase(key19.Text)
            key20.Text = UCase(key20.Text)
            key21.Text = UCase(key21.Text)
            key22.Text = UCase(key22.Text)
            key23.Text = UCase(key23.Text)
            key24.Text = UCase(key24.Text)
            key25.Text = UCase(key25.Text)
            key26.Text = UCase(key26.Text)
        End If
    End Sub
	Private Sub capskey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles capskey.MouseUp, Spacekey1.MouseUp, key1.MouseUp, key2.MouseUp, key3.MouseUp, key4.MouseUp, key5.MouseUp, key6.MouseUp, key7.MouseUp, key8.MouseUp, key9.MouseUp, key10.MouseUp, key11.MouseUp, key12.MouseUp, key13.MouseUp, key14.MouseUp, key15.MouseUp, key16.MouseUp, key17.MouseUp, key18.MouseUp, key19.MouseUp, key20.MouseUp, key21.MouseUp, key22.MouseUp, key23.MouseUp, key24.MouseUp, key25.MouseUp, key26.MouseUp, Nkey0.MouseUp, Nkey1.MouseUp, Nkey2.MouseUp, Nkey3.MouseUp, Nkey4.MouseUp, Nkey5.MouseUp, Nkey6.MouseUp, Nkey7.MouseUp, Nkey8.MouseUp, Nkey9.MouseUp, backkey.MouseUp, Spacekey.MouseUp, Label62.MouseUp, Label57.MouseUp, Label56.MouseUp, Label54.MouseUp, Label23.MouseUp, DelKey.MouseUp, LeftKey.MouseUp, RightKey.MouseUp, ClearKey.MouseUp
        ' MouseUp clears the highlight that each key's MouseDown sets.
        sender.BackColor = System.Drawing.Color.Transparent
	End Sub
	Private Sub backkey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles backkey.MouseDown
		backkey.BackColor = System.Drawing.Color.LightGoldenrodYellow
		' A selection is collapsed to the end of the text, so backspace then removes the last
		' character rather than the selection.
		If editBox.SelectedText.Length > 0 Then
			editBox.Select(editBox.Text.Length, 0)
		End If
		Dim leftPart As String = ""
		Dim rightPart As String = ""
		Dim kcur As Integer
		kcur = editBox.SelectionStart
		If kcur < 1 Then Exit Sub
		' Mid is 1-based, so this drops the character to the left of the caret. Example: "ABCD"
		' with the caret at 2 gives "A" and "CD", so the text becomes "ACD" with the caret at 1.
		leftPart = VB.Mid(editBox.Text, 1, kcur - 1)
		' With the caret at the end, rightPart stays "".
		If kcur < (editBox.Text.Length) Then rightPart = VB.Mid(editBox.Text, kcur + 1, editBox.Text.Length - kcur)
		editBox.Text = leftPart & rightPart
		kcur = kcur - 1
		If keyenter = 1 Then scanBoxpartfind()
		editBox.Select()
		editBox.SelectionStart = kcur
	End Sub
	Private Sub DelKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DelKey.MouseDown
		Dim leftPart, rightPart As String
		Dim kcur As Integer
		DelKey.BackColor = System.Drawing.Color.LightGoldenrodYellow
		kcur = editBox.SelectionStart
		' When there is a selection, only the selection is removed; otherwise the character to the
		' right of the caret is deleted.
		If editBox.SelectedText.Length > 0 Then
			editBox.Text = editBox.Text.Remove(editBox.SelectionStart, editBox.SelectedText.Length)
		Else
			leftPart = ""
			rightPart = ""
			If kcur > (editBox.Text.Length) Then Exit Sub
			' Example: "ABCD" with the caret at 1 keeps "A", and Mid from 3 gives "CD", so the
			' text becomes "ACD" with the caret still at 1. With the caret at the end, rightPart
			' stays "" and the text is unchanged.
			leftPart = VB.Mid(editBox.Text, 1, kcur)
			If kcur < (editBox.Text.Length) Then rightPart = VB.Mid(editBox.Text, kcur + 2, editBox.Text.Length - kcur - 1)
			editBox.Text = leftPart & rightPart
			If keyenter = 1 Then scanBoxpartfind()
			editBox.Select()
			editBox.SelectionStart = kcur
		End If
	End Sub
	Private Sub LeftKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftKey.MouseDown
		Dim kcur As Integer
		' A selection collapses to the start of the text, so the caret lands at 0 and the step
		' left below is skipped.
		If editBox.SelectedText.Length > 0 Then
			editBox.Select(0, 0)
		End If
		LeftKey.BackColor = System.Drawing.Color.LightGoldenrodYellow
		kcur = editBox.SelectionStart
		If kcur < 1 Then Exit Sub
		kcur = kcur - 1
		editBox.Select()
		editBox.SelectionStart = kcur
	End Sub
	Private Sub RightKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightKey.MouseDown
		Dim kcur As Integer
		' A selection collapses to the end of the text before the caret steps right.
		If editBox.SelectedText.Length > 0 Then
			editBox.Select(editBox.Text.Length, 0)
		End If
		RightKey.BackColor = System.Drawing.Color.LightGoldenrodYellow
		kcur = editBox.SelectionStart
		If kcur > editBox.Text.Length Then Exit Sub
		kcur = kcur + 1
		editBox.Select()
		editBox.SelectionStart = kcur
	End Sub
	Private Sub ClearKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClearKey.MouseDown
		ClearKey.BackColor = System.Drawing.Color.LightGoldenrodYellow
		' Clearing also reruns the lookup in keyenter mode 1, so the results match the empty box.
		editBox.Text = ""
		If keyenter = 1 Then
			scanBoxpartfind()
		End If
		editBox.Select()
	End Sub
	''' <summary>
	''' Both space keys use the same insert path as keysNorm_MouseDown with a space, but without the
	''' tax key case.
	''' </summary>
	Private Sub SpaceKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Spacekey.MouseDown, Spacekey1.MouseDown
		Dim k As Integer
        sender.BackColor = System.Drawing.Color.LightGoldenrodYellow
		k = editBox.SelectionStart
		If editBox.SelectedText.Length > 0 Then
			editBox.Text = editBox.Text.Remove(editBox.SelectionStart, editBox.SelectedText.Length)
		End If
		editBox.Text = edittext(editBox.Text, " ", k, editBox.Text.Length)
		If keyenter = 1 Then scanBoxpartfind()
		editBox.Select()
		editBox.SelectionStart = k
	End Sub
#End Region
End Class
