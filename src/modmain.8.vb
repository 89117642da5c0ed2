Partial Module modmain

    Friend Function FechaFormatedCustomFromYMD(ByVal nfecha As String) As String
        Try
            Dim fecha As Date
            fecha = CDate(nfecha)
            ' Obtener los componentes de la fecha
            Dim myear As String = Format(fecha.Month, "00")
            Dim dia As String = Format(fecha.Day, "00")
            Dim anio As String = Format(fecha.Year, "0000")
            Dim separador As String = "/"

            Dim fechaFormateada As String
            Dim OrFec As Boolean = EF_fechas("28/01/2013")
            If OrFec Then
                'mm/dd/yyyy
                fechaFormateada = myear & separador & dia & separador & anio
            Else
                'dd/mm/yyyy
                fechaFormateada = dia & separador & myear & separador & anio
            End If
            Return Left(fechaFormateada, 10)
        Catch ex As Exception
            Return nfecha
        End Try
    End Function

    Friend Sub AuditoriadeCambiosMakes(whtasWorm As String)
        Try
            Dim fechaActual As Date = CDate(Main.lblfecaja.Text)
            Dim mitag As String = fechaActual.Month & fechaActual.Year & "6"
            Dim mipath As String = FileIO.SpecialDirectories.Temp & "\"

            Dim cpt As New Correo
            Dim filetmp As String = mipath & cpt.ObtenerHashSHA256("lh" & mitag & RifEmpresa.ToString) & ".tmp"

            Dim micontento As String = Main.lblfecaja.Text & "|" & TimeOfDay & "|" & whtasWorm & "|" & Yosoy & "|" & UsuarioDiario & "|" & Yosoy & "|" & UserOnline

            GuardarCualquierDato_Append(filetmp, micontento)
        Catch ex As Exception

        End Try
    End Sub
End Module
