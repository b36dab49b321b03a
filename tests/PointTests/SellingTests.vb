
' Selling on the sample company: scanning, finding, the stock file, editing lines,
' adjusting the total, the on-screen keys and abort, through the till's own controls, read back
' from the screen and from the files the till writes.
<Collection("till")>
Public Class SellingTests

    ' Raises a control's own event (key, mouse) as Windows Forms does, so its joined handlers run.
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        c.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
        Application.DoEvents()
    End Sub

    Private Shared Sub Press(ByVal c As Control)
        Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Raise(c, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    ' Types text into the scan box key by key, as the live lookup sees it.
    Private Shared Sub Type(ByVal f As pointForm, ByVal text As String)
        For Each ch As Char In text
            f.scanBox.Text &= ch
            Raise(f.scanBox, "OnKeyUp", New KeyEventArgs(Keys.A))
        Next
    End Sub

    ' Starts the till on a new copy of the sample company changed by change first.
    Private Shared Function StartWith(ByVal change As Action) As pointForm
        Till.NewCompany()
        change()
        Dim f As New pointForm()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Scan(ByVal f As pointForm, ByVal number As String)
        f.scanBox.Text = number
        Raise(f.scanBox, "OnKeyDown", New KeyEventArgs(Keys.Return))
    End Sub

    ' Answers the next input dialog (utilform) with text.
    Private Shared Sub Answer(ByVal text As String)
        Till.WhenDialog(Sub(d)
                            CType(d, utilform).TextBox.Text = text
                            CType(d, utilform).okBut.PerformClick()
                        End Sub)
    End Sub

    ' Answers the next message box with result, handing its text to said.
    Private Shared Sub Reply(ByVal result As DialogResult, Optional ByVal said As Action(Of String) = Nothing)
        Till.WhenDialog(Sub(box)
                            If said IsNot Nothing Then said(Till.MessageText(box))
                            box.DialogResult = result
                        End Sub)
    End Sub

    ' The stock of record n of Stock.Pbf, and its month's sales (quantity and value) this year.
    Private Shared Function Stock(ByVal n As Integer) As String
        Return Trim(File.ReadAllText(Path.Combine("company", "Stock.Pbf")).Substring((n - 1) * 416 + 280, 8))
    End Function

    Private Shared Function Sales(ByVal n As Integer) As String
        Dim rec As String = File.ReadAllText(Path.Combine("company", "Stock" & DateTime.Today.Year & ".sal")).Substring((n - 1) * 264, 264)
        Dim m As Integer = (DateTime.Today.Month - 1) * 22
        Return Trim(rec.Substring(m, 10)) & " " & Trim(rec.Substring(m + 10, 12))
    End Function

    Private Shared Function Line(ByVal n As Integer) As String
        With posBot0.posItem0(n)
            Return Trim(.partnum0) & " " & Trim(.Qty0) & " " & Val(.Sell0).ToString()
        End With
    End Function

    ' Scanning the plain part adds one line at its retail price; the totals and tax show it,
    ' the sale file holds it, the part's stock drops by one and its month's sales rise.
    <Fact>
    Public Sub ScanAddsThePartAtItsRetailPrice()
        Dim f As pointForm = Till.Start()
        Try
            Scan(f, "NAIL50")
            Assert.Equal("NAIL50", f.partBox1.Text)
            Assert.Equal("NAIL50 1 12.5", Line(0))
            Assert.Equal("$12.50", f.GtotLabel.Text)
            Assert.Equal("1.14", f.taxtotLabel.Text)
            Assert.Equal("", f.scanBox.Text)
            Assert.Contains("NAIL50", File.ReadAllText(Path.Combine("company", "Curbot1.pos")))
            Assert.Equal("99", Stock(1))
            Assert.Equal("1 12.50", Sales(1))
        Finally
            f.Close()
        End Try
    End Sub
    ' Typing shows the first part whose number starts with what is typed, as it is typed.
    <Fact>
    Public Sub TypingShowsTheFirstMatch()
        Dim f As pointForm = Till.Start()
        Try
            Type(f, "HA")
            Assert.Equal("HAMMER", f.partnumLabel.Text)
            Assert.Equal("Claw hammer", f.partDesLabel.Text)
            Type(f, "n")
            Assert.Equal("HANDLE", f.partnumLabel.Text)
            Assert.Equal("Hammer handle spare", f.partDesLabel.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ' A number no part has says NUMBER NOT FOUND and adds nothing; the OK button confirms.
    <Fact>
    Public Sub UnknownNumberSaysNotFound()
        Dim f As pointForm = Till.Start()
        Dim said As String = ""
        Try
            f.scanBox.Text = "ZZZ"
            Reply(DialogResult.OK, Sub(t) said = t)
            f.ScanOkBut.PerformClick()
            Assert.Contains("NUMBER NOT FOUND", said)
            Assert.Equal("** NOT FOUND **", f.partDesLabel.Text)
            Assert.Equal("", f.partBox1.Text)
            Assert.Equal("100", Stock(1))
        Finally
            f.Close()
        End Try
    End Sub

    ' The part that asks its quantity takes the typed quantity with its text ("3.5m"); a
    ' blank quantity cancels the item.
    <Fact>
    Public Sub AskedQuantityIsTakenAndBlankCancels()
        Dim f As pointForm = Till.Start()
        Try
            Answer("")
            Scan(f, "ROPE")
            Assert.Equal("", f.partBox1.Text)
            Assert.Equal("500", Stock(2))
            Answer("3.5m")
            Scan(f, "ROPE")
            Assert.Equal("ROPE 3.5M 2", Line(0))
            Assert.Equal("$7.00", f.GtotLabel.Text)
            Assert.Equal("496.5", Stock(2))
        Finally
            f.Close()
        End Try
    End Sub

    ' The price follows the rate (trade 38.00 for the paint); tax exemption takes the tax out
    ' of it, the tax in the price (GST) or, for a part taxed before its markup, the tax on its
    ' cost; a part with no price asks it, and the ex tax key adds the tax to what is typed.
    <Fact>
    Public Sub PriceFollowsRateExemptionAndAskedPrice()
        Dim f As pointForm = StartWith(Sub()
                                           ' PAINT4L (record 4, cost 25.00) taxed before its markup.
                                           Dim stock As String = File.ReadAllText(Path.Combine("company", "Stock.Pbf"))
                                           File.WriteAllText(Path.Combine("company", "Stock.Pbf"), stock.Remove(3 * 416 + 305, 1).Insert(3 * 416 + 305, "1"))
                                       End Sub)
        Try
            f.TradeCk.Checked = True
            Scan(f, "PAINT4L")
            Assert.Equal("PAINT4L 1 38", Line(0))
            f.RetailCk.Checked = True
            f.taxexempCk.Checked = True
            Scan(f, "NAIL50")
            Assert.Equal("NAIL50 1 11.3636", Line(1))
            Assert.Equal("0", Trim(posBot0.posItem0(1).tax0))
            Scan(f, "PAINT4L")
            Assert.Equal("PAINT4L 1 42.5", Line(2))
            f.taxexempCk.Checked = False
            Till.WhenDialog(Sub(d)
                                Dim u As utilform = CType(d, utilform)
                                u.TextBox.Text = "20"
                                u.ExTaxKey.PerformClick()
                                u.okBut.PerformClick()
                            End Sub)
            Scan(f, "CUT")
            Assert.Equal("CUT 1 22", Line(3))
        Finally
            f.Close()
        End Try
    End Sub

    ' The same part scanned again goes on its line, and the stock follows the line's quantity.
    <Fact>
    Public Sub SamePartAgainAddsToItsLine()
        Dim f As pointForm = Till.Start()
        Try
            Scan(f, "NAIL50")
            Scan(f, "NAIL50")
            Assert.Equal("NAIL50 2 12.5", Line(0))
            Assert.Equal("", f.partBox2.Text)
            Assert.Equal("$25.00", f.GtotLabel.Text)
            Assert.Equal("98", Stock(1))
            Assert.Equal("2 25.00", Sales(1))
        Finally
            f.Close()
        End Try
    End Sub

    ' The kit, built when asked, takes its build items (10 nails, 4 brackets) from stock; a
    ' linked part draws on the linked part's stock.
    <Fact>
    Public Sub KitBuildsFromItsItemsAndLinkedPartUsesLinkedStock()
        Dim f As pointForm = Till.Start()
        Dim said As String = ""
        Try
            Reply(DialogResult.Yes, Sub(t) said = t)
            Scan(f, "KIT1")
            Assert.Contains("Build List", said)
            Assert.Equal("KIT1 1 99", Line(0))
            Assert.Equal("90", Stock(1))
            Assert.Equal("46", Stock(6))
            Assert.Equal("5", Stock(5))
            Scan(f, "HAMMER")
            Assert.Equal("HAMMER 1 24.95", Line(1))
            Assert.Equal("10", Stock(7))
            Assert.Equal("9", Stock(8))
        Finally
            f.Close()
        End Try
    End Sub
    ' A "%" entry of the stock list stands for another part number: scanning it rescans that
    ' number and adds that part.
    <Fact>
    Public Sub PercentEntryAddsThePartItNames()
        Dim f As pointForm = StartWith(Sub() File.AppendAllText(Path.Combine("company", "Stock.Pbf"), (Space(20) & "NAILBOX".PadRight(15) & "%NAIL50").PadRight(416)))
        Try
            Scan(f, "NAILBOX")
            Assert.Equal("NAIL50 1 12.5", Line(0))
            Assert.Equal("99", Stock(1))
        Finally
            f.Close()
        End Try
    End Sub

    ' F3 opens the stock list; a column header sorts it; a find by description lists the
    ' matching parts, refine narrows them, the chosen part's details and picture show, and
    ' selecting it adds it to the sale.
    <Fact>
    Public Sub FindRefineAndSelectAddsThePart()
        Dim f As pointForm = Till.Start()
        Try
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F3))
            Assert.True(f.stockpanel.Visible)
            Assert.Equal(8, f.PartsList.VirtualListSize)
            Raise(f.PartsList, "OnColumnClick", New ColumnClickEventArgs(2))
            Assert.Equal("Claw hammer", Trim(f.PartsList.Items(0).SubItems(2).Text))
            Assert.Equal("Shelf kit", Trim(f.PartsList.Items(7).SubItems(2).Text))
            f.findbox.Text = "hammer"
            Raise(f.findbox, "OnKeyDown", New KeyEventArgs(Keys.Return))
            Assert.Equal(2, f.PartsList.VirtualListSize)
            f.findbox.Text = "handle"
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Add))
            Assert.Equal(1, f.PartsList.VirtualListSize)
            f.findbox.Text = "nails"
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Oemplus))
            Dim wait As DateTime = DateTime.Now.AddSeconds(3)
            Do Until f.stocklabel.Text.Trim() = "100" Or DateTime.Now > wait
                Application.DoEvents()
            Loop
            Assert.Equal("100", f.stocklabel.Text.Trim())
            Assert.EndsWith("nails.png", f.PictureBox2.ImageLocation)
            f.selectBut.PerformClick()
            Assert.Equal("NAIL50 1 12.5", Line(0))
            Assert.True(f.scanPanel.Visible)
        Finally
            f.Close()
        End Try
    End Sub

    ' The stock file button lists the company's stock files; choosing one loads its parts,
    ' stores it as the till's stock file, and sales then move its stock.
    <Fact>
    Public Sub ChoosingAStockFileLoadsAndStoresIt()
        Dim f As pointForm = Till.Start()
        Try
            File.Copy(Path.Combine("company", "Stock.Pbf"), Path.Combine("company", "Tools.Pbf"))
            f.stockfilebut.PerformClick()
            Assert.Equal(New Object() {"Stock.Pbf", "Tools.Pbf"}, f.FileListBox.Items.Cast(Of Object)().ToArray())
            f.FileListBox.SelectedItem = "Tools.Pbf"
            Raise(f.FileListBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.False(f.FileListBox.Visible)
            Assert.Equal("Tools", f.filebox.Text)
            Assert.StartsWith("Tools ", File.ReadAllText(Path.Combine("company", "posSetup1.fil")))
            Scan(f, "NAIL50")
            Assert.Equal("100", Stock(1))
            Assert.Equal("99", Trim(File.ReadAllText(Path.Combine("company", "Tools.Pbf")).Substring(280, 8)))
        Finally
            f.Close()
        End Try
    End Sub

    ' In edit mode (F4) a line's quantity is changed; OK retotals, saves the sale and moves
    ' the stock to match. Deleting the line puts its stock back.
    <Fact>
    Public Sub EditingAQuantityRetotalsAndDeleteRemovesTheLine()
        Dim f As pointForm = Till.Start()
        Try
            Scan(f, "NAIL50")
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F4))
            Assert.True(f.editokBut.Visible)
            f.QtyBox1.Select()
            f.QtyBox1.Text = "3"
            Raise(f.QtyBox1, "OnKeyDown", New KeyEventArgs(Keys.Return))
            f.editokBut.PerformClick()
            Assert.True(f.scanPanel.Visible)
            Assert.Equal("$37.50", f.GtotLabel.Text)
            Assert.Equal("97", Stock(1))
            Assert.Equal("3 37.50", Sales(1))
            Assert.Equal("3", Trim(File.ReadAllText(Path.Combine("company", "Curbot1.pos")).Substring(13, 6)))
            f.listUpBut.PerformClick()
            f.deletebut.PerformClick()
            Assert.Equal("", f.partBox1.Text)
            Assert.Equal("0.00", Trim(PosTop0.total0))
            Assert.Equal("100", Stock(1))
        Finally
            f.Close()
        End Try
    End Sub

    ' A new lower total puts the difference on the sale as a discount line with its share of
    ' the tax; a percent discount on the total does the same; behind a POS change PIN set and
    ' locked, a wrong PIN changes nothing.
    <Fact>
    Public Sub AdjustAndDiscountTotalPutTheDifferenceOnTheSale()
        Dim f As pointForm = Till.Start()
        Try
            Scan(f, "PAINT4L")
            Scan(f, "NAIL50")
            Answer("50")
            f.adjTotBut.PerformClick()
            Assert.Equal("- Discount 1 -7.5", Line(2))
            Assert.Equal("$50.00", f.GtotLabel.Text)
            Assert.Equal("4.55", f.taxtotLabel.Text)
            Answer("10")
            f.discountTotBut.PerformClick()
            Assert.Equal("- Discount 1 -5", Line(3))
            Assert.Equal("$45.00", f.GtotLabel.Text)
            pinSetup0.pinChangePos0 = "1234"
            posCompSetup0.totPinLock0 = "1"
            Till.WhenDialog(Sub(d)
                                CType(d, PasswordForm).pinBox.Text = "9999"
                                CType(d, PasswordForm).okBut.PerformClick()
                            End Sub)
            f.adjTotBut.PerformClick()
            Assert.Equal("$45.00", f.GtotLabel.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ' The adjustment line's tax rate is the sale's: on a line at 15 % tax, a new total keeps
    ' the tax at 15 % of what is left. With all 80 lines in use there is no line for it.
    <Fact>
    Public Sub AdjustmentCarriesTheSalesTaxRate()
        Dim f As pointForm = Till.Start()
        Try
            Scan(f, "NAIL50")
            f.TaxBox1.Select()
            f.TaxBox1.Text = "15"
            Raise(f.TaxBox1, "OnKeyDown", New KeyEventArgs(Keys.Return))
            f.editokBut.PerformClick()
            Assert.Equal("1.63", f.taxtotLabel.Text)
            Answer("10")
            f.adjTotBut.PerformClick()
            Assert.Equal("$10.00", f.GtotLabel.Text)
            Assert.Equal("1.30", f.taxtotLabel.Text)
            For n As Integer = 0 To 79
                posBot0.posItem0(n).partnum0 = "NAIL50"
            Next
            f.botrecnum = 79
            Dim said As String = ""
            Reply(DialogResult.OK, Sub(t) said = t)
            f.adjTotBut.PerformClick()
            Assert.Contains("did not find a blank line", said)
        Finally
            f.Close()
        End Try
    End Sub

    ' The on-screen keys type into the scan box with the live lookup; back, clear and caps
    ' work; the on-screen enter key adds the part.
    <Fact>
    Public Sub OnScreenKeysTypeIntoTheScanBox()
        Dim f As pointForm = Till.Start()
        Try
            f.scanBox.Select()
            For Each k As String In New String() {"N", "A", "I", "L", "5", "0", "5"}
                Press(KeyOf(f, k))
            Next
            Assert.Equal("NAIL505", f.scanBox.Text)
            Assert.Equal("", f.partnumLabel.Text)
            Press(f.backkey)
            Assert.Equal("NAIL50", f.partnumLabel.Text)
            Press(f.ClearKey)
            Assert.Equal("", f.scanBox.Text)
            Press(f.capskey)
            Press(KeyOf(f, "h"))
            Assert.Equal("h", f.scanBox.Text)
            Assert.Equal("HAMMER", f.partnumLabel.Text)
            Press(f.enterKey)
            Assert.Equal("HAMMER 1 24.95", Line(0))
        Finally
            f.Close()
        End Try
    End Sub

    Private Shared Function KeyOf(ByVal parent As Control, ByVal text As String) As Control
        For Each c As Control In parent.Controls
            If TypeOf c Is Label AndAlso c.Text = text AndAlso c.Name.StartsWith("key", StringComparison.OrdinalIgnoreCase) OrElse c.Name.StartsWith("Nkey") AndAlso c.Text = text Then Return c
            Dim found As Control = KeyOf(c, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' Abort, confirmed, puts the stock and sales of every line back and clears the sale.
    <Fact>
    Public Sub AbortPutsTheStockBack()
        Dim f As pointForm = Till.Start()
        Try
            Scan(f, "NAIL50")
            Scan(f, "HAMMER")
            Assert.Equal("9", Stock(8))
            Reply(DialogResult.Yes)
            f.AbortBut.PerformClick()
            Assert.Equal("100", Stock(1))
            Assert.Equal("10", Stock(8))
            Assert.Equal("0 0.00", Sales(1))
            Assert.Equal("", f.partBox1.Text)
            Assert.DoesNotContain("NAIL50", File.ReadAllText(Path.Combine("company", "Curbot1.pos")))
        Finally
            f.Close()
        End Try
    End Sub
End Class
