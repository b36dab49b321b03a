Partial Class pointForm
    Inherits System.Windows.Forms.Form

End Class
