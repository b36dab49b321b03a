Option Strict Off
Option Explicit On

Partial Module rwmod

    ''' <summary>
    ''' Starts a program of the suite (menu.exe, invoice.exe, ...). They sit in the till's folder,
    ''' the folder it starts in, and start there.
    ''' </summary>
    Public Sub loadprogram(ByVal name As String)
        Try
            Process.Start(CurDir() & IO.Path.DirectorySeparatorChar & name)
        Catch ex As Exception
            MsgBox(name & " could not be started " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a file or folder, named with its path, through the desktop (a page in the browser, a
    ''' folder in the file manager).
    ''' </summary>
    Public Sub loadprogramNoDir(ByVal name As String)
        Try
            Process.Start(name)
        Catch ex As Exception
            MsgBox(name & " could not be opened " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a screen's help page; the pages are in the help folder of the till's folder.
    ''' </summary>
    Public Sub loadhelp(ByVal name As String)
        loadprogramNoDir(CurDir() & IO.Path.DirectorySeparatorChar & "help" & IO.Path.DirectorySeparatorChar & name)
    End Sub

    ''' <summary>
    ''' Dials number on the modem at port COM1, COM2... (port is its number) for a voice call: the
    ''' modem dials, the user lifts the handset and presses OK, and the modem hangs up.
    ''' </summary>
    Public Sub DialComPort(ByVal port As String, ByVal baud As String, ByVal number As String)
        Dim modem As IO.Ports.SerialPort = Nothing
        Try
            modem = New IO.Ports.SerialPort("COM" & Val(port), Val(baud))
            modem.Open()
            modem.Write("ATDT" & Trim(number) & vbCr)
            MsgBox("Dialling " & Trim(number) & Chr(13) & "Lift the handset and press OK", MsgBoxStyle.Information, "Dial")
            modem.Write("ATH" & vbCr)
            modem.Close()
        Catch ex As Exception
            If modem IsNot Nothing Then modem.Close()
            MsgBox("COM" & Val(port) & " could not dial " & Trim(number) & " " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the on-screen keys under form f; they type into the box that has focus on f. n picks
    ''' the keys: the callers ask for 0, letters and numbers, the only set there is.
    ''' </summary>
    Public Sub loadkeys(ByVal f As Form, ByVal n As Integer)
        keysform.Owner = f
        keysform.Left = f.Left
        keysform.Top = Math.Min(f.Top + f.Height, Screen.PrimaryScreen.WorkingArea.Bottom - keysform.Height)
        keysform.Show()
    End Sub

End Module
