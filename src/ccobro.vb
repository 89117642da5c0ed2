' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class ccobro
    Inherits System.Windows.Forms.Form
    Friend WithEvents date1 As New DateTimePicker
End Class
