' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class enviarcorreo
    Inherits System.Windows.Forms.Form
    Friend WithEvents txtrecip As New TextBox
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents TextBox2 As New TextBox
    Friend WithEvents TextBox3 As New TextBox
End Class
