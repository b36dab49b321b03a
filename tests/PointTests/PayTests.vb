' Payment, quick pay buttons and printing on the sample company.
<Collection("till")>
Public Class PayTests
    Implements IDisposable

    Private f As pointForm
    Private steps As New Queue(Of Action(Of Form))
    Private said As New List(Of String)
    Private idle As EventHandler

    Public Sub New()
        f = Till.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If idle IsNot Nothing Then RemoveHandler Application.Idle, idle
        f.Close()
    End Sub

    ' Answers the till's next dialogs in turn, one step on each new showing (the payment form and
    ' its amounts are one form shown again); message box texts are kept in said. A dialog beyond
    ' the steps is closed, so a wrong path fails instead of waiting.
    Private Sub Answer(ByVal ParamArray answers() As Action(Of Form))
        For Each ans As Action(Of Form) In answers
            steps.Enqueue(ans)
        Next
        If idle IsNot Nothing Then Exit Sub
        Dim fresh As New HashSet(Of Form), seen As New HashSet(Of Form)
        idle = Sub(s, e)
                   For Each d As Form In Application.OpenForms
                       If d.Modal AndAlso d.Visible Then
                           If seen.Add(d) Then
                               fresh.Add(d)
                               AddHandler d.VisibleChanged, Sub(o, a) If CType(o, Form).Visible Then fresh.Add(CType(o, Form))
                           End If
                           If Not fresh.Remove(d) Then Exit Sub
                           If Not TypeOf d Is utilform Then said.Add(Till.MessageText(d))
                           If steps.Count = 0 Then d.Close() Else steps.Dequeue()(d)
                           Exit Sub
                       End If
                   Next
               End Sub
        AddHandler Application.Idle, idle
    End Sub

    ' The payment form's answer: choose the types, then press the button, each by its caption.
    Private Function Choose(ByVal button As String, ByVal ParamArray types() As String) As Action(Of Form)
        Return Sub(d)
                   Dim u As utilform = CType(d, utilform)
                   Dim named = Function(t As String) u.payPanel.Controls.Cast(Of Control).First(Function(c) c.Visible And c.Text.Replace("&", "") = t)
                   For Each t In types
                       CType(named(t), CheckBox).Checked = True
                   Next
                   CType(named(button), Button).PerformClick()
               End Sub
    End Function

    ' An amount typed on the form and OK.
    Private Function Amount(ByVal text As String) As Action(Of Form)
        Return Sub(d)
                   Dim u As utilform = CType(d, utilform)
                   u.TextBox.Text = text
                   u.okBut.PerformClick()
               End Sub
    End Function

    Private Function Reply(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(d) d.DialogResult = result
    End Function

    ' Puts stock parts on the sale ("CUT@10.03" at that price) and retotals with the till's routine.
    Private Sub Sale(ByVal ParamArray parts() As String)
        For n As Integer = 0 To parts.Length - 1
            Dim num As String = Split(parts(n), "@")(0)
            Dim p As PartRec = part0.First(Function(x) Trim(x.partnum0) = num)
            With posBot0.posItem0(n)
                .partnum0 = p.partnum0 : .partname0 = p.partname0 : .FileName0 = "Stock" : .Qty0 = "1"
                .tax0 = p.tax0 : .cost0 = p.cost0 : .Points0 = p.Points0
                .Sell0 = If(parts(n).Contains("@"), Split(parts(n), "@")(1), Trim(p.Retail0))
            End With
        Next
        f.fillboxs()
    End Sub

    Private Function Book(ByVal num As Integer) As InvTop
        loadInvoice("A", num)
        Return IvTopRec0
    End Function

    Private Function Company(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine("company", name), Text.Encoding.GetEncoding(28591))
    End Function

    ' A cash sale of two lines paid with more cash shows the change, takes book A's next
    ' number, is kept in the day's takings, the ledger and the archive, and a new sale starts.
    <Fact>
    Public Sub CashSaleShowsChangeAndIsSavedEverywhere()
        Sale("NAIL50", "HAMMER")
        Answer(Choose("Paid", "Cash"), Amount("50"))
        f.paywizBut.PerformClick()
        Assert.Equal("$12.55", f.changeLabel.Text)
        Dim top As InvTop = Book(1)
        Assert.Equal("P", top.Stat0)
        Assert.Equal(37.45, Val(top.invTotal0))
        Assert.Equal("Cash", Trim(top.PaymentType0))
        Assert.Equal("HAMMER", Trim(ivlist0(2).partnum0))
        Assert.Contains("A1", Company("DayTake1.pos"))
        Assert.Contains("A1", Company(Format(Now, "MM-yyyy") & ".LG6"))
        Assert.Contains("37.45", Company(Format(Now, "MM-yy") & "-top1.arc"))
        Assert.Contains("HAMMER", Company(Format(Now, "MM-yy") & "-bot1.arc"))
        Assert.Equal(0, Val(PosTop0.total0))
        Assert.Equal("", f.partBox1.Text)
        Assert.Empty(said)
    End Sub

    ' Cash, EFTPOS (no cash out), Cheque and Account start payment with their type; each
    ' sale takes the book's next number; the account sale stays unpaid in the book.
    <Fact>
    Public Sub QuickPayButtonsPayWithTheirType()
        Sale("NAIL50")
        Answer(Amount("20"))
        f.PayCashBut.PerformClick()
        Sale("NAIL50")
        Answer(Reply(DialogResult.No))
        f.payEftBut.PerformClick()
        Sale("NAIL50")
        f.checkBut.PerformClick()
        Sale("NAIL50")
        PosTop0.actnum0 = "2" : PosTop0.Name0 = "Smith Builders"
        f.actBut.PerformClick()
        Assert.Equal({"Cash", "Eftpos", "Cheque", ""}, {1, 2, 3, 4}.Select(Function(n) Trim(Book(n).PaymentType0)))
        Assert.Equal({"P", "P", "P", "N"}, {1, 2, 3, 4}.Select(Function(n) Book(n).Stat0))
        Assert.Equal(0, Val(Book(4).PartPaid0))
        Assert.Contains("CASH-OUT", said(0))
    End Sub

    ' Account on the cash customer asks for a customer first; done there comes back to payment.
    <Fact>
    Public Sub AccountOnTheCashCustomerAsksForACustomerFirst()
        Sale("NAIL50")
        Answer(Choose("On Account"))
        f.paywizBut.PerformClick()
        Assert.True(f.custPanel.Visible)
        Assert.Equal(2, holdgetnameTag)
        custrecnum = 3
        f.nameBox.Text = "Jones Family"
        Answer(Choose("On Account"))
        f.custdoneBut.PerformClick()
        Assert.Equal("N", Book(1).Stat0)
        Assert.Equal("Jones Family", Trim(IvTopRec0.name0))
        Assert.Equal(3, Val(IvTopRec0.Actnum0))
    End Sub

    ' Paid is refused with no type chosen and with an amount more than 3 cents short.
    <Fact>
    Public Sub PaidRefusesNoTypeAndTooLowAnAmount()
        Sale("NAIL50", "HAMMER")
        Dim none As Action(Of Form) = Sub(d)
                                          Dim u As utilform = CType(d, utilform)
                                          u.cashCk.Checked = True
                                          u.cashCk.Checked = False
                                          u.paidSaleBut.PerformClick()
                                      End Sub
        Answer(none, Reply(DialogResult.OK), Choose("Paid", "Cash"), Amount("37.41"), Reply(DialogResult.OK),
               Choose("Paid", "Cash"), Amount("37.42"))
        f.paywizBut.PerformClick()
        Assert.Contains("Payment Type was not Selected", said(0))
        Assert.Contains("to low to pay invoice", said(1))
        Assert.Equal(2, said.Count)
        Assert.Equal("P", Book(1).Stat0)
        Assert.Equal(37.42, Val(Company("DayTake1.pos").Substring(80, 10)))
    End Sub

    ' A zero amount goes back to the choice of types; one type chosen then pays the whole, and no
    ' amount entered before is kept.
    <Fact>
    Public Sub SingleTypeAfterAZeroAmountPaysTheWholeAlone()
        Sale("NAIL50")
        Dim chequeOnly As Action(Of Form) = Sub(d)
                                                Dim u As utilform = CType(d, utilform)
                                                u.card1ck.Checked = False
                                                u.EftposCk.Checked = False
                                                u.ChequeCk.Checked = True
                                                u.paidSaleBut.PerformClick()
                                            End Sub
        Answer(Choose("Paid", "1 Visa", "Eftpos"), Amount("5"), Amount("0"), chequeOnly)
        f.paywizBut.PerformClick()
        Dim take As String = Company("DayTake1.pos")
        Assert.Equal(12.5, Val(take.Substring(90, 10)))
        Assert.Equal(0, Val(take.Substring(100, 10)))
    End Sub

    ' With rounding set, cash rounds the total to 5 cents (22.53 to 22.55), and the change
    ' follows; a card is not rounded.
    <Fact>
    Public Sub CashIsRoundedToFiveCentsWhenSet()
        posCompSetup0.round0 = "1"
        Sale("NAIL50", "CUT@10.03")
        Answer(Choose("Paid", "Cash"), Amount("30"))
        f.paywizBut.PerformClick()
        Assert.Equal("$7.45", f.changeLabel.Text)
        Assert.Equal(22.55, Val(Book(1).invTotal0))
        Sale("NAIL50", "CUT@10.03")
        Answer(Choose("Paid", "1 Visa"))
        f.paywizBut.PerformClick()
        Assert.Equal(22.53, Val(Book(2).invTotal0))
    End Sub

    ' Cash out with EFTPOS adds its line to the sale and comes back as change.
    <Fact>
    Public Sub CashOutAddsItsLineAndItsChange()
        Sale("NAIL50")
        Answer(Reply(DialogResult.Yes), Amount("20"), Choose("Paid"))
        f.payEftBut.PerformClick()
        Assert.Equal("$20.00", f.changeLabel.Text)
        Assert.Equal(32.5, Val(Book(1).invTotal0))
        Assert.Equal("*** CASH OUT Added To Total ***", Trim(ivlist0(2).partname0))
    End Sub

    ' A lay-by takes a part payment and notes it on the invoice; a later payment of more than the
    ' rest pays it in full once confirmed, with the change given back.
    <Fact>
    Public Sub LayByTakesAPartPaymentAndNotesIt()
        Sale("NAIL50", "HAMMER")
        PosTop0.actnum0 = "3" : PosTop0.Name0 = "Jones Family"
        Answer(Choose("Lay-by", "Cash"), Amount("10"))
        f.paywizBut.PerformClick()
        Dim top As InvTop = Book(1)
        Assert.Equal("L", top.Stat0)
        Assert.Equal(10, Val(top.PartPaid0))
        Assert.Equal("*PART PAID*", Trim(ivlist0(3).partnum0))
        Assert.StartsWith("$10.00 on ", Trim(ivlist0(3).partname0))
        Pre = "A" : InvNumber = 1
        f.loadOldInvToPos()
        Answer(Choose("Lay-by", "Cash"), Amount("30"), Reply(DialogResult.OK))
        f.paywizBut.PerformClick()
        Assert.Contains("Paid in full", said(0))
        Assert.Equal("$2.55", f.changeLabel.Text)
        Assert.Equal(27.45, Val(Company("DayTake1.pos").Substring(DayTakeLn + 80, 10)))
        Assert.Equal("P", Book(1).Stat0)
        Assert.Equal("*FULLY PAID*", Trim(ivlist0(4).partnum0))
    End Sub

    ' With the book not used for till sales, numbers come from PosInvNo.fil, one after another.
    <Fact>
    Public Sub TillNumbersComeFromPosInvNoWithoutTheBook()
        posCompSetup0.AllToInvoicing0 = "0"
        For n As Integer = 1 To 2
            Sale("NAIL50")
            Answer(Amount("20"))
            f.PayCashBut.PerformClick()
        Next
        Assert.Equal(2, Val(IvTopRec0.recordnum0))
        Assert.False(File.Exists(Path.Combine("company", "Ainvtop.iv4")))
        Assert.Equal("2", Trim(Company("DayTake1.pos").Substring(192, 8)))
    End Sub

    ' Printing after payment gives the full invoice, print last invoice the docket when the
    ' setup says so; each PDF shows the number, the lines and the total.
    <Fact>
    Public Sub PaymentAndPrintLastInvoicePrintThePdf()
        cleanInvTop(IvTopRec0)
        Answer(Reply(DialogResult.OK))
        f.printlastBut.PerformClick()
        Assert.Contains("No Invoice was Found", said(0))
        posCompSetup0.Alwaysprint0 = "1"
        Sale("NAIL50", "HAMMER")
        Dim since As Date = Now
        Answer(Choose("Paid", "Cash"), Amount("50"))
        f.paywizBut.PerformClick()
        Dim text As String = Printed(since)
        Assert.Contains("TAX INVOICE", text)
        Assert.Contains("A1", text)
        Assert.Contains("Claw hammer", text)
        Assert.Contains("37.45", text)
        posCompSetup0.IDockPrint0 = "1"
        since = Now
        f.printlastBut.PerformClick()
        text = Printed(since)
        Assert.Contains("Invoice A1", text)
        Assert.Contains("NAIL50", text)
        Assert.Contains("37.45", text)
    End Sub

    ' The text of the first PDF the printer (cups-pdf, $HOME/PDF) writes after since, not read before.
    Private pdfsRead As New HashSet(Of String)
    Private Function Printed(ByVal since As Date) As String
        Dim dir As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        For tries As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            If Not Directory.Exists(dir) Then Continue For
            For Each pdf In New DirectoryInfo(dir).GetFiles("*.pdf")
                If pdf.LastWriteTime < since.AddSeconds(-1) Or pdfsRead.Contains(pdf.Name) Then Continue For
                Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim text As String = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode = 0 And text.Trim() <> "" Then pdfsRead.Add(pdf.Name) : Return text
            Next
        Next
        Return ""
    End Function
End Class
