Public Class ArcForm
    Inherits System.Windows.Forms.Form
    Friend WithEvents LoadingLabel As New Label
End Class
