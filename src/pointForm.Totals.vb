' The code keeps an invoice of 80 lines (indices 0 to 79) in posBot0.posItem0. It adds
' whole-invoice adjustment and percentage-discount lines, clears or removes lines, scrolls a
' seven-row window over them and recomputes the invoice totals. Handlers change botrecnum and then
' call fillboxs. fillboxs first runs editRetotal against lastRec and its snapshot lastposline0,
' then takes a new snapshot of the selected line, redraws the rows and calls AddTotals. AddTotals
' rebuilds ivTotAmt, ivTotTax, ivcashout and the point total from every line, updates PosTop0 and
' the payment buttons, and saves the header through saveone.
Imports System.Drawing.Printing
Imports C1.Win.C1Spell
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing

Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both buttons share this handler, and sender.name picks the path. Any other sender reads its
    ''' percentage from hotkey0(hotkeynum).finddata0. Each path leaves a target total in sell, which
    ''' is then turned into a signed difference and written as a new line.
    ''' </summary>
    Private Sub adjTotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles adjTotBut.Click, discountTotBut.Click


        ' A PIN is asked only when one is set and the total lock flag is "1". A zero left in
        ' pinAsked after the dialog aborts the adjustment.
        If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.totPinLock0 = "1" Then
            PasswordForm.Label2.Text = "Pos Change Pin"
            pinAsked = 14
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If pinAsked = 0 Then
                popupBut()
                scanBox.Select()
                Return
            End If
        End If
        ' A line counts as empty only when its part number and name are blank and its cost and
        ' sell are zero. If the current line has data, the loop moves forward to the first empty
        ' line.
        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" _
        Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 _
         Then
FindNext:
            ' At index 79 there is no line left, so the method warns and exits without adding
            ' anything.
            If (botrecnum < 79) Then
                botrecnum = botrecnum + 1
            Else
                MsgBox("BW did not find a blank line on this Invoice or Invoice full" & vbCr & _
                    "Please select a blank line", MsgBoxStyle.Exclamation, "Retotal Invoice")
                Exit Sub
            End If
            If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" _
              Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 _
            Then
                GoTo FindNext
            End If
        End If
        ' This snapshot is what editRetotal compares against on the next fillboxs.
        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)
        utilform.inputPanel.BackgroundImage = My.Resources.blueback
        If sender.name = "adjTotBut" Then
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim sndPlayer As New System.Media.SoundPlayer("posprice.wav")
                sndPlayer.Play()
                On Error GoTo 0
            End If

            utilform.ExTaxKey.Visible = True
            utilform.inputPanel.Visible = True
            utilform.dollarPanel.Visible = True
            utilform.InputLabel.Text = "Input New Total with tax"
            ' The prefilled amount is the invoice total with tax, less cash out, which is the
            ' amount the new total replaces.
            utilform.TextBox.Text = Format(ivTotAmt - ivcashout, "0.00")
            BringToFront()

            Application.DoEvents()
            utilform.ShowDialog()
            utilform.dollarPanel.Visible = False

            Activate()
            BringToFront()
            ' The entered value is read from Rub after the dialog closes.
            sell = Val(Rub)
        ElseIf sender.name = "discountTotBut" Then
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim sndPlayer As New System.Media.SoundPlayer("posok.wav")
                sndPlayer.Play()
                On Error GoTo 0
            End If


            utilform.inputPanel.Visible = True
            utilform.InputLabel.Text = "Enter percent Discount on Total"
            utilform.TextBox.Text = ""
            BringToFront()

            Application.DoEvents()
            utilform.ShowDialog()
            Activate()
            BringToFront()
            sell = Val(Rub)
            ' The percentage becomes a target total. For a net total of 110 and 10 percent, sell
            ' becomes 11, then 99.
            sell = (ivTotAmt - ivcashout) * (sell / 100)
            sell = (ivTotAmt - ivcashout) - sell
        Else
            Rub = hotkey0(hotkeynum).finddata0
            sell = Val(Rub)
            sell = (ivTotAmt - ivcashout) * (sell / 100)
            sell = (ivTotAmt - ivcashout) - sell
        End If

        ' Empty input cancels the adjustment. botrecnum and the snapshot have already moved to the
        ' empty line, but nothing is written.
        If Trim(Rub) = "" Then
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim sndPlayer As New System.Media.SoundPlayer("poscans.wav")
                sndPlayer.Play()
            Else
                Beep()
            End If
            scanBox.Select()
            Exit Sub
        End If

        ' The target becomes a difference. Here 99 - 110 = -11, a discount. Asking for 120 on 110
        ' gives +10, a surcharge.
        sell = sell - (ivTotAmt - ivcashout) 'gross value as with price change
        sell = Format(sell, "0.00")
        tax = GettaxonsubF(sell, ivTotAmt - ivcashout, ivTotTax)
        ' Skipped when zero so the division cannot fail. The result, the rate that gives the line
        ' its tax share (tax over the amount without it, in percent), goes into the 4-character tax
        ' field.
        If tax <> 0 Then tax = tax * 100 / (sell - tax)
        ' For a difference of -11 that holds -1 of tax, the stored rate is -1*100/(-11+1) = 10.
        ' The line is then cleared, and its link and file fields are blanked, so editRetotal
        ' treats it as a line without a file.
        cleanposbot(posBot0.posItem0(botrecnum))
        posBot0.posItem0(botrecnum).recordNum0 = Space(5)
        posBot0.posItem0(botrecnum).linkQty0 = Space(6)
        posBot0.posItem0(botrecnum).FileName0 = Space(8)
        posBot0.posItem0(botrecnum).Qty0 = (1).ToString.PadRight(6)
        ' A positive difference is labelled Surcharge, and zero or negative is labelled Discount.
        ' AddTotals and editRetotal match these prefixes to keep such lines out of cost.
        If sell > 0 Then
            posBot0.posItem0(botrecnum).partnum0 = "- Surcharge".PadRight(15)
            If sender.name = "discountTotBut" Then
                posBot0.posItem0(botrecnum).partname0 = Val(Rub).ToString & "% on Total".PadRight(45)
            Else
                posBot0.posItem0(botrecnum).partname0 = " Adjustment Amount".PadRight(45)
            End If
        Else
            posBot0.posItem0(botrecnum).partnum0 = "- Discount".PadRight(15)
            If sender.name = "discountTotBut" Then
                posBot0.posItem0(botrecnum).partname0 = Val(Rub).ToString & "% on Total".PadRight(45)
            Else
                posBot0.posItem0(botrecnum).partname0 = " Adjustment Amount".PadRight(45)
            End If
        End If
        ' The line takes the setup's points per dollar and a cost of zero.
        posBot0.posItem0(botrecnum).Points0 = AllSetup0.PointsPerDoll0.PadRight(1)
        posBot0.posItem0(botrecnum).cost0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).tax0 = Mid(Format(tax, "0.00") & "    ", 1, 4)
        ' Every price column gets the same signed amount, so the line counts the same whatever
        ' price level is used.
        posBot0.posItem0(botrecnum).Sell0 = sell.ToString().PadRight(10)
        posBot0.posItem0(botrecnum).Retail0 = sell.ToString().PadRight(10)
        posBot0.posItem0(botrecnum).Bulk0 = sell.ToString().PadRight(10)
        posBot0.posItem0(botrecnum).Trade0 = sell.ToString().PadRight(10)
        posBot0.posItem0(botrecnum).Wholesale0 = sell.ToString().PadRight(10)
        posBot0.posItem0(botrecnum).TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0
' After writing, the cursor moves on to the next empty line. If none remains, the grid is redrawn
' and editBut_Click is called instead.
FindNext1:
        If (botrecnum < 79) Then
            botrecnum = botrecnum + 1
        Else
            fillboxs()
            editBut_Click(Nothing, Nothing)
            Exit Sub
        End If
        If (Trim(posBot0.posItem0(botrecnum).partnum0) <> "") _
          Or (Trim(posBot0.posItem0(botrecnum).partname0) <> "") _
          Or (Val(posBot0.posItem0(botrecnum).cost0) <> 0) _
          Or (Val(posBot0.posItem0(botrecnum).Sell0) <> 0) _
        Then

            GoTo FindNext1

        End If
        fillboxs()
        ' TimerPole is started after 100 ms once the grid is redrawn.
        TimerPole.Interval = 100
        TimerPole.Enabled = True
        scanBox.Select()
    End Sub


    ''' <summary>
    ''' A line with data is cleared in place. An already empty line is removed by shifting every
    ''' later line up one place.
    ''' </summary>
    Private Sub deletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebut.Click
        If (Trim(posBot0.posItem0(botrecnum).partnum0) <> "") _
         Or (Trim(posBot0.posItem0(botrecnum).partname0) <> "") _
         Or (Val(posBot0.posItem0(botrecnum).cost0) <> 0) _
         Or (Val(posBot0.posItem0(botrecnum).Sell0) <> 0) Then
            ' fillboxs runs before the clear so editRetotal settles the line against its snapshot
            ' while it still holds data.
            fillboxs()
            cleanposbot(posBot0.posItem0(botrecnum))
            fillboxs()
        Else
            fillboxs()
            'Top of Delete
            For I = botrecnum To 78
                posBot0.posItem0(I) = posBot0.posItem0(I + 1)
            Next I
            cleanposbot(posBot0.posItem0(I))        'Clean last record
            ' The snapshot is retaken from the shifted content, so editRetotal does not count the
            ' shift as an edit of the line.
            lastRec = botrecnum
            lastposline0 = posBot0.posItem0(botrecnum)
            fillboxs()
            'bottom of delete
        End If
        If posmode = 1 Then scanBox.Select()
        If posmode = 4 Then desbox(row).Select()
    End Sub


    ''' <summary>
    ''' The grid shows seven rows (1 to 7) starting at rowstart. rowstart is moved just enough to
    ''' keep botrecnum on screen. For example, botrecnum 12 with rowstart 3 gives rowstart 6 and row
    ''' 7.
    ''' </summary>
    Sub fillboxs()
        If row = 0 Then
            row = 1
        End If
        editRetotal(0)
        If botrecnum < 0 Then botrecnum = 0
        ' The old row's highlight goes back to green before row is recomputed. The new row is
        ' whitened after the rows are filled.
        desbox(row).BackColor = RGB(224, 240, 208)
        taxbox(row).BackColor = RGB(224, 240, 208)
        sellbox(row).BackColor = RGB(224, 240, 208)
        Qtybox(row).BackColor = RGB(224, 240, 208)
        If botrecnum < rowstart Then rowstart = botrecnum
        If botrecnum > rowstart + 6 Then rowstart = botrecnum - 6
        ' The snapshot is taken after editRetotal, so the next call compares against the line that
        ' is now selected.
        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)
        row = botrecnum - rowstart + 1
        For I = 1 To 7
            partbox(I).Text = Trim(posBot0.posItem0(rowstart + I - 1).partnum0)
            desbox(I).Text = Trim(posBot0.posItem0(rowstart + I - 1).partname0)
            taxbox(I).Text = Trim(posBot0.posItem0(rowstart + I - 1).tax0)
            ' This writes back to the data: a priced line with quantity 0 is given quantity 1.
            If Val(posBot0.posItem0(rowstart + I - 1).Qty0) = 0 And Val(posBot0.posItem0(rowstart + I - 1).Sell0) <> 0 Then
                posBot0.posItem0(rowstart + I - 1).Qty0 = "1".PadLeft(6)
            End If
            ' The sell box shows the extended amount, price times quantity.
            sellbox(I).Text = Format(Val(posBot0.posItem0(rowstart + I - 1).Sell0) * Val(posBot0.posItem0(rowstart + I - 1).Qty0), "c")
            Qtybox(I).Text = Trim(posBot0.posItem0(rowstart + I - 1).Qty0)
        Next I
        desbox(row).BackColor = Color.White
        taxbox(row).BackColor = Color.White
        sellbox(row).BackColor = Color.White
        Qtybox(row).BackColor = Color.White
        Labelnum1.Text = rowstart + 1
        Labelnum2.Text = rowstart + 2
        Labelnum3.Text = rowstart + 3
        Labelnum4.Text = rowstart + 4
        Labelnum5.Text = rowstart + 5
        Labelnum6.Text = rowstart + 6
        Labelnum7.Text = rowstart + 7
        AddTotals()
    End Sub


    ''' <summary>
    ''' The totals are rebuilt from all 80 lines on every call. Running totals carry nothing over
    ''' between calls.
    ''' </summary>
    Sub AddTotals()
        Dim item As Decimal
        taxtot = 0
        subtot = 0
        cashout = 0
        PointsTot = 0
        costTot = 0
        For I = 0 To 79
            ' TOTAL and SUB-TOTAL marker lines are left out of every sum.
            If Trim(posBot0.posItem0(I).partnum0) = "- TOTAL -" Or Trim(posBot0.posItem0(I).partnum0) = "- SUB-TOTAL -" Then Continue For

            item = Val(posBot0.posItem0(I).Sell0)
            ' Cash-out lines have their tax forced to 0 and earn no points. They still add to
            ' subtot, so ivTotAmt includes cash out, and callers subtract ivcashout when they need
            ' the sales total.
            If Trim(posBot0.posItem0(I).partnum0) = "- CASH OUT -" Then
                posBot0.posItem0(I).tax0 = (0).ToString.PadRight(4)
                cashout = cashout + item
            Else
                If Trim(posBot0.posItem0(I).Points0) = "" Then posBot0.posItem0(I).Points0 = AllSetup0.PointsPerDoll0
                PointsTot = PointsTot + (item * Val(posBot0.posItem0(I).Qty0) * Val(posBot0.posItem0(I).Points0))
            End If
            ' Prices include tax, so the tax is taken out of the price. At 110 and a rate of 10,
            ' the tax is 110/110*10 = 10.
            If Val(posBot0.posItem0(I).tax0) <> 0 Then
                TaxPer = Val(posBot0.posItem0(I).tax0)
                tax = (item / (100 + TaxPer)) * TaxPer
            Else : tax = 0
            End If
            ' A priced line with quantity 0 is set to quantity 1 here as well, so the subtotal
            ' counts it once.
            If item <> 0 And Val(posBot0.posItem0(I).Qty0) = 0 Then posBot0.posItem0(I).Qty0 = "1 "
            subtot = subtot + (item * Val(posBot0.posItem0(I).Qty0))
            taxtot = taxtot + (tax * Val(posBot0.posItem0(I).Qty0))
            ' Surcharge and discount lines stay out of the cost total.
            If Mid(posBot0.posItem0(I).partnum0, 1, 11) = "- Surcharge" Or _
               Mid(posBot0.posItem0(I).partnum0, 1, 10) = "- Discount" Then
            Else
                costTot = costTot + Val(posBot0.posItem0(I).cost0) * Val(posBot0.posItem0(I).Qty0)
            End If
        Next I
        ivTotAmt = subtot
        ivTotTax = taxtot

        ivcashout = cashout
        ' Fix truncates the points toward zero.
        ivPointsTot = Fix(PointsTot)
        PosTop0.cost0 = Format(costTot, "0.00")
        PosTop0.cashout0 = cashout.ToString()
        PosTop0.total0 = Format(ivTotAmt, "0.00")
        PosTop0.tottax0 = Format(ivTotTax, "0.00")
        PosTop0.points0 = ivPointsTot.ToString
        ivPartPaid = Val(posTop0.partpaid0)
        ' The payment buttons appear only for a nonzero total while QCashCk0 is zero. They are
        ' never hidden here.
        If Val(PosTop0.total0) <> 0 And Val(posCompSetup0.QCashCk0) = 0 Then    '06.05.01j
            payEftBut.Visible = True
            PayCashBut.Visible = True
            checkBut.Visible = True
            actBut.Visible = True
        End If
        If Val(PosTop0.total0) <> 0 Then paywizBut.Visible = True
        ' The payment wizard button is shown whatever the total.
        paywizBut.Visible = True
        ' The labels and the timer are updated only when the subtotal is nonzero or the cursor is
        ' past the first line.
        If subtot <> 0 Or botrecnum > 0 Then

            taxtotLabel.Text = Trim(PosTop0.tottax0)


            ' The amount due is the total, less any part payment, plus Round.
            GtotLabel.Text = Format(ivTotAmt - ivPartPaid + Round, "c")


            changeLabel.Text = Format(cashout, "c")

            If ivPartPaid <> 0 And PosTop0.Stat0 <> "P" Then
                ppaylabel.Text = "PART PAYMENT MADE = " & Format(ivPartPaid, "c")
                ppaylabel.Visible = True
            Else
                ppaylabel.Visible = False
            End If

            TimerPole.Interval = 2000
            TimerPole.Enabled = True
        End If
        ' The header record is saved on every call, whether or not the labels changed.
        saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
    End Sub


    ''' <summary>
    ''' Two jobs depend on lastRec, the line selected before the current move.
    ''' </summary>
    Public Sub editRetotal(ByVal tag As Integer)
        Dim itemx As Decimal

        ' When sell or quantity differ from the snapshot, AdjustStockAndSales is called twice. The
        ' first call takes the snapshot with a last argument of 1, and the second takes the
        ' current line with 0.
        If Val(posBot0.posItem0(lastRec).Sell0) <> Val(lastposline0.Sell0) _
        Or Val(posBot0.posItem0(lastRec).Qty0) <> Val(lastposline0.Qty0) Then
            AdjustStockAndSales(0, lastposline0, "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
            AdjustStockAndSales(0, posBot0.posItem0(lastRec), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
        End If

        ' The cost fill and the save happen only once the cursor has left lastRec, or when tag is
        ' 1. fillboxs passes 0.
        If lastRec <> botrecnum Or tag = 1 Then
            ' Cost is derived only for lines with zero cost or no file name, and never for
            ' surcharge or discount lines.
            If Val(posBot0.posItem0(lastRec).cost0) = 0 Or Trim(posBot0.posItem0(lastRec).FileName0) = "" Then
                If Mid(posBot0.posItem0(lastRec).partnum0, 1, 11) <> "- Surcharge" And Mid(posBot0.posItem0(lastRec).partnum0, 1, 10) <> "- Discount" Then
                    itemx = Val(posBot0.posItem0(lastRec).Sell0)
                    If Val(posBot0.posItem0(lastRec).tax0) <> 0 Then
                        TaxPer = Val(posBot0.posItem0(lastRec).tax0)
                        ' The tax is taken out of the price and rounded to four places. A sell of
                        ' 110 at a rate of 10 gives a tax of 10 and a cost of 100, right-aligned
                        ' in 10 characters.
                        tax = Val(Format((itemx / (100 + TaxPer)) * TaxPer, "0.0000"))
                        posBot0.posItem0(lastRec).cost0 = (itemx - tax).ToString.PadLeft(10)
                    Else
                        posBot0.posItem0(lastRec).cost0 = Trim(itemx.ToString).PadLeft(10)
                    End If
                End If
            End If
            ' The invoice lines are saved through saveone each time this block runs.
            saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        End If

    End Sub


    Private Sub listUpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listUpBut.Click
        ' At the first line, the method beeps but still redraws and refocuses.
        If botrecnum > 0 Then
            botrecnum = botrecnum - 1
        Else
            Beep()
        End If
        fillboxs()
        If posmode = 4 Then desbox(row).Select()
        If posmode = 1 Then scanBox.Select()
    End Sub

    Private Sub listDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listDnBut.Click
        If botrecnum < 79 Then
            botrecnum = botrecnum + 1
        Else
            Beep()
        End If
        fillboxs()
        If posmode = 4 Then desbox(row).Select()
        If posmode = 1 Then scanBox.Select()
    End Sub


    ''' <summary>
    ''' A held button repeats. MouseDown sets scrollbut and starts the timer, and the first tick
    ''' fires after the current interval (700 ms after a MouseUp). Later ticks repeat every 50 ms. A
    ''' scrollbut of 0 stops the timer and resets it to 700.
    ''' </summary>
    Private Sub Timerscroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerscroll.Tick
        Timerscroll.Interval = 50
        If scrollbut = 1 Then
            listDnBut_Click(Nothing, Nothing)
            Exit Sub
        End If
        If scrollbut = 2 Then
            listUpBut_Click(Nothing, Nothing)
            Exit Sub
        End If
        If scrollbut = 3 Then
            PartupBut_Click(Nothing, Nothing)
            Exit Sub
        End If
        If scrollbut = 4 Then
            PartDnBut_Click(Nothing, Nothing)
            Exit Sub
        End If
        If scrollbut = 5 Then
            PartPgUpBut_Click(Nothing, Nothing)
            Exit Sub
        End If
        If scrollbut = 6 Then
            PartPgDnBut_Click(Nothing, Nothing)
            Exit Sub
        End If
        Timerscroll.Enabled = False
        Timerscroll.Interval = 700
    End Sub

    Private Sub listDnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listDnBut.MouseDown
        scrollbut = 1
        Timerscroll.Enabled = True
    End Sub
    Private Sub listUpBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listUpBut.MouseDown
        scrollbut = 2
        Timerscroll.Enabled = True
    End Sub
    ''' <summary>
    ''' Releasing any scroll button stops the repeat and restores the 700 ms delay before the first
    ''' repeat.
    ''' </summary>
    Private Sub listUpBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listUpBut.MouseUp, listDnBut.MouseUp, PartupBut.MouseUp, PartDnBut.MouseUp, PartPgUpBut.MouseUp, PartPgDnBut.MouseUp 'reset time to 700 after mouse up
        scrollbut = 0
        Timerscroll.Enabled = False
        Timerscroll.Interval = 700
    End Sub

    ''' <summary>
    ''' Enter or Tab in a description box moves focus to the sell box of the same row.
    ''' SuppressKeyPress keeps the key out of the text.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown, TextBox2.KeyDown, TextBox3.KeyDown, TextBox4.KeyDown, TextBox5.KeyDown, TextBox6.KeyDown, TextBox7.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Tab Then
            sellbox(row).Select()
            e.SuppressKeyPress = True
        End If
        ' Down and Up each move one line within 0 to 79 and beep at either end.
        If e.KeyData = Keys.Down Then
            If botrecnum < 79 Then
                scanBut.Select()
                botrecnum = botrecnum + 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            If botrecnum > 0 Then
                scanBut.Select()
                botrecnum = botrecnum - 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If

    End Sub

End Class
