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
    Friend WithEvents cashLabel As New Label
    Friend WithEvents portLabel As New Label
    Friend WithEvents drawBut As New Button
    Friend WithEvents doneBut As New Button
    ' The serial port of the pole display and the cash drawer.
    Friend SerialPort1 As New IO.Ports.SerialPort("COM1", 9600)
    ' Set once a pole write has failed and been reported.
    Private poleFailed As Boolean

    Public Sub New()
        Text = "POS Setup"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(400, 240)
        qcashCk.SetBounds(10, 10, 300, 24) : qcashCk.Text = "Quick cash"
        chkbutOptCk.SetBounds(10, 40, 300, 24) : chkbutOptCk.Text = "Check button option"
        cashoutCk.SetBounds(10, 70, 300, 24) : cashoutCk.Text = "Cash out"
        laybyCk.SetBounds(10, 100, 300, 24) : laybyCk.Text = "Hide lay-by"
        cashLabel.SetBounds(10, 140, 180, 24) : cashLabel.Text = "Cash taken today"
        TextBox15.SetBounds(190, 140, 120, 24) : TextBox15.ReadOnly = True
        portLabel.SetBounds(10, 170, 380, 24)
        portLabel.Text = "Pole display and cash drawer on " & SerialPort1.PortName
        drawBut.SetBounds(10, 200, 180, 30) : drawBut.Text = "F2 Open drawer"
        doneBut.SetBounds(210, 200, 180, 30) : doneBut.Text = "Done"
        Controls.AddRange(New Control() {qcashCk, chkbutOptCk, cashoutCk, laybyCk, cashLabel, TextBox15, portLabel, drawBut, doneBut})
        CancelButton = doneBut
    End Sub

    ' Each showing brings the stored settings and the day's cash from DayTake<till>.pos.
    Private Sub setupform_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            loadsetups()
            TextBox15.Text = Format(0, "0.00")
            Loaddaytake("DayTake" & computer & ".pos", 0, DayTakeLn)
        End If
    End Sub

    ' A setting is stored in this till's POS setup file as soon as its box is clicked; the till
    ' applies it (loadsetings) when setup closes and at every start.
    Private Sub qcashCk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles qcashCk.Click, chkbutOptCk.Click, cashoutCk.Click, laybyCk.Click
        If qcashCk.Checked Then posCompSetup0.QCashCk0 = "1" Else posCompSetup0.QCashCk0 = "0"
        If chkbutOptCk.Checked Then posCompSetup0.chkbutOpt0 = "1" Else posCompSetup0.chkbutOpt0 = "0"
        If cashoutCk.Checked Then posCompSetup0.CashOutCk0 = "1" Else posCompSetup0.CashOutCk0 = "0"
        If laybyCk.Checked Then posCompSetup0.hidelayby0 = "1" Else posCompSetup0.hidelayby0 = "0"
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    Private Sub drawBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles drawBut.Click
        draw()
    End Sub

    Private Sub doneBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles doneBut.Click
        Close()
    End Sub

    ' Shows the stored settings on the form's boxes.
    Public Sub loadsetups()
        qcashCk.Checked = (posCompSetup0.QCashCk0 = "1")
        chkbutOptCk.Checked = (posCompSetup0.chkbutOpt0 = "1")
        cashoutCk.Checked = (posCompSetup0.CashOutCk0 = "1")
        laybyCk.Checked = (posCompSetup0.hidelayby0 = "1")
    End Sub

    ' Opens the cash drawer: the drawer kick code (ESC p 0) to the drawer's port.
    Public Sub draw()
        Try
            SerialPort1.Open()
            SerialPort1.Write(New Byte() {27, 112, 0, 25, 250}, 0, 5)
            SerialPort1.Close()
        Catch ex As Exception
            If SerialPort1.IsOpen Then SerialPort1.Close()
            MsgBox("Cash drawer on " & SerialPort1.PortName & " could not be opened " & ex.Message)
        End Try
    End Sub

    ' Writes two lines to the pole display, 20 characters each, line 2 following line 1; flag
    ' clears the display first (form feed). A pole that can't be written is reported once.
    Public Sub displaypole(ByVal line1 As String, ByVal line2 As String, ByVal flag As Boolean)
        Try
            SerialPort1.Open()
            If flag Then SerialPort1.Write(Chr(12))
            SerialPort1.Write(Mid(line1 & Space(20), 1, 20) & Mid(line2 & Space(20), 1, 20))
            SerialPort1.Close()
        Catch ex As Exception
            If SerialPort1.IsOpen Then SerialPort1.Close()
            If Not poleFailed Then poleFailed = True : MsgBox("Pole display on " & SerialPort1.PortName & " could not be written " & ex.Message)
        End Try
    End Sub

    ' Prints the docket of the invoice in IvTopRec0 and ivlist0 on the default printer, copys
    ' times: the letterhead, invoice number, date and customer, each line with its quantity,
    ' price and amount, then the total, its tax and what was paid.
    Public Sub PrintPosType()
        Dim docket As New List(Of String)
        Dim num As String = Trim(IvTopRec0.IPre0) & Val(IvTopRec0.recordnum0).ToString
        Dim n, printed As Integer
        For n = 1 To 10
            If Trim(HEAD0(n).textdata0) <> "" Then docket.Add(Trim(HEAD0(n).textdata0))
        Next
        docket.Add("")
        docket.Add("Invoice " & num & "   " & IvTopRec0.IDay0 & "/" & IvTopRec0.IMonth0 & "/" & IvTopRec0.IYear0)
        docket.Add(Trim(IvTopRec0.name0))
        docket.Add(New String("-"c, 40))
        For n = 1 To 80
            If Trim(ivlist0(n).partnum0) <> "" Or Trim(ivlist0(n).partname0) <> "" Then
                docket.Add(Trim(ivlist0(n).partnum0) & " " & Trim(ivlist0(n).partname0))
                If Val(ivlist0(n).Sell0) <> 0 Then
                    docket.Add(("  " & Trim(ivlist0(n).Qty0) & " @ " & Format(Val(ivlist0(n).Sell0), "0.00")).PadRight(28) & Format(Val(ivlist0(n).Sell0) * Val(ivlist0(n).Qty0), "0.00").PadLeft(12))
                End If
            End If
        Next
        docket.Add(New String("-"c, 40))
        docket.Add("TOTAL".PadRight(28) & Format(Val(IvTopRec0.invTotal0), "0.00").PadLeft(12))
        docket.Add((taxL & " included").PadRight(28) & Format(Val(IvTopRec0.invtaxtot0), "0.00").PadLeft(12))
        If IvTopRec0.Stat0 = "P" Then
            docket.Add("Paid by " & Trim(IvTopRec0.PaymentType0))
        Else
            docket.Add("Paid".PadRight(28) & Format(Val(IvTopRec0.PartPaid0), "0.00").PadLeft(12))
            docket.Add("Balance due".PadRight(28) & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "0.00").PadLeft(12))
        End If
        Dim doc As New Printing.PrintDocument
        doc.DocumentName = "Docket " & num
        doc.PrinterSettings.Copies = CShort(copys)
        AddHandler doc.PrintPage, Sub(sender As Object, e As Printing.PrintPageEventArgs)
                                      Dim f As New Font(FontFamily.GenericMonospace, 9)
                                      Dim y As Single = 15
                                      ' Drawn in points: Mono's printer places text in points whatever the page unit.
                                      e.Graphics.PageUnit = GraphicsUnit.Point
                                      Do While printed < docket.Count And y < e.PageBounds.Height * 0.72F - 30
                                          e.Graphics.DrawString(docket(printed), f, Brushes.Black, 15, y)
                                          y += f.GetHeight(e.Graphics)
                                          printed += 1
                                      Loop
                                      e.HasMorePages = printed < docket.Count
                                  End Sub
        Try
            doc.Print()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " Print")
        End Try
    End Sub
End Class
