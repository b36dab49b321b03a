<Collection("till")>
Public Class ArchiveTests
    ' A paid sale archived as payment archives it: PosTop0 and posBot0 filled, saveArchive, then
    ' the till's sale emptied again. Twice puts the part on a third line too (Don't Collate).
    Private Sub PaidSale(ByVal f As pointForm, ByVal inv As String, ByVal staff As Integer, ByVal part As String, ByVal qty As Integer, ByVal sell As Decimal, ByVal cash As Decimal, ByVal eftpos As Decimal, Optional ByVal twice As Boolean = False)
        cleanpostop()
        For n As Integer = 0 To 79
            cleanposbot(posBot0.posItem0(n))
        Next
        posBot0.posItem0(0).partnum0 = part
        posBot0.posItem0(0).partname0 = part & " item"
        posBot0.posItem0(0).Qty0 = qty.ToString
        posBot0.posItem0(0).Sell0 = sell.ToString
        If twice Then posBot0.posItem0(2) = posBot0.posItem0(0)
        temptot = qty * sell : tendedtot = temptot : paidamt = temptot
        PosTop0.invoiceNo0 = inv
        PosTop0.Stat0 = "P"
        PosTop0.total0 = temptot.ToString
        PosTop0.cash0 = cash.ToString
        PosTop0.eftpos0 = eftpos.ToString
        f.salesCombo.SelectedIndex = staff
        saveArchive(datemonth0 & "-" & Mid(dateyear0, 3, 2), dateday0)
        cleanpostop()
        loadone("Curbot1.pos", 1, 1, 27, posbotln)
    End Sub

    ' The archive screen needs the till that the program shows (its default form).
    Private Function StartDefault() As pointForm
        Till.NewCompany()
        Dim f As pointForm = Global.Point.My.MyProject.Forms.pointForm
        f.Show()
        Application.DoEvents()
        PaidSale(f, "1", 0, "NAIL50", 2, 12.5D, 25D, 0D)
        PaidSale(f, "2", 1, "PAINT4L", 1, 45D, 0D, 45D)
        Return f
    End Function

    ' After two paid sales the archive button shows both in place of the till, with their
    ' totals and lines; a part finds the sale that sold it; closing shows the till again.
    <Fact>
    Public Sub ArchivesShowTodaysSalesTheirLinesAndAPartAndCloseToTheTill()
        Dim f As pointForm = StartDefault()
        Try
            f.ArchiveBut.PerformClick()
            Dim a As ArcForm = Global.Point.My.MyProject.Forms.ArcForm
            Assert.False(f.Visible)
            Assert.Equal(2, a.salesList.Items.Count)
            Assert.Contains("2 sales   Total 70.00   Paid 70.00   Not paid 0.00", a.totalsLabel.Text)
            Assert.Contains("Cash 25.00   Cheque 0.00   EFTPOS 45.00", a.totalsLabel.Text)
            a.salesList.SelectedIndex = 1
            Assert.Equal(1, a.linesList.Items.Count)
            Assert.Contains("PAINT4L item", a.linesList.Items(0))
            ' A sale with the part on two lines is one sale with it.
            PaidSale(f, "3", 0, "NAIL50", 1, 12.5D, 12.5D, 0D, True)
            a.partBox.Text = "nail50"
            a.partBut.PerformClick()
            Assert.Equal(2, a.salesList.Items.Count)
            Assert.Contains("Total 37.50", a.totalsLabel.Text)
            a.salesList.SelectedIndex = 0
            Assert.Contains("NAIL50 item", a.linesList.Items(0))
            a.closeBut.PerformClick()
            Application.DoEvents()
            Assert.True(f.Visible)
            Assert.DoesNotContain("NAIL50", posBot0.posItem0(1).partnum0)
        Finally
            f.Close()
        End Try
    End Sub

    ' The filters: staff, payment type, find text, account and day each keep only their sales;
    ' the sales list holds the lines of the listed sales with their invoice numbers.
    <Fact>
    Public Sub ArchiveFiltersAndSalesList()
        Dim f As pointForm = StartDefault()
        Try
            f.ArchiveBut.PerformClick()
            Dim a As ArcForm = Global.Point.My.MyProject.Forms.ArcForm
            a.staffCombo.SelectedIndex = 2
            a.listBut.PerformClick()
            Assert.Equal(1, a.salesList.Items.Count)
            Assert.Contains("Total 45.00", a.totalsLabel.Text)
            a.staffCombo.SelectedIndex = 0
            a.payCombo.SelectedIndex = 8
            a.listBut.PerformClick()
            Assert.Equal(1, a.salesList.Items.Count)
            Assert.Contains("Cash 25.00   Cheque 0.00   EFTPOS 0.00", a.totalsLabel.Text)
            a.payCombo.SelectedIndex = 0
            a.findBox.Text = "2"
            a.listBut.PerformClick()
            Assert.Equal(1, a.salesList.Items.Count)
            a.findBox.Text = ""
            a.actBox.Text = "2"
            a.listBut.PerformClick()
            Assert.Equal(0, a.salesList.Items.Count)
            a.actBox.Text = ""
            a.dateBox.Value = a.dateBox.Value.AddDays(If(a.dateBox.Value.Day = 1, 1, -1))
            a.listBut.PerformClick()
            Assert.Equal(0, a.salesList.Items.Count)
            a.monthCk.Checked = True
            a.listBut.PerformClick()
            Assert.Equal(2, a.salesList.Items.Count)
            a.salesListBut.PerformClick()
            Assert.Equal(2, a.linesList.Items.Count)
            Assert.StartsWith("2        ", a.linesList.Items(1))
            a.Close()
        Finally
            f.Close()
        End Try
    End Sub
End Class
