' Handles the point-of-sale form's setup checkboxes and the buttons that move through the
' part-search list. The ask-price and ask-discount checkboxes can require a PIN through
' PasswordForm, which shares the pinAsked field with this form. Accepted changes are written into
' posCompSetup0 and saved with saveone to a setup file named after the computer. The up, down,
' page-up and page-down buttons move the focused row of PartsList and restart Timer1, and their
' MouseDown handlers set scrollbut and start Timerscroll. selectBut maps the focused row to a
' parttemp0 entry and calls AddPartToInv, and focus then returns to scanBox or findbox depending
' on posmode.
Option Strict Off
Option Explicit On
Partial Public Class pointForm
	Inherits System.Windows.Forms.Form

	Private Sub AskPriceCk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AskPriceCk.Click
		Dim backrec As Integer
		Dim unlen As Integer

		' The PIN prompt runs only when the change pin has a nonzero numeric value and the price
		' lock flag is "1". A blank pin gives Val 0, so no prompt appears.
		If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.pricePinLock0 = "1" Then
			PasswordForm.Label2.Text = "Pos Change Pin"
			' pinAsked is set before the modal dialog opens and is read again after it closes, so
			' it must not be changed in between.
			pinAsked = 14
			PasswordForm.ShowDialog()
			' Activate and BringToFront put this form back in front once the modal dialog has
			' closed.
			Activate()
			BringToFront()
			' A pinAsked of 0 after the dialog undoes the click. The checkbox goes back to the
			' stored setting and nothing is saved.
			If pinAsked = 0 Then
				popupBut()
				scanBox.Select()
				If posCompSetup0.IAskPrice0 = "1" Then
					AskPriceCk.Checked = True

				Else
					AskPriceCk.Checked = False

				End If
				Exit Sub
			End If
		End If
		' The click has already toggled Checked, so the new state is stored as the text "1" or
		' "0".
		If AskPriceCk.Checked = True Then posCompSetup0.IAskPrice0 = "1" Else posCompSetup0.IAskPrice0 = "0"
		backrec = 0
		unlen = 1
		' The file name includes computer, so each machine keeps its own setup file. For example,
		' a computer value of "3" gives "posSetup3.fil".
		saveone("posSetup" & computer & ".fil", backrec, unlen, 17, posCompSetupln)

		' Focus moves only for posmode 1 (scanBox) or 3 (findbox). Any other mode leaves focus
		' where it is.
		If posmode = 1 Then scanBox.Select()
		If posmode = 3 Then findbox.Select()
	End Sub

	Private Sub AskDisCk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AskDisCk.Click
		Dim backrec As Integer
		Dim unlen As Integer

		' This mirrors AskPriceCk_Click, but it checks the discount lock flag and restores or
		' saves IAskDis0.
		If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.dissPinLock0 = "1" Then
			PasswordForm.Label2.Text = "Pos Change Pin"
			pinAsked = 14
			PasswordForm.ShowDialog()
			Activate()
			BringToFront()
			If pinAsked = 0 Then
				popupBut()
				scanBox.Select()
				If posCompSetup0.IAskDis0 = "1" Then
					AskDisCk.Checked = True

				Else
					AskDisCk.Checked = False

				End If
				Exit Sub
			End If
		End If
		If AskDisCk.Checked = True Then posCompSetup0.IAskDis0 = "1" Else posCompSetup0.IAskDis0 = "0"
		backrec = 0
		unlen = 1
		saveone("posSetup" & computer & ".fil", backrec, unlen, 17, posCompSetupln)

		If posmode = 1 Then scanBox.Select()
		If posmode = 3 Then findbox.Select()
	End Sub

	Private Sub savefindsetBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles savefindsetBut.Click
		Dim backrec As Integer
		Dim unlen As Integer
		' No PIN is asked here. All six search options are copied and the whole setup record is
		' saved in one call.
		If FindRetCk.Checked = True Then posCompSetup0.findreturn0 = "1" Else posCompSetup0.findreturn0 = "0"
		If partnumCk.Checked = True Then posCompSetup0.findpartnum0 = "1" Else posCompSetup0.findpartnum0 = "0"
		If descripCk.Checked = True Then posCompSetup0.findpartdes0 = "1" Else posCompSetup0.findpartdes0 = "0"
		If catalogCk.Checked = True Then posCompSetup0.findpartcatalog0 = "1" Else posCompSetup0.findpartcatalog0 = "0"
		If groupCk.Checked = True Then posCompSetup0.findpartgroup0 = "1" Else posCompSetup0.findpartgroup0 = "0"
		If noteCk.Checked = True Then posCompSetup0.findpartnote0 = "1" Else posCompSetup0.findpartnote0 = "0"
		backrec = 0
		unlen = 1
		saveone("posSetup" & computer & ".fil", backrec, unlen, 17, posCompSetupln)

		If posmode = 1 Then scanBox.Select()
		If posmode = 3 Then findbox.Select()
	End Sub


	Private Sub PartupBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartupBut.Click
		' An empty list sends focus back to findbox. This also avoids reading FocusedItem when the
		' list has no rows.
		If PartsList.Items.Count = 0 Then
			findbox.Select()
			Exit Sub
		End If
		PartsList.Select()
		plistindex = PartsList.FocusedItem.Index
		' At the top row the index stays 0 and a beep sounds, but that row is still reselected
		' below.
		If plistindex > 0 Then
			plistindex = plistindex - 1
		Else
			Beep()
		End If
		PartsList.Items.Item(plistindex).Focused = True
		PartsList.Items.Item(plistindex).Selected = True
		PartsList.EnsureVisible(plistindex)
		PartsList.Select()
		' Turning the timer off before setting the interval restarts the 300 ms countdown, so
		' every press delays the next tick.
		Timer1.Enabled = False
		Timer1.Interval = 300
		Timer1.Enabled = True

	End Sub

	Private Sub PartDnBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartDnBut.Click
		If PartsList.Items.Count = 0 Then
			findbox.Select()
			Exit Sub
		End If
		PartsList.Select()
		plistindex = PartsList.FocusedItem.Index
		If plistindex < (PartsList.Items.Count - 1) Then
			plistindex = plistindex + 1
		Else
			Beep()
		End If
		PartsList.Items.Item(plistindex).Focused = True
		PartsList.Items.Item(plistindex).Selected = True
		PartsList.EnsureVisible(plistindex)
		PartsList.Select()
		Timer1.Enabled = False
		Timer1.Interval = 300
		Timer1.Enabled = True
	End Sub

	Private Sub PartPgUpBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartPgUpBut.Click
		If PartsList.Items.Count = 0 Then
			findbox.Select()
			Exit Sub
		End If
		PartsList.Select()
		plistindex = PartsList.FocusedItem.Index
		' The page-up move is 15 rows. For example, index 20 goes to 5, while index 15 or less
		' goes to row 0 with a beep.
		If plistindex > 15 Then
			plistindex = plistindex - 15
		Else
			Beep()
			plistindex = 0
		End If
		PartsList.Items.Item(plistindex).Focused = True
		PartsList.Items.Item(plistindex).Selected = True
		PartsList.EnsureVisible(plistindex)
		PartsList.Select()
		Timer1.Enabled = False
		Timer1.Interval = 300
		Timer1.Enabled = True

	End Sub

	Private Sub PartPgDnBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartPgDnBut.Click
		If PartsList.Items.Count = 0 Then
			findbox.Select()
			Exit Sub
		End If
		PartsList.Select()
		plistindex = PartsList.FocusedItem.Index
		' With 40 rows, index 23 moves to 38. Index 24 fails the test and jumps to the last row,
		' 39, with a beep.
		If plistindex < (PartsList.Items.Count - 16) Then
			plistindex = plistindex + 15
		Else
			Beep()
			plistindex = PartsList.Items.Count - 1
		End If
		PartsList.Items.Item(plistindex).Focused = True
		PartsList.Items.Item(plistindex).Selected = True
		PartsList.EnsureVisible(plistindex)
		PartsList.Select()
		Timer1.Enabled = False
		Timer1.Interval = 300
		Timer1.Enabled = True

	End Sub

	Private Sub ExitFindBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitFindBut.Click
		' The exit button reuses the scan button's click handler and passes Nothing for both
		' arguments.
		scanBut_Click(Nothing, Nothing)

	End Sub

	Private Sub selectBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles selectBut.Click
		' Timer1 is stopped first so a pending tick cannot fire while the selection is processed.
		Timer1.Enabled = False
		If PartsList.Items.Count = 0 Then
			findbox.Select()
			Exit Sub
		End If
		PartsList.Select()
		plistindex = PartsList.FocusedItem.Index
		' parttemp0 is indexed one past the list row, so row 0 maps to parttemp0(1).
		plistnum = plistindex + 1
		partrecnum = Val(parttemp0(plistnum).recordNum0)
		' For a name that starts with "%", the rest of the name (up to 29 characters) is trimmed
		' and placed in scanBox. reScan then runs before AddPartToInv.
		If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
			scanBox.Text = Trim(Mid(parttemp0(plistnum).partname0, 2, 29))
			reScan()

		End If
		Timer1.Enabled = False
		AddPartToInv()
		findbox.Text = ""
		findbox.Select()
		' After a part is added, a checked FindRetCk leaves the search through the scan button's
		' handler.
		If FindRetCk.Checked = True Then scanBut_Click(Nothing, Nothing)

	End Sub

	Private Sub PartupBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PartupBut.MouseDown
		' scrollbut records which button is held (3 up, 4 down, 5 page up, 6 page down) while
		' Timerscroll runs.
		scrollbut = 3
		Timerscroll.Enabled = True

	End Sub

	Private Sub PartDnBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PartDnBut.MouseDown
		scrollbut = 4
		Timerscroll.Enabled = True

	End Sub

	Private Sub PartPgUpBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PartPgUpBut.MouseDown
		scrollbut = 5
		Timerscroll.Enabled = True

	End Sub

	Private Sub PartPgDnBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PartPgDnBut.MouseDown
		scrollbut = 6
		Timerscroll.Enabled = True

	End Sub

	Private Sub PictureBox2_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseClick
		' Each click switches the picture between filling its container and its own undocked size.
		If PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill Then
			PictureBox2.Dock = System.Windows.Forms.DockStyle.None
		Else
			PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
		End If
	End Sub

End Class
