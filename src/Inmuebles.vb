' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class Inmuebles
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblaccion As New Label
    Friend WithEvents txtidprop As New TextBox
    Friend WithEvents txtrifprop As New TextBox
    Friend WithEvents txtnombreprop As New TextBox
    Friend Function FindInmuebles(ByVal idinm As Integer) As Boolean
        Return False
    End Function
End Class
