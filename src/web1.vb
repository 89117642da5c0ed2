' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class web1
    Inherits System.Windows.Forms.Form
    Friend WithEvents wbro1 As New WebBrowser
    Friend WithEvents ToolStrip1 As New ToolStrip
    Friend WithEvents tlt1 As New ToolStripTextBox
End Class
