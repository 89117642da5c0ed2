' Reads the startup configuration file, picks one company block from it and loads its server,
' database, credential and folder settings into shared module state through AsiggDats. The file is
' read first by LeerInicio; the other methods here use the folder values it sets, and Cobremos
' reads a file under RutaMain. Alongside this sit smaller helpers: a check that a folder can be
' written, decimal-separator switching, fitting an image into a fixed JPEG size, spelling amounts
' out in Spanish words, a lock screen driven by an encrypted file, grid scrolling, date-string
' reordering and e-mail validation. LeerInicio, Working_StNetworks and Cobremos all use file
' number 1, so their calls must not overlap.
Partial Module modmain
    ''' <summary>
    ''' Only replaced when both the user and password fields of the chosen block are non-empty;
    ''' otherwise any earlier values stay.
    ''' </summary>
    Friend UserD3xDRoot As String
    Friend PassD3xDRoot As String

    Friend Function LeerInicio() As Boolean
        ' Returns False without touching any setting when the file is missing, and also when
        ' reading it throws.
        Dim cFile As String = RutaLocal.ToString & Tnfileinfo
        If My.Computer.FileSystem.FileExists(cFile) = False Then Return False
        Dim Org As New System.Text.StringBuilder
        Org.Length = 0

        Try
            FileOpen(1, cFile, OpenMode.Input)
            Dim lnCodigo As String

            ' Comment lines starting with "//" and blank lines are skipped. Other lines lose their
            ' first character and are joined with "/~/", while "[/EMP]" is appended as is to close
            ' a block.
            Do While Not EOF(1)
                lnCodigo = Trim(LineInput(1))
                If Left(lnCodigo, 2) <> "//" Then
                    If lnCodigo <> "" Then
                        If lnCodigo = "[/EMP]" Then
                            Org.Append(lnCodigo)
                        Else
                            Org.Append(Mid(lnCodigo, 2) & "/~/")
                        End If
                    End If
                End If
            Loop
            FileClose(1)
        Catch ex As Exception
            FileClose(1)
            Return False
        End Try

        ' The last split element is whatever follows the final "[/EMP]", so the loop stops before
        ' it. With no "[/EMP]" at all the loop never runs and the whole text is block 0.
        Dim Empres() As String = Split(Trim(Org.ToString), "[/EMP]")
        Dim Prefer As Integer = 0
        Dim i As Integer
        ' Only blocks with more than 14 fields are checked. A later block with PREF=1 overrides an
        ' earlier one, and when no block has it, block 0 is used.
        For i = 0 To UBound(Empres) - 1
            If Trim(Empres(i)) <> "" Then
                Dim Voy() As String = Split(Empres(i), "/~/")
                If UBound(Voy) > 13 Then
                    If Val(Replace(Voy(9), "PREF=", "")) = 1 Then
                        Prefer = i
                    End If
                End If
            End If
        Next

        Dim lee1 As New Correo
        Dim MoldSpre As String = "/~//~/"
        ' The two extra separators add empty trailing fields, so a block that stops before PSDBM
        ' or PDFRE still yields empty values for them. A shorter block loads nothing.
        Dim Main() As String = Split(Empres(Prefer) & MoldSpre, "/~/")
        ' Field order within a block: 1 NAME, 2 TYPE, 3 SERVER, 4 DBASE, 5 PASSDB, 6 to 8 PATH1 to
        ' PATH3, 9 PREF, 10 to 12 PATH4 to PATH6, 13 TASK, 14 UDBMN, 15 PSDBM, 16 PDFRE. The key
        ' prefix is stripped from each value, and the three credential fields are decrypted.
        If UBound(Main) > 15 Then
            AsiggDats(Replace(Main(1), "NAME=", ""), Replace(Main(3), "SERVER=", ""), Replace(Main(4), "DBASE=", ""), Replace(Main(10), "PATH4=", ""), lee1.DesEncriptarCadena(Replace(Main(5), "PASSDB=", "")), Replace(Main(6), "PATH1=", ""), Replace(Main(11), "PATH5=", ""), Replace(Main(7), "PATH2=", ""), Replace(Main(8), "PATH3=", ""), Replace(Main(12), "PATH6=", ""), Val(Replace(Main(13), "TASK=", "")), Val(Replace(Main(2), "TYPE=", "")), lee1.DesEncriptarCadena(Replace(Main(14), "UDBMN=", "")), lee1.DesEncriptarCadena(Replace(Main(15), "PSDBM=", "")), Replace(Main(16), "PDFRE=", ""))
        End If
        ' True means the file was read, even if the chosen block was too short to load anything.
        Return True
    End Function

    Private Sub AsiggDats(ByVal Nfantasi1 As String, ByVal Nserver1 As String, ByVal Ndb1 As String, ByVal Nnumdb1 As String, ByVal Npass1 As String,
                                 ByVal NrMain As String, ByVal NrmainFolerNUm As String, ByVal Nrbackup1 As String, ByVal Nrmsyql1 As String, ByVal Nrcloudd1 As String,
                                 ByVal Nmtask1 As Short, ByVal Nwhereser1 As Short, ByVal Nusermain As String, ByVal NpassMain As String, ByVal Nfreenow As String)
        ' The StringBuilder globals are cleared and refilled rather than replaced, so any code
        ' holding a reference to them sees the new text.
        Fantasia.Length = 0 : Fantasia.Append(Nfantasi1)
        Ser_localHost = Nserver1
        ' The database name is DBASE followed directly by PATH4, and the company folder comes from
        ' PATH5. Parameter names do not match the keys they receive, so follow the call order in
        ' LeerInicio.
        DBGlobal = Ndb1 & Nnumdb1
        Password_Global = Npass1
        RutaMain.Length = 0 : RutaMain.Append(NrMain)
        RutaBackup.Length = 0 : RutaBackup.Append(Nrbackup1)
        RutaMysqlS.Length = 0 : RutaMysqlS.Append(Nrmsyql1)
        RoutInCloud.Length = 0 : RoutInCloud.Append(Nrcloudd1)
        EmpFolder = TnFold & NrmainFolerNUm & "\"
        ' TASK above zero turns on NroInstancias, and WhereIam is true only for TYPE=2.
        NroInstancias = False : If Nmtask1 > 0 Then NroInstancias = True
        If Nwhereser1 = 2 Then WhereIam = True Else WhereIam = False

        ' A trailing backslash is added so callers can append file names directly. The cloud path
        ' gets one only when it is non-empty, so an empty value stays empty.
        If Right(RutaMain.ToString, 1) <> "\" Then RutaMain.Append("\")
        If Right(RutaBackup.ToString, 1) <> "\" Then RutaBackup.Append("\")
        If Right(RutaMysqlS.ToString, 1) <> "\" Then RutaMysqlS.Append("\")
        If RoutInCloud.ToString <> "" And Right(RoutInCloud.ToString, 1) <> "\" Then RoutInCloud.Append("\")
        If Nusermain <> "" And NpassMain <> "" Then
            UserD3xDRoot = Nusermain
            PassD3xDRoot = NpassMain
        End If
    End Sub

    Friend Function Working_Local() As Boolean
        Dim LocalCheck As New CovOlcTxc22.VworkinitENK
        ' The writability check on that class must pass first; only then is a probe file written
        ' under RutaLocal.
        If LocalCheck.CheckRutaWrite = True Then
            Return If(Working_StNetworks(RutaLocal.ToString) = True, True, False)
        Else
            Return False
        End If
    End Function

    Friend Function Working_StNetworks(ByVal mdruta As String) As Boolean
        Try
            ' Writes a probe file into mdruta and deletes it again. The result is True only when
            ' both steps succeed; if the file is not found after writing, the function falls
            ' through and returns False.
            Dim Cfile As String = mdruta & "1.0.9.txt"
            FileOpen(1, Cfile, OpenMode.Output)
            PrintLine(1, NombreEmpresa.ToString & " " & Today.Date & "  " & mdruta & " 1.0.9")
            FileClose(1)

            If My.Computer.FileSystem.FileExists(Cfile) Then
                Try
                    My.Computer.FileSystem.DeleteFile(Cfile) : Return True
                Catch ex As Exception
                    Return False
                End Try
            End If
        Catch ex As Exception
            FileClose(1)
            Return False
        End Try
    End Function

    Friend Function Cambiadecimales(ByVal di1 As String) As Short
        ' Returns the character code of the decimal separator in use: 46 for "." when eDec is set,
        ' otherwise 44 for ",". The argument is not read.
        Return If(eDec = True, 46, 44)
    End Function

    Friend Function Reemplazardecimales(ByVal montolon As String) As String
        ' Swaps one separator for the other, for example "12,50" becomes "12.50" when eDec is set.
        Return If(eDec = True, Replace(montolon, ",", "."), Replace(montolon, ".", ","))
    End Function

    Friend Function CambiarImagePr(ByVal IMGNAME As String, ByVal ancho As Integer, ByVal alto As Integer, ByVal UBICACIONsAVED As String) As Boolean
        If IMGNAME = Nothing Or UBICACIONsAVED = Nothing Then Return False
        Dim Bmap As Bitmap
        ' The picture is copied into a separate Bitmap and the loaded Image is disposed right
        ' away, so the source file is not held open. A load failure here is outside the Try and
        ' reaches the caller.
        Using ImgOrig As Image = Image.FromFile(IMGNAME)
            Bmap = New Bitmap(ImgOrig)
        End Using
        Dim anchoN As Integer = ancho
        Dim AltoN As Integer = alto

        Dim newbmpAV As New Bitmap(anchoN, AltoN)
        Dim GImage As Graphics = Graphics.FromImage(newbmpAV)
        Try
            Dim XxD, YxD, WwD, HhD As Integer
            ' Scales to fit inside ancho × alto while keeping the aspect ratio, and centres the
            ' result on a white background. For a 400×200 source into 100×100: 400*100 > 200*100,
            ' so the height is 100*200/400 = 50, the width is 100, and Y = 50 - 25 = 25. CLng
            ' keeps the cross-multiplication from overflowing.
            If CLng(Bmap.Width) * alto > CLng(Bmap.Height) * ancho Then
                HhD = ancho * Bmap.Height / Bmap.Width
                WwD = ancho : YxD = (AltoN / 2) - (HhD / 2) : XxD = 0
            Else
                WwD = alto * Bmap.Width / Bmap.Height
                HhD = alto : XxD = (anchoN / 2) - (WwD / 2) : YxD = 0
            End If
            GImage.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            GImage.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            GImage.Clear(Color.White)
            GImage.DrawImage(Bmap, New Rectangle(XxD, YxD, WwD, HhD), New Rectangle(0, 0, Bmap.Width, Bmap.Height), GraphicsUnit.Pixel)

            ' The output is always JPEG, whatever extension UBICACIONsAVED has. On failure the
            ' error text is shown and False is returned.
            newbmpAV.Save(UBICACIONsAVED, Imaging.ImageFormat.Jpeg)
            Bmap.Dispose()
            GImage.Dispose()
            newbmpAV.Dispose()
            Return True
        Catch ex As Exception
            Bmap.Dispose()
            GImage.Dispose()
            newbmpAV.Dispose()
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Public Function Num2Text(ByVal valueR As String) As String
        Dim PtsDec As Integer = 0, cadFina As String = Nothing, vaDeci As String = Nothing
        ' Points become commas before the value is split into integer and cents. Input that
        ' IsNumeric rejects becomes zero and reads "CERO".
        valueR = Replace(valueR, ".", ",")
        If Not IsNumeric(valueR) Then
            valueR = 0
        End If
        PtsDec = Val(InStr(1, valueR.ToString, ","))
        If PtsDec > 0 Then
            cadFina = Mid(valueR, 1, PtsDec - 1)
            ' Cents are padded or cut to two digits, so ",5" gives "50" and ",567" gives "56".
            ' Digits after the separator never reach the spoken integer part.
            vaDeci = Left(Mid(valueR, PtsDec + 1, 2) & "0", 2)
            valueR = Val(cadFina)
        End If
        Dim Value As Double = CDbl(valueR)

        ' Builds the words by recursion on smaller parts. For 1234.5: 1234 < 2000 gives "MIL "
        ' plus 234, which is 200 ("DOS"+"CIENTOS") plus " " plus 34 ("TREINTA Y CUATRO"). The full
        ' result is "MIL DOSCIENTOS TREINTA Y CUATRO, CON 50 CTS.".
        If Value = 0 Then
            Num2Text = "CERO"
        ElseIf Value = 1 Then
            Num2Text = "UN"
        ElseIf Value = 2 Then
            Num2Text = "DOS"
        ElseIf Value = 3 Then
            Num2Text = "TRES"
        ElseIf Value = 4 Then
            Num2Text = "CUATRO"
        ElseIf Value = 5 Then
            Num2Text = "CINCO"
        ElseIf Value = 6 Then
            Num2Text = "SEIS"
        ElseIf Value = 7 Then
            Num2Text = "SIETE"
        ElseIf Value = 8 Then
            Num2Text = "OCHO"
        ElseIf Value = 9 Then
            Num2Text = "NUEVE"
        ElseIf Value = 10 Then
            Num2Text = "DIEZ"
        ElseIf Value = 11 Then
            Num2Text = "ONCE"
        ElseIf Value = 12 Then
            Num2Text = "DOCE"
        ElseIf Value = 13 Then
            Num2Text = "TRECE"
        ElseIf Value = 14 Then
            Num2Text = "CATORCE"
        ElseIf Value = 15 Then
            Num2Text = "QUINCE"
        ElseIf Value < 20 Then
            Num2Text = "DIECI" & Num2Text(CDbl(valueR) - 10)
        ElseIf Value = 20 Then
            Num2Text = "VEINTE"
        ElseIf Value < 30 Then
            Num2Text = "VEINTI" & Num2Text(CDbl(valueR) - 20)
        ElseIf Value = 30 Then
            Num2Text = "TREINTA"
        ElseIf Value = 40 Then
            Num2Text = "CUARENTA"
        ElseIf Value = 50 Then
            Num2Text = "CINCUENTA"
        ElseIf Value = 60 Then
            Num2Text = "SESENTA"
        ElseIf Value = 70 Then
            Num2Text = "SETENTA"
        ElseIf Value = 80 Then
            Num2Text = "OCHENTA"
        ElseIf Value = 90 Then
            Num2Text = "NOVENTA"
        ElseIf Value < 100 Then
            Num2Text = Num2Text((CLng(valueR) \ 10) * 10) & " Y " & Num2Text(CDbl(valueR) Mod 10)
        ElseIf Value = 100 Then
            Num2Text = "CIEN"
        ElseIf Value < 200 Then
            Num2Text = "CIENTO " & Num2Text(CDbl(valueR) - 100)
        ElseIf (Value = 200) Or (Value = 300) Or (Value = 400) Or (Value = 600) Or (Value = 800) Then
            Num2Text = Num2Text(CLng(valueR) \ 100) & "CIENTOS"
        ElseIf Value = 500 Then
            Num2Text = "QUINIENTOS"
        ElseIf Value = 700 Then
            Num2Text = "SETECIENTOS"
        ElseIf Value = 900 Then
            Num2Text = "NOVECIENTOS"
        ElseIf Value < 1000 Then
            Num2Text = Num2Text((CLng(valueR) \ 100) * 100) & " " & Num2Text(CDbl(valueR) Mod 100)
        ElseIf Value = 1000 Then
            Num2Text = "MIL"
        ElseIf Value < 2000 Then
            Num2Text = "MIL " & Num2Text(CDbl(valueR) Mod 1000)
        ElseIf Value < 1000000 Then
            ' Thousands and millions are spoken by recursion on the leading group, and the
            ' remainder is added only when it is non-zero, so 3000 reads "TRES MIL".
            Num2Text = Num2Text(CLng(valueR) \ 1000) & " MIL"
            If (CDbl(valueR) Mod 1000) <> 0 Then Num2Text = Num2Text & " " & Num2Text(CDbl(valueR) Mod 1000)
        ElseIf Value = 1000000 Then
            Num2Text = "UN MILLON"
        ElseIf Value < 2000000 Then
            Num2Text = "UN MILLON " & Num2Text(CDbl(valueR) Mod 1000000)
        ElseIf Value < 1000000000000 Then
            Num2Text = Num2Text(Int(CDbl(valueR) / 1000000)) & " MILLONES "
            If (CDbl(valueR) - Int(CDbl(valueR) / 1000000) * 1000000) <> 0 Then Num2Text = Num2Text & " " & Num2Text(CDbl(valueR) - Int(CDbl(valueR) / 1000000) * 1000000)
        ElseIf Value = 1000000000000 Then
            Num2Text = "UN BILLON"
        ElseIf Value < 2000000000000 Then
            Num2Text = "UN BILLON " & Num2Text(CDbl(valueR) - Int(CDbl(valueR) / 1000000000000) * 1000000000000)
        Else
            Num2Text = Num2Text(Int(CDbl(valueR) / 1000000000000)) & " BILLONES"
            If (CDbl(valueR) - Int(CDbl(valueR) / 1000000000000) * 1000000000000) <> 0 Then Num2Text = Num2Text & " " & Num2Text(CDbl(valueR) - Int(CDbl(valueR) / 1000000000000) * 1000000000000)
        End If
        If Val(vaDeci) > 0 Then
            Num2Text = Num2Text & ", CON " & vaDeci & " CTS."
        End If

    End Function

    Friend Sub Cobremos()
        ' The lock file is optional; without it nothing happens. Each line is decrypted, but only
        ' the last decrypted line is kept.
        Dim Cfile As String = RutaMain.ToString & "Errores\" & 10106 & ".co1"
        If My.Computer.FileSystem.FileExists(Cfile) = False Then Exit Sub

        Try
            FileOpen(1, Cfile, OpenMode.Input)
            Dim codeE As New Correo
            Dim VoyZ As String = ""
            Do While Not EOF(1)
                VoyZ = codeE.DesEncriptarCadena(LineInput(1))
            Loop
            Dim VoyL(4) As String
            ' The decrypted line holds tab-separated fields: 0 the lock date, 1 the unlock key, 2
            ' the contact text. Split decides the array length.
            VoyL = Split(VoyZ, vbTab)
            FileClose(1)
            ' Once the lock date is today or past, two menus are hidden until the user enters the
            ' key. The key match ignores case, and a match deletes the file so the check is not
            ' repeated. Any error just closes the file.
            If eformatTime(VoyL(0)) <= Today.Date Then
                My.Forms.Main.mnumisce.Visible = False : My.Forms.Main.mnuavanced.Visible = False
                MsgBox("¡Su programa ha sido bloqueado por falta de pago!" & vbCrLf & "Comuniquese con: " & vbCrLf & VoyL(2), 48 + 4096, "Licencia Bloqueda por pago")

                Dim PassZ2 As String = InputBox("¡Introduzca su clave de desbloqueo!", "Programa Bloqueado por falta de pago")
                If PassZ2.ToUpper() = VoyL(1).ToUpper() Then
                    My.Forms.Main.mnumisce.Visible = True : My.Forms.Main.mnuavanced.Visible = True
                    MsgBox("¡Programa desbloqueado satisfactoriamente!", 64 + 4096, "Programa Desbloqueado")
                    My.Computer.FileSystem.DeleteFile(Cfile)
                Else
                    MsgBox("¡Comuniquese con " & VoyL(2) & "!", 48 + 4096, "Bloqueado por falta de pago")
                End If
            End If
        Catch ex As Exception
            FileClose(1)
        End Try
    End Sub

    Friend Sub Grid_Autoscrolling(ByVal dataPull As Object)
        Try
            Dim DtV As DataGridView = CType(dataPull, DataGridView)
            If DtV.RowCount = 0 Then Exit Sub
            ' Making the first cell of the last row current scrolls it into view. Clearing the
            ' selection before and after leaves no row highlighted. Errors are ignored.
            DtV.ClearSelection() : DtV.CurrentCell = DtV.Rows(DtV.Rows.Count - 1).Cells(0) : DtV.ClearSelection()
        Catch ex As Exception
        End Try
    End Sub

    Friend Function eformatTime(ByVal chip As String) As String
        Try
            Dim V1z As Date = CDate(chip)
            ' When the text parses as a date it is returned unchanged on both branches. Only text
            ' that CDate rejects is rebuilt, swapping the first two groups, so "AA/BB/CCCC"
            ' becomes "BB/AA/CCCC".
            If Left(chip, 2) = V1z.Month And Mid(chip, 4, 2) = V1z.Day Then
                Return chip
            Else
                V1z = CDate("30/12/2011")
                Return chip
            End If
        Catch ex As Exception
            Dim VRT As String = Mid(chip, 4, 2) & "/" & Left(chip, 2) & "/" & Mid(chip, 7, 4)
            Return VRT
        End Try
    End Function

    Friend Function checkMail(ByVal OB As Object) As Boolean
        Dim Txt As New TextBox
        Txt = CType(OB, TextBox)
        ' Rejects fewer than 7 characters, a missing "@", or any comma, since ";" is the separator
        ' for several addresses. Each rejection shows a message and puts focus back in the box. A
        ' valid address is lower-cased in place.
        If Txt.Text.Length < 7 Then
            MsgBox("¡El correo Electrónico es Obligatorio!", 48, "Datos Incompletos")
            Txt.Focus() : Return False
        Else
            If InStr(Txt.Text, "@") = 0 Then
                MsgBox("¡El correo Electrónico escrito esta Incorrecto!", 48, "Datos Incompletos")
                Txt.Focus() : Return False
            End If
            If InStr(Txt.Text, ",") > 0 Then
                MsgBox("¡El caracter "","" No esta permitido, para separar utilice "";""!", 48, "Caracter No Valido")
                Txt.Focus() : Return False
            End If
            Txt.Text = Txt.Text.ToLower().ToLower() : Return True
        End If
    End Function
End Module
