<Collection("till")>
Public Class SetupTests
    ' A mouse click on a control (a tick box ticks, then its Click runs) or a key on the till.
    Private Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub
    Private Sub Press(ByVal f As Form, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {New KeyEventArgs(key)})
    End Sub

    ' Setup (F8) shows the day's cash less cash out; hide lay-by and quick cash ticked there
    ' are stored, hide the payment form's lay-by button (F9) and are there again after a restart.
    <Fact>
    Public Sub SetupShowsTheDaysCashAndKeepsAndAppliesItsSettings()
        Dim f As pointForm = Till.Start()
        Dim forms = Global.Point.My.MyProject.Forms
        Dim cash As String = ""
        Try
            PosTop0.cash0 = "30" : PosTop0.cashout0 = "10" : saveDayTake("T")
            PosTop0.cash0 = "25" : PosTop0.cashout0 = "0" : saveDayTake("T")
            cleanpostop()
            Till.WhenDialog(Sub(d)
                                Dim s As setupform = CType(d, setupform)
                                cash = s.TextBox15.Text
                                Click(s.laybyCk)
                                Click(s.qcashCk)
                                s.doneBut.PerformClick()
                            End Sub)
            Press(f, Keys.F8)
            Assert.Equal("45.00", cash)
            f.scanBox.Text = "NAIL50"
            f.ScanOkBut.PerformClick()
            Dim layby As Boolean = True
            Till.WhenDialog(Sub(d)
                                Dim u As utilform = CType(d, utilform)
                                layby = u.layByBut.Visible
                                Assert.Equal(u.layByBut.Location, u.exitPay.Location)
                                u.exitPay.PerformClick()
                            End Sub)
            Press(f, Keys.F9)
            Assert.False(layby)
        Finally
            f.Close()
        End Try
        posCompSetup0 = New PosCompSetupRec
        forms.setupform.laybyCk.Checked = False
        forms.setupform.qcashCk.Checked = False
        Dim g As New pointForm()
        g.Show()
        Application.DoEvents()
        Try
            Assert.Equal("1", posCompSetup0.hidelayby0)
            Assert.True(forms.setupform.laybyCk.Checked)
            Assert.True(forms.setupform.qcashCk.Checked)
        Finally
            g.Close()
        End Try
    End Sub

    ' The drawer (F2) and the pole display (a part's price, the total after a change) go
    ' to the port the setup names; with no serial device here each says that it failed, the pole
    ' only once.
    <Fact>
    Public Sub DrawerAndPoleSayWhenTheirPortFails()
        Dim f As pointForm = Till.Start()
        Dim drawer As String = "", pole As String = ""
        Dim poles As Integer = 0
        Try
            Till.WhenDialog(Sub(box)
                                drawer = Till.MessageText(box)
                                box.Close()
                            End Sub)
            Press(f, Keys.F2)
            Assert.Contains("Cash drawer on COM1 could not be opened", drawer)
            ' While the pole is on, every till's pole timer writes to it (earlier tests' tills
            ' too), so each message it gives is answered until the pole is off again.
            Dim answer As EventHandler = Sub(s, e)
                                             For n As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                                                 Dim box As Form = Application.OpenForms(n)
                                                 If box.Modal AndAlso box.Visible Then
                                                     pole = Till.MessageText(box)
                                                     poles += 1
                                                     box.Close()
                                                     Exit Sub
                                                 End If
                                             Next
                                         End Sub
            AddHandler Application.Idle, answer
            posCompSetup0.poleOn0 = "1" : posCompSetup0.itemsOnPole0 = "1"
            Try
                ' A part scanned (EACH), then the pole timer's tick (TOTAL): the failure is told once.
                f.scanBox.Text = "NAIL50"
                f.ScanOkBut.PerformClick()
                f.GetType().GetMethod("TimerPole_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f.TimerPole, EventArgs.Empty})
            Finally
                posCompSetup0.poleOn0 = "0"
                RemoveHandler Application.Idle, answer
            End Try
            Assert.Contains("Pole display on COM1 could not be written", pole)
            Assert.Equal(1, poles)
        Finally
            f.Close()
        End Try
    End Sub
End Class
