' Runs checkout from the pay button: it checks the sale, closes the editing panels, shows the
' payment dialog on utilform, collects the tendered amounts per type into tpaid, then saves the
' sale as paid (status P), on account (N) or layby (L) and resets for the next sale. Control moves
' by labels rather than loops. Pay shows the dialog again whenever input is rejected, paychange
' works out the change, Pay2 branches on payChoice, and payfin resets the screen. State is shared
' through fields such as PosTop0, tpaid, tendedtot, temptot, payChoice and the utilform
' checkboxes, which keep their states across each return to Pay. Each save path calls
' paySavingData, then saveInvoice, deletes the per-computer Curtop and Curbot temp files, and runs
' draw and printing as the setup flags allow.
Imports System.Runtime.CompilerServices

Partial Public Class pointForm
    Inherits System.Windows.Forms.Form


    Public Sub payBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paywizBut.Click

        Dim msg$

        Call loaddate()
        'store date for invDate an lastDate
        PosTop0.day0 = dateday0 'day0
        PosTop0.month0 = datemonth0
        PosTop0.year0 = dateyear0

        ' The total is a string field, so Val turns it into a number, and a blank or non-numeric
        ' total counts as zero. Yes returns focus to the scan box with nothing changed; No carries
        ' on to payment with a zero amount.
        If Val(PosTop0.total0) = 0 Then
            Beep()
            If MsgBox("There is NO AMOUNT on Invoice!" + vbCr + "Press YES to Fix  or  NO to Continue", vbExclamation + vbYesNo) = vbYes Then
                scanBox.Select()
                Exit Sub
            End If
        End If


        Call popupBut() 'shows pop up panel of button

        ' When the file list is showing, its double-click handler runs first, with this click's
        ' sender and arguments.
        If FileListBox.Visible = True Then
            Call FileListBox_DoubleClick(sender, e)
        End If


        ' In posmode 4 the boxes are refilled and the sale retotalled before paying, and the
        ' bottom lines are written to the per-computer Curbot file, the same name the save paths
        ' delete once a sale is stored.
        If posmode = 4 Then
            Call fillboxs()
            Call editRetotal(1)
            'make it easier to save
            editBut.Visible = True
            editokBut.Visible = False
            Call saveone("Curbot" + computer + ".pos", 1, 1, 27, posbotln)
        End If

        If posmode = 7 Or posmode = 5 Then
            Call savecustname()
        End If

        staffPanel.Visible = False
        custPanel.Visible = False
        HotKeyPanel.Visible = False
        itemPanel.Visible = True
        itemPanel.Enabled = True
        scanPanel.Visible = False
        toolsPanel.Visible = False
        butHidePanel.Visible = False
        keyPanel.Visible = False
        ' From here posmode is 9, whatever mode the sale came from.
        posmode = 9

        ' The on-account button starts enabled and is turned off when MustHave8days0 is 1 and
        ' either the customer's md0 is "D" with term0 under 8, or the account number is 1.
        ' Example: md0 "D" with term0 7 disables it, while term0 8 leaves it on.
        utilform.onActBut.Enabled = True


        If Val(posCompSetup0.MustHave8days0) = 1 Then
            If custaray0(Val(PosTop0.actnum0)).md0 = "D" And custaray0(Val(PosTop0.actnum0)).term0 < 8 Then
                utilform.onActBut.Enabled = False
            End If
            If Val(PosTop0.actnum0) = 1 Then
                utilform.onActBut.Enabled = False
            End If
        End If

        utilform.layByBut.Enabled = False

        ' A configured card name becomes the checkbox caption with an & accelerator, so a name of
        ' "Gift" shows as "1 Gift" with the 1 underlined and Alt+1 selecting it. A blank name
        ' leaves the existing caption.
        If Trim(AllSetup0.card1name0) <> "" Then
            utilform.card1ck.Text = "&" & "1 " & Trim(AllSetup0.card1name0)
        End If

        If Trim(AllSetup0.card2name0) <> "" Then
            utilform.card2Ck.Text = "&" & "2 " & Trim(AllSetup0.card2name0)
        End If

        If Trim(AllSetup0.card3name0) <> "" Then
            utilform.Card3Ck.Text = "&" & "3 " & Trim(AllSetup0.card3name0)
        End If

        If Trim(AllSetup0.card4name0) <> "" Then
            utilform.card4Ck.Text = "&" & "4 " & Trim(AllSetup0.card4name0)
        End If

        If Trim(AllSetup0.card5name0) <> "" Then
            utilform.Card5Ck.Text = "&" & "5 " & Trim(AllSetup0.card5name0)
        End If


        ' Selections are cleared only when the dialog will be shown; with SkipPayWizzTag set, the
        ' previous checkbox states are reused. This reset sits before the Pay label, so a return
        ' to Pay keeps what the user ticked.
        If SkipPayWizzTag = 0 Then

            utilform.cashoutBut.Enabled = False
            utilform.paidSaleBut.Enabled = False

            utilform.card1ck.Checked = False
            utilform.card2Ck.Checked = False
            utilform.Card3Ck.Checked = False
            utilform.card4Ck.Checked = False
            utilform.Card5Ck.Checked = False
            utilform.ChequeCk.Checked = False
            utilform.EftposCk.Checked = False
            utilform.cashCk.Checked = False

            utilform.card1ck.BackgroundImage = Nothing
            utilform.card2Ck.BackgroundImage = Nothing
            utilform.Card3Ck.BackgroundImage = Nothing
            utilform.card4Ck.BackgroundImage = Nothing
            utilform.Card5Ck.BackgroundImage = Nothing
            utilform.ChequeCk.BackgroundImage = Nothing
            utilform.EftposCk.BackgroundImage = Nothing
            utilform.cashCk.BackgroundImage = Nothing

        End If
        ' ReDim without Preserve gives tpaid elements 0 to 8, all zero. Slots 1 to 5 hold the five
        ' card types, 6 cheque, 7 EFTPOS and 8 cash; slot 0 is not used here.
        ReDim tpaid(8)

