' Finishes a point-of-sale sale: it picks how an invoice prints, rounds amounts to five cents,
' asks for tendered amounts and saves a paid sale to the current header and detail files,
' archives, day takings, ledger entries and customer points. The payment buttons preset the tender
' checkboxes on utilform and then call payBut_Click. Each modal utilform dialog returns the typed
' text through the shared Rub variable. The methods share state through records such as PosTop0,
' posBot0, posCompSetup0 and tpaid. resetpos clears those records, writes them back to the current
' files and sends the operator to the staff, customer or scan step for the next sale.
Partial Public Class pointForm
    Inherits Form
#Region "PRINTINVOICE TYPE"
    ''' <summary>
    ''' Sets doctype and copys first, then either hands the job to the docket printer through
    ''' setupform.PrintPosType with doctype 2, or falls through to the standard listForm print. A
    ''' blank Stat0 means no invoice is loaded.
    ''' </summary>
    Sub PrintInvType()
        If Trim(IvTopRec0.Stat0) = "" Then
            MsgBox("No Invoice was Found", MsgBoxStyle.Critical, " Print")
            Exit Sub
        End If
        doctype = Val(posCompSetup0.InvLayout0) '2 = stub>standard, 3=tax,4=quote>stnd>tax, L=layby,tax P=pos
        ' The copy count is 2 when IxTwo0 is 1. A layby ("L") or account ("N") invoice can also
        ' force 2 copies through its own setting, even when IxTwo0 is not 1.
        If Val(posCompSetup0.IxTwo0) = 1 Then
            copys = 2
        Else
            copys = 1
        End If
        If UCase(IvTopRec0.Stat0) = "L" And Val(posCompSetup0.Printlaybyx20) = 1 Then
            copys = 2
        End If
        If UCase(IvTopRec0.Stat0) = "N" And Val(posCompSetup0.PrintAccountx20) = 1 Then
            copys = 2
        End If
        ' With docket printing on, option 2 asks the operator and a No answer falls through to the
        ' standard print. Option 1 sends only "P" status invoices automatically, and option 0
        ' always sends. Every other combination reaches listForm.printtype(1).
        If Val(posCompSetup0.IDockPrint0) = 1 And Val(posCompSetup0.IusePrinterOpt0) = 2 Then
            If MsgBox("Print to the Docket Printer", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print") = MsgBoxResult.Yes Then
                doctype = 2
                setupform.PrintPosType()
                Exit Sub
            End If
        End If
        If Val(posCompSetup0.IDockPrint0) = 1 And Val(posCompSetup0.IusePrinterOpt0) = 1 And IvTopRec0.Stat0 = "P" Then
            doctype = 2
            setupform.PrintPosType()
            Exit Sub
        End If
        If Val(posCompSetup0.IDockPrint0) = 1 And Val(posCompSetup0.IusePrinterOpt0) = 0 Then
            doctype = 2
            setupform.PrintPosType()
            Exit Sub
        End If
        listForm.printtype(1)
        Activate()
        BringToFront()
    End Sub
#End Region
#Region "CHANGE CALULATION"
    ''' <summary>
    ''' Rounds itot in place to the nearest 0.05 using only its last cent digit, and returns in r
    ''' the signed change applied. For example, 12.37 gives r=0.07, the middle branch makes 12.35
    ''' and r returns -0.02. 12.38 becomes 12.40 with r=+0.02, 12.32 becomes 12.30, and a last digit
    ''' of 0 or 5 is left unchanged.
    ''' </summary>
    Private Sub payRound(ByRef itot As Decimal, ByRef r As Decimal)
        Dim orig As Decimal
        orig = itot
        ' A is shared, not local. Two-decimal formatting guarantees that the rightmost character
        ' is the cents digit. The three tests cover digits 0-2, 3-7 and 8-9, so exactly one of
        ' them fires.
        A = Format(itot, "0.00")
        r = Val(Microsoft.VisualBasic.Right(A, 1)) / 100
        If itot > 0 Then
            If r < 0.03 Then itot = itot - r
            If r > 0.02 And r < 0.08 Then itot = itot - r + 0.05
            If r > 0.07 Then itot = itot - r + 0.1
            r = itot - orig
        Else
            ' Negative totals (refunds) are mirrored. For example, -12.37 becomes -12.35 and r
            ' returns +0.02.
            If r < 0.03 Then itot = itot + r
            If r > 0.02 And r < 0.08 Then itot = itot + r - 0.05
            If r > 0.07 Then itot = itot + r - 0.1
            r = itot - orig
        End If
    End Sub
#End Region
#Region "SAVE PAID INVOICES"
    ''' <summary>
    ''' Saves a paid sale in a fixed order: optional order and cheque numbers, tender amounts into
    ''' PosTop0, the current header and detail files, the archive, day takings, ledger postings and
    ''' loyalty points. It then updates the invoice receivable and shows the change due.
    ''' </summary>
    Private Sub paySavingData()
        Dim a As String
        Dim rr As Integer
        Dim cc As Integer
        Dim totcash As Double
        '================GET ORDER NUMBER ================================
        If Val(posCompSetup0.AskOrderNo0) = 1 Then
            ' The empty Then branch skips the prompt when order numbers are wanted only for unpaid
            ' sales and this sale has status "P".
            If Val(posCompSetup0.OrderOnlyUnpaid0) = 1 And PosTop0.Stat0 = "P" Then
            Else
                ' The cancel button is hidden so the dialog can only be confirmed. A blank entry
                ' in Rub leaves the previous orderNo0 in place.
                utilform.inputPanel.BackgroundImage = My.Resources.lGreenbaklt
                utilform.ExTaxKey.Visible = False
                utilform.inputPanel.Visible = True
                utilform.InputLabel.Text = "ENTER ORDER NUMBER."
                utilform.TextBox.Text = ""
                utilform.canBut.Visible = False
                Application.DoEvents()
                utilform.ShowDialog()
                utilform.canBut.Visible = True
                If Trim(Rub) <> "" Then PosTop0.orderNo0 = Trim(Rub) & " "
                Activate()
                BringToFront()
            End If
        End If
        '================ GET cheque NUMBER ================================
        If Val(posCompSetup0.AskchequeNo0) = 1 And utilform.ChequeCk.Checked Then
            utilform.inputPanel.BackgroundImage = My.Resources.lGreenbaklt
            utilform.ExTaxKey.Visible = False
            utilform.inputPanel.Visible = True
            utilform.InputLabel.Text = "ENTER CHEQUE NUMBER."
            utilform.TextBox.Text = ""
            utilform.canBut.Visible = False
            Application.DoEvents()
            utilform.ShowDialog()
            utilform.canBut.Visible = True
            Activate()
            BringToFront()
            If Trim(Rub) <> "" Then PosTop0.chequeNo0 = Trim(Rub) & " "
        End If

        '=======================INVOICE SALE ============================
        PosTop0.cash0 = tpaid(8).ToString() & " "
        PosTop0.Cheque0 = tpaid(6).ToString() & " "
        PosTop0.card10 = tpaid(1).ToString() & " "
        PosTop0.card20 = tpaid(2).ToString() & " "
        PosTop0.card30 = tpaid(3).ToString() & " "
        PosTop0.card40 = tpaid(4).ToString() & " "
        PosTop0.card50 = tpaid(5).ToString() & " "
        PosTop0.eftpos0 = tpaid(7).ToString() & " "
        '==============save header======
        a = "Curtop" & computer & ".pos"
        rr = 1
        cc = 1
        ' The file name carries the computer identifier, so each terminal keeps its own
        ' current-sale files.
        saveone(a, rr, cc, 28, postopln)
        '==============save detail lines========
        a = "Curbot" & computer & ".pos"
        cc = 1
        rr = 1
        ' cc and rr are both 1, so swapping them in this call gives the same arguments as the
        ' header save.
        saveone(a, cc, rr, 27, posbotln)

        If posCompSetup0.KeepArchives0 = "1" Then
            '===================after the create the print out now archive it
            If Val(datemonth0 & dateday0) >= newdate Then
                newdate = 0
                posCompSetup0.datenew0 = "0"
                a = "posSetup" & computer & ".fil"
                saveone(a, 0, 1, 17, posCompSetupln)
            End If
            If newdate = 0 Then
                saveArchive(datemonth0 & "-" & Mid(dateyear0, 3, 2), dateday0)
            Else
                saveArchive(Format(tomorrow0.Month, "00") & "-" & Mid(CStr(tomorrow0.Year), 3, 2), Format(tomorrow0.Day, "00"))
            End If
        End If
        '==================KEEP A record of the days takings by invoice number  or today.
        If posCompSetup0.KeepDaysTakings0 <> "0" Then
            ' Picks the takings mode. logByInv0 "1" gives "I" and "0" gives "T". "2" gives "T"
            ' when the invoice number starts with a digit from 1 to 9, and "I" otherwise. Any
            ' other setting leaves a blank.
            a = ""
            If posCompSetup0.logByInv0 = "1" Then a = "I"
            If posCompSetup0.logByInv0 = "2" And Val(Mid(PosTop0.invoiceNo0, 1, 1)) > 0 Then a = "T"
            If posCompSetup0.logByInv0 = "2" And Val(Mid(PosTop0.invoiceNo0, 1, 1)) = 0 Then a = "I"
            If posCompSetup0.logByInv0 = "0" Then a = "T"
            saveDayTake(a)
        End If
        ' Ledger postings run for modes 1 and 2 but skip the mode 2 case whose invoice number
        ' starts with 1 to 9. Each nonzero tender posts once, under month-year, with its own
        ' category and bank from AllSetup0.
        If Val(posCompSetup0.logByInv0) > 0 Then
            If Val(posCompSetup0.logByInv0) = 2 And Val(Mid(PosTop0.invoiceNo0, 1, 1)) > 0 Then
            Else
                If Val(PosTop0.card10) <> 0 Then
                    saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card1cat0, AllSetup0.card1bank0, PosTop0.card10, Trim(AllSetup0.card1name0))
                End If
                If Val(PosTop0.card20) <> 0 Then
                    saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card2cat0, AllSetup0.card2bank0, PosTop0.card20, Trim(AllSetup0.card2name0))
                End If
                If Val(PosTop0.card30) <> 0 Then
                    saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card3cat0, AllSetup0.card3bank0, PosTop0.card30, Trim(AllSetup0.card3name0))
                End If
                If Val(PosTop0.card40) <> 0 Then
                    saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card4cat0, AllSetup0.card4bank0, PosTop0.card40, Trim(AllSetup0.card4name0))
                End If
                If Val(PosTop0.card50) <> 0 Then
                    saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card5cat0, AllSetup0.card5bank0, PosTop0.card50, Trim(AllSetup0.card5name0))
                End If
                If Val(PosTop0.Cheque0) <> 0 Then
                    saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.chequecat0, AllSetup0.chequebank0, PosTop0.Cheque0, "Cheque")
                End If
                If Val(PosTop0.eftpos0) <> 0 Then
                    saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.eftposcat0, AllSetup0.eftposbank0, PosTop0.eftpos0, "Eftpos")
                End If
                ' Cash is posted net of cash-out. For example, cash 100 and cashout 40 post 60
                ' labelled "Cash - Cashout", while cash 0 with cashout 20 posts -20.
                If Val(PosTop0.cash0) <> 0 Or Val(PosTop0.cashout0) <> 0 Then
                    If Val(PosTop0.cashout0) <> 0 Then
                        totcash = Val(PosTop0.cash0) - Val(PosTop0.cashout0)
                        saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.cashcat0, AllSetup0.cashbank0, totcash.ToString, "Cash - Cashout")
                    Else
                        saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.cashcat0, AllSetup0.cashbank0, PosTop0.cash0, "Cash")
                    End If
                End If
            End If

        End If
        '=============================RECORD KEEPING =========================================
        custrecnum = Val(PosTop0.actnum0)
        ' Points are added only for account numbers above 1 on "P" status sales whose customer has
        ' pointYN0 "1". After the lock warning the record is loaded again, so the balance added to
        ' is the current one.
        If custrecnum > 1 And PosTop0.Stat0 = "P" Then
            loadone("ANamedata.bw1", 0, custrecnum, 10, custln)
            If custrec0.pointYN0 = "1" Then
                If custrec0.locktag0 = "1" Then
                    MsgBox("THIS CUSTOMER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe.", MsgBoxStyle.Information)
                    loadone("ANamedata.bw1", 0, custrecnum, 10, custln)
                End If
                tot = Val(PosTop0.points0)
                ' The "0" format rounds the new balance to a whole number. locktag is cleared in
                ' the same save.
                custrec0.pointBAL0 = Format(CDec(Val(custrec0.pointBAL0)) + tot, "0")
                custrec0.locktag0 = "0"
                saveone("ANamedata.bw1", 0, custrecnum, 10, custln)
            End If
        End If
        ''========================================================================================

        loadPosToInvoicingREC(PosTop0, posBot0) 'update invoice receivable

        ' The customer pole shows the change only when poleOn0 is "1".
        changeLabel.Text = Format(Val(changeamount), "c")
        TimerPole.Enabled = False 'turn off timer
        If posCompSetup0.poleOn0 = "1" Then setupform.displaypole("CHANGE = " & Trim(changeLabel.Text), Trim(posCompSetup0.poleMess0), True) 'turn customer pole back off
        Activate()
        BringToFront()
        scanBox.Select()
    End Sub
