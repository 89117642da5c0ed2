<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inmuebles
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdnew = New System.Windows.Forms.ToolStripButton()
        Me.cmdedit = New System.Windows.Forms.ToolStripButton()
        Me.cmdkill = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdsalvar = New System.Windows.Forms.ToolStripButton()
        Me.cmdcancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdpagar = New System.Windows.Forms.ToolStripButton()
        Me.cmddeuda = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdexit = New System.Windows.Forms.ToolStripButton()
        Me.Tab2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblaccion = New System.Windows.Forms.Label()
        Me.lbllistados = New System.Windows.Forms.Label()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtidinm = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtidentificador = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtalicuota = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtnombreinm = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtrifprop = New System.Windows.Forms.TextBox()
        Me.txtidprop = New System.Windows.Forms.TextBox()
        Me.txtnombreprop = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblsaldoprop = New System.Windows.Forms.Label()
        Me.chkinquilino = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtOtros = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbldeuda = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblultimorec = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblultimopag = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.db2 = New System.Windows.Forms.DataGridView()
        Me.colpagar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colrecibo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colperiodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpagado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.Tab2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.db2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdnew, Me.cmdedit, Me.cmdkill, Me.ToolStripSeparator1, Me.cmdsalvar, Me.cmdcancel, Me.ToolStripSeparator2, Me.cmdpagar, Me.cmddeuda, Me.ToolStripSeparator3, Me.cmdexit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(760, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'cmdnew
        '
        Me.cmdnew.Name = "cmdnew"
        Me.cmdnew.Text = "Nuevo"
        '
        'cmdedit
        '
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Text = "Modificar"
        '
        'cmdkill
        '
        Me.cmdkill.Name = "cmdkill"
        Me.cmdkill.Text = "Eliminar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'cmdsalvar
        '
        Me.cmdsalvar.Name = "cmdsalvar"
        Me.cmdsalvar.Text = "Guardar"
        Me.cmdsalvar.Enabled = False
        '
        'cmdcancel
        '
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Text = "Cancelar"
        Me.cmdcancel.Enabled = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'cmdpagar
        '
        Me.cmdpagar.Name = "cmdpagar"
        Me.cmdpagar.Text = "Pagar Recibos"
        '
        'cmddeuda
        '
        Me.cmddeuda.Name = "cmddeuda"
        Me.cmddeuda.Text = "Pagar Deuda"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'cmdexit
        '
        Me.cmdexit.Name = "cmdexit"
        Me.cmdexit.Text = "Salir"
        '
        'Tab2
        '
        Me.Tab2.Controls.Add(Me.TabPage1)
        Me.Tab2.Controls.Add(Me.TabPage2)
        Me.Tab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab2.Location = New System.Drawing.Point(0, 25)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.SelectedIndex = 0
        Me.Tab2.Size = New System.Drawing.Size(760, 445)
        Me.Tab2.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.txtsearch)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.lblaccion)
        Me.TabPage1.Controls.Add(Me.lbllistados)
        Me.TabPage1.Controls.Add(Me.db1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(752, 419)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Inmuebles del Conjunto"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.txtidinm)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.txtidentificador)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.txtalicuota)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.txtnombreinm)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtrifprop)
        Me.TabPage2.Controls.Add(Me.txtidprop)
        Me.TabPage2.Controls.Add(Me.txtnombreprop)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.lblsaldoprop)
        Me.TabPage2.Controls.Add(Me.chkinquilino)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.TxtOtros)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.lbldeuda)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.lblultimorec)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.lblultimopag)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.db2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(752, 419)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Datos del Inmueble"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(4, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 23)
        Me.Label18.Text = "Buscar"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsearch
        '
        Me.txtsearch.Location = New System.Drawing.Point(86, 6)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(250, 23)
        Me.txtsearch.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(340, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(240, 23)
        Me.Label20.Text = "(Enter) Doble clic o Enter para abrir"
        '
        'lblaccion
        '
        Me.lblaccion.Location = New System.Drawing.Point(582, 6)
        Me.lblaccion.Name = "lblaccion"
        Me.lblaccion.Size = New System.Drawing.Size(30, 23)
        Me.lblaccion.Text = "0"
        Me.lblaccion.Visible = False
        '
        'lbllistados
        '
        Me.lbllistados.Location = New System.Drawing.Point(614, 6)
        Me.lbllistados.Name = "lbllistados"
        Me.lbllistados.Size = New System.Drawing.Size(134, 23)
        Me.lbllistados.Text = ""
        '
        'db1
        '
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.MultiSelect = False
        Me.db1.Name = "db1"
        Me.db1.ReadOnly = True
        Me.db1.RowHeadersVisible = False
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.db1.Location = New System.Drawing.Point(4, 34)
        Me.db1.Size = New System.Drawing.Size(744, 381)
        Me.db1.TabIndex = 1
        Me.db1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(4, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(744, 23)
        Me.Label17.Text = "Datos del Inmueble"
        Me.Label17.ForeColor = System.Drawing.Color.White
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(4, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 23)
        Me.Label7.Text = "Código ID"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtidinm
        '
        Me.txtidinm.Location = New System.Drawing.Point(116, 31)
        Me.txtidinm.Name = "txtidinm"
        Me.txtidinm.ReadOnly = True
        Me.txtidinm.Size = New System.Drawing.Size(80, 23)
        Me.txtidinm.Text = "0"
        Me.txtidinm.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(200, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.Text = "Identificador"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtidentificador
        '
        Me.txtidentificador.Location = New System.Drawing.Point(302, 31)
        Me.txtidentificador.Name = "txtidentificador"
        Me.txtidentificador.ReadOnly = True
        Me.txtidentificador.Size = New System.Drawing.Size(150, 23)
        Me.txtidentificador.MaxLength = 30
        Me.txtidentificador.TabIndex = 0
        Me.txtidentificador.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(458, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.Text = "Alícuota %"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtalicuota
        '
        Me.txtalicuota.Location = New System.Drawing.Point(560, 31)
        Me.txtalicuota.Name = "txtalicuota"
        Me.txtalicuota.ReadOnly = True
        Me.txtalicuota.Size = New System.Drawing.Size(100, 23)
        Me.txtalicuota.Text = "0"
        Me.txtalicuota.TabIndex = 2
        Me.txtalicuota.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(4, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 23)
        Me.Label2.Text = "Nombre"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtnombreinm
        '
        Me.txtnombreinm.Location = New System.Drawing.Point(116, 58)
        Me.txtnombreinm.Name = "txtnombreinm"
        Me.txtnombreinm.ReadOnly = True
        Me.txtnombreinm.Size = New System.Drawing.Size(544, 23)
        Me.txtnombreinm.MaxLength = 100
        Me.txtnombreinm.TabIndex = 1
        Me.txtnombreinm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 23)
        Me.Label5.Text = "Propietario (Rif)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtrifprop
        '
        Me.txtrifprop.Location = New System.Drawing.Point(116, 85)
        Me.txtrifprop.Name = "txtrifprop"
        Me.txtrifprop.ReadOnly = True
        Me.txtrifprop.Size = New System.Drawing.Size(130, 23)
        Me.txtrifprop.MaxLength = 22
        Me.txtrifprop.TabIndex = 3
        '
        'txtidprop
        '
        Me.txtidprop.Location = New System.Drawing.Point(250, 85)
        Me.txtidprop.Name = "txtidprop"
        Me.txtidprop.ReadOnly = True
        Me.txtidprop.Size = New System.Drawing.Size(50, 23)
        Me.txtidprop.Text = "0"
        Me.txtidprop.TabStop = False
        '
        'txtnombreprop
        '
        Me.txtnombreprop.Location = New System.Drawing.Point(304, 85)
        Me.txtnombreprop.Name = "txtnombreprop"
        Me.txtnombreprop.ReadOnly = True
        Me.txtnombreprop.Size = New System.Drawing.Size(356, 23)
        Me.txtnombreprop.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(4, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 23)
        Me.Label6.Text = "Saldo a Favor"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblsaldoprop
        '
        Me.lblsaldoprop.Location = New System.Drawing.Point(116, 112)
        Me.lblsaldoprop.Name = "lblsaldoprop"
        Me.lblsaldoprop.Size = New System.Drawing.Size(130, 23)
        Me.lblsaldoprop.Text = "0"
        Me.lblsaldoprop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblsaldoprop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'chkinquilino
        '
        Me.chkinquilino.Enabled = False
        Me.chkinquilino.Location = New System.Drawing.Point(304, 112)
        Me.chkinquilino.Name = "chkinquilino"
        Me.chkinquilino.Size = New System.Drawing.Size(200, 23)
        Me.chkinquilino.TabIndex = 4
        Me.chkinquilino.Text = "Ocupado por Inquilino"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(4, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 23)
        Me.Label8.Text = "Otros"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOtros
        '
        Me.TxtOtros.Location = New System.Drawing.Point(116, 139)
        Me.TxtOtros.Name = "TxtOtros"
        Me.TxtOtros.ReadOnly = True
        Me.TxtOtros.Size = New System.Drawing.Size(544, 23)
        Me.TxtOtros.MaxLength = 200
        Me.TxtOtros.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(4, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 23)
        Me.Label4.Text = "Deuda"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbldeuda
        '
        Me.lbldeuda.Location = New System.Drawing.Point(116, 172)
        Me.lbldeuda.Name = "lbldeuda"
        Me.lbldeuda.Size = New System.Drawing.Size(130, 23)
        Me.lbldeuda.Text = "0"
        Me.lbldeuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbldeuda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(250, 172)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 23)
        Me.Label9.Text = "Último Recibo"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblultimorec
        '
        Me.lblultimorec.Location = New System.Drawing.Point(352, 172)
        Me.lblultimorec.Name = "lblultimorec"
        Me.lblultimorec.Size = New System.Drawing.Size(150, 23)
        Me.lblultimorec.Text = ""
        Me.lblultimorec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblultimorec.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(506, 172)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 23)
        Me.Label10.Text = "Último Pago"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblultimopag
        '
        Me.lblultimopag.Location = New System.Drawing.Point(598, 172)
        Me.lblultimopag.Name = "lblultimopag"
        Me.lblultimopag.Size = New System.Drawing.Size(150, 23)
        Me.lblultimopag.Text = ""
        Me.lblultimopag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblultimopag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(4, 204)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(744, 23)
        Me.Label11.Text = "Recibos Pendientes (marque los que desea pagar)"
        Me.Label11.ForeColor = System.Drawing.Color.White
        '
        'db2
        '
        Me.db2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colpagar, Me.colrecibo, Me.colperiodo, Me.coltotal, Me.colpagado, Me.colsaldo})
        Me.db2.AllowUserToAddRows = False
        Me.db2.AllowUserToDeleteRows = False
        Me.db2.MultiSelect = False
        Me.db2.Name = "db2"
        Me.db2.ReadOnly = False
        Me.db2.RowHeadersVisible = False
        Me.db2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.db2.Location = New System.Drawing.Point(4, 230)
        Me.db2.Size = New System.Drawing.Size(744, 185)
        Me.db2.TabIndex = 6
        '
        'colpagar
        '
        Me.colpagar.HeaderText = "Pagar"
        Me.colpagar.Name = "colpagar"
        Me.colpagar.Width = 50
        '
        'colrecibo
        '
        Me.colrecibo.HeaderText = "Recibo"
        Me.colrecibo.Name = "colrecibo"
        Me.colrecibo.Width = 80
        Me.colrecibo.ReadOnly = True
        '
        'colperiodo
        '
        Me.colperiodo.HeaderText = "Período"
        Me.colperiodo.Name = "colperiodo"
        Me.colperiodo.Width = 90
        Me.colperiodo.ReadOnly = True
        '
        'coltotal
        '
        Me.coltotal.HeaderText = "Total"
        Me.coltotal.Name = "coltotal"
        Me.coltotal.Width = 120
        Me.coltotal.ReadOnly = True
        '
        'colpagado
        '
        Me.colpagado.HeaderText = "Pagado"
        Me.colpagado.Name = "colpagado"
        Me.colpagado.Width = 120
        Me.colpagado.ReadOnly = True
        '
        'colsaldo
        '
        Me.colsaldo.HeaderText = "Saldo"
        Me.colsaldo.Name = "colsaldo"
        Me.colsaldo.Width = 120
        Me.colsaldo.ReadOnly = True
        '
        'Inmuebles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.Tab2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Inmuebles"
        Me.Text = "Inmuebles"
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.db2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Tab2.ResumeLayout(False)
        Me.Tab2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdnew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdedit As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdkill As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdsalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdcancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdpagar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmddeuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdexit As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tab2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblaccion As System.Windows.Forms.Label
    Friend WithEvents lbllistados As System.Windows.Forms.Label
    Friend WithEvents db1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtidinm As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtidentificador As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtalicuota As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtnombreinm As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtrifprop As System.Windows.Forms.TextBox
    Friend WithEvents txtidprop As System.Windows.Forms.TextBox
    Friend WithEvents txtnombreprop As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblsaldoprop As System.Windows.Forms.Label
    Friend WithEvents chkinquilino As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtOtros As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbldeuda As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblultimorec As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblultimopag As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents db2 As System.Windows.Forms.DataGridView
    Friend WithEvents colpagar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colrecibo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colperiodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpagado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsaldo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
