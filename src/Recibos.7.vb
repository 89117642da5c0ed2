' Emails condominium receipts taken from the rows of the DbRecibos grid, and loads a fund's
' settings into the amount and detail fields. Both send paths follow the same steps: look up the
' owner's email from column 3, call AddData with columns 4, 3 and 5 (which must leave dbpersonal
' filled), write a PDF into RutaLocal's Docs_Send folder named after column 0, then send it. The
' interactive path fills the enviarcorreo dialog for the user, while SendMailAll sends at once
' through Correo and returns a success flag. Database lookups share CoN, MyCommand, MyAdapter and
' MyData, and each closes the connection with CN_Close on both the success and the error paths.
Imports System.IO
Imports MySql.Data

Partial Public Class Recibos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the selected row slrow1 interactively. It only acts on a period whose lblstatus reads
    ''' "Cerrado" and on a row whose column 4 value is nonzero.
    ''' </summary>
    Private Sub tlsend1_Click(sender As Object, e As EventArgs) Handles tlsend1.Click
        'Enviar por Correo
        If lblstatus.Text <> "Cerrado" Then Exit Sub
        If DbRecibos.RowCount = 0 Then Exit Sub
        If Val(DbRecibos.Item(4, slrow1).Value) = 0 Then Exit Sub

        Dim strcorreo As String
        ' An empty result covers both an owner without email and a failed connection or query, so
        ' the warning below shows for either case.
        strcorreo = GetEmailPropietario(Val(DbRecibos.Item(3, slrow1).Value))
        If strcorreo = "" Then
            MsgBox("¡El propietario no tiene correo registrado!", MsgBoxStyle.Exclamation, "Propietario sin correo")
            Exit Sub
        End If

        'Correo Guardado

        'Comprobar si Recibo existe >> Si no hacerlo
        'Insertar en BD el recibo

        Call AddData(Val(DbRecibos.Item(4, slrow1).Value), Val(DbRecibos.Item(3, slrow1).Value), DbRecibos.Item(5, slrow1).Value)
        ' AddData is expected to fill dbpersonal. With no rows the PDF cannot be built, so the
        ' method leaves without any message.
        If dbpersonal.RowCount = 0 Then Exit Sub


        'Adjuntar PDF
        'Generar PDF al Adjunto

        'Validate el Directorio
        If Not My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Docs_Send\") Then
            ' The path is built by plain concatenation, so RutaLocal must already end with a path
            ' separator.
            My.Computer.FileSystem.CreateDirectory(RutaLocal.ToString & "Docs_Send\")
        End If
        Dim strfile As String
        ' The file name is the receipt number from column 0, so sending the same receipt again
        ' reuses the same path.
        strfile = RutaLocal.ToString & "Docs_Send\" & DbRecibos.Item(0, slrow1).Value & ".pdf"

        Try
            Dim PDFRecibos As New dPdf
            ' The third argument is one tab-separated string: month, columns 0 to 5, lblgral.Text
            ' in place of column 6, columns 7 to 14, lblgral.Text again, and 0. The fourth string
            ' holds the header with name, country id and RIF, followed by 0, interest, mail,
            ' social network and account. Nothing is shown when PDFRecibos returns False.
            If PDFRecibos.PDFRecibos(strfile, dbpersonal, lblmonth.Text & vbTab &
                                 DbRecibos.Item(0, slrow1).Value & vbTab &
                                 DbRecibos.Item(1, slrow1).Value & vbTab &
                                 DbRecibos.Item(2, slrow1).Value & vbTab &
                                 DbRecibos.Item(3, slrow1).Value & vbTab &
                                 DbRecibos.Item(4, slrow1).Value & vbTab &
                                 DbRecibos.Item(5, slrow1).Value & vbTab &
                                 lblgral.Text & vbTab &
                                 DbRecibos.Item(7, slrow1).Value & vbTab &
                                 DbRecibos.Item(8, slrow1).Value & vbTab &
                                 DbRecibos.Item(9, slrow1).Value & vbTab &
                                 DbRecibos.Item(10, slrow1).Value & vbTab &
                                 DbRecibos.Item(11, slrow1).Value & vbTab &
                                 DbRecibos.Item(12, slrow1).Value & vbTab &
                                 DbRecibos.Item(13, slrow1).Value & vbTab &
                                 DbRecibos.Item(14, slrow1).Value & vbTab &
                                 lblgral.Text & vbTab & 0,
                                    NombreCjto.ToString & " - (" & IDpais.ToString & " " & RifCjto.ToString & ")" & vbTab &
                                        0 & vbTab &
                                 lblporint.Text & vbTab &
                                 lblmailcto.Text & vbTab &
                                 lblsocialnet.Text & vbTab &
                                 Lblnroctacjto.Text, Mone.ToString, lblmtasacambiomain.Text) Then

                'Envio Correo
                enviarcorreo.txtrecip.Text = strcorreo
                ' The subject gives the receipt number, the period and the condominium name.
                enviarcorreo.TextBox1.Text = "Recibo de Codominio Nro. " & DbRecibos.Item(0, slrow1).Value & ", Periodo " & lblmonth.Text & " " & NombreCjto.ToString

                enviarcorreo.TextBox2.Text = strfile
                ' The body uses the owner name from column 1, the unit from column 2 and the
                ' amount from column 11.
                enviarcorreo.TextBox3.Text = "Apreciado Sr(a). " & DbRecibos.Item(1, slrow1).Value & vbNewLine & vbNewLine &
                "Enviamos ANEXO Recibo de Condominio Nro.  " & DbRecibos.Item(0, slrow1).Value & vbNewLine &
                "Correspondiente al Periodo " & lblmonth.Text & vbNewLine &
                NombreCjto.ToString & " " & DbRecibos.Item(2, slrow1).Value & vbNewLine &
                "Por un Monto de " & Mone.ToString & " " & DbRecibos.Item(11, slrow1).Value


                'Enviar<<
                enviarcorreo.txtrecip.Focus()
                ' The dialog is modal, and the actual sending happens inside enviarcorreo.
                enviarcorreo.ShowDialog()

            End If

        Catch ex As Exception
            ' Exceptions from building the PDF or from the dialog are only shown to the user.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' This is the non-interactive send for row ilrow. Unlike the button handler, it does not check
    ''' lblstatus, the row count or a zero column 4. It returns True only when Correo reports
    ''' success.
    ''' </summary>
    Friend Function SendMailAll(ilrow As Integer) As Boolean

        Dim strcorreo As String
        strcorreo = GetEmailPropietario(Val(DbRecibos.Item(3, ilrow).Value))
        If strcorreo = "" Then
            Return False    'No Correo
        End If

        'Correo Guardado

        'Comprobar si Recibo existe >> Si no hacerlo
        'Insertar en BD el recibo

        Call AddData(Val(DbRecibos.Item(4, ilrow).Value), Val(DbRecibos.Item(3, ilrow).Value), DbRecibos.Item(5, ilrow).Value)
        ' Returns False when AddData produced no rows in dbpersonal.
        If dbpersonal.RowCount = 0 Then Return False    'No hay Datos Resp.


        'Adjuntar PDF
        'Generar PDF al Adjunto

        'Validate el Directorio
        If Not My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Docs_Send\") Then
            My.Computer.FileSystem.CreateDirectory(RutaLocal.ToString & "Docs_Send\")
        End If
        Dim strfile As String
        strfile = RutaLocal.ToString & "Docs_Send\" & DbRecibos.Item(0, ilrow).Value & ".pdf"

        Try
            Dim PDFRecibos As New dPdf
            ' The header field here is only NombreCjto, without the country id and RIF used by the
            ' interactive path. When this call returns False, execution falls to the end of the
            ' function, which returns the default False.
            If PDFRecibos.PDFRecibos(strfile, dbpersonal, lblmonth.Text & vbTab &
                                 DbRecibos.Item(0, ilrow).Value & vbTab &
                                 DbRecibos.Item(1, ilrow).Value & vbTab &
                                 DbRecibos.Item(2, ilrow).Value & vbTab &
                                 DbRecibos.Item(3, ilrow).Value & vbTab &
                                 DbRecibos.Item(4, ilrow).Value & vbTab &
                                 DbRecibos.Item(5, ilrow).Value & vbTab &
                                 lblgral.Text & vbTab &
                                 DbRecibos.Item(7, ilrow).Value & vbTab &
                                 DbRecibos.Item(8, ilrow).Value & vbTab &
                                 DbRecibos.Item(9, ilrow).Value & vbTab &
                                 DbRecibos.Item(10, ilrow).Value & vbTab &
                                 DbRecibos.Item(11, ilrow).Value & vbTab &
                                 DbRecibos.Item(12, ilrow).Value & vbTab &
                                 DbRecibos.Item(13, ilrow).Value & vbTab &
                                 DbRecibos.Item(14, ilrow).Value & vbTab &
                                 lblgral.Text & vbTab & 0,
                                    NombreCjto.ToString & vbTab &
                                        0 & vbTab &
                                 lblporint.Text & vbTab &
                                 lblmailcto.Text & vbTab &
                                 lblsocialnet.Text & vbTab &
                                 Lblnroctacjto.Text, Mone.ToString, lblmtasacambiomain.Text) Then

                'Envio Correo
                Dim Msg1 As String
                ' The body matches the interactive one, plus a final line wrapped in strong tags.
                Msg1 = "Apreciado Sr(a). " & DbRecibos.Item(1, ilrow).Value & vbNewLine & vbNewLine &
                "Enviamos ANEXO Recibo de Condominio Nro.  " & DbRecibos.Item(0, ilrow).Value & vbNewLine &
                "Correspondiente al Periodo " & lblmonth.Text & vbNewLine &
                NombreCjto.ToString & " " & DbRecibos.Item(2, ilrow).Value & vbNewLine &
                "Por un Monto de " & Mone.ToString & " " & DbRecibos.Item(11, ilrow).Value & vbNewLine &
                "<strong>!!! Software de Prueba ---- MODO BETA ---- ADMINISTRACIÓN DE CONDOMINIOS </strong>  http://wwww.dordabex.com"

                Dim cc As New Correo
                ' The last argument is passed empty. The mail result is returned directly.
                If cc.Enviar_correo(strcorreo, "Recibo de Codominio Nro. " & DbRecibos.Item(0, ilrow).Value & ", Periodo " & lblmonth.Text & " " & NombreCjto.ToString, Msg1, strfile, "") Then
                    Return True
                Else
                    Return False
                End If

            End If


        Catch ex As Exception
            ' Exceptions become a plain False with no message, so a caller looping over rows can
            ' keep going.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the pccorreo of the first propietarios row whose pcid matches, or "" when the
    ''' connection fails, no row matches or the query throws. For example, bfind 42 builds "select
    ''' pccorreo FROM propietarios where pcid=42;".
    ''' </summary>
    Friend Function GetEmailPropietario(bfind As Integer) As String

        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then
            Return ""
        End If
        ' MyData is replaced on every call because the adapter and command are shared with the
        ' other queries in this class.
        MyData = New DataTable
        MyCommand.Connection = CoN
        Dim chain As String
        Dim pFind As String = ""
        chain = " where pcid=" & CStr(Val(bfind)) & ""
        MyCommand.CommandText = "select pccorreo FROM propietarios" & chain & ";"
        MyAdapter.SelectCommand = MyCommand

        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                pFind = MyData.Rows(0)("pccorreo").ToString
            End If
            Call CN_Close(CoN)
            Return pFind

        Catch ex As Exception
            Call CN_Close(CoN)
            Return ""   'Error
        End Try

    End Function

    ''' <summary>
    ''' The bulk send has the same closed-period and non-empty-grid checks, then leaves the per-row
    ''' work to the modal SendAll form.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        'Enviar todos los correos
        If lblstatus.Text <> "Cerrado" Then Exit Sub
        If DbRecibos.RowCount = 0 Then Exit Sub

        SendAll.ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns True once a fund row is found and shown. A bfind of 0 does nothing and returns the
    ''' default False.
    ''' </summary>
    Public Function GetFondoAT(bfind As Integer) As Boolean
        'Recupera el Fondo Abandon
        If bfind = 0 Then
            'Error
        Else
            ' bfind is an Integer, so it has no dot to remove. Removing "-" makes a negative id
            ' positive: -5 becomes "5" and converts back to 5.
            bfind = Replace(Trim(CStr(bfind)), ".", "")
            bfind = Replace(CStr(bfind), "-", "")

            If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then
                Return False
            End If

            MyData = New DataTable
            MyCommand.Connection = CoN

            Dim chain As String
            chain = " where fidfondo=" & CStr(Val(bfind)) & ""
            MyCommand.CommandText = "select ftipofondo,fvalorpor,fcuota FROM ifondos" & chain & ";"
            MyAdapter.SelectCommand = MyCommand

            Try

                MyAdapter.Fill(MyData)
                ' The fields are cleared before the row check, so an unknown fund leaves them
                ' empty with zero references.
                txtmonto.Tag = ""
                txtmonto.Text = ""
                txtdetalles.Text = ""
                lblidref.Tag = 0
                lblidref.Text = 0
                lblrefesp.Text = 0
                If MyData.Rows.Count = 0 Then
                    'Calculado No Existe Fondos Abandon
                    Call CN_Close(CoN)
                    Return False
                End If

                Dim btipofondo As Int16
                btipofondo = Val(MyData.Rows(0)("ftipofondo").ToString)
                lblidref.Text = btipofondo
                ' Types 1 and 3 are percentages: the formatted fvalorpor goes to lblrefesp and the
                ' details, and the amount is locked at 0. Any other type is a fixed fee whose
                ' fcuota fills an editable amount.
                If btipofondo = 1 Or btipofondo = 3 Then
                    'Porcentaje
                    lblrefesp.Text = My_Formati(Reemplazardecimales(MyData.Rows(0)("fvalorpor").ToString), decTot, 1)
                    txtdetalles.Text = lblrefesp.Text & " % "
                    txtmonto.Text = CStr(0)
                    txtmonto.Enabled = False
                Else
                    'Cuota Fija
                    lblrefesp.Text = ""
                    txtdetalles.Text = "CUOTA FIJA "
                    txtmonto.Text = My_Formati(Reemplazardecimales(MyData.Rows(0)("fcuota").ToString), decTot, 1)
                    txtmonto.Enabled = True
                End If

                Call CN_Close(CoN)
                Return True

            Catch ex As Exception
                Call CN_Close(CoN)
                Return False    'Error
            End Try

        End If

    End Function


    Private Sub txtdetalles_TextChanged(sender As Object, e As EventArgs) Handles txtdetalles.TextChanged

    End Sub


    Private Sub cmbmoneda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbmoneda.KeyPress
        ' Keys.Enter is 13, which matches the carriage-return character sent by the Enter key, so
        ' pressing Enter moves focus to the amount.
        If AscW(e.KeyChar) = Keys.Enter Then
            txtmonto.Focus()
        End If
    End Sub

    Private Sub cmbmoneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbmoneda.SelectedIndexChanged

    End Sub
End Class
