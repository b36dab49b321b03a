''' <summary>
''' The till's input dialog and payment form. As an input dialog it shows InputLabel over the
''' TextBox and hands the typed text back in Rub (blank on cancel). As the payment form (payPanel)
''' it offers the payment types and hands the choice back in P: 0 exit, 1 paid, 2 account,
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
        inputPanel.Controls.AddRange(New Control() {InputLabel, TextBox, okBut, canBut, ExTaxKey, discountBut, dollarPanel, costLabel})
        payPanel.SetBounds(0, 0, 520, 330)
        payPanel.Visible = False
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

    Public Sub onActBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles onActBut.Click
        P = 2
        Close()
    End Sub
End Class