#End Region
#Region "PAYMENT AMT SHOW"
    ''' <summary>
    ''' Asks for one tendered amount, prefilled with paidt when it is nonzero, or else with the
    ''' outstanding temptot - tendedtot. The typed value comes back through paidt and is added to
    ''' the running tendedtot.
    ''' </summary>
    Private Sub payamtshow(ByRef paidt As Decimal)
        If posCompSetup0.Isoundoff0 <> "1" Then
            ' On Error Resume Next stays in effect for the rest of this Sub, so later errors here
            ' are also passed over, not just a missing sound file.
            On Error Resume Next
            Dim objPlayer As New System.Media.SoundPlayer("posmbox.wav")
            objPlayer.Play()
        End If
        utilform.inputPanel.BackgroundImage = My.Resources.brownbaklt
        utilform.ExTaxKey.Visible = False
        utilform.inputPanel.Visible = True
        If paidt <> 0 Then
            utilform.TextBox.Text = Format(paidt.ToString, "0.00")
        Else
            utilform.TextBox.Text = Format(temptot - tendedtot, "0.00")
        End If
        utilform.dollarPanel.Visible = True
        Application.DoEvents()
        utilform.ShowDialog()
        utilform.dollarPanel.Visible = False
        Activate()
        BringToFront()
        ' The form is left disabled when this Sub returns.
        Enabled = False
        ' Val of a blank Rub is 0, so an empty entry adds nothing to tendedtot.
        paidt = Val(Rub)
        tendedtot += paidt
    End Sub
#End Region
#Region "RESET POS"
    ''' <summary>
    ''' Clears all 80 detail lines (0 to 79) and the header, writes the empty records to the Curbot
    ''' and Curtop files, and stamps staff and today's date. It then refills the screen and starts
    ''' the first step of the next sale.
    ''' </summary>
    Sub resetpos()
        Cursor = Cursors.WaitCursor
        tendedtot = 0
        paidamt = 0
        Round = 0
        I = 0
        Do While I <= 79
            cleanposbot(posBot0.posItem0(I))
            I = I + 1
        Loop
        cleanpostop()
        saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
        ' Pads the combo text to 30 characters and takes characters 6 to 29, dropping the leading
        ' five. Staff0 stores the 1-based position in the list.
        StaffLabel.Text = Trim(Mid(salesCombo.SelectedItem.PadRight(30), 6, 24))
        PosTop0.Staff0 = (salesCombo.SelectedIndex + 1).ToString
        PosTop0.day0 = dateday0
        PosTop0.month0 = datemonth0
        PosTop0.year0 = dateyear0

        '-----------------------reload all global vaariables -----------------------
        nameBox.Text = Trim(PosTop0.Name0)
        customerLabel.Text = "Account No." & (Val(PosTop0.actnum0).ToString & " Customer Details")
        custrecnum = Val(PosTop0.actnum0)
        ' Only account numbers above 1 show the customer warning label.
        If custrecnum > 1 Then custWarnLabel.Visible = True Else custWarnLabel.Visible = False

        CustNameLabel.Text = nameBox.Text
        nameBotPan.Text = CustNameLabel.Text
        addBox.Text = Trim(PosTop0.add0)
        CityBox.Text = Trim(PosTop0.city0)
        PostBox.Text = Trim(PosTop0.post0)
        phBox.Text = Trim(PosTop0.ph0)
        If PosTop0.taxempt0 = "1" Then taxexempCk.Checked = True Else taxexempCk.Checked = False
        ' Each matching rate code is checked and highlighted. A non-matching code only loses its
        ' image and its Checked state is not changed here.
        If PosTop0.rate0 = "R" Then
            RetailCk.Checked = True
            RetailCk.BackgroundImage = My.Resources.butinorg
        Else
            RetailCk.BackgroundImage = Nothing
        End If
        If PosTop0.rate0 = "W" Then
            WholeCk.Checked = True
            WholeCk.BackgroundImage = My.Resources.butinorg
        Else
            WholeCk.BackgroundImage = Nothing
        End If
        If PosTop0.rate0 = "B" Then
            bulkCk.Checked = True
            bulkCk.BackgroundImage = My.Resources.butinorg
        Else
            bulkCk.BackgroundImage = Nothing
        End If
        If PosTop0.rate0 = "T" Then
            TradeCk.Checked = True
            TradeCk.BackgroundImage = My.Resources.butinorg
        Else
            TradeCk.BackgroundImage = Nothing
        End If
        oduebox.BackColor = RGB(230, 213, 183)
        duebox.BackColor = RGB(230, 213, 183)
        totbox.BackColor = RGB(230, 213, 183)
        duebox.Text = " "
        oduebox.Text = " "
        totbox.Text = " "
        ' The payment buttons stay hidden until the new sale shows them again.
        payEftBut.Visible = False
        PayCashBut.Visible = False
        paywizBut.Visible = False
        checkBut.Visible = False
        actBut.Visible = False
        rowstart = 0
        botrecnum = 0
        lastRec = 0
        lastposline0 = posBot0.posItem0(botrecnum)
        cashoutTag = 0
        cashout = 0
        fillboxs()  'display the details in the boxs
        ' newInv is set before the start step, so the customer list opens only if custBut_Click
        ' leaves it at 1.
        newInv = 1
        ' The staff step comes first when staffCk is both checked and enabled. Next is the
        ' customer step when CustomerAsk0 is "1", and otherwise the scan step.
        If staffCk.Checked And staffCk.Enabled Then
            staffBut_Click(Nothing, Nothing)
        Else
            If posCompSetup0.CustomerAsk0 = "1" Then
                custBut_Click(Nothing, Nothing)
                If newInv = 1 And posCompSetup0.Customerlistshow0 = "1" Then CustListBut_Click(Nothing, Nothing)
            Else
                scanBut_Click(Nothing, Nothing)
            End If
        End If
        Cursor = Cursors.Default
        Activate()
    End Sub
