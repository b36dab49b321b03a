
<Collection("till")>
Public Class HotKeyHoldListTests
    ' A mouse press on a control, as the till's MouseDown handlers get it.
    Private Shared Sub Press(ByVal c As Control, Optional ByVal button As MouseButtons = MouseButtons.Left)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {New MouseEventArgs(button, 1, 5, 5, 0)})
    End Sub

    ' The till the program shows (its default form), on a new company with an unfinished sale of
    ' two NAIL50 on file (Till.SaleOnFile); the notice of the unfinished sale is answered.
    Private Shared Function StartWithSale() As pointForm
        Till.NewCompany()
        Till.SaleOnFile(2)
        Till.WhenDialog(Sub(box) box.Close())
        Dim f As pointForm = Global.Point.My.MyProject.Forms.pointForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Each kind of sample hot key: a discount key takes 10 % off the sale, a scan key looks
    ' its part up (by the start of its number too), a find key lists the parts with "paint", a
    ' refine key narrows the list to "white"; menu key m2 shows its own page's captions.
    <Fact>
    Public Sub SampleHotKeysDiscountScanFindRefineAndPage()
        Dim f As pointForm = StartWithSale()
        Try
            Press(f.b4)
            Assert.Equal("- Discount", Trim(posBot0.posItem0(1).partnum0))
            Assert.Equal(-2.5, Val(posBot0.posItem0(1).Sell0))
            Assert.Equal("22.50", Trim(PosTop0.total0))
            Press(f.b1)
            Assert.Equal("NAIL50", Trim(f.partnumLabel.Text))
            hotkey0(1).finddata0 = "NAIL"
            Press(f.b1)
            Assert.Equal("2", Trim(posBot0.posItem0(2).Qty0))
            Press(f.b2)
            Assert.True(f.stockpanel.Visible)
            Assert.Equal("paint", f.findbox.Text)
            Assert.Equal(1, temparayENDI)
            Press(f.b3)
            Assert.Equal("white", f.findbox.Text)
            Assert.True(f.refineCk.Checked)
            Assert.Equal(1, temparayENDI)
            Assert.Equal("PAINT4L", Trim(parttemp0(1).partnum0))
            f.m2.PerformClick()
            Assert.Equal("Hammer", f.b1.Text)
            Assert.Equal("42", f.b2.Text)
            f.m1.PerformClick()
            Assert.Equal("Nails", f.b1.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ' Right click edits a key in the hot key form; its new caption and mode (its find text
    ' left empty) are saved to hotkeys.fil and show again after a restart.
    <Fact>
    Public Sub RightClickEditsAKeyThatKeepsItsCaptionAfterRestart()
        Dim f As pointForm = Till.Start()
        Dim shown As String = ""
        Try
            Till.WhenDialog(Sub(d)
                                Dim edit As HotKeyEditForm = CType(d, HotKeyEditForm)
                                shown = edit.captionBox.Text & "|" & edit.scanRb.Checked
                                edit.captionBox.Text = "Glue"
                                edit.findRb.Checked = True
                                edit.saveBut.PerformClick()
                            End Sub)
            Press(f.b5, MouseButtons.Right)
            Assert.Equal("5|True", shown)
            Assert.Equal("Glue", f.b5.Text)
            f.Close()
            f = New pointForm()
            f.Show()
            Application.DoEvents()
            Assert.Equal("Glue", f.b5.Text)
            Assert.Equal("2", hotkey0(5).hotmode0)
            Assert.Equal("", Trim(hotkey0(5).finddata0))
        Finally
            f.Close()
        End Try
    End Sub

    ' Right click on a menu key sets its caption and the stock file selected then; its page
    ' then finds and scans on that file.
    <Fact>
    Public Sub RightClickOnAMenuKeySetsItsCaptionAndStockFile()
        Dim f As pointForm = Till.Start()
        Try
            Dim stock As Byte() = File.ReadAllBytes(Path.Combine("company", "Stock.Pbf"))
            File.WriteAllBytes(Path.Combine("company", "Paint.Pbf"), stock.Skip(3 * 416).Take(416).ToArray())
            Dim choose = Sub(name As String)
                             f.stockfilebut.PerformClick()
                             f.FileListBox.SelectedItem = name
                             GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.FileListBox, New Object() {EventArgs.Empty})
                         End Sub
            choose("Paint.Pbf")
            Till.WhenDialog(Sub(box)
                                Till.WhenDialog(Sub(input)
                                                    input.Controls.OfType(Of TextBox)().First().Text = "Paints"
                                                    input.AcceptButton.PerformClick()
                                                End Sub)
                                box.DialogResult = DialogResult.OK
                            End Sub)
            Press(f.m3, MouseButtons.Right)
            Assert.Equal("Paints", f.m3.Text)
            choose("Stock.Pbf")
            Assert.Equal(8, partarayENDI)
            f.m3.PerformClick()
            Assert.Equal("Paint", f.filebox.Text)
            Assert.Equal(1, partarayENDI)
            Assert.Equal("PAINT4L", Trim(part0(1).partnum0))
            f.Close()
            f = New pointForm()
            f.Show()
            Application.DoEvents()
            Assert.Equal("Paints", f.m3.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ' A cash sale held under a name is listed, the till is left empty; with the till empty
    ' the list shows this till's holds, or all tills' with "all holds"; a hold whose body file is
    ' missing stays held; loading the held sale brings back its name, lines and totals.
    <Fact>
    Public Sub HeldSaleIsListedAndLoadsBack()
        Dim f As pointForm = StartWithSale()
        Dim h As Holdform = Global.Point.My.MyProject.Forms.Holdform
        Dim held As String = ""
        Dim mine As Integer, all As Integer, kept As Boolean
        Try
            f.onholdbut.PerformClick()
            Assert.True(f.custPanel.Visible)
            f.nameBox.Text = "Mrs Taylor"
            Till.WhenDialog(Sub(d)
                                held = CStr(h.FileListBox1.SelectedItem)
                                h.HoldExitBut.PerformClick()
                            End Sub)
            f.custdoneBut.PerformClick()
            Assert.True(f.Enabled)
            Assert.EndsWith("Mrs Taylor .H01", held)
            Assert.True(File.Exists(Path.Combine("company", held.Replace(".H01", ".B01"))))
            Assert.Equal("", f.partBox1.Text)
            Assert.Equal(0, Val(PosTop0.total0))
            Assert.Equal("** Cash Sale **", f.nameBox.Text)

            File.Copy(Path.Combine("company", held), Path.Combine("company", "09-00-00   01-01   Till two .H02"))
            Till.WhenDialog(Sub(d)
                                h.allholdCk.Checked = False
                                mine = h.FileListBox1.Items.Count
                                h.allholdCk.Checked = True
                                all = h.FileListBox1.Items.Count
                                ' Till two's hold has no body file: its load stops and keeps it.
                                h.FileListBox1.SelectedItem = "09-00-00   01-01   Till two .H02"
                                Till.WhenDialog(Sub(box) box.Close())
                                h.LoadBut.PerformClick()
                                kept = h.Visible And File.Exists(Path.Combine("company", "09-00-00   01-01   Till two .H02"))
                                h.FileListBox1.SelectedItem = held
                                h.LoadBut.PerformClick()
                            End Sub)
            f.onholdbut.PerformClick()
            Assert.Equal(1, mine)
            Assert.Equal(2, all)
            Assert.True(kept)
            Assert.True(f.Enabled)
            Assert.Equal("NAIL50", f.partBox1.Text)
            Assert.Equal("Mrs Taylor", f.nameBox.Text)
            Assert.Equal("25.00", Trim(PosTop0.total0))
            Assert.Equal("2.27", f.taxtotLabel.Text)
            Assert.False(File.Exists(Path.Combine("company", held)))
        Finally
            f.Close()
        End Try
    End Sub

    ' With the till empty the list button lists the book's invoices; choosing an account
    ' invoice loads it into the till (number, customer, lines, total) and payment takes its
    ' balance: the same book invoice is then paid.
    <Fact>
    Public Sub InvoiceListLoadsAnAccountInvoiceAndPaymentTakesItsBalance()
        Till.NewCompany()
        Dim f As pointForm = Global.Point.My.MyProject.Forms.pointForm
        f.Show()
        Application.DoEvents()
        Dim row As String = "", loaded As String = ""
        Try
            IvTopRec0 = New InvTop With {.IPre0 = "A", .Stat0 = "N", .Actnum0 = "00002", .name0 = "Smith Builders",
                .rate0 = "T", .IDay0 = "03", .IMonth0 = "01", .IYear0 = "2026", .invTotal0 = "63.00", .PartPaid0 = "0", .Staff0 = "01"}
            ReDim IvBot10.line0(19)
            For n As Integer = 0 To 19
                cleanposbot(IvBot10.line0(n))
            Next
            IvBot10.line0(0).partnum0 = "NAIL50" : IvBot10.line0(0).Qty0 = "2" : IvBot10.line0(0).Sell0 = "12.50" : IvBot10.line0(0).tax0 = "10"
            IvBot10.line0(1).partnum0 = "PAINT4L" : IvBot10.line0(1).Qty0 = "1" : IvBot10.line0(1).Sell0 = "38.00" : IvBot10.line0(1).tax0 = "10"
            saveone("Ainvtop.iv4", 0, 1, 20, IvTopLn)
            saveone("Ainvbot.iv4", 0, 1, 21, IvbotLn)
            Till.WhenDialog(Sub(d)
                                Dim l As listForm = CType(d, listForm)
                                row = String.Join("|", l.invList.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
                                Till.WhenDialog(Sub(pay)
                                                    Dim u As utilform = CType(pay, utilform)
                                                    loaded = Trim(PosTop0.invoiceNo0) & "|" & f.nameBox.Text & "|" & f.partBox1.Text & "|" & f.partBox2.Text & "|" & Trim(PosTop0.total0)
                                                    Till.WhenDialog(Sub(amount)
                                                                        u.TextBox.Text = "63"
                                                                        u.okBut.PerformClick()
                                                                    End Sub)
                                                    u.cashCk.Checked = True
                                                    u.paidSaleBut.PerformClick()
                                                End Sub)
                                l.invList.Items(0).Selected = True
                                l.loadBut.PerformClick()
                            End Sub)
            f.listInvBut.PerformClick()
            Assert.Equal("A1|03-01-2026|Smith Builders|63.00|Account", row)
            Assert.Equal("A1|Smith Builders|NAIL50|PAINT4L|63.00", loaded)
            Assert.Equal(IvTopLn, New FileInfo(Path.Combine("company", "Ainvtop.iv4")).Length)
            loadInvoice("A", 1)
            Assert.Equal("P", IvTopRec0.Stat0)
            Assert.Equal("Cash", Trim(IvTopRec0.PaymentType0))
            Assert.Equal("", f.partBox1.Text)
            Assert.Equal(0, listreturn)
        Finally
            f.Close()
        End Try
    End Sub
End Class
