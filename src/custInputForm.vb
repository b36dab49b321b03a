''' <summary>
''' A Windows form that holds one C1Spell component as a field.
''' </summary>
Public Class custInputForm
    Inherits System.Windows.Forms.Form
    Friend C1Spell1 As New C1.Win.C1Spell.C1Spell
End Class