Pay:

        utilform.payPanel.BackgroundImage = My.Resources.lGreenbaklt
        utilform.payLabel.Text = "Select One or More Payment Types"

        ' ShowDialog blocks until utilform closes, and the choices come back through payChoice,
        ' cashoutTag and the checkboxes. A nonzero SkipPayWizzTag skips the dialog for this pass
        ' only, because it is reset to 0 so any later return to Pay shows it.
        If SkipPayWizzTag = 0 Then
            utilform.payPanel.Visible = True
            Me.BringToFront()
            utilform.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            Me.scanBox.Select()

        Else
            SkipPayWizzTag = 0
        End If

        ' A cash-out request runs cashoutset and shows the dialog again, repeating until the
        ' dialog closes without cashoutTag set.
        If cashoutTag = 1 Then
            Call cashoutset()
            cashoutTag = 0
            GoTo Pay
        Else
            Me.Activate()
            Me.BringToFront()
        End If


        ' payChoice 0 returns to scanning and payChoice 4 to customer entry without saving.
        If payChoice = 0 Then
            Me.Enabled = True
            Call scanBut_Click(sender, e)
            Exit Sub
        End If

        If payChoice = 4 Then
            Me.Enabled = True
            Call custBut_Click(sender, e)
            Exit Sub
        End If

        ' The main form stays disabled while saving, and every exit from here on sets Enabled back
        ' to True first.
        Me.Enabled = False

        Dim paycnt%, cname$

        ' paycnt counts how many of the eight payment types are ticked. It decides between asking
        ' for each amount and giving one type the whole balance, and a count below 1 blocks the
        ' paid and layby saves.
        paycnt% = 0
        cname$ = ""
        If utilform.card1ck.Checked = True Then paycnt% = paycnt% + 1
        If utilform.card2Ck.Checked = True Then paycnt% = paycnt% + 1
        If utilform.Card3Ck.Checked = True Then paycnt% = paycnt% + 1
        If utilform.card4Ck.Checked = True Then paycnt% = paycnt% + 1
        If utilform.Card5Ck.Checked = True Then paycnt% = paycnt% + 1
        If utilform.ChequeCk.Checked = True Then paycnt% = paycnt% + 1
        If utilform.EftposCk.Checked = True Then paycnt% = paycnt% + 1
        If utilform.cashCk.Checked = True Then paycnt% = paycnt% + 1

        PosTop0.chequeNo0 = ""
        ivPartPaid = Val(PosTop0.partpaid0)
        tendedtot = 0


        ' temptot is the balance still owed: the invoice total less any earlier part payment. For
        ' example, a total of 150 with 50 already part paid leaves 100.
        temptot = ivTotAmt - ivPartPaid
        ' Cash rounding applies only when cash is ticked, payChoice is below 3 and round0 is 1.
        ' payRound sets Round, which is added to both the running total and the stored total
        ' string, and then the total label is refreshed.
        If utilform.cashCk.Checked = True And payChoice < 3 Then
            If Val(posCompSetup0.round0) = 1 Then
                Round = 0
                Call payRound(temptot, Round)
                ivTotAmt = ivTotAmt + Round
                PosTop0.total0 = (CDec(Val(PosTop0.total0)) + Round).ToString
                GtotLabel.Text = Format(ivTotAmt, "c")
            End If
        End If


        ' Amounts are asked for when several types are ticked, when cash is ticked, or for
        ' payChoice 2 or 3. A single non-cash type on payChoice 1 goes to the Else branch and
        ' takes the whole balance without a prompt.
        If (paycnt% > 1) Or (utilform.cashCk.Checked = True) Or (payChoice > 1) Then

            If utilform.card1ck.Checked = True Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card1name0)) & " Tendered Amount"
                ' payamtshow gets this type's slot. With one type, the record keeps the full card
                ' name. With several, each name is cut to its first 4 characters plus a space, and
                ' a zero amount for a ticked type sends the user back to the dialog.
                Call payamtshow(tpaid(1))
                If paycnt% = 1 Then
                    cname$ = Trim(AllSetup0.card1name0)
                Else
                    cname$ = cname$ + Mid(AllSetup0.card1name0, 1, 4) + " "
                    If tpaid(1) = 0 Then GoTo Pay
                End If
            End If

            If utilform.card2Ck.Checked = True Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card2name0)) & " Tendered Amount"
                Call payamtshow(tpaid(2))
                If paycnt% = 1 Then
                    cname$ = Trim(AllSetup0.card2name0)
                Else
                    cname$ = cname$ + Mid(AllSetup0.card2name0, 1, 4) + " "
                    If tpaid(2) = 0 Then GoTo Pay
                End If
            End If

            If utilform.Card3Ck.Checked = True Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card3name0)) & " Tendered Amount"
                Call payamtshow(tpaid(3))
                If paycnt% = 1 Then
                    cname$ = Trim(AllSetup0.card3name0)
                Else
                    cname$ = cname$ + Mid(AllSetup0.card3name0, 1, 4) + " "
                    If tpaid(3) = 0 Then GoTo Pay
                End If
            End If

            If utilform.card4Ck.Checked = True Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card4name0)) & " Tendered Amount"
                Call payamtshow(tpaid(4))
                If paycnt% = 1 Then
                    cname$ = Trim(AllSetup0.card4name0)
                Else
                    cname$ = cname$ + Mid(AllSetup0.card4name0, 1, 4) + " "
                    If tpaid(4) = 0 Then GoTo Pay
                End If
            End If

            If utilform.Card5Ck.Checked = True Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card5name0)) & " Tendered Amount"
                Call payamtshow(tpaid(5))
                If paycnt% = 1 Then
                    cname$ = Trim(AllSetup0.card5name0)
                Else
                    cname$ = cname$ + Mid(AllSetup0.card5name0, 1, 4) + " "
                    If tpaid(5) = 0 Then GoTo Pay
                End If
            End If

            If utilform.ChequeCk.Checked = True Then
                utilform.InputLabel.Text = "Input CHEQUE Tendered Amount"
                Call payamtshow(tpaid(6))
                If paycnt% = 1 Then
                    cname$ = "Cheque"
                Else
                    cname$ = cname$ + "Chq. "
                    If tpaid(6) = 0 Then GoTo Pay
                End If
            End If

            If utilform.EftposCk.Checked = True Then
                utilform.InputLabel.Text = "Input EFTPOS Tendered Amount"
                Call payamtshow(tpaid(7))
                If paycnt% = 1 Then
                    cname$ = "Eftpos"
                Else
                    cname$ = cname$ + "EFT. "
                    If tpaid(7) = 0 Then GoTo Pay
                End If
            End If

            ' Cash always adds "Cash ", and a zero cash amount returns to the dialog only while
            ' Rub is empty, even when cash is the only type.
            If utilform.cashCk.Checked = True Then
                utilform.InputLabel.Text = "Input CASH Tendered Amount"
                Call payamtshow(tpaid(8))
                cname$ = cname$ + "Cash "
                If (tpaid(8) = 0) And (Rub = "") Then GoTo Pay
            End If

            ' The joined names are stored in chequeNo0. For example, cards named "Gift" and
            ' "Voucher" plus cash give "Gift Vouc Cash  ".
            PosTop0.chequeNo0 = cname$ + " "
        Else

            ' At most one type is checked here. With none checked, tendedtot still equals the
            ' amount owed and the paycnt check below rejects it. Amounts entered before a return
            ' to the choice are cleared, as this type takes the whole amount.
            ReDim tpaid(8)
            tendedtot = temptot
            If utilform.card1ck.Checked = True Then
                tpaid(1) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card1name0) + " "
            End If

            If utilform.card2Ck.Checked = True Then
                tpaid(2) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card2name0) + " "
            End If

            If utilform.Card3Ck.Checked = True Then
                tpaid(3) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card3name0) + " "
            End If

            If utilform.card4Ck.Checked = True Then
                tpaid(4) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card4name0) + " "
            End If

            If utilform.Card5Ck.Checked = True Then
                tpaid(5) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card5name0) + " "
            End If

            If utilform.ChequeCk.Checked = True Then
                tpaid(6) = temptot
                PosTop0.chequeNo0 = "Cheque "
            End If

            If utilform.EftposCk.Checked = True Then
                tpaid(7) = temptot
                PosTop0.chequeNo0 = "Eftpos "
            End If

            If utilform.cashCk.Checked = True Then
                tpaid(8) = temptot
                PosTop0.chequeNo0 = "Cash "
            End If
        End If


        'calculate change after ed2 at special sale
