' Handles keys, focus and clicks for the seven visible item rows of the sale screen (name, price,
' tax and quantity boxes), the edit-mode buttons and two customer settings. Each row box's Tag
' holds its row number, and Tag + rowstart - 1 gives the index into posBot0.posItem0 that the box
' edits. Leave handlers write box text back into that record as padded fixed-width strings. Enter
' handlers may ask for a PIN, switch the screen into edit mode (posmode 4), tell the keypad which
' box is active, then point botrecnum at the row and call fillboxs to redraw. Arrow keys step
' botrecnum within 0 to 79 and beep at either end.
Imports System.Math
Imports RareFind.DigitalDocumentCreation
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' In a price box, X adds tax to the typed price in place, Return or Tab moves on to the same
    ''' row's tax box, and Up or Down steps to another record. Together with the tax and quantity
    ''' handlers, this gives an entry order of price, tax, quantity, then the next record.
    ''' </summary>
    Private Sub priceBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles priceBox1.KeyDown, priceBox2.KeyDown, priceBox7.KeyDown, priceBox6.KeyDown, priceBox5.KeyDown, priceBox4.KeyDown, priceBox3.KeyDown
        Dim amount As Decimal
        If e.KeyData = Keys.X Then
            ' When the row's tax box reads zero or blank, the default tax is used and also written
            ' into the record's tax0, so the row keeps the rate that was applied.
            If Val(taxbox(row).Text) = 0 Then
                ' The rate is a percentage turned into a fraction, so a default of 8 gives 0.08.
                tax = CType(Trim(AllSetup0.taxdefault0) / 100, Decimal)
                posBot0.posItem0(Val(sender.tag) + rowstart - 1).tax0 = Trim(AllSetup0.taxdefault0)
            Else
                tax = CType(Val(taxbox(row).Text) / 100, Decimal)
            End If
            amount = CType(Val(sender.text.ToString), Decimal)
            ' Worked example: a price of 10.00 at 8 percent becomes 10 + 10 * 0.08 = 10.80. A zero
            ' rate leaves the price unchanged.
            If tax <> 0 Then amount = amount + (amount * tax)
            sender.text = amount.ToString
            ' Moving focus to the tax box fires priceBox_Leave, which stores the taxed figure as
            ' Sell0. SuppressKeyPress keeps the X from being typed into the box.
            taxbox(row).Select()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Tab Then
            taxbox(row).Select()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            ' Records run from 0 to 79. Selecting scanBut first takes focus out of the row box, so
            ' that box's Leave handler saves its text before fillboxs rewrites the boxes for the
            ' new record.
            If botrecnum < 79 Then
                scanBut.Select()
                botrecnum = botrecnum + 1
                fillboxs()
                ' row is read after fillboxs has run, so focus lands on the description box of
                ' whichever row now shows botrecnum.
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

    ''' <summary>
    ''' In a tax box, Return or Tab moves to the same row's quantity box; Up and Down step records
    ''' just as in the price box.
    ''' </summary>
    Private Sub TaxBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TaxBox1.KeyDown, TaxBox2.KeyDown, TaxBox7.KeyDown, TaxBox6.KeyDown, TaxBox5.KeyDown, TaxBox4.KeyDown, TaxBox3.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Tab Then
            Qtybox(row).Select()
            e.SuppressKeyPress = True
        End If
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

    ''' <summary>
    ''' In a quantity box, Return or Tab acts like Down and advances to the next record, which
    ''' closes the price, tax, quantity entry cycle for a line.
    ''' </summary>
    Private Sub QtyBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles QtyBox1.KeyDown, QtyBox2.KeyDown, QtyBox7.KeyDown, QtyBox6.KeyDown, QtyBox5.KeyDown, QtyBox4.KeyDown, QtyBox3.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Tab Then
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

    ''' <summary>
    ''' Clicking a part box makes its row the current record, redraws, then moves focus forward in
    ''' tab order, wrapping past the last control.
    ''' </summary>
    Private Sub partBox7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles partBox7.MouseClick, partBox6.MouseClick, partBox5.MouseClick, partBox4.MouseClick, partBox3.MouseClick, partBox2.MouseClick, partBox1.MouseClick
        botrecnum = Val(sender.tag) + rowstart - 1
        fillboxs()
        SelectNextControl(sender, True, True, True, True)
    End Sub

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave, TextBox2.Leave, TextBox7.Leave, TextBox6.Leave, TextBox5.Leave, TextBox4.Leave, TextBox3.Leave
        ' The name is stored left-aligned in a 45-character field. PadRight does not shorten
        ' longer text.
        posBot0.posItem0(Val(sender.tag) + rowstart - 1).partname0 = Trim(sender.Text).PadRight(45)
    End Sub

    Private Sub priceBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles priceBox1.Leave, priceBox2.Leave, priceBox7.Leave, priceBox6.Leave, priceBox5.Leave, priceBox4.Leave, priceBox3.Leave
        ' Val reads the leading number of the text, so "12.5abc" stores 12.5 and non-numeric text
        ' stores 0. The value is right-aligned in 10 characters.
        posBot0.posItem0(Val(sender.tag) + rowstart - 1).Sell0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        ' The wholesale, bulk, trade and retail fields in this and the next three lines are filled
        ' from the price only while they are zero, so price levels already set are kept.
        If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Wholesale0) = 0 Then posBot0.posItem0(Val(sender.tag) + rowstart - 1).Wholesale0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Bulk0) = 0 Then posBot0.posItem0(Val(sender.tag) + rowstart - 1).Bulk0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Trade0) = 0 Then posBot0.posItem0(Val(sender.tag) + rowstart - 1).Trade0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Retail0) = 0 Then posBot0.posItem0(Val(sender.tag) + rowstart - 1).Retail0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        '--------------- Determine amount for 'each price box ------------
        sender.Text = Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Sell0) * Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Qty0)
    End Sub

    Private Sub TaxBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaxBox1.Leave, TaxBox2.Leave, TaxBox7.Leave, TaxBox6.Leave, TaxBox5.Leave, TaxBox4.Leave, TaxBox3.Leave
        ' Auto tax applies only when autotax0 is 1, the sale is not exempt and the line has a
        ' nonzero price; then a blank tax box takes the default rate.
        If Val(posCompSetup0.autotax0) = 1 And taxexempCk.Checked = False Then
            If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Sell0) <> 0 Then
                If sender.Text = "" Then sender.Text = AllSetup0.taxdefault0
            End If
        End If
        ' An exempt sale always clears the rate, overriding any typed or default value.
        If taxexempCk.Checked = True Then
            sender.Text = ""
        End If
        ' The rate is stored left-aligned in 4 characters.
        posBot0.posItem0(Val(sender.tag) + rowstart - 1).tax0 = Trim(sender.Text).PadRight(4)
    End Sub

    Private Sub QtyBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles QtyBox1.Leave, QtyBox2.Leave, QtyBox7.Leave, QtyBox6.Leave, QtyBox5.Leave, QtyBox4.Leave, QtyBox3.Leave
        ' The quantity is stored as trimmed text right-aligned in 6 characters, with no numeric
        ' check.
        posBot0.posItem0(Val(sender.tag) + rowstart - 1).Qty0 = Trim(sender.Text).PadLeft(6)
    End Sub

    Private Sub textBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Enter, TextBox2.Enter, TextBox7.Enter, TextBox6.Enter, TextBox5.Enter, TextBox4.Enter, TextBox3.Enter
        ' The PIN is asked only when a nonzero PIN is set, the edit lock is "1" and the screen
        ' is not already in edit mode, so it is asked once per entry into edit mode. A
        ' pinAsked of 0 after the dialog counts as refusal: focus goes back to scanBox and
        ' nothing is edited.
        If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Pos Change Pin"
            pinAsked = 14
            PasswordForm.ShowDialog()
            ' After the modal dialog closes, this form is reactivated and raised so focus comes
            ' back to it.
            Activate()
            BringToFront()
            If pinAsked = 0 Then
                popupBut()
                scanBox.Select()
                Exit Sub
            End If
        End If
        ' editBox and keyenter tell the on-screen keypad which box to type into and its kind: 2
        ' here, 3 for price, 4 for tax, 5 for quantity and 0 for customer fields.
        editBox = sender
        keyenter = 2
        keyPanel.Visible = True
        HotKeyPanel.Visible = False
        ' The panel swap runs only on entering edit mode, so moving between row boxes while
        ' already editing just changes the current record.
        If posmode <> 4 Then
            scanPanel.Visible = False
            toolsPanel.Visible = False
            butHidePanel.Visible = False
            hotkeyshow.Visible = False
            editmodeLabel.Visible = True
            editokBut.Visible = True
            editBut.Visible = False
            popupBut()
            posmode = 4
        End If
        ' The record under edit follows the focused row, so fillboxs redraws around it.
        botrecnum = Val(sender.tag) + rowstart - 1
        fillboxs()
    End Sub

    Private Sub priceBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles priceBox1.Enter, priceBox2.Enter, priceBox7.Enter, priceBox6.Enter, priceBox5.Enter, priceBox4.Enter, priceBox3.Enter
        If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Pos Change Pin"
            pinAsked = 14
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If pinAsked = 0 Then
                popupBut()
                scanBox.Select()
                Exit Sub
            End If
        End If
        editBox = sender
        keyenter = 3
        keyPanel.Visible = True
        HotKeyPanel.Visible = False
        If posmode <> 4 Then
            scanPanel.Visible = False
            toolsPanel.Visible = False
            butHidePanel.Visible = False
            editmodeLabel.Visible = True
            editokBut.Visible = True
            editBut.Visible = False
            popupBut()
            posmode = 4
        End If
        ' Same record selection as in the name box; fillboxs must run before the next line sets
        ' the text, or the redraw could replace it.
        botrecnum = Val(sender.tag) + rowstart - 1
        fillboxs()
        ' Shows the stored unit price in place of the line total that priceBox_Leave left in the
        ' box.
        sender.text = Trim(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Sell0)
    End Sub

    Private Sub taxBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaxBox1.Enter, TaxBox2.Enter, TaxBox7.Enter, TaxBox6.Enter, TaxBox5.Enter, TaxBox4.Enter, TaxBox3.Enter
        If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Pos Change Pin"
            pinAsked = 14
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If pinAsked = 0 Then
                popupBut()
                scanBox.Select()
                Exit Sub
            End If
        End If
        editBox = sender
        keyenter = 4
        keyPanel.Visible = True
        HotKeyPanel.Visible = False
        If posmode <> 4 Then
            scanPanel.Visible = False
            toolsPanel.Visible = False
            butHidePanel.Visible = False
            editmodeLabel.Visible = True
            editokBut.Visible = True
            editBut.Visible = False
            popupBut()
            posmode = 4
        End If
        botrecnum = Val(sender.tag) + rowstart - 1
        fillboxs()
    End Sub

    Private Sub qutBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles QtyBox1.Enter, QtyBox2.Enter, QtyBox7.Enter, QtyBox6.Enter, QtyBox5.Enter, QtyBox4.Enter, QtyBox3.Enter
        If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Pos Change Pin"
            pinAsked = 14
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If pinAsked = 0 Then
                popupBut()
                scanBox.Select()
                Exit Sub
            End If
        End If
        editBox = sender
        keyenter = 5
        keyPanel.Visible = True
        HotKeyPanel.Visible = False
        If posmode <> 4 Then
            scanPanel.Visible = False
            toolsPanel.Visible = False
            butHidePanel.Visible = False
            editmodeLabel.Visible = True
            editokBut.Visible = True
            editBut.Visible = False
            popupBut()
            posmode = 4
        End If
        botrecnum = Val(sender.tag) + rowstart - 1
        fillboxs()
    End Sub

    ''' <summary>
    ''' Toggles edit mode, after the same PIN check as the row boxes. In edit mode, scanBut_Click
    ''' returns the screen to scanning; otherwise the edit panels are shown, Round is reset to 0,
    ''' and focus goes to the current row's description box.
    ''' </summary>
    Private Sub editBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles editBut.Click
        If Val(Trim(pinSetup0.pinChangePos0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Pos Change Pin"
            pinAsked = 14
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If pinAsked = 0 Then
                popupBut()
                scanBox.Select()
                Exit Sub
            End If
        End If
        If posmode = 4 Then
            scanBut_Click(Nothing, Nothing)
            editmodeLabel.Visible = False
            hotkeyshow.Visible = True
        Else
            If posmode <> 4 Then
                scanPanel.Visible = False
                toolsPanel.Visible = False
                butHidePanel.Visible = False
                HotKeyPanel.Visible = False
                editmodeLabel.Visible = True
                editokBut.Visible = True
                editBut.Visible = False
                posmode = 4
            End If
            hotkeyshow.Visible = False
            editmodeLabel.Visible = True
            Round = 0
            fillboxs()
            popupBut()
            desbox(row).Select()
        End If
    End Sub

    ''' <summary>
    ''' Leaves edit mode only; it does nothing when the screen is not in edit mode.
    ''' </summary>
    Private Sub editokBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles editokBut.Click
        If posmode = 4 Then
            scanBut_Click(Nothing, Nothing)
            editmodeLabel.Visible = False
            hotkeyshow.Visible = True
        End If
    End Sub

    Private Sub AskcustCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AskcustCk.Click
        If AskcustCk.Checked = True Then
            posCompSetup0.CustomerAsk0 = "1"
        Else
            posCompSetup0.CustomerAsk0 = "0"
        End If
        ' Each click saves the setting at once to the setup file named for this computer, so the
        ' flag lasts across restarts.
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    ''' <summary>
    ''' Same pattern as AskcustCk: the check state becomes "1" or "0" in Customerlistshow0 and is
    ''' saved immediately.
    ''' </summary>
    Private Sub ShowCustListCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowCustListCk.Click
        If ShowCustListCk.Checked = True Then
            posCompSetup0.Customerlistshow0 = "1"
        Else
            posCompSetup0.Customerlistshow0 = "0"
        End If
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    ''' <summary>
    ''' Customer detail boxes use the keypad with kind 0 and need no PIN or edit mode.
    ''' </summary>
    Private Sub nameBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles phBox.Enter, CityBox.Enter, addBox.Enter, nameBox.Enter, PostBox.Enter
        editBox = sender
        keyenter = 0
        keyPanel.Visible = True
    End Sub

    ''' <summary>
    ''' Return or Down moves to the next control and Up to the previous one, wrapping at the ends.
    ''' The exempt check box shares this handler, so arrows move through it too.
    ''' </summary>
    Private Sub nameBoxs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles phBox.KeyDown, CityBox.KeyDown, addBox.KeyDown, nameBox.KeyDown, taxexempCk.KeyDown, PostBox.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

End Class
