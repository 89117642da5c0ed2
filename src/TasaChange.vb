''' <summary>
''' A form for redefining two exchange rates. On load it shows the current values Vmone1 and Vmone2,
''' with Mone1, Mone2 and Mone as captions, and prefills both text boxes with those values. While
''' the user edits, key filtering limits input to digits and separators, and isTok refreshes Label9
''' and Label10 from DevPorcent, comparing each stored value in Label5 and Label7 with the typed
''' one. The OK button requires both entries to be numeric and greater than zero, then passes them
''' to DefinirTasaCambioMoneda and closes the form only when that call returns True.
''' </summary>
Public Class TasaChange

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click

        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim CambioA, CambioB As Double

        ' Non-numeric input is caught before the CType conversions below. Those conversions would
        ' throw on text such as "1.2.3", which the key filter still lets through.
        If IsNumeric(txtmontoa.Text) = False Then

            MsgBox("¡Valor Incorrecto en tasa de cambio moneda " & Mone1.ToString & "!", MsgBoxStyle.Exclamation, "Valor no definido")
            txtmontoa.Focus()
            Exit Sub

        End If

        If IsNumeric(txtmontob.Text) = False Then

            MsgBox("¡Valor Incorrecto en tasa de cambio moneda " & Mone2.ToString & "!", MsgBoxStyle.Exclamation, "Valor no definido")
            txtmontob.Focus()
            Exit Sub

        End If

        CambioA = CType(txtmontoa.Text, Double)
        CambioB = CType(txtmontob.Text, Double)

        ' Zero and negative rates are rejected. Only the first failing rate is reported, and the
        ' form stays open.
        If CambioA <= 0 Then

            MsgBox("¡Valor de tasa de cambio moneda " & Mone1.ToString & " Incorrecta!", MsgBoxStyle.Exclamation, "Valor Incorrecto") : Exit Sub

        ElseIf CambioB <= 0 Then

            MsgBox("¡Valor de tasa de cambio moneda " & Mone2.ToString & " Incorrecta!", MsgBoxStyle.Exclamation, "Valor incorrecto") : Exit Sub

        Else

            ' On failure the form stays open with the typed values, so the user can retry.
            If DefinirTasaCambioMoneda(CambioA, CambioB) = True Then

                MsgBox("¡Tasas de cambio monedas A y B Redefinidas Satisfactoriamente!", MsgBoxStyle.Information, "Cambio Satisfactorio")
                Me.Close()
                Me.Dispose()

            Else
                MsgBox("¡Error al realizar el cambio de tasas de moneda!", MsgBoxStyle.Exclamation, "Verifique detalles")
            End If

        End If

    End Sub

    Private Sub TasaChange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label17.BackColor = MyColorDordaBex
        Label35.Text = Mone1.ToString
        Label2.Text = Mone2.ToString
        Label1.Text = Mone.ToString
        Label3.Text = Mone.ToString
        Label4.Text = Mone.ToString
        Label8.Text = Mone.ToString

        ' Label5 and Label7 keep the starting values as text. isTok parses them back as the
        ' baseline for the percentage labels.
        Label5.Text = CType(Vmone1, String)
        Label7.Text = CType(Vmone2, String)

        txtmontoa.Text = CType(Vmone1, String)
        txtmontob.Text = CType(Vmone2, String)

    End Sub

    Private Sub txtmontoa_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtmontoa.KeyPress

        ' A typed '.' or ',' is replaced by the character whose code Cambiadecimales returns for
        ' it.
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        End If

        ' Backspace, Enter, separators and digits pass unchanged. Any other key becomes Chr(0),
        ' which discards it.
        Select Case e.KeyChar
            Case Chr(8), Chr(13), ",", "."
            Case "0" To "9"
            Case Else
                e.KeyChar = Chr(0)
        End Select

        ' Enter moves focus to the second rate. In txtmontob it moves focus to the OK button
        ' instead.
        If e.KeyChar = ChrW(Keys.Enter) Then
            txtmontob.Focus()
        End If

    End Sub

    Private Sub txtmontoa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmontoa.TextChanged
        ' The recalculation runs only while the box has focus, so text assigned while it is
        ' unfocused, as in Load, does not trigger it.
        If txtmontoa.Focused = True Then
            Call isTok()
        End If
    End Sub

    Private Sub txtmontoa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmontoa.GotFocus

        ' Selecting the whole text means the first keystroke replaces the old value.
        If txtmontoa.Text <> "" Then
            txtmontoa.SelectionStart = 0
            txtmontoa.SelectionLength = Len(txtmontoa.Text)
        End If

        Call isTok()

    End Sub

    Private Sub txtmontob_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtmontob.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        End If

        Select Case e.KeyChar
            Case Chr(8), Chr(13), ",", "."
            Case "0" To "9"
            Case Else
                e.KeyChar = Chr(0)
        End Select

        If e.KeyChar = ChrW(Keys.Enter) Then
            btnok.Focus()
        End If

    End Sub

    Private Sub txtmontob_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmontob.TextChanged
        If txtmontob.Focused = True Then
            Call isTok()
        End If
    End Sub

    Private Sub txtmontob_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmontob.GotFocus
        If txtmontob.Text <> "" Then
            txtmontob.SelectionStart = 0
            txtmontob.SelectionLength = Len(txtmontob.Text)
        End If

        Call isTok()

    End Sub

    ''' <summary>
    ''' Both labels start at "0", and a non-numeric entry counts as 0. If a baseline label can't be
    ''' parsed or DevPorcent throws, both labels fall back to "0" rather than showing a partial
    ''' result.
    ''' </summary>
    Public Sub isTok()
        Dim CambioA, CambioB As Double
        Label9.Text = CType(0, String)
        Label10.Text = CType(0, String)

        CambioA = 0
        CambioB = 0

        If IsNumeric(txtmontoa.Text) = True Then
            CambioA = CType(txtmontoa.Text, Double)
        End If

        If IsNumeric(txtmontob.Text) = True Then
            CambioB = CType(txtmontob.Text, Double)
        End If

        Try
            Label9.Text = CType(DevPorcent(CType(Label5.Text, Double), CambioA), String) & " %"
            Label10.Text = CType(DevPorcent(CType(Label7.Text, Double), CambioB), String) & " %"

        Catch error1 As Exception
            Label9.Text = CType(0, String)
            Label10.Text = CType(0, String)
        End Try

    End Sub

End Class
