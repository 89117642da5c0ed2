' Sends one email per row of Recibos.DbRecibos, showing progress on this form. The timer is
' enabled only once the form is shown, so the window paints before the blocking loop starts on its
' first tick. lanza walks each row index, calls Recibos.SendMailAll, counts successes, and finally
' reports the totals and closes the form.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Public Class SendAll
    Private Sub SendAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label13.Text = "Preparando Envio de varios Correos"
    End Sub

    Private Sub SendAll_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Timer1.Enabled = True
    End Sub

    Private Sub lanza()
        ' The timer is disabled first so it cannot call lanza a second time, for instance while
        ' the closing MsgBox processes window messages.
        Timer1.Enabled = False
        Pb1.Maximum = Recibos.DbRecibos.Rows.Count
        Pb1.Value = 0
        Dim cuenta As Integer, conta As Integer
        For cuenta = 0 To Recibos.DbRecibos.Rows.Count - 1
            If Recibos.SendMailAll(cuenta) Then
                conta += 1
                Label13.Text = "Enviado " & conta & " de " & Recibos.DbRecibos.Rows.Count
            End If
            ' The bar advances for every row whether or not it was sent, so with 5 rows and 3 sent
            ' it ends full while the label reads "Enviado 3 de 5".
            Pb1.Value = cuenta + 1
            Me.Refresh()
        Next
        Me.Refresh()
        MsgBox("¡Enviados " & conta & " Correos de " & Recibos.DbRecibos.Rows.Count, vbInformation, "Envio de correo en Grupos")
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lanza()
    End Sub
End Class
