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

' ---- payment issue
Public Module PendingPayment
    Public Sub saveInvoice(ByVal prefix As String, ByVal num As Integer)
    End Sub
    Public Sub cleanInvTop(ByRef top As InvTop)
    End Sub
    Public Sub loadPosToInvoicingREC(ByRef top As PosTopRec, ByRef bot As PosBot)
    End Sub
    Public Sub loadPosInvNo(ByVal name As String, ByRef n As Integer, ByVal ln As Integer)
    End Sub
    Public Sub loadInvoice(ByVal prefix As String, ByVal num As Integer)
    End Sub
End Module
