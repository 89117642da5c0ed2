Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContratosAct
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim at class level makes these private fields of each form instance. Each starts at 0 and
    ''' keeps its value between event handlers, so a handler sees whatever the last one left.
    ''' </summary>
    Dim toacc, slrow, SinResultados1, Selinicio, Selfin, Seldonde, Selmax As Integer
    ''' <summary>
    ''' There is no New here, so this stays Nothing until some code assigns it. Calling a member on
    ''' it before then throws a NullReferenceException.
    ''' </summary>
    Dim solipata As StringBuilder
    ''' <summary>
    ''' This is also Nothing until assigned, and the same rule applies before any member is used.
    ''' </summary>
    Dim amores As Prod_listados
End Class
