' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class ReportesAll
    Inherits System.Windows.Forms.Form
    Friend WithEvents db1 As New DataGridView
    Friend WithEvents lb1 As New Label
    Friend WithEvents lb2 As New Label
    Friend WithEvents lb3 As New Label
    Friend WithEvents lb4 As New Label
    Friend WithEvents lb5 As New Label
    Friend WithEvents lb6 As New Label
    Friend WithEvents lb7 As New Label
    Friend WithEvents lbe1 As New Label
    Friend WithEvents lbe2 As New Label
    Friend WithEvents lbe3 As New Label
    Friend WithEvents lbe4 As New Label
    Friend WithEvents lbe5 As New Label
    Friend WithEvents lbe6 As New Label
    Friend WithEvents lbe7 As New Label
    Friend WithEvents lbfin As New Label
    Friend WithEvents lbefin As New Label
End Class
