' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class listarpropietarios
    Inherits System.Windows.Forms.Form
    Friend WithEvents chkopcion As New CheckBox
End Class
