''' <summary>
''' The till's input dialog and payment form. As an input dialog it shows InputLabel over the
''' TextBox and hands the typed text back in Rub (blank on cancel). As the payment form (payPanel)
''' it offers the payment types and hands the choice back in payChoice: 0 exit, 1 paid, 2 account,
''' 3 lay-by, 4 customer first; cashoutBut sets cashoutTag.
''' </summary>
Public Class utilform
    Inherits System.Windows.Forms.Form

    Friend WithEvents inputPanel As New Panel
    Friend WithEvents InputLabel As New Label
    Friend WithEvents TextBox As New TextBox
    Friend WithEvents okBut As New Button
    Friend WithEvents canBut As New Button
    Friend WithEvents ExTaxKey As New Button
    Friend WithEvents discountBut As New Button
    Friend WithEvents dollarPanel As New Panel
    Friend WithEvents costLabel As New Label
    Friend WithEvents dollarLabel As New Label
    Friend WithEvents payPanel As New Panel
    Friend WithEvents payLabel As New Label
    Friend WithEvents card1ck As New CheckBox
    Friend WithEvents card2Ck As New CheckBox
    Friend WithEvents Card3Ck As New CheckBox
    Friend WithEvents card4Ck As New CheckBox
    Friend WithEvents Card5Ck As New CheckBox
    Friend WithEvents ChequeCk As New CheckBox
    Friend WithEvents EftposCk As New CheckBox
    Friend WithEvents cashCk As New CheckBox
    Friend WithEvents paidSaleBut As New Button
    Friend WithEvents onActBut As New Button
    Friend WithEvents layByBut As New Button
    Friend WithEvents cashoutBut As New Button
    Friend WithEvents exitPay As New Button

    Public Sub New()
        Text = "Point"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(520, 330)
        KeyPreview = True
        inputPanel.SetBounds(0, 0, 520, 330)
        InputLabel.SetBounds(10, 10, 500, 60)
        TextBox.SetBounds(10, 80, 380, 30)
        okBut.SetBounds(400, 80, 110, 30) : okBut.Text = "OK"
        canBut.SetBounds(400, 120, 110, 30) : canBut.Text = "Cancel"
        ExTaxKey.SetBounds(10, 120, 110, 30) : ExTaxKey.Text = "X Ex Tax"
        discountBut.SetBounds(130, 120, 110, 30) : discountBut.Text = "% Discount"
        dollarPanel.SetBounds(250, 120, 30, 30)
        costLabel.SetBounds(10, 160, 380, 24)
        dollarPanel.Controls.Add(dollarLabel)
        dollarLabel.Dock = DockStyle.Fill : dollarLabel.Text = "$"
        dollarLabel.Font = New Font(dollarLabel.Font.FontFamily, 14, FontStyle.Bold)
        dollarPanel.Visible = False : costLabel.Visible = False : discountBut.Visible = False
        inputPanel.Controls.AddRange(New Control() {InputLabel, TextBox, okBut, canBut, ExTaxKey, discountBut, dollarPanel, costLabel})
        payPanel.SetBounds(0, 0, 520, 330)
        payPanel.Visible = False
        payLabel.SetBounds(10, 10, 500, 24)
        Dim payCks() As CheckBox = {cashCk, EftposCk, ChequeCk, card1ck, card2Ck, Card3Ck, card4Ck, Card5Ck}
        Dim payTexts() As String = {"&Cash", "&Eftpos", "C&heque", "&1 Card 1", "&2 Card 2", "&3 Card 3", "&4 Card 4", "&5 Card 5"}
        For n As Integer = 0 To 7
            payCks(n).Appearance = Appearance.Button
            payCks(n).TextAlign = ContentAlignment.MiddleCenter
            payCks(n).Text = payTexts(n)
            If n < 3 Then payCks(n).SetBounds(10, 40 + n * 52, 140, 46) Else payCks(n).SetBounds(155, 40 + (n - 3) * 52, 140, 46)
        Next
        paidSaleBut.SetBounds(310, 40, 130, 46) : paidSaleBut.Text = "&Paid"
        onActBut.SetBounds(310, 92, 130, 46) : onActBut.Text = "On &Account"
        layByBut.SetBounds(310, 148, 130, 46) : layByBut.Text = "&Lay-by"
        cashoutBut.SetBounds(450, 40, 60, 98) : cashoutBut.Text = "Cash &Out"
        exitPay.SetBounds(450, 148, 60, 46) : exitPay.Text = "E&xit"
        payPanel.Controls.Add(payLabel)
        payPanel.Controls.AddRange(payCks)
        payPanel.Controls.AddRange(New Control() {paidSaleBut, onActBut, layByBut, cashoutBut, exitPay})
        Controls.Add(inputPanel)
        Controls.Add(payPanel)
        AcceptButton = okBut
    End Sub

    Private Sub okBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles okBut.Click
        Rub = TextBox.Text
        Close()
    End Sub

    Private Sub canBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles canBut.Click
        Rub = ""
        Close()
    End Sub

    ' The text box has the focus and its text is selected each time the input shows, so what is
    ' typed replaces the value offered.
    Private Sub input_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        If inputPanel.Visible Then
            TextBox.Select()
            TextBox.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' The price typed is without tax: the default tax rate is added to it, as X does in the sale's
    ''' price boxes. 10 at 10 % gives 11.
    ''' </summary>
    Private Sub ExTaxKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExTaxKey.Click
        Dim amount As Decimal = Val(TextBox.Text)
        amount = amount + amount * Val(AllSetup0.taxdefault0) / 100
        TextBox.Text = Format(amount, "0.00##")
        TextBox.Select()
        TextBox.SelectionStart = TextBox.Text.Length
    End Sub

    ''' <summary>
    ''' The number typed is a percent off the price offered (subtot): 10 on 45.00 gives 40.50, which
    ''' the sale then notes as a discount.
    ''' </summary>
    Private Sub discountBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles discountBut.Click
        TextBox.Text = Format(subtot - subtot * Val(TextBox.Text) / 100, "0.00")
        TextBox.Select()
        TextBox.SelectionStart = TextBox.Text.Length
    End Sub

    ' X typed after a price works the ex tax key while it is shown.
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox.KeyDown
        If e.KeyCode = Keys.X And ExTaxKey.Visible Then
            e.SuppressKeyPress = True
            ExTaxKey.PerformClick()
        End If
    End Sub


    ' The payment part: payPanel over the input panel, the cards the setup names and nothing
    ' else; each button hides it again, hands back its choice in payChoice and closes.
    Private Sub utilform_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not (Visible And payPanel.Visible) Then Exit Sub
        inputPanel.Visible = False
        card1ck.Visible = Trim(AllSetup0.card1name0) <> ""
        card2Ck.Visible = Trim(AllSetup0.card2name0) <> ""
        Card3Ck.Visible = Trim(AllSetup0.card3name0) <> ""
        card4Ck.Visible = Trim(AllSetup0.card4name0) <> ""
        Card5Ck.Visible = Trim(AllSetup0.card5name0) <> ""
    End Sub

    ' A chosen payment type shows the highlight image (and colour) and allows the paid and lay-by
    ' buttons (a lay-by takes a part payment); cash out goes with EFTPOS.
    Private Sub payType_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles card1ck.CheckedChanged, card2Ck.CheckedChanged, Card3Ck.CheckedChanged, card4Ck.CheckedChanged, Card5Ck.CheckedChanged, ChequeCk.CheckedChanged, EftposCk.CheckedChanged, cashCk.CheckedChanged
        Dim ck As CheckBox = CType(sender, CheckBox)
        If ck.Checked Then
            ck.BackgroundImage = My.Resources.butinorg
            ck.BackColor = Color.Orange
            paidSaleBut.Enabled = True
            layByBut.Enabled = True
            If ck Is EftposCk Then cashoutBut.Enabled = True
        Else
            ck.BackgroundImage = Nothing
            ck.BackColor = SystemColors.Control
        End If
    End Sub

    Private Sub payDone(ByVal choice As Integer)
        payChoice = choice
        payPanel.Visible = False
        ' The account button is also pressed from the till without the form shown.
        If Modal Then Close()
    End Sub

    ' Closing the form while it offers payment is the exit.
    Private Sub utilform_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If payPanel.Visible Then
            payChoice = 0
            payPanel.Visible = False
        End If
    End Sub

    Private Sub paidSaleBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles paidSaleBut.Click
        payDone(1)
    End Sub

    ' An account sale needs an account: on the cash sale customer the till asks for one first
    ' (payChoice = 4), and the customer's done button comes back to payment.
    Public Sub onActBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles onActBut.Click
        If Val(PosTop0.actnum0) <= 1 Then
            holdgetnameTag = 2
            payDone(4)
        Else
            payDone(2)
        End If
    End Sub

    Private Sub layByBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles layByBut.Click
        payDone(3)
    End Sub

    Private Sub exitPay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles exitPay.Click
        payDone(0)
    End Sub

    ' Cash out: the till asks its amount, adds its line and shows the payment form again.
    Private Sub cashoutBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cashoutBut.Click
        cashoutTag = 1
        payPanel.Visible = False
        Close()
    End Sub
End Class
