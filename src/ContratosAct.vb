' Holds per-instance state for a Windows Forms form: integer fields, a text buffer and a
' Prod_listados instance.
Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContratosAct
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' All seven integers start at zero when the form is created.
    ''' </summary>
    Dim toacc, slrow, SinResultados1, Selinicio, Selfin, Seldonde, Selmax As Integer
    ''' <summary>
    ''' One buffer per form instance, reused rather than recreated.
    ''' </summary>
    Dim solipata As New StringBuilder
    Dim amores As New Prod_listados
End Class
