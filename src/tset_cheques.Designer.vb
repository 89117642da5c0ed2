<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tset_cheques
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtfecha = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtnumero = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtcuenta = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txttitular = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtbanco = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtbeneficiario = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtdestino = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtmonto = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtlugar = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nulineas = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtconcepto = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbformato = New System.Windows.Forms.ComboBox()
        Me.chknoendosable = New System.Windows.Forms.CheckBox()
        Me.chkdeposito = New System.Windows.Forms.CheckBox()
        Me.btnimprimir = New System.Windows.Forms.Button()
        Me.btnvista = New System.Windows.Forms.Button()
        Me.btnsalir = New System.Windows.Forms.Button()
        CType(Me.nulineas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Fecha"
        '
        'txtfecha
        '
        Me.txtfecha.Location = New System.Drawing.Point(120, 12)
        Me.txtfecha.Name = "txtfecha"
        Me.txtfecha.Size = New System.Drawing.Size(330, 20)
        Me.txtfecha.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Nro. Cheque"
        '
        'txtnumero
        '
        Me.txtnumero.Location = New System.Drawing.Point(120, 40)
        Me.txtnumero.Name = "txtnumero"
        Me.txtnumero.Size = New System.Drawing.Size(330, 20)
        Me.txtnumero.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Nro. Cuenta"
        '
        'txtcuenta
        '
        Me.txtcuenta.Location = New System.Drawing.Point(120, 68)
        Me.txtcuenta.Name = "txtcuenta"
        Me.txtcuenta.Size = New System.Drawing.Size(330, 20)
        Me.txtcuenta.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Titular"
        '
        'txttitular
        '
        Me.txttitular.Location = New System.Drawing.Point(120, 96)
        Me.txttitular.Name = "txttitular"
        Me.txttitular.Size = New System.Drawing.Size(330, 20)
        Me.txttitular.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Banco"
        '
        'txtbanco
        '
        Me.txtbanco.Location = New System.Drawing.Point(120, 124)
        Me.txtbanco.Name = "txtbanco"
        Me.txtbanco.Size = New System.Drawing.Size(330, 20)
        Me.txtbanco.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Beneficiario"
        '
        'txtbeneficiario
        '
        Me.txtbeneficiario.Location = New System.Drawing.Point(120, 152)
        Me.txtbeneficiario.Name = "txtbeneficiario"
        Me.txtbeneficiario.Size = New System.Drawing.Size(330, 20)
        Me.txtbeneficiario.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 183)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Destino"
        '
        'txtdestino
        '
        Me.txtdestino.Location = New System.Drawing.Point(120, 180)
        Me.txtdestino.Name = "txtdestino"
        Me.txtdestino.Size = New System.Drawing.Size(330, 20)
        Me.txtdestino.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 211)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Monto"
        '
        'txtmonto
        '
        Me.txtmonto.Location = New System.Drawing.Point(120, 208)
        Me.txtmonto.Name = "txtmonto"
        Me.txtmonto.Size = New System.Drawing.Size(330, 20)
        Me.txtmonto.TabIndex = 7
        Me.txtmonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 239)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Lugar"
        '
        'txtlugar
        '
        Me.txtlugar.Location = New System.Drawing.Point(120, 236)
        Me.txtlugar.Name = "txtlugar"
        Me.txtlugar.Size = New System.Drawing.Size(330, 20)
        Me.txtlugar.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Ajuste Vertical"
        '
        'nulineas
        '
        Me.nulineas.Location = New System.Drawing.Point(120, 264)
        Me.nulineas.Name = "nulineas"
        Me.nulineas.Size = New System.Drawing.Size(100, 20)
        Me.nulineas.TabIndex = 9
        Me.nulineas.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.nulineas.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 295)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Concepto"
        '
        'txtconcepto
        '
        Me.txtconcepto.Location = New System.Drawing.Point(120, 292)
        Me.txtconcepto.Name = "txtconcepto"
        Me.txtconcepto.Size = New System.Drawing.Size(330, 20)
        Me.txtconcepto.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 323)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Formato"
        '
        'cmbformato
        '
        Me.cmbformato.Location = New System.Drawing.Point(120, 320)
        Me.cmbformato.Name = "cmbformato"
        Me.cmbformato.Size = New System.Drawing.Size(330, 20)
        Me.cmbformato.TabIndex = 11
        Me.cmbformato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'chknoendosable
        '
        Me.chknoendosable.AutoSize = True
        Me.chknoendosable.Location = New System.Drawing.Point(120, 348)
        Me.chknoendosable.Name = "chknoendosable"
        Me.chknoendosable.TabIndex = 12
        Me.chknoendosable.Text = "No Endosable"
        '
        'chkdeposito
        '
        Me.chkdeposito.AutoSize = True
        Me.chkdeposito.Location = New System.Drawing.Point(260, 348)
        Me.chkdeposito.Name = "chkdeposito"
        Me.chkdeposito.TabIndex = 13
        Me.chkdeposito.Text = "Para Depositar en Cuenta"
        '
        'btnimprimir
        '
        Me.btnimprimir.Location = New System.Drawing.Point(120, 378)
        Me.btnimprimir.Name = "btnimprimir"
        Me.btnimprimir.Size = New System.Drawing.Size(106, 28)
        Me.btnimprimir.TabIndex = 14
        Me.btnimprimir.Text = "&Imprimir"
        '
        'btnvista
        '
        Me.btnvista.Location = New System.Drawing.Point(232, 378)
        Me.btnvista.Name = "btnvista"
        Me.btnvista.Size = New System.Drawing.Size(106, 28)
        Me.btnvista.TabIndex = 15
        Me.btnvista.Text = "&Vista Previa"
        '
        'btnsalir
        '
        Me.btnsalir.Location = New System.Drawing.Point(344, 378)
        Me.btnsalir.Name = "btnsalir"
        Me.btnsalir.Size = New System.Drawing.Size(106, 28)
        Me.btnsalir.TabIndex = 16
        Me.btnsalir.Text = "&Salir"
        Me.btnsalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'tset_cheques
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnsalir
        Me.ClientSize = New System.Drawing.Size(464, 418)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtfecha)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtnumero)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtcuenta)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txttitular)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtbanco)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtbeneficiario)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtdestino)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtmonto)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtlugar)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.nulineas)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtconcepto)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmbformato)
        Me.Controls.Add(Me.chknoendosable)
        Me.Controls.Add(Me.chkdeposito)
        Me.Controls.Add(Me.btnimprimir)
        Me.Controls.Add(Me.btnvista)
        Me.Controls.Add(Me.btnsalir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "tset_cheques"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impresión de Cheques"
        CType(Me.nulineas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtfecha As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtnumero As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtcuenta As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttitular As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtbanco As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtbeneficiario As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtdestino As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtmonto As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtlugar As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nulineas As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtconcepto As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbformato As System.Windows.Forms.ComboBox
    Friend WithEvents chknoendosable As System.Windows.Forms.CheckBox
    Friend WithEvents chkdeposito As System.Windows.Forms.CheckBox
    Friend WithEvents btnimprimir As System.Windows.Forms.Button
    Friend WithEvents btnvista As System.Windows.Forms.Button
    Friend WithEvents btnsalir As System.Windows.Forms.Button
End Class
