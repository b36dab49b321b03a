' Adds the selected stock part in partrec0 as a line on the invoice held in posBot0.posItem0,
' searched by index from 0 to 79. AddPartToInv rereads the part and finds a blank line. It then
' prompts through utilform for quantity, price and discount as the part's flags and the form's
' check boxes require, and checks stock. The item is either merged into a matching line or written
' to the blank line, and a discount or part-note line may follow it. getstring splits off any text
' typed after the quantity, and GetTaxF removes tax from a price for tax-exempt sales. Form fields
' such as botrecnum, qty, sell, tot1, Rub, J and partNoteAdded carry state between the labelled
' steps, which are joined by GoTo.
Imports System
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Net.WebRequestMethods
Imports RareFind.DigitalDocumentCreation
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    Private Sub AddPartToInv()

        ' Set to 1 when NoteLine should be written as a note line under the item, after a lowered
        ' price or a percentage discount.
        Dim addDiscountNote As Integer
        Dim NoteLine As String
        ' Text typed after the quantity's number, kept after the quantity in Qty0.
        Dim qtySuffix As String = ""

        addDiscountNote = 0
        NoteLine = ""

        Dim partFile As String = FILENAME + ".Pbf"


        Dim endi As Integer = 0
        ' After this load, partrec0's part number is compared with the in-memory list entry
        ' part0(partrecnum), ignoring case and outer spaces. A mismatch means the record at that
        ' position no longer matches the list, so nothing is added.
        loadone(partFile, endi, partrecnum, 1, 416)

        If UCase(Trim(partrec0.partnum0)) <> UCase(Trim(part0(partrecnum).partnum0)) Then
            MsgBox("This Part has been move or changed by another user! (refresh Stock list)")
            Exit Sub
        End If


        ' A line counts as used if it has any part number, name, cost or sell price. The search
        ' runs up to index 79, the last line.
        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or _
            Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or _
            Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or _
            Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
LOOK_FOR_BLANK_ROW:
            ' The search starts one line past the current botrecnum. If that line is already 79
            ' and in use, the invoice counts as full.
            If botrecnum < 79 Then
                botrecnum = botrecnum + 1
            Else
                MsgBox("BW did not find a blank line on this Invoice or Invoice full")
                Exit Sub
            End If

            If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or _
            Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or _
            Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or _
            Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
                GoTo LOOK_FOR_BLANK_ROW
            End If
        End If

        ' Records the chosen line in lastRec and lastposline0 before anything is written to it.
        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)

        J = 0

ASK_QTY_AGAIN:

        ' The quantity is only prompted for when AskCostAt0 is 0. With AskCostAt0 = 1, qty is
        ' worked out from the entered amount after the price step.
        If Val(partrec0.AskCostAt0) = 0 Then

            If Val(partrec0.AskQut0) = 1 Or _
                AskQutCk.Checked Or _
                J = 1 Or _
                QtyNxCk.Checked Then

                HotKeyPanel.Visible = False
                keyPanel.Visible = False

                If posCompSetup0.Isoundoff0 <> "1" Then
                    ' A missing or unplayable sound file does not stop the item.
                    On Error Resume Next

                    Dim player As New System.Media.SoundPlayer("posqut.wav")
                    player.Play()
                    On Error GoTo 0

                End If

                utilform.inputPanel.BackgroundImage = My.Resources.yelbacklt
                utilform.ExTaxKey.Visible = False
                utilform.inputPanel.Visible = True
                utilform.InputLabel.Text = "Input Quantity for " + Trim(partrec0.partnum0) + " - " + Trim(partrec0.partname0)
                utilform.TextBox.Text = "1"
                utilform.ShowDialog()
                Activate()
                BringToFront()

                ' The leading number in Rub becomes qty and the rest becomes the suffix. For
                ' example, "3BOX" gives qty 3 and qtySuffix "BOX".
                qty = Val(Rub)
                qtySuffix = UCase(Trim(Rub))
                getstring(qtySuffix)

                If qty > 999999 Then
                    Beep()
                    MsgBox("Quantity to big! " + qty.ToString, MsgBoxStyle.Critical, "QUANTITY ERROR")
                    qty = 0
                End If

                ' An empty entry cancels the add, and no invoice line is written.
                If Trim(Rub) = "" Then

                    If posCompSetup0.Isoundoff0 <> "1" Then
                        On Error Resume Next

                        Dim player As New System.Media.SoundPlayer("poscans.wav")
                        player.Play()

                    Else

                        Beep()

                    End If

                    Exit Sub
                End If
            Else
                qty = 1
            End If
        End If

        ' Retail is the default price. Each ticked tier overrides the ones above it, so Bulk wins
        ' when several are ticked.
        sell = Val(partrec0.Retail0)
        If WholeCk.Checked Then
            sell = Val(partrec0.wholeSale0)
        End If
        If TradeCk.Checked Then
            sell = Val(partrec0.Trade0)
        End If
        If bulkCk.Checked Then
            sell = Val(partrec0.Bulk0)
        End If
        ' For example, a price of 11.00 at 10 % tax has 1.00 removed, giving 10.00.
        If taxexempCk.Checked Then
            sell = Format(sell - GetTaxF(Val(partrec0.cost0), sell, Val(partrec0.tax0), _
                Val(partrec0.TaxBeforMarkup0)), "0.00##")
        End If

        ' tot1 keeps the price from the tier step. The AskCostAt0 step uses it as the unit price,
        ' and it is later reused for the discount percentage.
        tot1 = sell

        ' A tier price of 0 also forces the price prompt.
        If Val(partrec0.AskCostAt0) = 1 Or _
            Val(partrec0.AskPrice0) = 1 Or _
            AskPriceCk.Checked Or _
            sell = 0 Or _
            PriceNxCk.Checked Then

