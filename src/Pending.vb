' Placeholders so that the till builds while their issues are worked on; each moves to its
' place and gets its behaviour, and this file goes when it is empty.

' ---- selling issue
Partial Public Class pointForm
    Sub scanBoxpartfind()
    End Sub
    Sub ScanOkSame()
    End Sub
    Sub reScan()
    End Sub
End Class
Public Module PendingSelling
    Public Sub AdjustStockAndSales(ByVal a As Integer, ByRef line As PosLine, ByVal b As String, ByVal m As Integer, ByVal y As Integer, ByVal back As Integer)
    End Sub
    Public Sub getstring(ByVal s As String)
    End Sub
    Public Function GetTaxF(ByVal cost As Decimal, ByVal sell As Decimal, ByVal tax As Decimal, ByVal before As String) As Decimal
    End Function
    Public Sub Buildmore(ByVal q As Decimal)
    End Sub
End Module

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
