<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tpay_cards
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
        Me.tledit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnagree = New System.Windows.Forms.ToolStripButton()
        Me.lblFull0 = New System.Windows.Forms.Label()
        Me.lblFull2 = New System.Windows.Forms.Label()
        Me.lblFull1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblelmontobs = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblaprueba = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtc1 = New System.Windows.Forms.TextBox()
        Me.cmbmoneda = New System.Windows.Forms.ComboBox()
        Me.txtref = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbltotalTarjetas = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmbcards = New System.Windows.Forms.ComboBox()
        Me.tlremove = New System.Windows.Forms.ToolStripButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tlvpos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label17 = New System.Windows.Forms.Label()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tledit
        '
        Me.tledit.Enabled = false
        Me.tledit.Image = My.Resources.Resources.style_edit
        Me.tledit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tledit.Name = "tledit"
        Me.tledit.Size = New System.Drawing.Size(73, 36)
        Me.tledit.Text = "Editar"
        Me.tledit.ToolTipText = "Editar Registro"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 39)
        '
        'btnagree
        '
        Me.btnagree.Enabled = false
        Me.btnagree.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnagree.Image = My.Resources.Resources.add
        Me.btnagree.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnagree.Name = "btnagree"
        Me.btnagree.Size = New System.Drawing.Size(93, 36)
        Me.btnagree.Text = "Agregar"
        Me.btnagree.ToolTipText = "Agrega a listado"
        '
        'lblFull0
        '
        Me.lblFull0.BackColor = System.Drawing.Color.Maroon
        Me.lblFull0.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblFull0.ForeColor = System.Drawing.Color.White
        Me.lblFull0.Location = New System.Drawing.Point(102, 273)
        Me.lblFull0.Name = "lblFull0"
        Me.lblFull0.Size = New System.Drawing.Size(28, 25)
        Me.lblFull0.TabIndex = 150
        Me.lblFull0.Text = "0,00"
        Me.lblFull0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFull0.Visible = false
        '
        'lblFull2
        '
        Me.lblFull2.BackColor = System.Drawing.Color.Maroon
        Me.lblFull2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblFull2.ForeColor = System.Drawing.Color.White
        Me.lblFull2.Location = New System.Drawing.Point(69, 273)
        Me.lblFull2.Name = "lblFull2"
        Me.lblFull2.Size = New System.Drawing.Size(28, 25)
        Me.lblFull2.TabIndex = 149
        Me.lblFull2.Text = "0,00"
        Me.lblFull2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFull2.Visible = false
        '
        'lblFull1
        '
        Me.lblFull1.BackColor = System.Drawing.Color.Maroon
        Me.lblFull1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblFull1.ForeColor = System.Drawing.Color.White
        Me.lblFull1.Location = New System.Drawing.Point(34, 273)
        Me.lblFull1.Name = "lblFull1"
        Me.lblFull1.Size = New System.Drawing.Size(28, 25)
        Me.lblFull1.TabIndex = 148
        Me.lblFull1.Text = "0,00"
        Me.lblFull1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFull1.Visible = false
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DimGray
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 22)
        Me.Label5.TabIndex = 146
        Me.Label5.Text = "Status de Aprobación"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.DimGray
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(280, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 25)
        Me.Label7.TabIndex = 145
        Me.Label7.Text = "Bs."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblelmontobs
        '
        Me.lblelmontobs.BackColor = System.Drawing.Color.DimGray
        Me.lblelmontobs.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblelmontobs.ForeColor = System.Drawing.Color.Gold
        Me.lblelmontobs.Location = New System.Drawing.Point(280, 98)
        Me.lblelmontobs.Name = "lblelmontobs"
        Me.lblelmontobs.Size = New System.Drawing.Size(140, 25)
        Me.lblelmontobs.TabIndex = 144
        Me.lblelmontobs.Text = "0"
        Me.lblelmontobs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(351, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 142
        Me.Label4.Text = "Monto Valor"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblaprueba
        '
        Me.lblaprueba.BackColor = System.Drawing.Color.DimGray
        Me.lblaprueba.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblaprueba.ForeColor = System.Drawing.Color.Gold
        Me.lblaprueba.Location = New System.Drawing.Point(183, 124)
        Me.lblaprueba.Name = "lblaprueba"
        Me.lblaprueba.Size = New System.Drawing.Size(238, 22)
        Me.lblaprueba.TabIndex = 138
        Me.lblaprueba.Text = "#Aprobación"
        Me.lblaprueba.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(226, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 141
        Me.Label3.Text = "Moneda"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtc1
        '
        Me.txtc1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtc1.Location = New System.Drawing.Point(280, 70)
        Me.txtc1.MaxLength = 12
        Me.txtc1.Name = "txtc1"
        Me.txtc1.Size = New System.Drawing.Size(141, 25)
        Me.txtc1.TabIndex = 3
        Me.txtc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbmoneda
        '
        Me.cmbmoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmoneda.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbmoneda.FormattingEnabled = true
        Me.cmbmoneda.Location = New System.Drawing.Point(189, 70)
        Me.cmbmoneda.MaxLength = 30
        Me.cmbmoneda.Name = "cmbmoneda"
        Me.cmbmoneda.Size = New System.Drawing.Size(88, 25)
        Me.cmbmoneda.TabIndex = 139
        '
        'txtref
        '
        Me.txtref.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtref.Location = New System.Drawing.Point(123, 98)
        Me.txtref.MaxLength = 12
        Me.txtref.Name = "txtref"
        Me.txtref.Size = New System.Drawing.Size(154, 25)
        Me.txtref.TabIndex = 2
        Me.txtref.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.DarkGray
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(12, 98)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(108, 25)
        Me.Label35.TabIndex = 130
        Me.Label35.Text = "# Referencia"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Tipo de Tarjeta"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotalTarjetas
        '
        Me.lbltotalTarjetas.BackColor = System.Drawing.Color.Gray
        Me.lbltotalTarjetas.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalTarjetas.ForeColor = System.Drawing.Color.White
        Me.lbltotalTarjetas.Location = New System.Drawing.Point(237, 269)
        Me.lbltotalTarjetas.Name = "lbltotalTarjetas"
        Me.lbltotalTarjetas.Size = New System.Drawing.Size(184, 29)
        Me.lbltotalTarjetas.TabIndex = 139
        Me.lbltotalTarjetas.Text = "0"
        Me.lbltotalTarjetas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gray
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 269)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(228, 29)
        Me.Label2.TabIndex = 137
        Me.Label2.Text = "Total xxx"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'db1
        '
        Me.db1.AllowUserToAddRows = false
        Me.db1.AllowUserToDeleteRows = false
        Me.db1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.db1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.db1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.db1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6})
        Me.db1.Location = New System.Drawing.Point(12, 149)
        Me.db1.MultiSelect = false
        Me.db1.Name = "db1"
        Me.db1.ReadOnly = true
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.db1.Size = New System.Drawing.Size(409, 115)
        Me.db1.TabIndex = 4
        '
        'Column6
        '
        Me.Column6.HeaderText = "Cantidad"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = true
        '
        'cmbcards
        '
        Me.cmbcards.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcards.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbcards.FormattingEnabled = true
        Me.cmbcards.Location = New System.Drawing.Point(12, 70)
        Me.cmbcards.MaxLength = 30
        Me.cmbcards.Name = "cmbcards"
        Me.cmbcards.Size = New System.Drawing.Size(175, 25)
        Me.cmbcards.TabIndex = 1
        '
        'tlremove
        '
        Me.tlremove.Enabled = false
        Me.tlremove.Image = My.Resources.Resources.delete
        Me.tlremove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlremove.Name = "tlremove"
        Me.tlremove.Size = New System.Drawing.Size(87, 36)
        Me.tlremove.Text = "Remover"
        Me.tlremove.ToolTipText = "Remover registro"
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.Image = My.Resources.Resources.accept
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(0, 307)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(431, 40)
        Me.Button1.TabIndex = 218
        Me.Button1.Text = "Aceptar y vincular"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = true
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlvpos, Me.tledit, Me.tlremove, Me.ToolStripSeparator6, Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnagree})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(431, 39)
        Me.ToolStrip1.Stretch = true
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tlvpos
        '
        Me.tlvpos.Enabled = false
        Me.tlvpos.Image = My.Resources.Resources.control_equalizer_blue
        Me.tlvpos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlvpos.Name = "tlvpos"
        Me.tlvpos.Size = New System.Drawing.Size(69, 36)
        Me.tlvpos.Text = "Vpos"
        Me.tlvpos.ToolTipText = "Desactivar enlace directo al servicio Vpos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Olive
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 39)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(431, 5)
        Me.Label17.TabIndex = 221
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tpay_cards
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 347)
        Me.ControlBox = false
        Me.Controls.Add(Me.lblFull0)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblFull2)
        Me.Controls.Add(Me.lblFull1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbcards)
        Me.Controls.Add(Me.lblelmontobs)
        Me.Controls.Add(Me.db1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblaprueba)
        Me.Controls.Add(Me.lbltotalTarjetas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtc1)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.cmbmoneda)
        Me.Controls.Add(Me.txtref)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "tpay_cards"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tarjetas"
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit
        Me.ToolStrip1.ResumeLayout(false)
        Me.ToolStrip1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents tledit As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents btnagree As ToolStripButton
    Friend WithEvents lbltotalTarjetas As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents db1 As DataGridView
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Label35 As Label
    Friend WithEvents cmbcards As ComboBox
    Friend WithEvents tlremove As ToolStripButton
    Friend WithEvents Button1 As Button
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents txtref As TextBox
    Friend WithEvents txtc1 As TextBox
    Friend WithEvents lblaprueba As Label
    Friend WithEvents tlvpos As ToolStripButton
    Friend WithEvents cmbmoneda As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblelmontobs As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents lblFull2 As Label
    Friend WithEvents lblFull1 As Label
    Friend WithEvents lblFull0 As Label
    Friend WithEvents Label17 As Label
End Class