#End Region
#Region "TOPBUTTONS"
    Private Sub filebox_Click(ByVal sender As Object, _
                          ByVal e As System.EventArgs) Handles filebox.Click
        ' Forwards to the stock file handler with Nothing as the sender.
        stockfilebut_Click(Nothing, e)
    End Sub

    Private Sub PayCashBut_Click(ByVal sender As Object, _
                           ByVal e As System.EventArgs) Handles PayCashBut.Click
        ' Clears all eight tender checkboxes and highlights, leaving only cash ticked.
        ' SkipPayWizzTag and payChoice are set to 1 before payBut_Click.
        utilform.card1ck.BackgroundImage = Nothing
        utilform.card2Ck.BackgroundImage = Nothing
        utilform.Card3Ck.BackgroundImage = Nothing
        utilform.card4Ck.BackgroundImage = Nothing
        utilform.Card5Ck.BackgroundImage = Nothing
        utilform.ChequeCk.BackgroundImage = Nothing
        utilform.EftposCk.BackgroundImage = Nothing
        utilform.cashCk.BackgroundImage = Nothing
        utilform.card1ck.Checked = False
        utilform.card2Ck.Checked = False
        utilform.Card3Ck.Checked = False
        utilform.card4Ck.Checked = False
        utilform.Card5Ck.Checked = False
        utilform.ChequeCk.Checked = False
        utilform.EftposCk.Checked = False
        utilform.cashCk.Checked = True
        utilform.cashCk.BackgroundImage = My.Resources.butinorg
        utilform.paidSaleBut.Enabled = True
        SkipPayWizzTag = 1
        payChoice = 1
        payBut_Click(Nothing, Nothing)
        Activate()
        BringToFront()
        scanBox.Select()
    End Sub

    Private Sub payEftBut_Click(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles payEftBut.Click
        If Val(PosTop0.total0) = 0 And Val(posBot0.posItem0(1).Qty0) = 0 Then
            Beep()
            scanBox.Select()
            Exit Sub
        End If
        utilform.card1ck.BackgroundImage = Nothing
        utilform.card2Ck.BackgroundImage = Nothing
        utilform.Card3Ck.BackgroundImage = Nothing
        utilform.card4Ck.BackgroundImage = Nothing
        utilform.Card5Ck.BackgroundImage = Nothing
        utilform.ChequeCk.BackgroundImage = Nothing
        utilform.EftposCk.BackgroundImage = Nothing
        utilform.cashCk.BackgroundImage = Nothing
        utilform.card1ck.Checked = False
        utilform.card2Ck.Checked = False
        utilform.Card3Ck.Checked = False
        utilform.card4Ck.Checked = False
        utilform.Card5Ck.Checked = False
        utilform.ChequeCk.Checked = False
        utilform.EftposCk.Checked = True
        utilform.EftposCk.BackgroundImage = My.Resources.butinorg
        utilform.cashCk.Checked = False
        utilform.paidSaleBut.Enabled = True

        ' The cash-out question appears only when CashOutCk0 is 0. Yes sets cashoutTag and enables
        ' the cash-out button, and No carries on without cash-out. Cancel returns before
        ' payBut_Click, but the utilform checkboxes are already set to eftpos.
        If Val(posCompSetup0.CashOutCk0) = 0 Then
            I = MsgBox("Do you need CASH-OUT", MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton2, " CASH OUT ")
            If I = MsgBoxResult.Yes Then
                cashoutTag = 1
                utilform.cashoutBut.Enabled = True
            End If
            If I = MsgBoxResult.Cancel Then Exit Sub
        End If
        SkipPayWizzTag = 1
        payChoice = 1
        payBut_Click(Nothing, Nothing)
        Activate()
        BringToFront()
        scanBox.Select()
    End Sub

#End Region

End Class
