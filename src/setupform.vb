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
