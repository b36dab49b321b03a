Public Class listForm
    Inherits System.Windows.Forms.Form
    Public Sub printtype(ByVal n As Integer)
    End Sub
End Class