GET_PRICE_AGAIN:
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next

                Dim player As New System.Media.SoundPlayer("posprice.wav")
                player.Play()
                On Error GoTo 0
            End If

            HotKeyPanel.Visible = False
            keyPanel.Visible = False

            utilform.inputPanel.BackgroundImage = My.Resources.blueback
            If posCompSetup0.showcost0 = "1" Then
                utilform.costLabel.Visible = True
                utilform.costLabel.Text = Mid(Trim(partrec0.PartDate0), 1, 2) + "-" + Mid(Trim(partrec0.PartDate0), 4, 2) + ".0" + Format(Val(partrec0.cost0), "0.00")
            End If
            utilform.ExTaxKey.Visible = True
            utilform.inputPanel.Visible = True
            utilform.dollarPanel.Visible = True
            If taxexempCk.Checked = False Then
                utilform.InputLabel.Text = "Input Sell Price with tax for " + Trim(partrec0.partnum0) + " - " + Trim(partrec0.partname0)
            Else
                utilform.InputLabel.Text = "Input Sell Price without tax for " + Trim(partrec0.partnum0) + " - " + Trim(partrec0.partname0)
            End If
            subtot = sell

            utilform.TextBox.Text = Format(sell, "0.00")
            utilform.discountBut.Visible = True

            utilform.ShowDialog()

            utilform.costLabel.Visible = False
            utilform.dollarPanel.Visible = False
            utilform.discountBut.Visible = False

            Activate()
            BringToFront()

            sell = Val(Rub)

            ' Prices over 9999999 are asked for again rather than cancelling the add.
            If sell > 9999999 Then
                Beep()
                MsgBox("Price to big! " + sell.ToString, MsgBoxStyle.Critical, "PRICE ERROR")
                GoTo GET_PRICE_AGAIN
            End If

            ' A price of 0 cancels the add.
            If sell = 0 Then

                If posCompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next

                    Dim player As New System.Media.SoundPlayer("poscans.wav")
                    player.Play()

                Else

                    Beep()

                End If

                Exit Sub

            ElseIf sell < subtot And sell > 0 Then

                ' A price below the one offered records a note. For example, 12.00 offered and
                ' 10.00 entered gives "* Discounted" 2.00 "off" 12.00, both in currency format.
                addDiscountNote = 1

                NoteLine = "* Discounted " + (Format(subtot - sell, "c")) + " off " + (Format(subtot, "c"))

            End If

        End If

        ' With AskCostAt0 = 1, the entered amount is a total to spend. For example, a unit price
        ' of 2.50 and an entry of 10.00 give qty 4, and sell returns to 2.50.
        If Val(partrec0.AskCostAt0) = 1 Then

            If tot1 <> 0 Then
                qty = sell / tot1
            Else
                qty = 1
            End If
            sell = tot1
        End If

        ' For a linked part the stock check uses the linked record, needing qty times
        ' LinkPartQut0. For example, 3 × 2 needs 6 in stock. A Must-have flag on either part
        ' triggers the warning.
        If Val(partrec0.LinkPartrecnum0) > 0 Then

            endi = 0
            loadone(FILENAME + ".Pbf", endi, Val(partrec0.LinkPartrecnum0), 23, 416)


            If Val(linkpartrec0.Stock0) < qty * Val(partrec0.LinkPartQut0) Then

                If Val(partrec0.Musthave0) = 1 Or Val(linkpartrec0.Musthave0) = 1 Then

                    If MsgBox("The Must have Stock option was Ticked and the linked stock item does not have enough stock!" + vbCr + _
                         "In stock -> " + linkpartrec0.Stock0 + "Needed -> " + qty.ToString + " * " + partrec0.LinkPartQut0 + " = " + (qty * Val(partrec0.LinkPartQut0)).ToString _
                         + vbCr + "Press YES to overide Must have Stock  OR  No to re-Enter Quantity.", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                        ' Answering No sets J = 1, which forces the quantity prompt when control
                        ' returns to ASK_QTY_AGAIN.
                        J = 1
                        GoTo ASK_QTY_AGAIN
                    End If

                End If

            End If

        Else

            ' Without a link, only this part's own Musthave0 flag and stock are checked.
            If Val(partrec0.Musthave0) = 1 Then
                If Val(partrec0.Stock0) < qty Then
                    If MsgBox("The Must have Stock option was Ticked and this item does not have enough stock!" + vbCr + _
                        "In stock -> " + partrec0.Stock0 + "Needed -> " + qty.ToString + _
                        vbCr + "Press YES to overide Must have Stock  OR  No to re-Enter Quantity.", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                        J = 1
                        GoTo ASK_QTY_AGAIN
                    End If
                End If
            End If

        End If

        ' Answering Yes to a stock warning continues here, keeping the entered quantity.
        If Val(partrec0.AskDiscount0) = 1 Or AskDisCk.Checked Or DiscountNxCk.Checked Then

            HotKeyPanel.Visible = False

            keyPanel.Visible = False

DIS_AGAIN:

            utilform.inputPanel.BackgroundImage = My.Resources._4TanBack
            utilform.ExTaxKey.Visible = False
            If posCompSetup0.showcost0 = "1" Then
                utilform.costLabel.Visible = True
                ' Shows the margin as a truncated percent of the price. For example, sell 10 and
                ' cost 6 give 100 / (10 / 4) = 40%.
                utilform.costLabel.Text = "max = " + CStr(Fix(100 / (CDbl(sell) / (CDbl(sell) - Val(partrec0.cost0))))) + "%"
            End If
            utilform.inputPanel.Visible = True
            utilform.InputLabel.Text = "Input Discount Eg. 15 for " + Trim(partrec0.partnum0) + " - " + Trim(partrec0.partname0)

            utilform.TextBox.Text = " "

            utilform.ShowDialog()
            utilform.costLabel.Visible = False
            Activate()
            BringToFront()

            If Rub = "" Then

                If posCompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next

                    Dim player As New System.Media.SoundPlayer("poscans.wav")
                    player.Play()

                Else

                    Beep()

                End If

                Exit Sub

            End If
            ' Discounts over 100 or below 0 are asked for again.
            If Val(Rub) > 100 Or Val(Rub) < 0 Then GoTo DIS_AGAIN

            ' A non-zero percentage lowers sell and records a note. For example, 20 on 10.00 gives
            ' 8.00 and "* Discounted 20% off" 10.00. Zero leaves the price unchanged.
            tot1 = Val(Rub)

            If tot1 <> 0 Then

                addDiscountNote = 1
                NoteLine = Format(sell, "c")
                sell = sell - (sell * (tot1 / 100))
                NoteLine = "* Discounted " + tot1.ToString + "% off " + NoteLine
            End If

        End If

        ' Writes the record just read back into the part0 list entry.
        part0(partrecnum) = partrec0

        J = 0

' Scans every line from 0 to 79 for one with the same record number, file, cost and final sell,
' and a positive quantity. Rub is reused here to hold that record number, which is the linked
' part's number for linked parts.
Look_For_Same:

        If Val(partrec0.LinkPartrecnum0) > 0 Then

            Rub = Trim(partrec0.LinkPartrecnum0)
        Else

            Rub = Trim(partrec0.recordNum0)
        End If

        If Trim(posBot0.posItem0(J).recordNum0) = Rub And
                Trim(UCase(posBot0.posItem0(J).FileName0)) = UCase(FILENAME) And
            Val(posBot0.posItem0(J).cost0) = Val(partrec0.cost0) And
              Val(posBot0.posItem0(J).Sell0) = sell And
                Val(posBot0.posItem0(J).Qty0) > 0 And qty > 0 Then

            ' A merged item gets no discount note, and partNoteAdded = 1 stops the part's "*" note
            ' from being added again.
            addDiscountNote = 0
            partNoteAdded = 1

            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next

                Dim player As New System.Media.SoundPlayer("posrep.wav")
                player.Play()
                On Error GoTo 0
            End If

            ' When DCollateCk is unticked, the matching line becomes the target and qty is added
            ' to its quantity. When it is ticked, the item goes to the blank line found earlier,
            ' so equal items stay on separate lines.
            If DCollateCk.Checked = False Then

                botrecnum = J
                lastRec = botrecnum
                lastposline0 = posBot0.posItem0(botrecnum)
            Else
                GoTo look_for_blank

            End If

        Else

            J = J + 1

            If J <= 79 Then GoTo Look_For_Same

            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next

                Dim player As New System.Media.SoundPlayer("posdone.wav")
                player.Play()
                On Error GoTo 0
            End If

look_for_blank:
            cleanposbot(posBot0.posItem0(botrecnum))
        End If



        ' A linked part's line stores the linked record number and LinkPartQut0, so the line
        ' refers to the linked stock. Every field is padded to a fixed width.
        If Val(partrec0.LinkPartrecnum0) > 0 Then

            posBot0.posItem0(botrecnum).recordNum0 = Trim(partrec0.LinkPartrecnum0).PadRight(5)
            posBot0.posItem0(botrecnum).linkQty0 = Val(partrec0.LinkPartQut0).ToString.PadRight(6)

        Else

            posBot0.posItem0(botrecnum).recordNum0 = Trim(partrec0.recordNum0).PadRight(5)
            posBot0.posItem0(botrecnum).linkQty0 = Space(6)
        End If

        posBot0.posItem0(botrecnum).FileName0 = FILENAME.PadRight(8)

        ' Adds to the line's existing quantity, which only matters for a merged line, then appends
        ' qtySuffix. For example, an existing 2 plus qty 3 gives 5.
        posBot0.posItem0(botrecnum).Qty0 = ((Val(posBot0.posItem0(botrecnum).Qty0) + qty).ToString + qtySuffix).PadRight(6)
        posBot0.posItem0(botrecnum).partnum0 = Trim(partrec0.partnum0).PadRight(15)
        posBot0.posItem0(botrecnum).partname0 = Trim(partrec0.partname0).PadRight(45)
        posBot0.posItem0(botrecnum).Points0 = Trim(partrec0.Points0).PadRight(1)
        posBot0.posItem0(botrecnum).cost0 = Trim(partrec0.cost0).PadRight(10)

        If taxexempCk.Checked = False Then
            posBot0.posItem0(botrecnum).tax0 = Trim(partrec0.tax0).PadRight(4)
        Else
            ' Tax-exempt lines store a tax rate of 0.
            posBot0.posItem0(botrecnum).tax0 = "0   "
        End If

        posBot0.posItem0(botrecnum).Sell0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Retail0 = Trim(partrec0.Retail0).PadRight(10)
        posBot0.posItem0(botrecnum).Bulk0 = Trim(partrec0.Bulk0).PadRight(10)
        posBot0.posItem0(botrecnum).Trade0 = Trim(partrec0.Trade0).PadRight(10)
        posBot0.posItem0(botrecnum).Wholesale0 = Trim(partrec0.wholeSale0).PadRight(10)
        posBot0.posItem0(botrecnum).TaxBeforMarkup0 = Trim(partrec0.TaxBeforMarkup0)


        ' The build prompt appears only when the part has a build list and buildAskQty0 is 0, and
        ' Buildmore receives the final qty.
        If partrec0.Build0 = "1" And Val(posCompSetup0.buildAskQty0) = 0 Then

            If MsgBox("This part has a Build List do You wish to Build More Now and Reduce Component Stock.", _
               MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Build List") = MsgBoxResult.Yes Then
                Buildmore(qty)
            End If
        End If


        If posCompSetup0.poleOn0 = "1" Then


            ' With itemsOnPole0 set, the line's unit price and name are shown and TimerPole
            ' restarts at 4000 ms. Otherwise it restarts at 100 ms.
            If posCompSetup0.itemsOnPole0 = "1" Then

                TimerPole.Enabled = False

                setupform.displaypole("EACH = " + Format(Val(posBot0.posItem0(botrecnum).Sell0), CF), (Trim(posBot0.posItem0(botrecnum).partname0)), False)

                TimerPole.Interval = 4000
                TimerPole.Enabled = True
            Else
                TimerPole.Interval = 100
                TimerPole.Enabled = True
            End If
        End If

        ' The six one-item check boxes are cleared only after a successful add. The cancel exits
        ' above leave them ticked.
        QtyNxCk.BackgroundImage = Nothing
        QtyNxCk.Checked = False

        QtyNCk.BackgroundImage = Nothing
        QtyNCk.Checked = False

        PriceNxCk.BackgroundImage = Nothing
        PriceNxCk.Checked = False

        PriceNCk.BackgroundImage = Nothing
        PriceNCk.Checked = False

        DiscountNxCk.BackgroundImage = Nothing
        DiscountNxCk.Checked = False

        DisNCk.BackgroundImage = Nothing
        DisNCk.Checked = False

' Moves botrecnum to the next unused line, first for any note line and then for the next item.
NEXT_BOT_LINE:

        If botrecnum < 79 Then
            botrecnum = botrecnum + 1
        Else

            ' With no unused line left after index 79, the invoice is retotalled, refreshed and
            ' switched to edit, and the method returns.
            editRetotal(1)


            fillboxs()

            editBut_Click(Nothing, Nothing)
            Exit Sub
        End If

        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or _
                Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or _
                Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or _
                Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then

            GoTo NEXT_BOT_LINE

        End If

        ' The discount note takes priority over the part note. After either is written, control
        ' loops to find another blank line, so both can follow the item in turn.
        If addDiscountNote = 1 And Val(posCompSetup0.LineDiscountShow0) = 1 Then
            cleanposbot(posBot0.posItem0(botrecnum))

            posBot0.posItem0(botrecnum).partname0 = NoteLine


            addDiscountNote = 0

        Else
            If Mid(partrec0.partnote0, 1, 1) = "*" And partNoteAdded = 0 Then

                cleanposbot(posBot0.posItem0(botrecnum))

                ' A part note such as "*Fragile" appears as "Fragile", and only when the note
                ' starts with "*" and none has been added yet.
                posBot0.posItem0(botrecnum).partname0 = Trim(Mid(partrec0.partnote0, 2))

                partNoteAdded = 1
            Else
                GoTo FILL_RESET
            End If
        End If


        GoTo NEXT_BOT_LINE

FILL_RESET:

        ' Resets partNoteAdded so the next item's part note can be shown.
        partNoteAdded = 0
        fillboxs()
        ' The hot-key panel only comes back when hotkeyShowoff is 0. The key panel always does.
        If hotkeyShowoff = 0 Then

            HotKeyPanel.Visible = True
        End If
        keyPanel.Visible = True

        Activate()
        BringToFront()


        ' Timer1 is restarted with a 300 ms interval only while the stock panel is showing.
        If stockpanel.Visible = True Then

            Timer1.Enabled = False
            Timer1.Interval = 300
            Timer1.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' The text typed after a quantity's number, which the line keeps after its quantity: "10MM"
    ''' leaves "MM", a plain number leaves "". The number is what Val reads: a sign, digits, a point
    ''' and spaces.
    ''' </summary>
    Private Sub getstring(ByRef text As String)
        ' n ends on the first character that cannot be part of the number Val reads. A sign is
        ' accepted only at position 1.
        Dim n As Integer = 1
        Do While n <= Len(text)
            ' Spaces count as part of the number, matching Val. For example, "1 0X" reads as 10
            ' and leaves "X".
            If InStr("0123456789. ", Mid(text, n, 1)) = 0 And Not (n = 1 And InStr("-+", Mid(text, n, 1)) > 0) Then Exit Do
            n = n + 1
        Loop
        text = Trim(Mid(text, n))
    End Sub

    ''' <summary>
    ''' The tax part of the price sell at taxRate %. With tax in the price (taxBeforeMarkup 0, GST)
    ''' it is the share of the price: 11.00 at 10 % gives 1.00. With the tax put on before the
    ''' markup (1) it is the tax on the cost: cost 6.00 at 10 % gives 0.60, whatever the price.
    ''' </summary>
    Private Function GetTaxF(ByVal cost As Decimal, ByVal sell As Decimal, ByVal taxRate As Decimal, ByVal taxBeforeMarkup As Integer) As Decimal
        ' The two cases differ in which amount carries the tax: the cost when the tax is put on
        ' before the markup, or the final price otherwise.
        If taxBeforeMarkup = 1 Then Return cost * taxRate / 100
        Return sell * taxRate / (100 + taxRate)
    End Function

End Class
