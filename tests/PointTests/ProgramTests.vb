<Collection("till")>
Public Class ProgramTests
    ' The memo, menu, invoice, stock, order and ledger buttons start the suite's programs
    ' from the till's folder (the stand-ins record it); help (F1) opens the screen's page through
    ' the desktop, which can't open it here and says so.
    <Fact>
    Public Sub ProgramButtonsStartTheSuiteAndHelpOpensItsPage()
        Dim f As pointForm = Till.Start()
        Dim help As String = ""
        Try
            For Each exe As String In Directory.GetFiles(Path.Combine(Till.SampleData, "..", "stubs"), "*.exe")
                File.Copy(exe, Path.GetFileName(exe))
            Next
            For Each b As Button In New Button() {f.memobut, f.menuBut, f.invbut, f.pricebut, f.ordbut, f.abkbut}
                b.PerformClick()
            Next
            Dim until As Date = Now.AddSeconds(10)
            Do Until (File.Exists("started.log") AndAlso File.ReadAllLines("started.log").Length = 6) Or Now > until
                Threading.Thread.Sleep(50)
            Loop
            Dim started = File.ReadAllLines("started.log").Select(Function(l) l.Split(" "c)(0)).OrderBy(Function(n) n)
            Assert.Equal(New String() {"invoice.exe", "ledger.exe", "memoMail.exe", "menu.exe", "order.exe", "stock.exe"}, started)
            Till.WhenDialog(Sub(box)
                                help = Till.MessageText(box)
                                box.Close()
                            End Sub)
            f.helpBut.PerformClick()
            Assert.Contains(Path.Combine(Directory.GetCurrentDirectory(), "help", "posmenu.htm") & " could not be opened", help)
            Assert.True(File.Exists(Path.Combine("help", "posmenu.htm")))
        Finally
            f.Close()
        End Try
    End Sub

    ' Exit offers to abort the open sale (No keeps the till), then saves the emptied sale and
    ' ends the program. Exit ends the process, so the till runs as its own program here, started
    ' as README starts it, on a display of its own, clicked with xdotool.
    <Fact>
    Public Sub ExitOffersToAbortThenSavesTheSaleAndEnds()
        Dim dir As String = Till.NewCompany()
        Till.SaleOnFile(1)
        Dim script As String = String.Join(vbLf, New String() {
            "export FONTCONFIG_FILE='" & Path.Combine(Path.GetDirectoryName(Till.SampleData), "mono-fonts.conf") & "'",
            "timeout 40 mono '" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Point.exe") & "' & point=$!",
            "find() { timeout 20 xdotool search --sync --onlyvisible --name ""$1"" | head -1; }",
            "click() { xdotool mousemove --window $(find ""$1"") 5 5 click 1; sleep 1; }",
            "xdotool windowfocus $(find '^Found Invoice$') key Return",
            "click '^    X$'; click '^No$'",
            "kill -0 $point && echo open $(grep -c NAIL50 company/Curbot1.pos)",
            "click '^    X$'; click '^Yes$'",
            "wait $point; echo ended $?"})
        Dim run As Process = Process.Start(New ProcessStartInfo("xvfb-run", "-a -s ""-screen 0 1280x1024x24"" bash -c """ & script.Replace("""", "\""") & """") With {.WorkingDirectory = dir, .UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = run.StandardOutput.ReadToEnd()
        run.WaitForExit()
        Assert.Contains("open 1", output)
        Assert.Contains("ended 0", output)
        Assert.DoesNotContain("NAIL50", File.ReadAllText(Path.Combine(dir, "company", "Curbot1.pos")))
    End Sub

    ' The screens from other versions: contactform's key pad (loadkeys) types into its box.
    <Fact>
    Public Sub ContactFormKeyPadTypesIntoTheBoxWithFocus()
        Dim f As pointForm = Till.Start()
        Dim c As New contactform()
        Try
            ReDim contactaray0.cLine0(4)
            c.Show()
            c.positionBox.Select()
            c.Button1.PerformClick()
            Dim pad As keysform = Global.Point.My.MyProject.Forms.keysform
            Dim key = Function(t As String) pad.Controls.OfType(Of Button)().First(Function(b) b.Text = t)
            key("Caps").PerformClick()
            key("B").PerformClick()
            key("Caps").PerformClick()
            key("o").PerformClick()
            key("x").PerformClick()
            key("Back").PerformClick()
            key("b").PerformClick()
            Assert.Equal("Bob", c.positionBox.Text)
            pad.Close()
        Finally
            c.Close()
            f.Close()
        End Try
    End Sub

    ' The screens from other versions: the signature form opens on the first screen when the
    ' setup names none, and a table row may hold a cell with no value.
    <Fact>
    Public Sub SignatureFormOpensWithNoScreenSetAndTablesTakeEmptyCells()
        Dim f As pointForm = Till.Start()
        Dim pen As New penform()
        Try
            posCompSetup0.ScrNo0 = " "
            pen.Show()
            Assert.Equal(Math.Min(Screen.AllScreens(0).WorkingArea.Width, 1024), pen.Width)
            Dim page As New HTMLProducer.HTMLMake()
            page.StartTable()
            page.TableAddRow("Nails", Nothing)
            page.EndTable()
            Assert.Contains(">Nails &nbsp;</font></td>", page.HTML)
            Assert.EndsWith("> &nbsp;</font></td></tr></table></body></html>", page.HTML)
        Finally
            pen.Close()
            f.Close()
        End Try
    End Sub
End Class
