' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class PartnerKey
    Inherits System.Windows.Forms.Form
End Class