paychange:
        ' Change is given only on a payChoice 1 sale overpaid by more than 1 cent, and it includes
        ' the cash-out. For example, owed 47.50, tendered 50.00 and cashout 20 give change 22.50
        ' and paidamt 47.50. Otherwise changeamount is just the cash-out and paidamt is the amount
        ' tendered.
        If (tendedtot - temptot > 0.01) And payChoice = 1 Then
            changeLabel.Text = Format(cashout + tendedtot - temptot, "c")
            changeamount = Format(cashout + tendedtot - temptot, "0.00")
            paidamt = temptot
        Else
            changeamount = cashout
            paidamt = tendedtot
        End If

        ' On a paid sale with cash, the cash slot is cut so all slots add up to the balance, which
        ' records the cash kept rather than the cash handed over. For example, owed 47.50 with 20
        ' on card and 30 cash makes tpaid(8) 27.50.
        If tpaid(8) <> 0 And payChoice = 1 Then
            If tpaid(8) + tpaid(7) + tpaid(6) + tpaid(5) + tpaid(4) + tpaid(3) + tpaid(2) + tpaid(1) > temptot Then
                tpaid(8) = temptot - (tpaid(7) + tpaid(6) + tpaid(5) + tpaid(4) + tpaid(3) + tpaid(2) + tpaid(1))
            End If
        End If
