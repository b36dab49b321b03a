' Captures a handwritten signature for the current invoice and stores it as a GIF in a subfolder
' named by the first four characters of crdate0. When the form is shown it checks whether that
' invoice's GIF already exists and records the result in the save button's text. Pressing on the
' sign panel deletes any existing file and starts a stroke, mouse moves draw line segments
' straight onto the panel, and mouse up ends the stroke. Saving copies the panel's on-screen
' pixels into a bitmap with BitBlt, scales it and writes the file, or just closes the form if
' nothing new was drawn.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.ComponentModel
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports System.IO
Imports System.Drawing.Printing


Partial Public Class penform
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Set to 1 only by a press on the sign panel and reset to 0 each time the form is shown;
    ''' saveBut_Click writes a file only when it is 1.
    ''' </summary>
    Dim Tagnewmade As Integer
    ''' <summary>
    ''' start is 1 while a stroke is in progress; x2 and y2 hold the previous point so each mouse
    ''' move draws one segment from it.
    ''' </summary>
    Dim start, x2, y2 As Integer
    Dim topath As String = ""

    ' API is used
    Private Declare Auto Function BitBlt Lib "gdi32.dll" Alias "BitBlt" (ByVal hdcDest As Integer, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As Integer, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    ''' <summary>
    ''' Raster operation that copies source pixels to the destination unchanged.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Invoices - " & bizName

        ' ScrNo0 is a 1-based screen number; 0 or a blank value stands for the first screen.
        Me.Width = System.Windows.Forms.Screen.AllScreens(Math.Max(CInt(Val(posCompSetup0.ScrNo0)), 1) - 1).WorkingArea.Width
        ' Keeps the full working-area width before the form is capped at 1024, so the centring
        ' offset works: a 1920-wide area gives a left offset of (1920 - 1024) / 2 = 448.
        Dim areaWidth As Integer
        areaWidth = Me.Width
        If Me.Width > 1024 Then Me.Width = 1024

        Me.Left = System.Windows.Forms.Screen.AllScreens(Math.Max(CInt(Val(posCompSetup0.ScrNo0)), 1) - 1).WorkingArea.Left + (areaWidth - Me.Width) / 2
        ' Sets Top so the form's bottom edge sits 20 pixels above the working-area height.
        Me.Top = System.Windows.Forms.Screen.AllScreens(Math.Max(CInt(Val(posCompSetup0.ScrNo0)), 1) - 1).WorkingArea.Height - (Me.Height + 20)
    End Sub

    Private Sub penform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then

            topath = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & IO.Path.DirectorySeparatorChar
            ' The button text doubles as state: signPanel_MouseDown deletes the old file only when
            ' the text is exactly "Keep Last Done".
            If File.Exists(topath & Pre & Format(InvNumber, "0000") & ".gif") = True Then
                HPPanel.BackgroundImage = Nothing
                saveBut.Text = "Keep Last Done"
            Else
                ' No saved signature, so a placeholder image covers the panel.
                HPPanel.BackgroundImage = LabelPHold.Image
                saveBut.Text = "Not Done "
            End If


            Me.TopMost = True
            HPPanel.Visible = True
            Tagnewmade = 0
            start = 0

        End If
    End Sub

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown

    End Sub

    Private Sub signPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles signPanel.MouseDown
        HPPanel.Visible = False
        signPanel.BackColor = Color.White
        Tagnewmade = 1
        On Error GoTo deleteErr
        ' If the delete fails, control jumps past setting start, so no stroke begins and the next
        ' press tries the delete again.
        If saveBut.Text = "Keep Last Done" Then File.Delete(topath & Pre & Format(InvNumber, "0000") & ".gif")
        saveBut.Text = "Ok Done"
        x2 = e.X
        y2 = e.Y
        start = 1
        Exit Sub
deleteErr:
        MsgBox("File is open and can not be replaced")
    End Sub

    Private Sub MoveCursor()
        ' Set the Current cursor and set its clipping rectangle
        ' to the sign panel.
        Me.Cursor = New Cursor(Cursor.Current.Handle)
        Cursor.Clip = New Rectangle(Me.signPanel.Location, Me.signPanel.Size)
    End Sub

    Private Sub signPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles signPanel.MouseMove
        If start = 1 Then

            HPPanel.BackgroundImage = Nothing
            HPPanel.Visible = False
            Dim canvas As Graphics
            Dim p As New Pen(Color.Black, 3)
            canvas = signPanel.CreateGraphics
            ' Lines drawn through CreateGraphics are not kept by the panel; a repaint erases them,
            ' and saving captures only what is on screen at that moment.
            canvas.DrawLine(p, e.X, e.Y, x2, y2)
            x2 = e.X
            y2 = e.Y
            p.Dispose()
            canvas.Dispose()
        End If
    End Sub

    Private Sub signPanel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles signPanel.MouseUp
        start = 0
    End Sub

    Private Sub clearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearBut.Click
        HPPanel.Visible = False
        HPPanel.BackgroundImage = Nothing
        Dim canvas As Graphics
        On Error GoTo deleteErr
        ' Clearing also removes the saved file, but Tagnewmade is left as it was.
        If File.Exists(topath & Pre & Format(InvNumber, "0000") & ".gif") Then File.Delete(topath & Pre & Format(InvNumber, "0000") & ".gif")
        canvas = signPanel.CreateGraphics
        canvas.Clear(Color.White)
        canvas.Dispose()
        Exit Sub
deleteErr:
        MsgBox("file is open and can not be replaced")

    End Sub

    Private Sub saveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveBut.Click
        ' A failed save is reported and the form stays open.
        On Error GoTo saveErr
        HPPanel.BackgroundImage = Nothing
        ' Nothing drawn since the form was shown, so any existing file is kept untouched.
        If Tagnewmade = 0 Then
            Me.Close()
            Beep()
            Exit Sub
        End If

        HPPanel.Visible = False
        With signPanel
            Dim scene As Graphics = signPanel.CreateGraphics()
            Dim surface As New Bitmap(signPanel.ClientSize.Width, signPanel.ClientSize.Height, scene)

            Dim flatSurface As Graphics = Graphics.FromImage(surface)
            'call getDC method and cast it as integer
            Dim surfaceHDC As IntPtr = flatSurface.GetHdc()
            Dim sceneHDC As IntPtr = scene.GetHdc()

            ' Errors in the pixel copy are ignored so both device contexts are still released and
            ' disposed before normal error handling returns.
            On Error Resume Next
            BitBlt(CInt(surfaceHDC), 0, 0, signPanel.ClientSize.Width, signPanel.ClientSize.Height, CInt(sceneHDC), 0, 0, SRCCOPY)
            scene.ReleaseHdc(sceneHDC)
            flatSurface.ReleaseHdc(surfaceHDC)
            scene.Dispose()
            flatSurface.Dispose()
            On Error GoTo saveErr
            topath = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & IO.Path.DirectorySeparatorChar
            If Not Directory.Exists(topath) Then
                Directory.CreateDirectory(topath)
            End If
            signPanel.Refresh()

            ' Scaled to a fixed 600 by 150 whatever the panel's size or aspect ratio.
            Dim resizedImage As New Bitmap(surface, 600, 150)
            surface.Dispose()
            resizedImage.Save(topath & Pre & Format(InvNumber, "0000") & ".gif", System.Drawing.Imaging.ImageFormat.Gif)
            resizedImage.Dispose()
        End With

        Me.Close()
        Exit Sub
saveErr:
        ' On failure the form stays open, so the user can retry.
        MsgBox("The signature could not be saved " & Err.Description)
    End Sub

    Private Sub HPPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HPPanel.MouseDown


    End Sub

    Private Sub HPPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HPPanel.MouseEnter
        ' Hides the placeholder as soon as the pointer enters it, exposing the sign panel beneath.
        HPPanel.Visible = False

    End Sub
End Class
