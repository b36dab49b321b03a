''' <summary>
''' The till's setup form: quick cash, check button option, cash out and hide lay-by, the day's
''' takings, docket printing, the pole display and the cash drawer.
''' </summary>
Public Class setupform
    Inherits System.Windows.Forms.Form

    Friend WithEvents qcashCk As New CheckBox
    Friend WithEvents chkbutOptCk As New CheckBox
    Friend WithEvents cashoutCk As New CheckBox
    Friend WithEvents laybyCk As New CheckBox
    Friend WithEvents TextBox15 As New TextBox

    Public Sub New()
        Text = "POS Setup"
        ClientSize = New Size(400, 240)
        qcashCk.SetBounds(10, 10, 300, 24) : qcashCk.Text = "Quick cash"
        chkbutOptCk.SetBounds(10, 40, 300, 24) : chkbutOptCk.Text = "Check button option"
        cashoutCk.SetBounds(10, 70, 300, 24) : cashoutCk.Text = "Cash out"
        laybyCk.SetBounds(10, 100, 300, 24) : laybyCk.Text = "Hide lay-by"
        TextBox15.SetBounds(10, 140, 200, 24)
        Controls.AddRange(New Control() {qcashCk, chkbutOptCk, cashoutCk, laybyCk, TextBox15})
    End Sub

    ' Shows the stored settings on the form's boxes.
    Public Sub loadsetups()
        qcashCk.Checked = (posCompSetup0.QCashCk0 = "1")
        chkbutOptCk.Checked = (posCompSetup0.chkbutOpt0 = "1")
        cashoutCk.Checked = (posCompSetup0.CashOutCk0 = "1")
        laybyCk.Checked = (posCompSetup0.hidelayby0 = "1")
    End Sub

    Public Sub draw()
    End Sub

    Public Sub displaypole(ByVal line1 As String, ByVal line2 As String, ByVal flag As Boolean)
    End Sub

    Public Sub PrintPosType()
    End Sub
End Class
