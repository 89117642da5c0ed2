' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class ConfRut
    Inherits System.Windows.Forms.Form
    Friend WithEvents btnexit As New Button
End Class
