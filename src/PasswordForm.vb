''' <summary>
''' Asks for a PIN. pinAsked names the PIN asked (9 POS, 14 POS change, 17 archives, 18 POS
''' setup); it stays as it is when the typed PIN matches and is set to 0 otherwise, also when the
''' dialog is closed any other way than by its OK button.
''' </summary>
Public Class PasswordForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label2 As New Label
    Friend WithEvents pinBox As New TextBox
    Friend WithEvents okBut As New Button
    Friend WithEvents canBut As New Button

    Public Sub New()
        Text = "Pin"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(300, 130)
        Label2.SetBounds(10, 10, 280, 24)
        pinBox.SetBounds(10, 40, 280, 24)
        pinBox.PasswordChar = "*"c
        okBut.SetBounds(10, 80, 130, 30) : okBut.Text = "OK"
        canBut.SetBounds(160, 80, 130, 30) : canBut.Text = "Cancel"
        Controls.AddRange(New Control() {Label2, pinBox, okBut, canBut})
        AcceptButton = okBut
        CancelButton = canBut
        ActiveControl = pinBox
    End Sub

    Private Sub okBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles okBut.Click
        Dim pin As String = ""
        If pinAsked = 9 Then pin = pinSetup0.pinPoint0
        If pinAsked = 14 Then pin = pinSetup0.pinChangePos0
        If pinAsked = 17 Then pin = pinSetup0.pinArchive0
        If pinAsked = 18 Then pin = pinSetup0.pinPosSetup0
        If Trim(pinBox.Text) = "" Or Trim(pinBox.Text) <> Trim(pin) Then pinAsked = 0
        DialogResult = DialogResult.OK
    End Sub

    Private Sub canBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles canBut.Click
        DialogResult = DialogResult.Cancel
    End Sub

    ' Cancel, Escape, the title bar's close box and Alt+F4 all refuse: only OK keeps pinAsked.
    Private Sub PasswordForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult <> DialogResult.OK Then pinAsked = 0
        pinBox.Text = ""
        ActiveControl = pinBox
    End Sub
End Class
