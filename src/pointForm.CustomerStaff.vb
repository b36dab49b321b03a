' Code for the point-of-sale form's customer panel, price rate buttons, salesperson list and parts
' list loading. A customer picked in custForm arrives in custrec0 and is copied into the panel's
' boxes. savecustname later copies those boxes into PosTop0 and writes it to the current-top file.
' custdoneBut then routes on holdgetnameTag to the hold dialog, scanning or payment. Ticking a
' rate box can reprice every line of the open invoice, and the staff and lock settings are written
' to their setup files as soon as they change.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    Private Sub CustListBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustListBut.Click
        newInv = 0
        subfind = 0
        ' Setting the rate boxes below fires their CheckedChanged handlers, so with the customer
        ' panel showing and a nonzero invoice total, picking a customer can prompt to reprice the
        ' lines.
        Pre = posCompSetup0.ivprefix0
        If custrecnum < 1 Then custrecnum = 1
        ' custForm signals a cancelled pick by leaving custrecnum below 1, so the account shown
        ' before the dialog is put back.
        Dim oldcustrec = custrecnum
        custForm.ShowDialog()
        Activate()
        BringToFront()
        If custrecnum < 1 Then
            custrecnum = oldcustrec
            custdoneBut.Select()
            Exit Sub
        End If
        nameBox.Text = Trim(custrec0.name0)

        ' A nonzero add2Tag0 fills the address boxes from the D-prefixed address fields instead of
        ' the plain ones.
        If Val(custrec0.add2Tag0) = 0 Then
            addBox.Text = Trim(custrec0.add0)
            CityBox.Text = Trim(custrec0.city0)
            PostBox.Text = Trim(custrec0.post0)
        Else
            addBox.Text = Trim(custrec0.Dadd0)
            CityBox.Text = Trim(custrec0.Dcity0)
            PostBox.Text = Trim(custrec0.Dpost0)
        End If

        phBox.Text = Trim(custrec0.ph0)
        customerLabel.Text = "Account No." + custrecnum.ToString + " Customer Details"
        ' The warning label shows for every account other than No.1.
        If custrecnum > 1 Then custWarnLabel.Visible = True Else custWarnLabel.Visible = False
        If custrec0.rate0 = "R" Then
            RetailCk.Checked = True
            RetailCk.BackgroundImage = My.Resources.butinorg
        Else : RetailCk.BackgroundImage = Nothing
        End If
        If custrec0.rate0 = "W" Then
            WholeCk.Checked = True
            WholeCk.BackgroundImage = My.Resources.butinorg
        Else : WholeCk.BackgroundImage = Nothing
        End If
        If custrec0.rate0 = "B" Then
            bulkCk.Checked = True
            bulkCk.BackgroundImage = My.Resources.butinorg
        Else : bulkCk.BackgroundImage = Nothing
        End If
        If custrec0.rate0 = "T" Then
            TradeCk.Checked = True
            TradeCk.BackgroundImage = My.Resources.butinorg
        Else : TradeCk.BackgroundImage = Nothing
        End If
        ' The picked account's due, overdue and total show by the book box unless "don't show
        ' outstanding" is ticked.
        odueCk_Click(Nothing, Nothing)

        ' Record custrecnum of the memo file is read into memo0, and a memo whose text begins with
        ' "*" pops up.
        loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
        If Mid(memo0.TextMemo0, 1, 1) = "*" Then MsgBox(memo0.TextMemo0, , "Customers Memo")
        custdoneBut.Select()
        BringToFront()
    End Sub
    Private Sub addCustBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addCustBut.Click
        ' Sets custeditTag to 1, then runs the same pick-and-fill path as the customer list
        ' button.
        custeditTag = 1
        CustListBut_Click(Nothing, Nothing)
    End Sub
    Sub savecustname()
        CustNameLabel.Text = nameBox.Text
        nameBotPan.Text = CustNameLabel.Text

        If taxexempCk.Checked Then PosTop0.taxempt0 = "1" Else PosTop0.taxempt0 = "0"
        ' The PadRight widths (40, 40, 30, 8, 14) fix each field's length in the saved record.
        PosTop0.Name0 = nameBox.Text.PadRight(40)
        PosTop0.add0 = addBox.Text.PadRight(40)
        PosTop0.city0 = CityBox.Text.PadRight(30)
        PosTop0.post0 = PostBox.Text.PadRight(8)
        PosTop0.ph0 = phBox.Text.PadRight(14)
        PosTop0.actnum0 = Format(custrecnum, "####0")
        customerLabel.Text = "Account No." + custrecnum.ToString + " Customer Details"
        If custrecnum > 1 Then custWarnLabel.Visible = True Else custWarnLabel.Visible = False
        ' If more than one rate box is ticked, the last test that passes wins (T over B over W
        ' over R); with none ticked, rate0 keeps its earlier value.
        If RetailCk.Checked Then PosTop0.rate0 = "R"
        If WholeCk.Checked Then PosTop0.rate0 = "W"
        If bulkCk.Checked Then PosTop0.rate0 = "B"
        If TradeCk.Checked Then PosTop0.rate0 = "T"
        ' Items read "number - name", so for an item "07 - ABC" Staff0 becomes "07" and StaffLabel
        ' gets "ABC" from position 6 on.
        PosTop0.Staff0 = Mid(salesCombo.SelectedItem.ToString + "  ", 1, 2)
        StaffLabel.Text = Trim(Mid(salesCombo.SelectedItem.PadRight(30), 6, 24))
        saveone("Curtop" + computer + ".pos", 1, 1, 28, postopln)

    End Sub
    Private Sub custdoneBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles custdoneBut.Click
        If custrecnum < 1 Then custrecnum = 1
        ' The hold path (tag 1) saves the customer and shows Holdform before the scan step. The
        ' pay path (tag 2) runs only after scanBut_Click.
        If holdgetnameTag = 1 Then
            holdgetnameTag = 0
            HoldLabel.Visible = False
            savecustname()
            Holdform.ShowDialog()
            toppanel.Enabled = True
            Activate()
            BringToFront()
            scanBox.Select()
        End If
        scanBut_Click(sender, e)
        If holdgetnameTag = 2 Then
            holdgetnameTag = 0
            savecustname()
            payBut_Click(Nothing, Nothing)
            toppanel.Enabled = True
            Activate()
            BringToFront()
            scanBox.Select()
        End If
    End Sub
  
    Private Sub taxexempCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxexempCk.Enter
        ' Highlights the tax-exempt box while it has focus; the Leave handler clears it.
        taxexempCk.BackColor = Color.LightSkyBlue

    End Sub
    Private Sub taxexempCk_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxexempCk.Leave
        taxexempCk.BackColor = Color.Transparent
      
    End Sub
    Private Sub taxexempCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taxexempCk.CheckedChanged

    End Sub
    Private Sub RetailCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetailCk.CheckedChanged

        ' The hidden-panel exit keeps rate boxes set from code elsewhere from repricing the
        ' invoice.
        If custPanel.Visible = False Then Exit Sub
        If RetailCk.Checked Then
            RetailCk.BackgroundImage = My.Resources.butinorg
            If ivTotAmt <> 0 Then
                ' Answering No leaves this box ticked and highlighted, but no prices change.
                If MsgBox("Do you wish to reset sell amounts to the Retail rate?", vbQuestion + vbYesNo, "Change Price Rate") = vbNo Then Exit Sub
                ' Slots 0 to 79 are scanned, and a slot with a blank FileName0 is skipped. Each
                ' filled line runs AdjustStockAndSales with flag 1 on its old sell amount and flag
                ' 0 on its new one, so both prices pass through the adjustment.
                For I = 0 To 79
                    If Not Trim(posBot0.posItem0(I).FileName0) = "" Then
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
                        posBot0.posItem0(I).Sell0 = posBot0.posItem0(I).Retail0
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
                    End If
                Next
                ' Refreshes the displayed invoice lines after the sell amounts change.
                fillboxs()
            End If
        Else : RetailCk.BackgroundImage = Nothing
        End If

    End Sub
    Private Sub TradeCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TradeCk.CheckedChanged

        If custPanel.Visible = False Then Exit Sub
        If TradeCk.Checked Then
            TradeCk.BackgroundImage = My.Resources.butinorg
            ' Same repricing as the Retail box, but using each line's Trade0 amount.
            If ivTotAmt <> 0 Then
                If MsgBox("Do you wish to reset sell amounts to the Trade rate?", vbQuestion + vbYesNo, "Change Price Rate") = vbNo Then Exit Sub
                For I = 0 To 79
                    If Not Trim(posBot0.posItem0(I).FileName0) = "" Then
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
                        posBot0.posItem0(I).Sell0 = posBot0.posItem0(I).Trade0
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
                    End If
                Next
                fillboxs()
            End If
        Else : TradeCk.BackgroundImage = Nothing
        End If
    End Sub
    Private Sub bulkCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bulkCk.CheckedChanged

        If custPanel.Visible = False Then Exit Sub
        If bulkCk.Checked Then
            bulkCk.BackgroundImage = My.Resources.butinorg
            ' Same repricing as the Retail box, but using each line's Bulk0 amount.
            If ivTotAmt <> 0 Then
                If MsgBox("Do you wish to reset sell amounts to the Bulk rate?", vbQuestion + vbYesNo, "Change Price Rate") = vbNo Then Exit Sub
                For I = 0 To 79
                    If Not Trim(posBot0.posItem0(I).FileName0) = "" Then
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
                        posBot0.posItem0(I).Sell0 = posBot0.posItem0(I).Bulk0
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
                    End If
                Next
                fillboxs()
            End If
        Else : bulkCk.BackgroundImage = Nothing
        End If
    End Sub
    Private Sub ratePanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratePanel.Click
        ' The PIN is asked only when a change PIN is set and the price lock is on. A pinAsked
        ' still 0 after the dialog leaves the rate buttons as they were.
        If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.pricePinLock0 = "1" Then
            PasswordForm.Label2.Text = "Pos Change Pin"
            ' PasswordForm is sent code 14; a pinAsked still 0 afterwards means the PIN was not
            ' accepted.
            pinAsked = 14
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If pinAsked = 0 Then
                popupBut()
                nameBox.Select()
                Exit Sub
            Else
                ' A passed PIN unlocks all four rate boxes; with no PIN or no price lock, this
                ' click leaves them unchanged.
                WholeCk.Enabled = True : bulkCk.Enabled = True : RetailCk.Enabled = True : TradeCk.Enabled = True
            End If
        End If
    End Sub
    Private Sub WholeCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WholeCk.CheckedChanged

        If custPanel.Visible = False Then Exit Sub
        If WholeCk.Checked Then
            WholeCk.BackgroundImage = My.Resources.butinorg
            ' Same repricing as the Retail box, but using each line's Wholesale0 amount.
            If ivTotAmt <> 0 Then
                If MsgBox("Do you wish to reset sell amounts to the Wholesale rate?", vbQuestion + vbYesNo, "Change Price Rate") = vbNo Then Exit Sub
                For I = 0 To 79
                    If Not Trim(posBot0.posItem0(I).FileName0) = "" Then
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
                        posBot0.posItem0(I).Sell0 = posBot0.posItem0(I).Wholesale0
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
                    End If
                Next
                fillboxs()
            End If
        Else : WholeCk.BackgroundImage = Nothing
        End If
    End Sub
    Private Sub staffOKBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles staffOKBut.Click
        If posCompSetup0.CustomerAsk0 = "1" Then
            custBut_Click(Nothing, Nothing)
            ' The customer list opens only for a new invoice that has no total yet and only when
            ' the list-show setting is "1".
            If Val(PosTop0.total0) = 0 And posCompSetup0.Customerlistshow0 = "1" And newInv = 1 Then CustListBut_Click(Nothing, Nothing)
        Else : scanBut_Click(Nothing, Nothing)
        End If
        ' Cleared after either path so a later OK does not count as a new invoice.
        newInv = 0
    End Sub

    Private Sub UserChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChangeBut.Click
        H = salesCombo.SelectedIndex
        If H = -1 Then
            Beep()
            MsgBox("Select a place in the list to change First.")
        Else
            ' User0 is 1-based, so combo index H maps to record H+1. An empty reply keeps the old
            ' name and email, but the record is still written.
            Rub = BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", "Change Sales person", User0(H + 1).username0))
            If Not Rub = "" Then
                User0(H + 1).username0 = Rub
                ' A blank reply here stores a blank email.
                Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(H + 1).userEmail0))
                User0(H + 1).userEmail0 = Rub
                salesCombo.Items(H) = User0(H + 1).userNum0 + " - " + User0(H + 1).username0
            End If
            ' Only record H+1 of UserName6.fil is rewritten.
            saveNoPath(memoPath + "UserName6.fil", 0, H + 1, 4, Userln)
        End If

    End Sub

    Private Sub saveUserBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveUserBut.Click
        H = salesCombo.SelectedIndex
        ' The pin setup record is read before user0 is set, so its other fields are written back
        ' as they are on disk.
        loadone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")
        saveone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
    End Sub
    Private Sub salesCombo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles salesCombo.KeyDown
        Dim j As Integer
        ' Enter confirms the salesperson, and Space clears the typed search.
        If e.KeyData = Keys.Enter Then staffOKBut_Click(Nothing, Nothing) : Exit Sub
        If e.KeyData = Keys.Space Then keysfind = "" : helpbox.Text = ""
        ' Keys.D0 is 48 and Keys.NumPad9 is 105, so top-row digits, letters and keypad digits pass
        ' this test.
        If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.NumPad9 Then Exit Sub
        ' Keypad digits (96 to 105) are shifted down by 48 to the digit characters. For example,
        ' NumPad3 is 99 and becomes 51, which is "3".
        If e.KeyValue > 95 Then j = e.KeyValue - 48 Else j = e.KeyCode
        keysfind = keysfind + Chr(j)
        ' Suppressed so the combo does not act on the key itself.
        e.SuppressKeyPress = True
        Dim beeper = 0
        Do
            helpbox.Text = keysfind
            H = -1
            ' The search scans from the first item. It matches the typed text against either the
            ' start of the item (the number) or the upper-cased name from position 6, so "07" or
            ' "AB" would find "07 - ABC".
            For I = H + 1 To salesCombo.Items.Count - 1
                If Strings.Left(Trim(salesCombo.Items(I)) + Space(30), Len(keysfind)) = keysfind Then H = I : j = I : Exit For
                If Mid(UCase(Trim(salesCombo.Items(I))) + Space(30), 6, Len(keysfind)) = keysfind Then H = I : j = I : Exit For
            Next
            If H > -1 Then salesCombo.SelectedIndex = H
            ' The first miss restarts the search with only the last key and beeps once; a second
            ' miss leaves the salesperson as it was.
            If H = -1 And beeper = 0 Then keysfind = Chr(j) : beeper = 1 : Beep() Else Exit Do
        Loop
    End Sub

    Private Sub StaffupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaffupBut.Click
        If salesCombo.SelectedIndex > 0 Then salesCombo.SelectedIndex = salesCombo.SelectedIndex - 1 Else Beep()
    End Sub

    Private Sub staffDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffDnBut.Click
        ' Moving down stops at index 49, the fiftieth entry, with a beep.
        If salesCombo.SelectedIndex < 49 Then salesCombo.SelectedIndex = salesCombo.SelectedIndex + 1 Else Beep()
    End Sub


    Private Sub LockStaffCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockStaffCk.Click
        ' The click has already toggled the box. If the PIN fails, the box is reset from the saved
        ' StaffLocked0 and nothing is written.
        If Not Val(pinSetup0.pinChangePos0) = 0 Then
            PasswordForm.Label2.Text = "Pos Change Pin"
            pinAsked = 14
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If pinAsked = 0 Then
                If Val(posCompSetup0.StaffLocked0) > 0 Then LockStaffCk.Checked = True Else LockStaffCk.Checked = False
                Exit Sub
            End If
        End If
        If LockStaffCk.Checked Then posCompSetup0.StaffLocked0 = "1" Else posCompSetup0.StaffLocked0 = "0"

        ' Locking staff turns off and disables the ask-for-staff box and clears StaffAsk0 in the
        ' same setup record.
        If LockStaffCk.Checked Then
            staffCk.Checked = False
            staffCk.Enabled = False
            posCompSetup0.StaffAsk0 = "0"
        Else : staffCk.Enabled = True
        End If
        saveone("posSetup" + computer + ".fil", 0, 1, 17, posCompSetupln)
    End Sub
    Private Sub staffCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffCk.Click
        ' Written to the posSetup file at once, so the setting lasts without a separate save.
        If staffCk.Checked Then posCompSetup0.StaffAsk0 = "1" Else posCompSetup0.StaffAsk0 = "0"
        saveone("posSetup" + computer + ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    Sub loadparts()
        ' With Resume Next, a failing statement is skipped and the rest still runs, including
        ' loadAllParts.
        On Error Resume Next
        Cursor = Cursors.WaitCursor
        FileListBox.Visible = False
        filebox.Enabled = True
        ' A typed name loads that ".Pbf" file first; with an empty box, the parts already in part0
        ' are rebuilt as they are.
        If Not Trim(filebox.Text) = "" Then
            Dim typedName = BCaseF(Trim(filebox.Text))
            FILENAME = BCaseF(typedName)
            Cursor = Cursors.WaitCursor
            LOADpartFile(FILENAME + ".Pbf", partarayENDI, 416)
            Cursor = Cursors.Default
        End If
        loadAllParts()
        Cursor = Cursors.Default
    End Sub
    Sub loadAllParts()
        Cursor = Cursors.WaitCursor
        ' The extra 500 slots give parttemp0 room beyond the current part count; slot 0 is not
        ' used.
        ReDim parttemp0(partarayENDI + 500)
        temparayENDI = 0
        Dim tempsort As System.Array
        For I = 1 To partarayENDI
            ' Entries with a blank part number, one starting with Chr(0), or one that is just "["
            ' are dropped, and the rest are packed from slot 1. For example, 5 parts with 2 blank
            ' give temparayENDI = 3.
            If Not Trim(part0(I).partnum0) = "" And Not Mid(Trim(part0(I).partnum0), 1, 1) = Chr(0) And Not Trim(part0(I).partnum0) = "[" Then
                temparayENDI = temparayENDI + 1
                parttemp0(temparayENDI) = part0(I)
            End If
        Next
        ' Sorting is only run with two or more kept parts, over slots 1 to temparayENDI, through a
        ' System.Array variable that is then assigned back to parttemp0.
        If temparayENDI > 1 Then tempsort = parttemp0 : ArraySort(tempsort, 1, 1, temparayENDI) : parttemp0 = tempsort
        Cursor = Cursors.Default
    End Sub
End Class
