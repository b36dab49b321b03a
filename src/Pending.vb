' Placeholders so that the till builds while their issues are worked on; each moves to its
' place and gets its behaviour, and this file goes when it is empty.

' ---- archives, setup, devices and other programs issue
Public Module PendingDevices
    Public Sub loadprogram(ByVal name As String)
    End Sub
    Public Sub loadprogramNoDir(ByVal name As String)
    End Sub
    Public Sub loadhelp(ByVal name As String)
    End Sub
    Public Sub loadkeys(ByVal f As Form, ByVal n As Integer)
    End Sub
    Public Sub DialComPort(ByVal port As String, ByVal baud As String, ByVal number As String)
    End Sub
End Module