' After a save each branch sets payChoice to 0 and jumps back here, so none of the payChoice = 1,
' 2 or 3 blocks match and the payChoice = 3 test's Else sends control to payfin.
Pay2:

        'payment finished start printing etc
        If payChoice = 1 Then

            ' Each rejection clears tpaid before returning to the dialog, so amounts are entered
            ' again from zero.
            If paycnt% < 1 Then
                MsgBox("Payment Type was not Selected", vbCritical, "Check")
                ReDim tpaid(8)
                GoTo Pay
            End If

            ' Up to 3 cents short is accepted: owed 10.00, a tender of 9.97 passes and 9.96 is
            ' rejected.
            If tendedtot < (temptot - 0.03) Then
                MsgBox("Amount tendered is to low to pay invoice", vbCritical, "Check")
                ReDim tpaid(8)
                GoTo Pay
            End If


            ' A paid sale is marked P with part-paid set to "0". PartPaidLineSet is called only
            ' when loadedInv0 is 1.
            PosTop0.Stat0 = "P"
            If PosTop0.loadedInv0 = 1 Then Call PartPaidLineSet()
            ppaylabel.Visible = False
            PosTop0.tended0 = tendedtot
            PosTop0.partpaid0 = "0"
            ' A sale without an invoice number gets one here: from the invoice book when
            ' AllToInvoicing0 is "1", otherwise from the counter loaded from PosInvNo.fil.
            If Trim(PosTop0.invoiceNo0) = "" Then
                If posCompSetup0.AllToInvoicing0 = "1" Then  'all invoices from point of sale now
                    Call cleanInvTop(IvTopRec0)
                    Call FindEmptyInvoice((posCompSetup0.ivprefix0 + "invtop.iv4"), 0, InvNumber, IvTopLn) 'get next invoice number to write out
                    ' An InvNumber of 0 is treated as a full book, so the sale is not saved and
                    ' the screen returns to scanning with the form enabled again.
                    If InvNumber = 0 Then
                        MsgBox("Invoice max size is set to " + AllSetup0.InvPerBook0 + vbCr + "And Invoice book " + posCompSetup0.ivprefix0 + " is Full!" + vbCr + "Please change Book Prefix first.", vbCritical)
                        Me.Enabled = True
                        Call scanBut_Click(sender, e)
                        Exit Sub
                    End If
                    ' The number is the book prefix, then the number, then a trailing space;
                    ' prefix A with number 123 gives "A123 ".
                    PosTop0.invoiceNo0 = posCompSetup0.ivprefix0 + InvNumber.ToString + " "
                Else
                    CNT = 0
                    Call loadPosInvNo("PosInvNo.fil", CNT, 10)
                    ' The counter number has no letter prefix, so the letter test below skips
                    ' saveInvoice for it.
                    PosTop0.invoiceNo0 = CNT

                End If
            End If
            Call paySavingData()
            ' saveInvoice runs only when the invoice number starts with an uppercase A to Z (ASCII
            ' 65 to 90). It gets that letter and Val of the next five characters, padded with
            ' spaces so that short numbers still parse; "A123 " gives A and 123.
            If Asc(Mid(PosTop0.invoiceNo0, 1, 1)) > 64 And Asc(Mid(PosTop0.invoiceNo0, 1, 1)) < 91 Then Call saveInvoice(Mid(PosTop0.invoiceNo0, 1, 1), Val(Mid(PosTop0.invoiceNo0 + Space(5), 2, 5)))
            'delete temp files
            On Error Resume Next
            Kill(NetPath & "Curbot" & computer & ".pos")
            Kill(NetPath & "Curtop" & computer & ".pos")
            ' A missing temp file is passed over; a later failure is reported.
            On Error GoTo afterSaveErr

            'IDraw.NET payment printing
            If posCompSetup0.IDrawPrint0 = "1" Then
                ' With IDrawPrint0 "1" and StopDrawCards0 "1", draw runs only when cash or cheque
                ' was taken; with StopDrawCards0 anything else, it runs on every paid sale.
                If posCompSetup0.StopDrawCards0 = "1" Then
                    If tpaid(8) <> 0 Or tpaid(6) <> 0 Then
                        setupform.draw()
                    End If
                Else
                    setupform.draw()
                End If
            End If

            ' Alwaysprint0 of 1 prints every sale. Otherwise printing happens only when
            ' IvTopRec0's status is N or L and AlwaysPrintAccount0 is 1.
            If Val(posCompSetup0.Alwaysprint0) = 1 Then
                Call PrintInvType()
            Else
                If UCase(IvTopRec0.Stat0) = "N" Or UCase(IvTopRec0.Stat0) = "L" Then
                    If Val(posCompSetup0.AlwaysPrintAccount0) = 1 Then
                        Call PrintInvType()
                    End If
                End If

            End If

            payChoice = 0
            GoTo Pay2
        End If

        If payChoice = 2 Then
            ' For payChoice 2, a cash-out larger than the tender is refused, but only while
            ' temptot is above 0.
            If ivcashout > tendedtot And temptot > 0 Then
                MsgBox("Cash Out Amount is greater than the tendered amount", vbCritical, "Stop")
                ReDim tpaid(8)
                GoTo Pay
            End If


            ' This path always takes a number from the invoice book, never from the POS counter,
            ' and saveInvoice below runs without the letter test.
            PosTop0.Stat0 = "N"
            PosTop0.tended0 = tendedtot
            Call cleanInvTop(IvTopRec0)
            If Trim(PosTop0.invoiceNo0) = "" Then
                Call FindEmptyInvoice((posCompSetup0.ivprefix0 + "invtop.iv4"), 0, InvNumber, IvTopLn)
                If InvNumber = 0 Then
                    MsgBox("Invoice max size is set to " + AllSetup0.InvPerBook0 + vbCr + "And Invoice book " + posCompSetup0.ivprefix0 + " is Full!" + vbCr + "Please change Book Prefix first.", vbCritical)
                    Me.Enabled = True
                    Call scanBut_Click(sender, e)
                    Exit Sub
                End If
                PosTop0.invoiceNo0 = posCompSetup0.ivprefix0 + InvNumber.ToString + " "
            End If

            ' For a balance above zero or not, the handling is the same. An exact tender settles
            ' the invoice as P. Any other tender is added to the earlier part payment and leaves
            ' it N; for example, a total of 150 with 50 part paid and 40 tendered stores 90.
            If temptot > 0 Then
                If temptot - tendedtot <> 0 Then
                    PosTop0.partpaid0 = ivPartPaid + tendedtot
                    PosTop0.Stat0 = "N"
                    Call PartPaidLineSet()
                Else
                    PosTop0.partpaid0 = "0"
                    PosTop0.Stat0 = "P"
                    ppaylabel.Visible = False
                    If PosTop0.loadedInv0 = 1 Then Call PartPaidLineSet()
                End If
            Else
                If temptot - tendedtot <> 0 Then
                    PosTop0.partpaid0 = ivPartPaid + tendedtot
                    PosTop0.Stat0 = "N"
                    Call PartPaidLineSet()
                Else
                    PosTop0.partpaid0 = "0"
                    PosTop0.Stat0 = "P"
                    ppaylabel.Visible = False
                    If PosTop0.loadedInv0 = 1 Then Call PartPaidLineSet()
                End If
            End If


            Call paySavingData()

            Call saveInvoice(Mid(PosTop0.invoiceNo0, 1, 1), Val(Mid(PosTop0.invoiceNo0 + Space(5), 2, 5)))
            'delete temp files
            On Error Resume Next

            Kill(NetPath & "Curbot" & computer & ".pos")
            Kill(NetPath & "Curtop" & computer & ".pos")
            ' A missing temp file is passed over; a later failure is reported.
            On Error GoTo afterSaveErr
            'IDraw.NET payment printing
            If posCompSetup0.IDrawPrint0 = "1" Then
                If posCompSetup0.StopDrawCards0 = "1" Then
                    If tpaid(8) <> 0 Or tpaid(6) <> 0 Then
                        setupform.draw()
                    End If
                Else
                    ' Unlike the other paths, with StopDrawCards0 not "1", draw runs here only
                    ' when something was tendered.
                    If tendedtot <> 0 Then setupform.draw()
                End If
            End If

            If Val(posCompSetup0.Alwaysprint0) = 1 Then
                Call PrintInvType()
            Else
                If UCase(IvTopRec0.Stat0) = "N" Or UCase(IvTopRec0.Stat0) = "L" Then
                    If Val(posCompSetup0.AlwaysPrintAccount0) = 1 Then
                        Call PrintInvType()
                    End If
                End If
            End If

            payChoice = 0

            GoTo Pay2
        End If


        If payChoice = 3 Then

            ' Unlike the other rejections, tpaid is not cleared here, so the amounts already
            ' entered stay.
            If paycnt% < 1 Then
                MsgBox("Payment Type was not Selected", vbCritical, "Check")
                GoTo Pay
            End If

            If ivcashout > tendedtot Then
                MsgBox("Cash Out Amount is greater than the tendered amount", vbCritical, "Stop")
                ReDim tpaid(8)
                GoTo Pay
            End If

            'need to check if partpayment paid in full
            If tendedtot >= temptot Then
                msg$ = "The Tendered amount makes this Layby Paid in full" + vbCr + "Ok = Now Paid in Full" + vbCr + "Cancel = Redo Wrong Payment "
                ' A tender that covers the balance turns the layby into a paid sale. OK sets
                ' payChoice to 1 and rejoins at paychange, so change, cash clamping and the P save
                ' path all run; Cancel clears the amounts and shows the dialog again.
                If MsgBox(msg$, vbExclamation + vbOKCancel, "Stop Layby is Paid") = vbOK Then
                    payChoice = 1
                    GoTo paychange
                Else
                    ReDim tpaid(8)
                    GoTo Pay
                End If
            End If
        Else
            ' Any payChoice other than 1, 2 or 3 only resets the sale.
            GoTo payfin
        End If


        'continue after all the layby payment
        PosTop0.tended0 = tendedtot
        Call cleanInvTop(IvTopRec0)
        If Trim(PosTop0.invoiceNo0) = "" Then
            Call FindEmptyInvoice((posCompSetup0.ivprefix0 + "invtop.iv4"), 0, InvNumber, IvTopLn)
            If InvNumber = 0 Then
                MsgBox("Invoice max size is set to " + AllSetup0.InvPerBook0 + vbCr + "And Invoice book " + Pre + " is Full!" + vbCr + "Please change Book Prefix first.", vbCritical)
                Me.Enabled = True
                Call scanBut_Click(sender, e)
                Exit Sub
            End If
            PosTop0.invoiceNo0 = posCompSetup0.ivprefix0 + InvNumber.ToString + " "
        End If

        ' A layby still owing is saved as L, with its part-paid total raised by this tender; for
        ' example, 30 earlier plus 20 now stores 50.
        PosTop0.partpaid0 = tendedtot + ivPartPaid
        PosTop0.Stat0 = "L"
        Call PartPaidLineSet()
        Call paySavingData()
        Call saveInvoice(Mid(PosTop0.invoiceNo0, 1, 1), Val(Mid(PosTop0.invoiceNo0 + Space(5), 2, 5)))
        'delete temp files
        On Error Resume Next
        Kill(NetPath & "Curbot" & computer & ".pos")
        Kill(NetPath & "Curtop" & computer & ".pos")
        ' A missing temp file is passed over; a later failure is reported.
        On Error GoTo afterSaveErr
        'IDraw.NET payment printing
        If posCompSetup0.IDrawPrint0 = "1" Then
            If posCompSetup0.StopDrawCards0 = "1" Then
                If tpaid(8) <> 0 Or tpaid(6) <> 0 Then
                    setupform.draw()
                End If
            Else
                setupform.draw()
            End If
        End If

        If Val(posCompSetup0.Alwaysprint0) = 1 Then
            Call PrintInvType()
        Else
            If UCase(IvTopRec0.Stat0) = "N" Or UCase(IvTopRec0.Stat0) = "L" Then
                If Val(posCompSetup0.AlwaysPrintAccount0) = 1 Then
                    Call PrintInvType()
                End If
            End If

        End If
        ' payChoice is reset and control falls straight into payfin.
        payChoice = 0

payfin:
        ' payfin is reached after every save, and directly for a payChoice outside 1 to 3.
        ' resetpos runs before the form is re-enabled and focus goes back to the scan box.
        Call resetpos()
        Me.Enabled = True
        Me.Activate()
        Me.BringToFront()
        Me.scanBox.Select()
        Exit Sub
afterSaveErr:
        ' Reports any error raised after the temp files are deleted. Resume Next carries on from
        ' the statement after the failing one, so the remaining draw and print steps still run and
        ' the sub ends normally.
        MsgBox("An error after saving the sale! " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical, "ERROR")
        Resume Next
    End Sub


End Class
