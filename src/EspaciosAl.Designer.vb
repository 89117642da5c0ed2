<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EspaciosAl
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
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdnew = New System.Windows.Forms.ToolStripButton()
        Me.cmdedit = New System.Windows.Forms.ToolStripButton()
        Me.cmdkill = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdsalvar = New System.Windows.Forms.ToolStripButton()
        Me.cmdcancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdescoger = New System.Windows.Forms.ToolStripButton()
        Me.cmdexit = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblidesp = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtdimension = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblconjunto = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.lblaccion = New System.Windows.Forms.Label()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(700, 22)
        Me.Label17.Text = "Espacios para Alquilar"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdnew, Me.cmdedit, Me.cmdkill, Me.ToolStripSeparator1, Me.cmdsalvar, Me.cmdcancel, Me.ToolStripSeparator2, Me.cmdescoger, Me.cmdexit})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.cmdnew.Name = "cmdnew"
        Me.cmdnew.Text = "Nuevo"
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Text = "Modificar"
        Me.cmdkill.Name = "cmdkill"
        Me.cmdkill.Text = "Eliminar"
        Me.cmdsalvar.Enabled = False
        Me.cmdsalvar.Name = "cmdsalvar"
        Me.cmdsalvar.Text = "Guardar"
        Me.cmdcancel.Enabled = False
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Text = "Cancelar"
        Me.cmdescoger.Name = "cmdescoger"
        Me.cmdescoger.Text = "Escoger para el Contrato"
        Me.cmdescoger.Visible = False
        Me.cmdexit.Name = "cmdexit"
        Me.cmdexit.Text = "Salir"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblidesp)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtnombre)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtdimension)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblconjunto)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblstatus)
        Me.Panel1.Controls.Add(Me.lblaccion)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 92)
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.Text = "ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblidesp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblidesp.Location = New System.Drawing.Point(88, 6)
        Me.lblidesp.Name = "lblidesp"
        Me.lblidesp.Size = New System.Drawing.Size(60, 23)
        Me.lblidesp.Text = "0"
        Me.lblidesp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(5, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.Text = "Nombre"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtnombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnombre.Location = New System.Drawing.Point(88, 34)
        Me.txtnombre.MaxLength = 100
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.ReadOnly = True
        Me.txtnombre.Size = New System.Drawing.Size(300, 23)
        Me.txtnombre.TabIndex = 0
        Me.Label3.Location = New System.Drawing.Point(400, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 23)
        Me.Label3.Text = "Dimensión"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtdimension.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdimension.Location = New System.Drawing.Point(478, 34)
        Me.txtdimension.MaxLength = 50
        Me.txtdimension.Name = "txtdimension"
        Me.txtdimension.ReadOnly = True
        Me.txtdimension.Size = New System.Drawing.Size(150, 23)
        Me.txtdimension.TabIndex = 1
        Me.Label4.Location = New System.Drawing.Point(5, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.Text = "Conjunto"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblconjunto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblconjunto.Location = New System.Drawing.Point(88, 62)
        Me.lblconjunto.Name = "lblconjunto"
        Me.lblconjunto.Size = New System.Drawing.Size(300, 23)
        Me.lblconjunto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(400, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 23)
        Me.Label5.Text = "Status"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblstatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblstatus.Location = New System.Drawing.Point(478, 62)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(150, 23)
        Me.lblstatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblaccion.Location = New System.Drawing.Point(640, 6)
        Me.lblaccion.Name = "lblaccion"
        Me.lblaccion.Size = New System.Drawing.Size(30, 23)
        Me.lblaccion.Text = "0"
        Me.lblaccion.Visible = False
        '
        'db1
        '
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.db1.MultiSelect = False
        Me.db1.Name = "db1"
        Me.db1.ReadOnly = True
        Me.db1.RowHeadersVisible = False
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.db1.TabIndex = 2
        '
        'EspaciosAl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 460)
        Me.Controls.Add(Me.db1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label17)
        Me.Name = "EspaciosAl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Espacios"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdnew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdedit As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdkill As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdsalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdcancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdescoger As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdexit As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblidesp As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtdimension As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblconjunto As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents lblaccion As System.Windows.Forms.Label
    Friend WithEvents db1 As System.Windows.Forms.DataGridView
End Class
