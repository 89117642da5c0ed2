' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class avanced
    Inherits System.Windows.Forms.Form
    Friend WithEvents Timer1 As New Timer
End Class
