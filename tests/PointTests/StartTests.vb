<Collection("till")>
Public Class StartTests
    ' The till starts on the sample company with its till number, company, staff, hot keys
    ' and stock list, the scan box ready.
    <Fact>
    Public Sub StartShowsTheTillOnTheSampleCompany()
        Dim f As pointForm = Till.Start()
        Try
            Assert.Contains("Sample Hardware", f.Text)
            Assert.Equal("Till 1", f.TillNumlabel.Text)
            Assert.Equal("** Cash Sale **", f.CustNameLabel.Text)
            Assert.Equal("01 - Anne Archer", Trim(f.salesCombo.Items(0)))
            Assert.Equal("Anne Archer", f.StaffLabel.Text)
            Assert.Equal("Nails", f.b1.Text)
            Assert.Equal("Main", f.m1.Text)
            Assert.Equal(8, partarayENDI)
            Assert.Equal("NAIL50", Trim(part0(1).partnum0))
            Assert.True(f.scanBox.Focused Or f.ActiveControl Is f.scanBox)
            Assert.True(File.Exists("pup.fil"))
            Assert.True(File.Exists(Path.Combine("company", "Curbot1.pos")))
        Finally
            f.Close()
        End Try
    End Sub

    ' A sale left unfinished is reloaded at the next start, with its notice.
    <Fact>
    Public Sub StartReloadsAnUnfinishedSale()
        Till.NewCompany()
        Dim notice As String = ""
        Till.SaleOnFile(1)
        Till.WhenDialog(Sub(box)
                            notice = Till.MessageText(box)
                            box.Close()
                        End Sub)
        Dim f As New pointForm()
        f.Show()
        Application.DoEvents()
        Try
            Assert.Contains("already started invoice", notice)
            Assert.Equal("NAIL50", Trim(f.partBox1.Text))
        Finally
            f.Close()
        End Try
    End Sub
End Class
