Public Class HotKeyEditForm
    Inherits System.Windows.Forms.Form
    Public hotindex As Integer
End Class
