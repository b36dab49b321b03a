''' <summary>
''' The on-screen keys that loadkeys shows under a form (its Owner): each key types into the box
''' that has focus on that form; Caps switches the letters, Back deletes, Close hides the keys.
''' </summary>
Public Class keysform
    Inherits System.Windows.Forms.Form

    Friend WithEvents capsKey As New Button
    Friend WithEvents backKey As New Button
    Friend WithEvents spaceKey As New Button
    Friend WithEvents closeKey As New Button

    Public Sub New()
        Dim rows() As String = {"1234567890", "qwertyuiop", "asdfghjkl@", "zxcvbnm.-_"}
        Text = "Keys"
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.Manual
        ShowInTaskbar = False
        ClientSize = New Size(10 * 48 + 8, 5 * 44 + 8)
        For r As Integer = 0 To 3
            For c As Integer = 0 To 9
                Dim key As New Button
                key.SetBounds(4 + c * 48, 4 + r * 44, 46, 42)
                key.Text = Mid(rows(r), c + 1, 1)
                key.TabStop = False
                AddHandler key.Click, AddressOf key_Click
                Controls.Add(key)
            Next
        Next
        capsKey.SetBounds(4, 180, 94, 42) : capsKey.Text = "Caps"
        spaceKey.SetBounds(100, 180, 190, 42) : spaceKey.Text = "Space"
        backKey.SetBounds(292, 180, 94, 42) : backKey.Text = "Back"
        closeKey.SetBounds(388, 180, 94, 42) : closeKey.Text = "Close"
        For Each b As Button In New Button() {capsKey, spaceKey, backKey, closeKey}
            b.TabStop = False
            Controls.Add(b)
        Next
    End Sub

    ' The box on the owner form that the keys type into, or Nothing.
    Private Function box() As TextBoxBase
        If Owner Is Nothing Then Return Nothing
        Return TryCast(Owner.ActiveControl, TextBoxBase)
    End Function

    Private Sub key_Click(ByVal sender As Object, ByVal e As EventArgs)
        If box() Is Nothing Then Beep() : Exit Sub
        box().SelectedText = sender.Text
    End Sub

    Private Sub spaceKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles spaceKey.Click
        If box() Is Nothing Then Beep() : Exit Sub
        box().SelectedText = " "
    End Sub

    Private Sub backKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles backKey.Click
        Dim b As TextBoxBase = box()
        If b Is Nothing Then Beep() : Exit Sub
        ' With nothing selected, the character before the caret goes.
        If b.SelectionLength = 0 And b.SelectionStart > 0 Then b.Select(b.SelectionStart - 1, 1)
        b.SelectedText = ""
    End Sub

    Private Sub capsKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles capsKey.Click
        For Each c As Control In Controls
            If c.Text.Length = 1 Then
                If c.Text = LCase(c.Text) Then c.Text = UCase(c.Text) Else c.Text = LCase(c.Text)
            End If
        Next
    End Sub

    Private Sub closeKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles closeKey.Click
        Hide()
    End Sub
End Class
