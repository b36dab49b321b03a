
<Collection("till")>
Public Class CustomerTests
    ' A check box clicked as a user clicks it: it toggles, then its Click handler runs.
    Private Shared Sub ClickBox(ByVal box As CheckBox)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {EventArgs.Empty})
    End Sub

    ' Answers the customer list: types text in its find box and presses OK (or Cancel).
    Private Shared Sub AnswerList(ByVal typed As String, Optional ByVal ok As Boolean = True, Optional ByVal seen As List(Of String) = Nothing)
        Till.WhenDialog(Sub(d)
                            Dim c = DirectCast(d, custForm)
                            If seen IsNot Nothing Then
                                For Each item In c.custList.Items
                                    seen.Add(CStr(item))
                                Next
                            End If
                            c.findbox.Text = typed
                            If ok Then c.okBut.PerformClick() Else c.canBut.PerformClick()
                        End Sub)
    End Sub

    Private Shared Function Restart(ByVal f As pointForm) As pointForm
        f.Close()
        Dim g As New pointForm()
        g.Show()
        Application.DoEvents()
        Return g
    End Function

    ' The list picks the trade account by typed name; its details and rate show, the sale
    ' carries them when done, and a part scanned after is priced at trade; tax exemption ticked
    ' in the customer view is kept with the sale and takes the tax out of later parts.
    <Fact>
    Public Sub CustomerListPicksTheTradeAccount()
        Dim f As pointForm = Till.Start()
        Try
            f.custBut.PerformClick()
            AnswerList("smi")
            f.CustListBut.PerformClick()
            Assert.Equal("Smith Builders", f.nameBox.Text)
            Assert.Equal("12 Trade Street", f.addBox.Text)
            Assert.Equal("07 5550 1234", f.phBox.Text)
            Assert.Equal("Account No.2 Customer Details", f.customerLabel.Text)
            Assert.True(f.TradeCk.Checked)
            f.custdoneBut.PerformClick()
            Assert.Equal("T", PosTop0.rate0)
            Assert.Equal(2, CInt(Val(PosTop0.actnum0)))
            Assert.Equal("Smith Builders", f.CustNameLabel.Text)
            f.scanBox.Text = "PAINT4L"
            f.ScanOkBut.PerformClick()
            Assert.Equal(38D, CDec(Val(posBot0.posItem0(0).Sell0)))

            f.custBut.PerformClick()
            ClickBox(f.taxexempCk)
            f.custdoneBut.PerformClick()
            loadone("Curtop1.pos", 0, 1, 28, postopln)
            Assert.Equal("1", PosTop0.taxempt0)
            f.scanBox.Text = "NAIL50"
            f.ScanOkBut.PerformClick()
            Assert.Equal("NAIL50", Trim(posBot0.posItem0(1).partnum0))
            Assert.Equal(11.3636D, CDec(Val(posBot0.posItem0(1).Sell0)))
            Assert.Equal(0, Val(posBot0.posItem0(1).tax0))
        Finally
            f.Close()
        End Try
    End Sub

    ' Add customer makes a named account that the list still shows after a restart; a
    ' cancelled list leaves the sale's customer as it was.
    <Fact>
    Public Sub AddedCustomerStaysAfterRestart()
        Dim f As pointForm = Till.Start()
        Try
            f.custBut.PerformClick()
            AnswerList("brown plumbing")
            f.addCustBut.PerformClick()
            Assert.Equal("Brown Plumbing", f.nameBox.Text)
            Assert.Equal("Account No.5 Customer Details", f.customerLabel.Text)
            Assert.Equal(0, custeditTag)
            f.custdoneBut.PerformClick()

            f = Restart(f)
            Dim seen As New List(Of String)
            f.custBut.PerformClick()
            AnswerList("jones", False, seen)
            f.CustListBut.PerformClick()
            Assert.Contains(seen, Function(s) s.StartsWith("00005  Brown Plumbing"))
            Assert.Equal(5, custrecnum)
            Assert.Equal("Brown Plumbing", f.nameBox.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ' Picking an account shows its memo (starting with "*") and, after an account sale, the
    ' due, overdue and total of its unpaid invoices in the books named in the book box.
    <Fact>
    Public Sub PickedAccountShowsMemoAndOutstanding()
        Dim f As pointForm = Till.Start()
        Try
            Dim memo As String = ""
            Dim pickGreen = Sub()
                                f.custBut.PerformClick()
                                Till.WhenDialog(Sub(d)
                                                    Till.WhenDialog(Sub(box)
                                                                        memo = Till.MessageText(box)
                                                                        box.Close()
                                                                    End Sub)
                                                    DirectCast(d, custForm).findbox.Text = "green"
                                                    DirectCast(d, custForm).okBut.PerformClick()
                                                End Sub)
                                f.CustListBut.PerformClick()
                            End Sub
            pickGreen()
            Assert.Contains("*Pays by the 20th", memo)
            f.custdoneBut.PerformClick()
            f.scanBox.Text = "NAIL50"
            f.ScanOkBut.PerformClick()
            f.actBut.PerformClick()
            ' An older unpaid invoice of the same account, long overdue, after it in book A.
            IvTopRec0 = New InvTop With {.IPre0 = "A", .Stat0 = "N", .Actnum0 = "    4", .term0 = "14", .md0 = "D",
                .IDay0 = "01", .IMonth0 = "01", .IYear0 = "2020", .invTotal0 = "50.00", .PartPaid0 = "0"}
            saveone("Ainvtop.iv4", 0, CInt(FileLen(Path.Combine("company", "Ainvtop.iv4")) / IvTopLn) + 1, 20, IvTopLn)

            memo = ""
            pickGreen()
            Assert.Contains("*Pays by the 20th", memo)
            Assert.Equal("A", f.bookBox.Text)
            Assert.Equal(Format(12.5D, "c"), f.duebox.Text)
            Assert.Equal(Format(50D, "c"), f.oduebox.Text)
            Assert.Equal(Format(62.5D, "c"), f.totbox.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ' The staff view picks another salesperson, who shows and is saved with the sale; a
    ' renamed salesperson and the till's default user are kept after a restart.
    <Fact>
    Public Sub StaffViewPicksRenamesAndSetsDefault()
        Dim f As pointForm = Till.Start()
        Try
            f.staffBut.PerformClick()
            f.salesCombo.SelectedIndex = 1
            Till.WhenDialog(Sub(name)
                                Till.WhenDialog(Sub(mail)
                                                    mail.AcceptButton.PerformClick()
                                                End Sub)
                                name.Controls.OfType(Of TextBox)().First().Text = "bob builder"
                                name.AcceptButton.PerformClick()
                            End Sub)
            f.UserChangeBut.PerformClick()
            f.saveUserBut.PerformClick()
            f.staffOKBut.PerformClick()
            Assert.Equal("Bob Builder", f.StaffLabel.Text)
            loadone("Curtop1.pos", 0, 1, 28, postopln)
            Assert.Equal("02", PosTop0.Staff0)

            f = Restart(f)
            Assert.Equal("02 - Bob Builder", Trim(f.salesCombo.Items(1)))
            Assert.Equal("Bob Builder", f.StaffLabel.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ' Every setting on the main screen is stored and comes back after a restart.
    <Fact>
    Public Sub MainScreenSettingsSurviveRestart()
        Dim boxes = Function(g As pointForm) New CheckBox() {g.AskQutCk, g.AskPriceCk, g.AskDisCk, g.DCollateCk, g.partnumCk,
            g.descripCk, g.catalogCk, g.groupCk, g.noteCk, g.FindRetCk, g.AskcustCk, g.ShowCustListCk, g.odueCk, g.UserInputCk, g.LockStaffCk}
        Dim f As pointForm = Till.Start()
        Try
            Dim before = boxes(f).Select(Function(b) b.Checked).ToArray()
            ' Each view's boxes are clicked with that view shown: scan, find, customer, staff.
            Dim views = {Sub() f.scanBut.PerformClick(), Sub() f.findBut.PerformClick(), Sub() f.custBut.PerformClick(), Sub() f.staffBut.PerformClick()}
            Dim firsts = {0, 4, 10, 13, 15}
            For v As Integer = 0 To 3
                views(v)()
                For n As Integer = firsts(v) To firsts(v + 1) - 1
                    ClickBox(boxes(f)(n))
                Next
                If v = 1 Then f.savefindsetBut.PerformClick()
            Next
            ' With ask customer and show the list on, the next start opens the customer list.
            Dim lists As Integer = 0
            Till.WhenDialog(Sub(d)
                                lists += 1
                                DirectCast(d, custForm).canBut.PerformClick()
                            End Sub)
            f = Restart(f)
            Assert.Equal(1, lists)
            Assert.Equal(before.Select(Function(c) Not c), boxes(f).Select(Function(b) b.Checked))
        Finally
            f.Close()
        End Try
    End Sub

    ' The PIN rule: with a POS change PIN and the price lock set, the ask price setting
    ' asks for the PIN; a wrong PIN leaves it as stored, the right one changes it.
    <Fact>
    Public Sub LockedSettingNeedsTheChangePin()
        Dim f As pointForm = Till.Start()
        Try
            pinSetup0.pinChangePos0 = "5678"
            posCompSetup0.pricePinLock0 = "1"
            Dim label As String = ""
            For Each pin In {"1111", "5678"}
                Till.WhenDialog(Sub(d)
                                    Dim p = DirectCast(d, PasswordForm)
                                    label = p.Label2.Text
                                    p.pinBox.Text = pin
                                    p.okBut.PerformClick()
                                End Sub)
                ClickBox(f.AskPriceCk)
                Assert.Equal("Pos Change Pin", label)
                loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                Assert.Equal(pin = "5678", f.AskPriceCk.Checked)
                Assert.Equal(If(pin = "5678", "1", "0"), posCompSetup0.IAskPrice0)
                posCompSetup0.pricePinLock0 = "1"
            Next
        Finally
            f.Close()
        End Try
    End Sub

    ' The PIN rule: pinAsked keeps the PIN's code only when the PIN it names is typed; a wrong
    ' or blank PIN, Cancel or closing the dialog sets it to 0.
    <Fact>
    Public Sub PinDialogKeepsPasswordOnlyForTheRightPin()
        pinSetup0 = New PinSetupRec With {.pinPoint0 = "1234", .pinChangePos0 = "5678", .pinArchive0 = "2468", .pinPosSetup0 = "1357"}
        Dim cases = {(9, "1234", 9), (14, "5678", 14), (17, "2468", 17), (18, "1357", 18), (18, "1234", 0), (9, "", 0), (14, "cancel", 0), (17, "close", 0)}
        Dim p As New PasswordForm()
        For Each c In cases
            pinAsked = c.Item1
            Till.WhenDialog(Sub(d)
                                p.pinBox.Text = c.Item2
                                If c.Item2 = "cancel" Then
                                    p.canBut.PerformClick()
                                ElseIf c.Item2 = "close" Then
                                    p.Close()
                                Else
                                    p.okBut.PerformClick()
                                End If
                            End Sub)
            p.ShowDialog()
            Assert.Equal(c.Item3, pinAsked)
            Assert.Equal("", p.pinBox.Text)
        Next
        p.Dispose()
    End Sub
End Class
