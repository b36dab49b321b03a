' Runs the point-of-sale scan box and a set of toolbar actions on the sale screen. Each key
' released in the scan box runs scanBoxpartfind against the list parttemp0, and ScanOkSame
' confirms that match: it follows a "%" entry through reScan into part0 and hands partrecnum to
' AddPartToInv. Shared form state ties the handlers together: editBox and keyenter decide what the
' on-screen enter key does, posmode decides where focus returns, and keysfind and plistnum carry
' the lookup result from one method to the next. The list, abort, hold and archive actions first
' test whether the invoice is empty (total 0 and actnum 1), and the abort path passes each used
' line to AdjustStockAndSales before resetpos. Mouse-over handlers copy a control's Tag or a fixed
' hint into helpbox, and odueCk with bookBox work out a customer's due and overdue totals across
' the invoice books.
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Acts on the value of keyenter: 0 moves to the control after the one stored in editBox, 1
    ''' confirms the scan, 2 to 4 jump to the sell, tax or quantity box of the current row, 5 adds a
    ''' row, and 6 runs or starts a find.
    ''' </summary>
    Private Sub enter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles enterKey.MouseDown

        ' editBox is set by the Enter handlers, such as bookBox_Enter. Focus moves forward from
        ' that box in tab order and wraps past the last control.
        If keyenter = 0 Then Me.SelectNextControl(editBox, True, True, True, True)
        ' This test stands apart from the ElseIf chain below, so values 0 and 1 never reach the
        ' row jumps.
        If keyenter = 1 Then ScanOkSame()
        If keyenter = 2 Then
            ' row picks the current line among the parallel box arrays sellbox, taxbox and Qtybox.
            sellbox(row).Select()
        ElseIf keyenter = 3 Then
            taxbox(row).Select()
        ElseIf keyenter = 4 Then
            Qtybox(row).Select()
        ElseIf keyenter = 5 Then
            If botrecnum < 79 Then
                ' Focus leaves the row boxes before fillboxs rewrites them. The description box of
                ' the current row is then selected.
                scanBut.Select()
                botrecnum += 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
        ElseIf keyenter = 6 Then
            ' If neither find nor refine is ticked, find is switched on and then run.
            If findCk.Checked Then
                findCk_Click(Nothing, Nothing)
            ElseIf refineCk.Checked Then
                refineCK_Click(Nothing, Nothing)
            Else
                findCk.Checked = True
                findCk_Click(Nothing, Nothing)
            End If
        End If

    End Sub

    Private Sub TimerPole_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPole.Tick
        ' The timer is disabled first, so each start writes the pole display only once.
        TimerPole.Enabled = False
        ' The pole display is used only when poleOn0 is "1". It shows the grand total label and
        ' the pole message from setup.
        If posCompSetup0.poleOn0 = "1" Then
            setupform.displaypole("TOTAL = " & Trim(GtotLabel.Text), Trim(posCompSetup0.poleMess0), True)
        End If
    End Sub

    Private Sub listInvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listInvBut.Click
        loaddate()

        ' The invoice counts as empty when the total is 0 and actnum is 1. The abort and archive
        ' handlers use the same test.
        If Val(PosTop0.total0) = 0 And CInt(Val(PosTop0.actnum0)) = 1 Then
            listForm.ShowDialog() : Me.Activate() : Me.BringToFront()
            ' The list dialog leaves listreturn at 1 to ask for payment. It is reset before payBut
            ' runs, so a later listing does not pay again.
            If listreturn = 1 Then
                listreturn = 0
                payBut_Click(Nothing, Nothing)
            End If
        Else
            MsgBox("ABORT CURRENT INVOICE FIRST")
        End If
        ' Focus returns to the scan box only in scan mode, posmode 1.
        If posmode = 1 Then scanBox.Select()

    End Sub

    Public Sub AbortBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbortBut.Click
        Dim SoundPlayer As System.Media.SoundPlayer
        popupBut()
        ' The button image changes and popupBut runs even when the early exit below follows.
        AbortBut.BackgroundImage = My.Resources.butin1

        ' An empty invoice has nothing to abort.
        If Val(PosTop0.total0) = 0 And CInt(Val(PosTop0.actnum0)) = 1 Then Exit Sub
        Beep()
        ' Only an invoice that was not loaded (loadedInv0 "0") asks for confirmation. Answering No
        ' runs scanBut_Click and leaves the sale as it is.
        If PosTop0.loadedInv0 = "0" Then
            If MsgBox("Do You wish to Abort this Invoice?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Abort Sale") = MsgBoxResult.No Then scanBut_Click(Nothing, Nothing) : Exit Sub
        End If
        popupBut()

        ' An open file list is closed through its own double-click handler before the panels are
        ' reset.
        If FileListBox.Visible = True Then FileListBox_DoubleClick(sender, e)
        custPanel.Visible = False
        stockpanel.Visible = False
        staffPanel.Visible = False

        scanPanel.Visible = True
        toolsPanel.Visible = True
        If Val(posCompSetup0.chkbutOpt0) = 0 Then butHidePanel.Visible = True

        itemPanel.Visible = True
        itemPanel.Enabled = True
        If hotkeyShowoff = 0 Then HotKeyPanel.Visible = True


        ' These mode checks read the old posmode, so they must run before it is set back to 1.
        If posmode = 3 Then loadAllParts()
        If posmode = 4 Then

            ' In edit mode (posmode 4) the invoice is re-totalled and the edit buttons are swapped
            ' back. The boxes are refilled and the bottom lines are saved to this computer's
            ' Curbot file.
            editRetotal(1)
            editBut.Visible = True : editokBut.Visible = False


            fillboxs()
            saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        End If
        If posmode = 7 Or posmode = 5 Then savecustname()
        posmode = 1
        keyPanel.Visible = True
        hotkeyshow.Visible = True
        scanBox.Text = "" : keysfind = ""
        ' botrecnum is reused here as the loop counter over all 80 lines (0 to 79), and it ends at
        ' 80.
        botrecnum = 0
        Do

            ' A line counts as used when it has a part number, a name, a cost or a sell price. A
            ' line with all four blank or zero is skipped.
            If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
                ' The "N" call and the invoice month and year are applied to each used line only
                ' for an invoice that was not loaded. Loaded invoices ("1") skip it.
                If PosTop0.loadedInv0 <> "1" Then AdjustStockAndSales(0, posBot0.posItem0(botrecnum), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
            End If
            botrecnum += 1
        Loop Until botrecnum > 79
        If posCompSetup0.Isoundoff0 <> "1" Then
            ' From here to the end of the method, a missing or unplayable poscans.wav does not
            ' stop the abort. Errors raised inside resetpos are skipped too, because their
            ' handling falls back to this method.
            On Error Resume Next
            SoundPlayer = New System.Media.SoundPlayer("poscans.wav")
            SoundPlayer.Play()
        Else
            Beep()
        End If
        resetpos()

    End Sub


    Private Sub onholdbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onholdbut.Click

        ' This is the opposite of the empty-invoice test, so a sale with content takes this
        ' branch.
        If CInt(Val(PosTop0.actnum0)) > 1 Or PosTop0.total0 <> 0 Then

            ' A cash sale with content needs a customer name before it is held. holdgetnameTag 1
            ' marks that, the top panel is locked, and the customer screen opens.
            If Trim(PosTop0.Name0) = "** Cash Sale **" Then
                holdgetnameTag = 1
                HoldLabel.Visible = True
                toppanel.Enabled = False
                custBut_Click(Nothing, Nothing)
            Else
                Holdform.ShowDialog() : Me.Activate() : Me.BringToFront()
                scanBox.Select()
            End If
        Else
            Holdform.ShowDialog() : Me.Activate() : Me.BringToFront()
            scanBox.Select()
        End If

    End Sub

    Private Sub ArchiveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchiveBut.Click

        ' The pin is asked for only when an archive pin is set and ArchPinLock0 is "1". pinAsked
        ' is 0 after the dialog when the pin was refused.
        If Val(Trim(pinSetup0.pinArchive0)) <> 0 And posCompSetup0.ArchPinLock0 = "1" Then

            ' pinAsked 17 tells the password form which pin is being asked for.
            PasswordForm.Label2.Text = "Archives Pin" : pinAsked = 17
            PasswordForm.ShowDialog() : Me.Activate() : Me.BringToFront()
            If pinAsked = 0 Then popupBut() : Exit Sub
        End If


        If Val(PosTop0.total0) = 0 And CInt(Val(PosTop0.actnum0)) = 1 Then
            ' The archive form opens modeless, and this form hides rather than closes.
            ArcForm.Show()
            Me.Hide()
        Else
            MsgBox("ABORT CURRENT INVOICE FIRST")
        End If
        If posmode = 1 Then scanBox.Select()

    End Sub

    ''''''''''''''''''''' tips ''''''''''''''''''''''''''''''''''''''''''

    Private Sub staffBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles scanBut.MouseEnter, AbortBut.MouseEnter, setupBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, stockfilebut.MouseEnter, helpBut.MouseEnter, Tminbut.MouseEnter, custBut.MouseEnter, staffBut.MouseEnter, onholdbut.MouseEnter
        ' sender is an Object, so Tag is read late-bound. Each listed control shows its own Tag
        ' text in helpbox.
        helpbox.Text = sender.tag
    End Sub

    Private Sub adjTotBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScanOkBut.MouseEnter, adjTotBut.MouseEnter, partnumLabel.MouseEnter, CustNameLabel.MouseEnter, DCollateCk.MouseEnter, PictureBox1.MouseEnter, partDesLabel.MouseEnter, findBut.MouseEnter, StaffLabel.MouseEnter, discountTotBut.MouseEnter, PriceNxCk.MouseEnter, AskQutCk.MouseEnter, AskPriceCk.MouseEnter, QtyNxCk.MouseEnter, AskDisCk.MouseEnter, DiscountNxCk.MouseEnter, scanBox.MouseEnter
        helpbox.Text = sender.tag
    End Sub


    ''' <summary>
    ''' Part, description, price, tax and quantity boxes show fixed hints rather than their Tags.
    ''' </summary>
    Private Sub partBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles partBox1.MouseEnter, partBox2.MouseEnter, partBox3.MouseEnter, partBox4.MouseEnter, partBox5.MouseEnter, partBox6.MouseEnter, partBox7.MouseEnter
        helpbox.Text = "Part or barcode number can not be changed."
    End Sub

    Private Sub TextBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseEnter, TextBox2.MouseEnter, TextBox3.MouseEnter, TextBox4.MouseEnter, TextBox5.MouseEnter, TextBox6.MouseEnter, TextBox7.MouseEnter
        helpbox.Text = "Enter Part description"
    End Sub

    Private Sub priceBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles priceBox1.MouseEnter, priceBox2.MouseEnter, priceBox3.MouseEnter, priceBox4.MouseEnter, priceBox5.MouseEnter, priceBox6.MouseEnter, priceBox7.MouseEnter
        helpbox.Text = "Enter the SELL price with GST  or  ###X for exTax."
    End Sub

    Private Sub TaxBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaxBox1.MouseEnter, TaxBox2.MouseEnter, TaxBox3.MouseEnter, TaxBox4.MouseEnter, TaxBox5.MouseEnter, TaxBox6.MouseEnter, TaxBox7.MouseEnter
        helpbox.Text = "Enter the tax percentage or just press enter if auto tax rate is turned on in setup."
    End Sub

    Private Sub QtyBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles QtyBox1.MouseEnter, QtyBox2.MouseEnter, QtyBox3.MouseEnter, QtyBox4.MouseEnter, QtyBox5.MouseEnter, QtyBox6.MouseEnter, QtyBox7.MouseEnter
        helpbox.Text = "Enter the Quantity of items supplied.  Some text can be entered after the numbers   eg: 10mm"
    End Sub


    Private Sub listUpBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles payEftBut.MouseEnter, PayCashBut.MouseEnter, paywizBut.MouseEnter, editokBut.MouseEnter, checkBut.MouseEnter, actBut.MouseEnter, listInvBut.MouseEnter, listUpBut.MouseEnter, printlastBut.MouseEnter, listDnBut.MouseEnter, deletebut.MouseEnter, ArchiveBut.MouseEnter, editBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub ppaylabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxtotLabel.MouseEnter, GtotLabel.MouseEnter, changeLabel.MouseEnter, ppaylabel.MouseEnter, memobut.MouseEnter, hotkeyshow.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub selectBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles selectBut.MouseEnter, findCk.MouseEnter, refineCk.MouseEnter, PartupBut.MouseEnter, PartPgUpBut.MouseEnter, PartPgDnBut.MouseEnter, ExitFindBut.MouseEnter, PartDnBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub QtyNCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteCk.MouseEnter, groupCk.MouseEnter, catalogCk.MouseEnter, savefindsetBut.MouseEnter, QtyNCk.MouseEnter, PriceNCk.MouseEnter, partnumCk.MouseEnter, DisNCk.MouseEnter, descripCk.MouseEnter, FindRetCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub staffCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles staffDnBut.MouseEnter, LockStaffCk.MouseEnter, saveUserBut.MouseEnter, salesCombo.MouseEnter, StaffupBut.MouseEnter, staffOKBut.MouseEnter, staffCk.MouseEnter, UserChangeBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub AskcustCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles WholeCk.MouseEnter, RetailCk.MouseEnter, TradeCk.MouseEnter, bulkCk.MouseEnter, taxexempCk.MouseEnter, custdoneBut.MouseEnter, CustListBut.MouseEnter, addCustBut.MouseEnter, AskcustCk.MouseEnter, ShowCustListCk.MouseEnter, oduebox.MouseEnter, duebox.MouseEnter, totbox.MouseEnter, bookBox.MouseEnter, odueCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub


    Private Sub FindRetCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catalogCk.Click, descripCk.Click, FindRetCk.Click, groupCk.Click, noteCk.Click, partnumCk.Click
        ' After a find option is clicked, focus goes back to the box that is live for the mode:
        ' the scan box in posmode 1, the find box in posmode 3.
        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
    End Sub

    Private Sub menuBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBut.Click
        ' Each of these buttons starts a separate program through loadprogram, by its exe name.
        loadprogram("menu.exe")
    End Sub

    Private Sub invbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invbut.Click
        loadprogram("invoice.exe")
    End Sub

    Private Sub pricebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricebut.Click
        loadprogram("stock.exe")
    End Sub

    Private Sub ordbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ordbut.Click
        loadprogram("order.exe")
    End Sub

    Private Sub abkbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abkbut.Click
        loadprogram("ledger.exe")
    End Sub

    Private Sub odueCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles odueCk.Click
        Dim filinfo As System.IO.FileInfo
        ' Ticking the box means "don't show outstanding". The choice is written at once to this
        ' computer's posSetup file.
        If odueCk.Checked = True Then posCompSetup0.dontShowOutStanding0 = "1" Else posCompSetup0.dontShowOutStanding0 = "0"
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)

        ' Hiding sets the boxes to the neutral colour and a single space of text.
        If odueCk.Checked = True Then
            oduebox.BackColor = RGB(230, 213, 183) : duebox.BackColor = RGB(230, 213, 183) : totbox.BackColor = RGB(230, 213, 183)
            bookBox.Text = " " : duebox.Text = " " : oduebox.Text = " " : totbox.Text = " "
        Else
            ' Customer record 1 shows the book list but no totals.
            If custrecnum = 1 Then
                custrec0 = custaray0(1)
                oduebox.BackColor = RGB(230, 213, 183) : duebox.BackColor = RGB(230, 213, 183) : totbox.BackColor = RGB(230, 213, 183)
                bookBox.Text = Trim(ivCompSetup0.ivprelist0)
                duebox.Text = " " : oduebox.Text = " " : totbox.Text = " "
            Else

                ' Before the due totals are read, the selected customer's record is loaded.
                loadone("ANamedata.bw1", 0, custrecnum, 10, custln)
                If posCompSetup0.dontShowOutStanding0 = "0" Then
                    Me.Cursor = Cursors.WaitCursor
                    ' Due(0) and overDue(0) are set to zero here. LOADInvDueTotals adds each
                    ' book's amounts into them.
                    ReDim overDue(1) : overDue(0) = 0
                    ReDim Due(1) : Due(0) = 0

                    ' ivprelist0 holds one character for each invoice book. Each character is a
                    ' file prefix, so "AB" reads AinvTop.iv4 and then BinvTop.iv4 under NetPath. A
                    ' book whose file does not exist is skipped.
                    For I = 1 To Len(Trim(ivCompSetup0.ivprelist0))
                        filinfo = New System.IO.FileInfo(NetPath & Mid(Trim(ivCompSetup0.ivprelist0), I, 1) & "invtop.iv4")
                        If filinfo.Exists Then
                            filinfo = Nothing
                            LOADInvDueTotals(Mid(Trim(ivCompSetup0.ivprelist0), I, 1) & "invtop.iv4", 0, IvTopLn)
                        Else
                            filinfo = Nothing
                        End If
                    Next I
                    bookBox.Text = Trim(ivCompSetup0.ivprelist0)
                    ' Format "c" writes the amounts as currency for the current culture.
                    duebox.Text = Format(Due(0), "c")
                    oduebox.Text = Format(overDue(0), "c")
                    totbox.Text = Format(Due(0) + overDue(0), "c")
                    ' The colour tests run in order, so red for anything overdue overrides yellow
                    ' for anything due. For example, Due 50 with overDue 0 gives yellow, while
                    ' overDue 10 gives red.
                    If Due(0) > 0 Then oduebox.BackColor = RGB(255, 255, 128) : duebox.BackColor = RGB(255, 255, 128) : totbox.BackColor = RGB(255, 255, 128)
                    If overDue(0) > 0 Then oduebox.BackColor = RGB(255, 71, 51) : duebox.BackColor = RGB(255, 71, 51) : totbox.BackColor = RGB(255, 71, 51)

                    ' Neutral colour applies only when both totals are zero.
                    If overDue(0) = 0 And Due(0) = 0 Then oduebox.BackColor = RGB(230, 213, 183) : duebox.BackColor = RGB(230, 213, 183) : totbox.BackColor = RGB(230, 213, 183)
                    Me.Cursor = Cursors.Default
                Else

                    oduebox.BackColor = RGB(230, 213, 183) : duebox.BackColor = RGB(230, 213, 183) : totbox.BackColor = RGB(230, 213, 183)
                    bookBox.Text = " " : duebox.Text = " " : oduebox.Text = " " : totbox.Text = " "


                End If

            End If

        End If
    End Sub

    Private Sub bookBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bookBox.Leave
        Dim usestr As String = ""
        Dim savestr As String = ""
        usestr = Trim(bookBox.Text)
        ' Only the listed capitals and digits are kept, so "B1-2" becomes "B12". The result is the
        ' new book list.
        For I = 1 To Len(usestr)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid(usestr, I, 1)) > 0 Then savestr = savestr & Mid(usestr, I, 1)
        Next I
        usestr = savestr
        bookBox.Text = usestr
        ' The invoice setup is reloaded before one field changes, so the other fields written back
        ' are current.
        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ' A trailing space is added. Readers Trim the list before using it.
        ivCompSetup0.ivprelist0 = usestr & " "
        saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ' The due and overdue boxes are worked out again for the new book list.
        odueCk_Click(Nothing, Nothing)
    End Sub

    Private Sub bookBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bookBox.Enter
        ' editBox records this box, so on-screen enter key 0 moves on from it.
        editBox = sender
    End Sub

    Private Sub bookBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bookBox.KeyDown
        ' Return and Down move forward, and Up moves back. The key is suppressed so the box itself
        ' does nothing with it.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub
    Private Sub scanBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scanBox.MouseClick
        ' Clicking the scan box toggles the hot key panel.
        If HotKeyPanel.Visible = True Then HotKeyPanel.Visible = False Else HotKeyPanel.Visible = True
    End Sub

    Private Sub scanBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles scanBox.Enter, scanBox.Click
        ' The on-screen keys type into the scan box (keyenter 1): each key runs the live lookup and
        ' their enter key confirms the scan.
        editBox = scanBox
        keyenter = 1
        keyPanel.Visible = True
    End Sub

    Private Sub scanBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles scanBox.KeyDown
        ' Enter, typed or sent by the scanner after a barcode, confirms the scan. The key is
        ' suppressed so the box does not act on it as well.
        If e.KeyCode = Keys.Return Then
            e.SuppressKeyPress = True
            ScanOkSame()
        End If
    End Sub

    Private Sub scanBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles scanBox.KeyPress
        ' Part numbers are kept in capitals, so a letter typed shows as its capital.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub scanBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles scanBox.KeyUp
        ' Each key typed looks the box's text up again. The Enter that closes a quantity or price
        ' dialog comes back here on its release, and is left alone.
        If e.KeyCode <> Keys.Return Then scanBoxpartfind()
    End Sub

    Private Sub ScanOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanOkBut.Click
        ScanOkSame()
    End Sub

    ''' <summary>
    ''' The live lookup of the scan box's text in the stock list parttemp0. The first part whose
    ''' number starts with the text shows in partnumLabel and partDesLabel, unless a part has that
    ''' very number, which then wins; plistnum is its place in the list, 0 when none matches.
    ''' </summary>
    Sub scanBoxpartfind()
        keysfind = UCase(Trim(scanBox.Text))
        plistnum = 0
        partnumLabel.Text = ""
        partDesLabel.Text = ""
        If keysfind = "" Then Exit Sub
        ' Only entries 1 to temparayENDI are searched.
        For I = 1 To temparayENDI
            ' The prefix is taken from the untrimmed number. A padded "12 " still starts with
            ' "12".
            If Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) = keysfind Then
                ' With text "12" and the list "123", "12", the first pass takes "123". The exact
                ' "12" then replaces it, and the loop stops.
                If plistnum = 0 Or UCase(Trim(parttemp0(I).partnum0)) = keysfind Then
                    plistnum = I
                    partnumLabel.Text = Trim(parttemp0(I).partnum0)
                    partDesLabel.Text = Trim(parttemp0(I).partname0)
                End If
                If UCase(Trim(parttemp0(I).partnum0)) = keysfind Then Exit For
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Confirms the scan box (Enter, the OK button, the on-screen enter key, a scan hot key): the
    ''' part it finds is added to the sale through AddPartToInv. A number with no part says NUMBER
    ''' NOT FOUND and adds nothing. An empty box does nothing. The box is cleared for the next scan.
    ''' </summary>
    Sub ScanOkSame()
        scanBoxpartfind()
        ' An empty box only returns focus to the scan box.
        If keysfind = "" Then
            scanBox.Select()
            Exit Sub
        End If
        If plistnum = 0 Then
            Beep()
            MsgBox("NUMBER NOT FOUND")
            ' The labels keep the number that failed, so it stays visible after the message.
            partnumLabel.Text = keysfind
            partDesLabel.Text = "** NOT FOUND **"
        Else
            ' partrecnum takes the entry's own record number, not its place in the list.
            partrecnum = Val(parttemp0(plistnum).recordNum0)
            ' A "%" entry stands for the part number after its "%", as in the stock list.
            If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
                scanBox.Text = Trim(Mid(parttemp0(plistnum).partname0, 2, 29))
                reScan()
            End If
            AddPartToInv()
        End If
        ' The box and keysfind are cleared, so the next key starts a fresh lookup.
        keysfind = ""
        scanBox.Text = ""
        ' As in the find-option handler, focus returns by mode: the scan box in posmode 1, the
        ' find box in posmode 3.
        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
    End Sub

    ''' <summary>
    ''' Scans the scan box's text again for a "%" entry of the list: the part of the stock file
    ''' (part0) whose number the text is, or else the first that starts with it, becomes partrecnum,
    ''' the part AddPartToInv adds. With none, partrecnum stays the "%" entry.
    ''' </summary>
    Sub reScan()
        Dim found As Integer = 0
        keysfind = UCase(Trim(scanBox.Text))
        If keysfind = "" Then Exit Sub
        ' This uses the same prefix rule as scanBoxpartfind but over part0, up to partarayENDI. An
        ' exact number replaces the first prefix match and ends the search.
        For I = 1 To partarayENDI
            If Mid(UCase(part0(I).partnum0), 1, Len(keysfind)) = keysfind Then
                If found = 0 Or UCase(Trim(part0(I).partnum0)) = keysfind Then found = I
                If UCase(Trim(part0(I).partnum0)) = keysfind Then Exit For
            End If
        Next I
        ' Only a match changes partrecnum and the labels.
        If found > 0 Then
            partrecnum = Val(part0(found).recordNum0)
            partnumLabel.Text = Trim(part0(found).partnum0)
            partDesLabel.Text = Trim(part0(found).partname0)
        End If
    End Sub
    Private Sub memobut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memobut.Click
        loadprogram("memoMail.exe")
    End Sub

    Private Sub checkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBut.Click

        If Val(PosTop0.total0) = 0 And Val(posBot0.posItem0(1).Qty0) = 0 Then Beep() : scanBox.Select() : Exit Sub
        ' All payment tick boxes are cleared, and only cheque is ticked. The paid-sale button is
        ' enabled for this route.
        utilform.card1ck.BackgroundImage = Nothing : utilform.card2Ck.BackgroundImage = Nothing : utilform.Card3Ck.BackgroundImage = Nothing : utilform.card4Ck.BackgroundImage = Nothing : utilform.Card5Ck.BackgroundImage = Nothing : utilform.ChequeCk.BackgroundImage = Nothing : utilform.EftposCk.BackgroundImage = Nothing : utilform.cashCk.BackgroundImage = Nothing
        utilform.card1ck.Checked = False : utilform.card2Ck.Checked = False : utilform.Card3Ck.Checked = False : utilform.card4Ck.Checked = False : utilform.Card5Ck.Checked = False : utilform.ChequeCk.Checked = True : utilform.EftposCk.Checked = False : utilform.cashCk.Checked = False
        utilform.paidSaleBut.Enabled = True

        ' SkipPayWizzTag is set to 1 and payChoice to 1 before the shared pay routine runs.
        SkipPayWizzTag = 1
        ' checkBut sets payChoice to 1 and actBut sets payChoice to 2 before the same pay routine
        ' runs.
        payChoice = 1
        payBut_Click(Nothing, Nothing)
        Me.Activate()
        Me.BringToFront()
        scanBox.Select()

    End Sub

    Private Sub actBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles actBut.Click

        ' For an account sale, every payment box is unticked and paid-sale is disabled. utilform's
        ' account handler runs before payBut with payChoice 2.
        utilform.card1ck.BackgroundImage = Nothing : utilform.card2Ck.BackgroundImage = Nothing : utilform.Card3Ck.BackgroundImage = Nothing : utilform.card4Ck.BackgroundImage = Nothing : utilform.Card5Ck.BackgroundImage = Nothing : utilform.ChequeCk.BackgroundImage = Nothing : utilform.EftposCk.BackgroundImage = Nothing : utilform.cashCk.BackgroundImage = Nothing
        utilform.card1ck.Checked = False : utilform.card2Ck.Checked = False : utilform.Card3Ck.Checked = False : utilform.card4Ck.Checked = False : utilform.Card5Ck.Checked = False : utilform.ChequeCk.Checked = False : utilform.EftposCk.Checked = False : utilform.cashCk.Checked = False

        utilform.paidSaleBut.Enabled = False


        SkipPayWizzTag = 1
        payChoice = 2
        utilform.onActBut_Click(Nothing, Nothing)
        payBut_Click(Nothing, Nothing)
        ' After the pay routine returns, this form is brought forward and the scan box is selected
        ' again.
        Me.Activate()
        Me.BringToFront()
        scanBox.Select()

    End Sub

    Private Sub UserInputCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserInputCk.Click
        ' The type-in choice is stored as "1" or "0" and saved at once to this computer's posSetup
        ' file.
        If UserInputCk.Checked = True Then posCompSetup0.usertypeIn0 = "1" Else posCompSetup0.usertypeIn0 = "0"
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub
End Class
