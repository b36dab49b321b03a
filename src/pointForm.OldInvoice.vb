' Reopens a saved invoice in the point-of-sale screen and adds payment-note or cash-out lines to
' the current invoice's 80-line item grid. loadOldInvToPos copies the header and lines from
' loadInvoice into PosTop0 and posBot0. It saves them to the per-computer Curbot/Curtop files,
' sets the customer and rate controls, and redraws through fillboxs. PartPaidLineSet and
' cashoutset each pick a blank line, write a note line with zero cost into it, and then move
' botrecnum to the next blank line before redrawing. A line counts as blank only when its part
' number and name are empty and its cost and sell values are zero.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing.Color

Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the invoice, then brings the form forward and returns focus to scanBox so the next
    ''' scan lands there.
    ''' </summary>
    Private Sub printlastBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printlastBut.Click
        scanBox.Select()
        PrintInvType()
        Me.Activate()
        Me.BringToFront()
        scanBox.Focus()
    End Sub
    ''' <summary>
    ''' Relies on Pre and InvNumber being set before the call, because it passes them to loadInvoice
    ''' and builds the invoice number from them.
    ''' </summary>
    Sub loadOldInvToPos()

        loadInvoice(Pre, InvNumber) ' <<<<<<<<<<<<gives Ivtoprec0 ivlist0

        IvToptemp0 = IvTopRec0
        I = 0
        ' Every line and the header are cleared and saved before filling, so nothing from an
        ' earlier sale is left below the loaded invoice's last line.
        For I = 0 To 79
            cleanposbot(posBot0.posItem0(I))
        Next

        cleanpostop()
        saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)

        With PosTop0
            .loadedInv0 = "1"  'indicates that iv top is original loaded invoice.
            .Stat0 = IvTopRec0.Stat0
            ' The number is the prefix followed by the number's text; for example, Pre "A" and 123
            ' give "A123".
            .invoiceNo0 = Pre & InvNumber.ToString
            .orderNo0 = IvTopRec0.order0
            .actnum0 = IvTopRec0.Actnum0
            .Name0 = IvTopRec0.name0
            .add0 = IvTopRec0.add0
            .city0 = IvTopRec0.city0
            .post0 = IvTopRec0.post0
            .ph0 = IvTopRec0.ph0
            .rate0 = IvTopRec0.rate0
            ' The date comes from dateday0, datemonth0 and dateyear0, not from IvTopRec0.
            .day0 = dateday0
            .month0 = datemonth0
            .year0 = dateyear0

            .total0 = IvTopRec0.invTotal0
            .partpaid0 = IvTopRec0.PartPaid0
            .tottax0 = IvTopRec0.invtaxtot0
            .points0 = IvTopRec0.pointBAL0
            .Staff0 = IvTopRec0.Staff0
            ' The payment type goes into chequeNo0, and PartPaidLineSet later prints it after "by"
            ' on the payment note.
            .chequeNo0 = IvTopRec0.PaymentType0
        End With

        row = 0
        For row = 0 To 79

            With posBot0.posItem0(row)
                ' ivlist0 is read starting at index 1, so grid row 0 takes ivlist0(1), and row 79
                ' takes ivlist0(80).
                .linkQty0 = ivlist0(row + 1).linkQty0
                .recordNum0 = ivlist0(row + 1).recordNum0
                .FileName0 = ivlist0(row + 1).FileName0
                .Qty0 = ivlist0(row + 1).Qty0
                .partnum0 = ivlist0(row + 1).partnum0
                .partname0 = ivlist0(row + 1).partname0
                .Points0 = ivlist0(row + 1).Points0
                .cost0 = ivlist0(row + 1).cost0
                .tax0 = ivlist0(row + 1).tax0
                .Sell0 = ivlist0(row + 1).Sell0
                .Retail0 = ivlist0(row + 1).Retail0
                .TaxBeforMarkup0 = ivlist0(row + 1).TaxBeforMarkup0

            End With
        Next
        IvTopRec0.Page2recnum0 = Space(5)
        nameBox.Text = Trim(PosTop0.Name0)
        ' Val removes padding and leading zeros; for example, "00042" shows as "42" and sets
        ' custrecnum to 42.
        customerLabel.Text = "Account No." & Val(PosTop0.actnum0).ToString & " Customer Details"
        custrecnum = CInt(Val(PosTop0.actnum0))
        CustNameLabel.Text = nameBox.Text
        nameBotPan.Text = CustNameLabel.Text
        addBox.Text = Trim(PosTop0.add0)
        CityBox.Text = Trim(PosTop0.city0)
        PostBox.Text = Trim(PosTop0.post0)
        phBox.Text = Trim(PosTop0.ph0)
        If PosTop0.taxempt0 = "1" Then
            taxexempCk.Checked = True
        Else
            taxexempCk.Checked = False
        End If
        ' Each rate code R, W, B or T checks and highlights only its own box. The other boxes lose
        ' the highlight image, but their Checked state is not changed here.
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

        ' The line cursor goes back to the first line and the loaded data is saved again before
        ' redrawing. scanBut_Click is then called with Nothing for sender and e, which puts the
        ' screen back into scanning.
        rowstart = 0
        botrecnum = 0
        lastRec = 0
        lastposline0 = posBot0.posItem0(botrecnum)
        row = 0
        saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
        fillboxs()
        newInv = 0
        scanBut_Click(Nothing, Nothing)


    End Sub

    Private Sub PartPaidLineSet()
        Dim lineIdx As Integer
        If tendedtot = 0 Then Exit Sub
        botrecnum = 0

        For lineIdx = 0 To 79

            If Trim(posBot0.posItem0(lineIdx).partnum0) <> "" Or Trim(posBot0.posItem0(lineIdx).partname0) <> "" Or Val(posBot0.posItem0(lineIdx).cost0) <> 0 Or Val(posBot0.posItem0(lineIdx).Sell0) <> 0 Then
                botrecnum = lineIdx
            End If
        Next
        botrecnum = botrecnum + 1

        If botrecnum > 79 Then
            MsgBox("BW did not find a blank line on this Invoice or Invoice full" & vbCr & _
                   "Part Payment Note Will not be placed on Invoice!", _
                    MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Part Payment")
            Exit Sub
        End If

        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)
        tax = 0
        cleanposbot(posBot0.posItem0(botrecnum))
        posBot0.posItem0(botrecnum).recordNum0 = Space(5)
        posBot0.posItem0(botrecnum).linkQty0 = Space(6)
        posBot0.posItem0(botrecnum).FileName0 = Space(8)
        posBot0.posItem0(botrecnum).Qty0 = Space(6)
        ' Stat0 "P" selects the FULLY PAID label, and any other status selects PART PAID. The
        ' description holds the tendered amount as currency, the date and the payment type.
        If PosTop0.Stat0 = "P" Then
            posBot0.posItem0(botrecnum).partnum0 = "*FULLY PAID*".PadRight(15)
            posBot0.posItem0(botrecnum).partname0 = Format(tendedtot, "c") & " on " & dateday0 & "-" & datemonth0 & "-" & dateyear0 & " by " & Trim(PosTop0.chequeNo0).PadRight(45)
        Else
            posBot0.posItem0(botrecnum).partnum0 = "*PART PAID*".PadRight(15)
            posBot0.posItem0(botrecnum).partname0 = Format(tendedtot, "c") & " on " & dateday0 & "-" & datemonth0 & "-" & dateyear0 & " by " & Trim(PosTop0.chequeNo0).PadRight(45)
        End If

        ' Cost and sell are zero, so the note line does not change the invoice total. The tendered
        ' amount is kept only in Retail0.
        posBot0.posItem0(botrecnum).Points0 = "0"
        posBot0.posItem0(botrecnum).cost0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).tax0 = "0   "
        posBot0.posItem0(botrecnum).Sell0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).Retail0 = tendedtot.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Bulk0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).Trade0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).Wholesale0 = "0".PadRight(10)

        posBot0.posItem0(botrecnum).TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0
        Do
            If botrecnum < 79 Then
                botrecnum = botrecnum + 1

            Else

                fillboxs()
                Exit Sub

            End If
            If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
                Continue Do
            Else
                fillboxs()
                Exit Sub
            End If

        Loop Until 1 = 2

    End Sub
    Private Sub cashoutset()

        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
            Do
                If botrecnum < 79 Then

                    botrecnum = botrecnum + 1
                Else
                    MsgBox("BW did not find a blank line on this Invoice or Invoice full" & vbCr & _
                           "Please select a blank line", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Retotal Invoice")
                    Exit Sub

                End If

            Loop Until Trim(posBot0.posItem0(botrecnum).partnum0) = "" And Trim(posBot0.posItem0(botrecnum).partname0) = "" And Val(posBot0.posItem0(botrecnum).cost0) = 0 And Val(posBot0.posItem0(botrecnum).Sell0) = 0
        End If
        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)
        ' utilform is shown as a modal dollar-entry pad with a pink panel, and the green colour is
        ' restored after it closes. The amount is then read from Rub.
        utilform.inputPanel.BackgroundImage = Nothing
        utilform.inputPanel.BackColor = RGB(255, 192, 192)
        If posCompSetup0.Isoundoff0 <> "1" Then
            ' On Error Resume Next stops a missing or unplayable sound file from halting the sale.
            ' It stays in effect for the rest of this procedure.
            On Error Resume Next
            Dim boxSound As New System.Media.SoundPlayer("posmbox.wav")
            boxSound.Play()
        End If
        utilform.ExTaxKey.Visible = False
        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "Input Cash Out Amount"
        utilform.TextBox.Text = ""
        utilform.dollarPanel.Visible = True
        Application.DoEvents()
        utilform.ShowDialog()
        utilform.dollarPanel.Visible = False
        utilform.inputPanel.BackColor = RGB(215, 238, 187)

        Me.Activate()
        Me.BringToFront()
        sell = Val(Rub)
        ' An entry that is zero or not a number cancels the cash out with a cancel sound, or a
        ' beep when sound is off. No line is written.
        If Val(Rub) = 0 Then
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim cancelSound As New System.Media.SoundPlayer("poscans.wav")
                cancelSound.Play()
            Else
                Beep()
            End If

            Exit Sub
        End If

        tax = 0
        cleanposbot(posBot0.posItem0(botrecnum))
        posBot0.posItem0(botrecnum).recordNum0 = Space(5)
        posBot0.posItem0(botrecnum).linkQty0 = Space(6)
        posBot0.posItem0(botrecnum).FileName0 = Space(8)
        ' The cash-out amount goes into Sell and all four rate price columns with quantity 1, so
        ' it adds to the total whichever rate is active. For example, entering 50 writes "50" in
        ' each column, with cost and tax at zero.
        posBot0.posItem0(botrecnum).Qty0 = "1".PadRight(6)
        posBot0.posItem0(botrecnum).partnum0 = "- CASH OUT -".PadRight(15)
        posBot0.posItem0(botrecnum).partname0 = "*** CASH OUT Added To Total ***".PadRight(45)

        posBot0.posItem0(botrecnum).Points0 = "0"
        posBot0.posItem0(botrecnum).cost0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).tax0 = "0   "
        posBot0.posItem0(botrecnum).Sell0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Retail0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Bulk0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Trade0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Wholesale0 = sell.ToString.PadRight(10)

        posBot0.posItem0(botrecnum).TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0
        Do
            If botrecnum < 79 Then

                botrecnum = botrecnum + 1
            Else
                fillboxs()
                Exit Sub

            End If
            If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
                Continue Do
            Else
                fillboxs()
                Exit Sub
            End If

        Loop Until 1 = 2



    End Sub
End Class
