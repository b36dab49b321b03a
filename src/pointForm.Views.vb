' Drives the point-of-sale form's screen switching: it loads stored setup into check boxes, maps
' function and keypad keys to view actions, and swaps between the scan, staff, customer, setup and
' stock-file views. Opening a view calls popupBut to reset the toolbar images, marks its own
' button pressed, hides the other panels, and then runs clean-up for the mode held in posmode.
' Except for the stock file list, it then records the new mode. Leaving posmode 4 redoes the edit
' totals and saves Curbot plus computer plus .pos, and most switches call savecustname when
' posmode is 7 or 5. Before PasswordForm opens, pinAsked is set, and a zero value afterwards
' cancels the switch. The keyboard handler mostly calls these click handlers with Nothing
' arguments rather than repeating their logic.
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    Private Sub loadsetings()

        ' Both setup file names end with the value of computer, so each value gets its own pair of
        ' files. AllSetup.fil, used further down, has no suffix, so it is shared by all of them.
        Dim filnam1 As String = "posSetup" & computer & ".fil"
        Dim fromm As Integer = 0
        Dim toM As Integer = 1

        ' Every loadone and saveone call in this method passes 0 and then 1 as its second and
        ' third arguments. The later calls swap which variable holds which value, but the
        ' positional values stay the same.
        loadone(filnam1, fromm, toM, 17, posCompSetupln)
        filnam1 = "invSetup" & computer & ".fil"
        toM = 0
        fromm = 1
        loadone(filnam1, toM, fromm, 7, compsetupln)
        ' A blank part file name is shown as NONE. stockfilebut_Click later searches the file list
        ' for this text plus .Pbf.
        filebox.Text = Trim(posCompSetup0.PartFileName0)
        If Trim(filebox.Text) = "" Then filebox.Text = "NONE"

        ' Val returns 0 for blank or non-numeric text, so such a setting leaves its box unchecked,
        ' while any positive number, such as 2, checks it.
        If Val(posCompSetup0.StaffLocked0) > 0 Then LockStaffCk.Checked = True Else LockStaffCk.Checked = False
        ' When staff is locked, the ask-for-staff box is greyed out so it cannot be changed from
        ' this form.
        If LockStaffCk.Checked Then staffCk.Enabled = False Else staffCk.Enabled = True
        If Val(posCompSetup0.StaffAsk0) > 0 Then staffCk.Checked = True Else staffCk.Checked = False

        ' These tests compare with the exact string "1" rather than using Val, so a value such as
        ' "2" or " 1" leaves the box unchecked.
        If posCompSetup0.usertypeIn0 = "1" Then UserInputCk.Checked = True Else UserInputCk.Checked = False

        If posCompSetup0.CustomerAsk0 = "1" Then AskcustCk.Checked = True Else AskcustCk.Checked = False

        If posCompSetup0.Customerlistshow0 = "1" Then ShowCustListCk.Checked = True Else ShowCustListCk.Checked = False

        If posCompSetup0.dontShowOutStanding0 = "1" Then odueCk.Checked = True Else odueCk.Checked = False

        If Val(posCompSetup0.IAskQut0) > 0 Then AskQutCk.Checked = True Else AskQutCk.Checked = False

        If Val(posCompSetup0.IAskPrice0) > 0 Then AskPriceCk.Checked = True Else AskPriceCk.Checked = False

        If Val(posCompSetup0.IAskDis0) > 0 Then AskDisCk.Checked = True Else AskDisCk.Checked = False

        If Val(posCompSetup0.DontCollate0) > 0 Then DCollateCk.Checked = True Else DCollateCk.Checked = False

        If Val(posCompSetup0.findreturn0) > 0 Then FindRetCk.Checked = True Else FindRetCk.Checked = False


        If Val(posCompSetup0.findpartnum0) > 0 Then partnumCk.Checked = True Else partnumCk.Checked = False

        If Val(posCompSetup0.findpartdes0) > 0 Then descripCk.Checked = True Else descripCk.Checked = False

        If Val(posCompSetup0.findpartcatalog0) > 0 Then catalogCk.Checked = True Else catalogCk.Checked = False

        If Val(posCompSetup0.findpartgroup0) > 0 Then groupCk.Checked = True Else groupCk.Checked = False

        If Val(posCompSetup0.findpartnote0) > 0 Then noteCk.Checked = True Else noteCk.Checked = False

        ' These boxes live on setupform, so loading here also sets up the dialog before
        ' setupBut_Click shows it.
        If Val(posCompSetup0.QCashCk0) > 0 Then setupform.qcashCk.Checked = True Else setupform.qcashCk.Checked = False

        ' Only the checked case touches butHidePanel. When the option is off, scanBut_Click makes
        ' that panel visible instead.
        If Val(posCompSetup0.chkbutOpt0) > 0 Then setupform.chkbutOptCk.Checked = True : butHidePanel.Visible = False Else setupform.chkbutOptCk.Checked = False

        If Val(posCompSetup0.CashOutCk0) > 0 Then setupform.cashoutCk.Checked = True Else setupform.cashoutCk.Checked = False

        ' Hiding lay-by moves utilform's exit button into the lay-by button's place. Showing
        ' lay-by puts the exit button back at a fixed position.
        If Val(posCompSetup0.hidelayby0) > 0 Then
            setupform.laybyCk.Checked = True
            utilform.layByBut.Visible = False
            utilform.exitPay.Location = utilform.layByBut.Location
        Else
            setupform.laybyCk.Checked = False
            utilform.layByBut.Visible = True
            utilform.exitPay.Top = 148 : utilform.exitPay.Left = 450
        End If
        newdate = Val(posCompSetup0.datenew0)


        filnam1 = "AllSetup.fil"
        toM = 0
        fromm = 1
        loadone(filnam1, toM, fromm, 6, 1024)
        ' Payment categories outside 101 to 150 are reset to "101". Blank text gives Val 0 and
        ' becomes "101", and so does "175", while "120" is kept.
        If Val(AllSetup0.card1cat0) < 101 Or Val(AllSetup0.card1cat0) > 150 Then AllSetup0.card1cat0 = "101"
        If Val(AllSetup0.card2cat0) < 101 Or Val(AllSetup0.card2cat0) > 150 Then AllSetup0.card2cat0 = "101"
        If Val(AllSetup0.card3cat0) < 101 Or Val(AllSetup0.card3cat0) > 150 Then AllSetup0.card3cat0 = "101"
        If Val(AllSetup0.card4cat0) < 101 Or Val(AllSetup0.card4cat0) > 150 Then AllSetup0.card4cat0 = "101"
        If Val(AllSetup0.card5cat0) < 101 Or Val(AllSetup0.card5cat0) > 150 Then AllSetup0.card5cat0 = "101"
        If Val(AllSetup0.eftposcat0) < 101 Or Val(AllSetup0.eftposcat0) > 150 Then AllSetup0.eftposcat0 = "101"
        If Val(AllSetup0.chequecat0) < 101 Or Val(AllSetup0.chequecat0) > 150 Then AllSetup0.chequecat0 = "101"
        If Val(AllSetup0.cashcat0) < 101 Or Val(AllSetup0.cashcat0) > 150 Then AllSetup0.cashcat0 = "101"

        ' Bank numbers outside 1 to 20 are reset to "1" in the same way, so "0" or "21" becomes
        ' "1" and "7" stays.
        If Val(AllSetup0.card1bank0) < 1 Or Val(AllSetup0.card1bank0) > 20 Then AllSetup0.card1bank0 = "1"
        If Val(AllSetup0.card2bank0) < 1 Or Val(AllSetup0.card2bank0) > 20 Then AllSetup0.card2bank0 = "1"
        If Val(AllSetup0.card3bank0) < 1 Or Val(AllSetup0.card3bank0) > 20 Then AllSetup0.card3bank0 = "1"
        If Val(AllSetup0.card4bank0) < 1 Or Val(AllSetup0.card4bank0) > 20 Then AllSetup0.card4bank0 = "1"
        If Val(AllSetup0.card5bank0) < 1 Or Val(AllSetup0.card5bank0) > 20 Then AllSetup0.card5bank0 = "1"
        If Val(AllSetup0.eftposbank0) < 1 Or Val(AllSetup0.eftposbank0) > 20 Then AllSetup0.eftposbank0 = "1"
        If Val(AllSetup0.chequebank0) < 1 Or Val(AllSetup0.chequebank0) > 20 Then AllSetup0.chequebank0 = "1"
        If Val(AllSetup0.cashbank0) < 1 Or Val(AllSetup0.cashbank0) > 20 Then AllSetup0.cashbank0 = "1"

        ' Zero, which includes blank text, gives the label GST, and any other number gives Tax.
        If Val(AllSetup0.TaxBeforMarkup0) = 0 Then taxL = "GST" Else taxL = "Tax"

        ' The clamped AllSetup0 values are written back using the same file name and arguments as
        ' the load, so corrections persist. This also happens each time the setup dialog closes,
        ' because setupBut_Click calls this method.
        filnam1 = "AllSetup.fil"
        fromm = 0
        toM = 1
        saveone(filnam1, fromm, toM, 6, 1024)
    End Sub
    ''' <summary>
    ''' F1, F2, F5 and F6 act from any view. Once F7 opens the customer panel, the Else part is
    ''' skipped. Every other key goes into the Else part, where the panels that are currently
    ''' visible decide what it does.
    ''' </summary>
    Private Sub pointForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F1 Then
            e.SuppressKeyPress = True
            helpBut_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F2 Then
            e.SuppressKeyPress = True
            setupform.draw()
        End If
        If e.KeyCode = Keys.F5 Then
            e.SuppressKeyPress = True
            staffBut_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            e.SuppressKeyPress = True
            scanBut_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 And custPanel.Visible = False Then
            e.SuppressKeyPress = True
            custBut_Click(Nothing, Nothing)
        Else
            If e.KeyCode = Keys.F8 Then
                e.SuppressKeyPress = True
                setupBut_Click(Nothing, Nothing)
            End If

            If e.KeyCode = Keys.F9 Then
                e.SuppressKeyPress = True
                payBut_Click(Nothing, Nothing)
            End If

            ' Scan view: the item list and the scan panel are both showing.
            If itemPanel.Visible And scanPanel.Visible Then
                If e.KeyCode = Keys.F4 Then
                    e.SuppressKeyPress = True
                    editBut_Click(Nothing, Nothing)
                    Exit Sub
                End If

                ' Shift with the = key must be tested before the plain Oemplus case below, because
                ' both share the same KeyCode, and Exit Sub stops the second case from also
                ' running. This path calls refineCK_Click and the other calls findCk_Click, each
                ' after clearing both boxes and before findBut_Click.
                If e.KeyCode = Keys.Add Or (e.KeyCode = Keys.Oemplus And e.Shift = True) Then
                    e.SuppressKeyPress = True
                    scanBox.Text = ""
                    findbox.Text = ""
                    refineCK_Click(Nothing, Nothing)
                    findBut_Click(Nothing, Nothing)
                    Exit Sub
                End If

                If e.KeyCode = Keys.Oemplus Or e.KeyCode = Keys.F3 Then
                    e.SuppressKeyPress = True
                    scanBox.Text = ""
                    findbox.Text = ""
                    findCk_Click(Nothing, Nothing)
                    findBut_Click(Nothing, Nothing)
                End If

                If e.KeyCode = Keys.F10 Then
                    e.SuppressKeyPress = True
                    ' Setting Checked in code does not raise Click, so the handler is called
                    ' directly after the toggle. F11 and F12 follow the same pattern.
                    If QtyNCk.Checked Then QtyNCk.Checked = False Else QtyNCk.Checked = True
                    QtyNCk_Click(QtyNCk, Nothing)
                End If

                If e.KeyCode = Keys.F11 Then
                    e.SuppressKeyPress = True
                    If PriceNxCk.Checked Then PriceNxCk.Checked = False Else PriceNxCk.Checked = True
                    PriceNxCk_Click(PriceNxCk, Nothing)
                End If

                If e.KeyCode = Keys.F12 Then
                    e.SuppressKeyPress = True
                    If DiscountNxCk.Checked Then DiscountNxCk.Checked = False Else DiscountNxCk.Checked = True
                    DiscountNxCk_Click(DiscountNxCk, Nothing)
                End If
                ' In the scan view, the arrow keys go to editBut_Click instead of moving focus.
                If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
                    e.SuppressKeyPress = True
                    editBut_Click(Nothing, Nothing)
                End If
            End If
            If custPanel.Visible Then
                If e.KeyCode = Keys.Escape Then
                    e.SuppressKeyPress = True
                    custdoneBut_Click(Nothing, Nothing)
                    Exit Sub
                End If
                ' While the customer panel is open, F7 reaches this point and opens the customer
                ' list. KeyData includes modifiers, so Shift+F7 does not match, and this key press
                ' is not suppressed.
                If e.KeyData = Keys.F7 Then
                    CustListBut_Click(Nothing, Nothing)
                End If

            End If
            If staffPanel.Visible Then
                If e.KeyCode = Keys.Escape Then
                    e.SuppressKeyPress = True
                    staffOKBut_Click(Nothing, Nothing)
                    Exit Sub
                End If
            End If


            ' Edit view: the item list is showing without the scan panel, and both F4 and Escape
            ' call editBut_Click.
            If itemPanel.Visible And scanPanel.Visible = False Then
                If e.KeyCode = Keys.F4 Then
                    e.SuppressKeyPress = True
                    editBut_Click(Nothing, Nothing)
                End If
                If e.KeyCode = Keys.Escape Then
                    e.SuppressKeyPress = True
                    editBut_Click(Nothing, Nothing)
                End If
            End If
            ' The stock panel keys mirror the scan view, but they neither clear the boxes nor call
            ' findBut_Click, and F3 is not mapped here.
            If stockpanel.Visible Then
                If e.KeyCode = Keys.Add Or (e.KeyCode = Keys.Oemplus And e.Shift = True) Then
                    e.SuppressKeyPress = True
                    refineCK_Click(Nothing, Nothing)
                    Exit Sub
                End If
                If e.KeyCode = Keys.Oemplus Then
                    e.SuppressKeyPress = True
                    findCk_Click(Nothing, Nothing)
                End If

                If e.KeyCode = Keys.F10 Then
                    e.SuppressKeyPress = True
                    If QtyNCk.Checked Then QtyNCk.Checked = False Else QtyNCk.Checked = True
                    QtyNCk_Click(QtyNCk, Nothing)
                End If

                If e.KeyCode = Keys.F11 Then
                    e.SuppressKeyPress = True
                    If PriceNxCk.Checked Then PriceNxCk.Checked = False Else PriceNxCk.Checked = True
                    PriceNxCk_Click(PriceNxCk, Nothing)
                End If

                If e.KeyCode = Keys.F12 Then
                    e.SuppressKeyPress = True
                    If DiscountNxCk.Checked Then DiscountNxCk.Checked = False Else DiscountNxCk.Checked = True
                    DiscountNxCk_Click(DiscountNxCk, Nothing)
                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Resets all six toolbar buttons to the raised image. The caller then gives its own button the
    ''' pressed image, so only one looks pressed.
    ''' </summary>
    Private Sub popupBut()
        AbortBut.BackgroundImage = My.Resources.butbarB3
        scanBut.BackgroundImage = My.Resources.butbarB3
        staffBut.BackgroundImage = My.Resources.butbarB3
        custBut.BackgroundImage = My.Resources.butbarB3
        setupBut.BackgroundImage = My.Resources.butbarB3
        stockfilebut.BackgroundImage = My.Resources.butbarB3
    End Sub
    Private Sub scanBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanBut.Click
        Dim fromm, toM As Integer
        popupBut()
        scanBut.BackgroundImage = My.Resources.butin1

        ' If the stock file list is open, it goes through its double-click handler before the view
        ' changes, just as stockfilebut_Click does when toggling the list off.
        If FileListBox.Visible Then FileListBox_DoubleClick(sender, e)
        custPanel.Visible = False
        stockpanel.Visible = False
        staffPanel.Visible = False
        scanPanel.Visible = True
        toolsPanel.Visible = True
        ' Matches loadsetings: the hide-button panel is shown only when the chkbutOpt0 option is
        ' off.
        If Val(posCompSetup0.chkbutOpt0) = 0 Then butHidePanel.Visible = True
        itemPanel.Visible = True
        itemPanel.Enabled = True
        If hotkeyShowoff = 0 Then HotKeyPanel.Visible = True
        ' The clean-up depends on the mode being left, so it has to run before posmode is set to 1
        ' below.
        If posmode = 3 Then loadAllParts()
        ' Leaving posmode 4 refills the boxes, redoes the totals, restores the edit buttons and
        ' saves Curbot plus computer plus .pos. The staff, customer and setup switches repeat the
        ' same block.
        If posmode = 4 Then
            fillboxs()
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            fromm = 1
            toM = 1
            saveone("Curbot" & computer & ".pos", fromm, toM, 27, posbotln)
        End If
        If posmode = 7 Or posmode = 5 Then savecustname()
        posmode = 1
        keyPanel.Visible = True
        hotkeyshow.Visible = True
        scanBox.Text = ""
        keysfind = ""
        scanBox.Select()

    End Sub
    ''' <summary>
    ''' Switches to the staff view (posmode 5). When staff is locked and a POS change PIN is set,
    ''' the PIN dialog must succeed first. The dialog leaving pinAsked at 0 means it failed.
    ''' </summary>
    Private Sub staffBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffBut.Click
        Dim fromm, toM As Integer
        If LockStaffCk.Checked Then
            ' A PIN is asked for only when staff is locked and a nonzero change PIN exists;
            ' otherwise the switch goes straight ahead.
            If Val(pinSetup0.pinChangePos0) <> 0 Then
                PasswordForm.Label2.Text = "Pos Change Pin "
                ' pinAsked is set before the modal dialog opens. This request uses 14, and
                ' setupBut_Click uses 18.
                pinAsked = 14
                PasswordForm.ShowDialog()
                BringToFront()
                Activate()
                If pinAsked = 0 Then Exit Sub
            End If
        End If

        If FileListBox.Visible Then FileListBox_DoubleClick(sender, e)
        popupBut()
        staffBut.BackgroundImage = My.Resources.butin1
        custPanel.Visible = False
        staffPanel.Visible = True
        stockpanel.Visible = False
        scanPanel.Visible = False
        toolsPanel.Visible = False
        butHidePanel.Visible = False
        itemPanel.Visible = False
        itemPanel.Enabled = True
        keyPanel.Visible = False
        HotKeyPanel.Visible = False
        If posmode = 4 Then
            fillboxs()
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            fromm = 1
            toM = 1
            saveone("Curbot" & computer & ".pos", fromm, toM, 27, posbotln)
        End If
        ' Only mode 7 saves the customer name here.
        If posmode = 7 Then savecustname()
        posmode = 5
        hotkeyshow.Visible = False
        If posCompSetup0.usertypeIn0 = "1" Then
            ' The loop accepts only 1 to 50. Val of cancelled or non-numeric input is 0, so the
            ' box keeps coming back until a valid number is typed. H is not declared here, so this
            ' overwrites a value shared with other code.
            H = 0
            Do Until H > 0 And H < 51
                H = Val(InputBox("Type in SALE'S PERSON NUMBER", "User Number"))
            Loop
            ' Converts to a zero-based index, so typing 3 selects index 2. The combo must hold at
            ' least that many entries, or setting SelectedIndex throws.
            H = H - 1
            salesCombo.SelectedIndex = H
            staffOKBut.Select()
        Else
            salesCombo.Select()
        End If
    End Sub
    ''' <summary>
    ''' Also runs when the customer name label is clicked.
    ''' </summary>
    Private Sub custBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custBut.Click, CustNameLabel.Click
        Dim fromm, toM As Integer
        If FileListBox.Visible Then FileListBox_DoubleClick(sender, e)

        popupBut()
        custBut.BackgroundImage = My.Resources.butin1
        custPanel.Left = 1
        custPanel.Top = 50
        scanPanel.Visible = False
        toolsPanel.Visible = False
        butHidePanel.Visible = False
        itemPanel.Visible = True
        ' The item list stays visible but disabled while the customer panel is open.
        itemPanel.Enabled = False
        stockpanel.Visible = False
        staffPanel.Visible = False
        custPanel.Visible = True
        HotKeyPanel.Visible = False
        If posmode = 4 Then
            fillboxs()
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            fromm = 1
            toM = 1
            saveone("Curbot" & computer & ".pos", fromm, toM, 27, posbotln)
        End If
        keyPanel.Visible = True
        hotkeyshow.Visible = False
        posmode = 7
        ' Only the exact text "0" fills bookBox from ivprelist0, falling back to ivprefix0 when
        ' that is blank. Any other value, including blank, puts a single space in bookBox.
        If posCompSetup0.dontShowOutStanding0 = "0" Then
            bookBox.Text = Trim(ivCompSetup0.ivprelist0)
            If Trim(bookBox.Text) = "" Then bookBox.Text = ivCompSetup0.ivprefix0
        Else
            bookBox.Text = " "
        End If
        ' When a POS change PIN is set and the price lock is on, the four price-type boxes are
        ' disabled, and nothing in this method enables them again.
        If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.pricePinLock0 = "1" Then
            WholeCk.Enabled = False
            bulkCk.Enabled = False
            RetailCk.Enabled = False
            TradeCk.Enabled = False
        End If
        If posCompSetup0.Customerlistshow0 = "1" Then CustListBut_Click(Nothing, Nothing) Else nameBox.Select()
    End Sub

    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click
        Dim fromm, toM As Integer
        popupBut()
        ' The button is shown pressed before the PIN prompt. A failed PIN calls popupBut again,
        ' which leaves no button pressed.
        setupBut.BackgroundImage = My.Resources.butin1
        If Val(Trim(pinSetup0.pinPosSetup0)) <> 0 Then
            PasswordForm.Label2.Text = "Pos Setup Change Pin"
            pinAsked = 18
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If pinAsked = 0 Then
                popupBut() : Exit Sub
            End If
        End If
        staffPanel.Visible = False
        If FileListBox.Visible Then FileListBox_DoubleClick(sender, e)
        If posmode = 4 Then
            fillboxs()
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            fromm = 1
            toM = 1
            saveone("Curbot" & computer & ".pos", fromm, toM, 27, posbotln)
        End If
        If posmode = 7 Or posmode = 5 Then savecustname()

        posmode = 8
        ' Setup is modal, so posmode 8 lasts only while the dialog is open. Afterwards the screen
        ' always returns to the scan view, with the settings setup stored applied.
        setupform.ShowDialog()
        loadsetings()
        ' posmode is still 8 at this point, so none of scanBut_Click's clean-up branches run,
        ' since they test 3, 4, 5 and 7. It only shows the scan view and sets posmode to 1.
        scanBut_Click(sender, e)
        Activate()
        BringToFront()
        scanBox.Select()
    End Sub


    Private Sub stockfilebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stockfilebut.Click
        Dim fromm, toM As Integer
        ' The button toggles the list. When the list is visible, this branch hands it to the
        ' double-click handler and restores the scan button's pressed image if the scan view is
        ' still showing. keyPanel comes back only for posmode 7, 3 or 1.
        If FileListBox.Visible Then
            FileListBox_DoubleClick(sender, e)
            stockfilebut.BackgroundImage = My.Resources.butbarB3
            If scanPanel.Visible Then scanBut.BackgroundImage = My.Resources.butin1
            If posmode = 7 Or posmode = 3 Or posmode = 1 Then keyPanel.Visible = True
        Else
            popupBut()
            stockfilebut.BackgroundImage = My.Resources.butin1
            If posmode = 4 Then
                fillboxs()
                editRetotal(1)
                fromm = 1
                toM = 1
                saveone("Curbot" & computer & ".pos", fromm, toM, 27, posbotln)
            End If
            ' posmode is left unchanged while the list is open, so the branch above can still tell
            ' which view it was opened from.
            If posmode = 7 Or posmode = 5 Then savecustname()
            itemPanel.Enabled = True
            keyPanel.Visible = False
            staffPanel.Visible = False
            custPanel.Visible = False
            FileListBox.Left = 577
            FileListBox.Top = 50
            FileListBox.BringToFront()
            FileListBox.Visible = True
            FileListBox.Refresh()
            ' Selects each item in turn until one equals the filebox text plus .Pbf, ignoring case
            ' and surrounding spaces. For example, with filebox STOCK, an item named stock.pbf
            ' stops the loop. If nothing matches, the loop runs through every item.
            For I = 0 To FileListBox.Items.Count - 1
                FileListBox.SetSelected(I, True)
                If UCase(Trim(FileListBox.Text)) = UCase(Trim(filebox.Text) & ".Pbf") Then Exit For
            Next
            FileListBox.Focus()

        End If
    End Sub
End Class
