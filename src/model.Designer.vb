<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class model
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
        Me.cmbcategoria = New System.Windows.Forms.ComboBox()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtconcepto = New System.Windows.Forms.TextBox()
        Me.btnagregar = New System.Windows.Forms.Button()
        Me.btnrenombrar = New System.Windows.Forms.Button()
        Me.btneliminar = New System.Windows.Forms.Button()
        Me.btnsalir = New System.Windows.Forms.Button()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.Text = "Categoría"
        '
        'cmbcategoria
        '
        Me.cmbcategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcategoria.Location = New System.Drawing.Point(90, 12)
        Me.cmbcategoria.Name = "cmbcategoria"
        Me.cmbcategoria.Size = New System.Drawing.Size(330, 21)
        Me.cmbcategoria.TabIndex = 0
        '
        'db1
        '
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.Location = New System.Drawing.Point(12, 42)
        Me.db1.MultiSelect = False
        Me.db1.Name = "db1"
        Me.db1.ReadOnly = True
        Me.db1.RowHeadersVisible = False
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.db1.Size = New System.Drawing.Size(408, 240)
        Me.db1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 295)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.Text = "Concepto"
        '
        'txtconcepto
        '
        Me.txtconcepto.Location = New System.Drawing.Point(90, 292)
        Me.txtconcepto.MaxLength = 100
        Me.txtconcepto.Name = "txtconcepto"
        Me.txtconcepto.Size = New System.Drawing.Size(330, 20)
        Me.txtconcepto.TabIndex = 2
        '
        'btnagregar
        '
        Me.btnagregar.Location = New System.Drawing.Point(12, 325)
        Me.btnagregar.Name = "btnagregar"
        Me.btnagregar.Size = New System.Drawing.Size(96, 28)
        Me.btnagregar.TabIndex = 3
        Me.btnagregar.Text = "&Agregar"
        '
        'btnrenombrar
        '
        Me.btnrenombrar.Location = New System.Drawing.Point(116, 325)
        Me.btnrenombrar.Name = "btnrenombrar"
        Me.btnrenombrar.Size = New System.Drawing.Size(96, 28)
        Me.btnrenombrar.TabIndex = 4
        Me.btnrenombrar.Text = "&Renombrar"
        '
        'btneliminar
        '
        Me.btneliminar.Location = New System.Drawing.Point(220, 325)
        Me.btneliminar.Name = "btneliminar"
        Me.btneliminar.Size = New System.Drawing.Size(96, 28)
        Me.btneliminar.TabIndex = 5
        Me.btneliminar.Text = "&Eliminar"
        '
        'btnsalir
        '
        Me.btnsalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnsalir.Location = New System.Drawing.Point(324, 325)
        Me.btnsalir.Name = "btnsalir"
        Me.btnsalir.Size = New System.Drawing.Size(96, 28)
        Me.btnsalir.TabIndex = 6
        Me.btnsalir.Text = "&Salir"
        '
        'model
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnsalir
        Me.ClientSize = New System.Drawing.Size(434, 366)
        Me.Controls.Add(Me.btnsalir)
        Me.Controls.Add(Me.btneliminar)
        Me.Controls.Add(Me.btnrenombrar)
        Me.Controls.Add(Me.btnagregar)
        Me.Controls.Add(Me.txtconcepto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.db1)
        Me.Controls.Add(Me.cmbcategoria)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "model"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conceptos de Recibos"
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbcategoria As System.Windows.Forms.ComboBox
    Friend WithEvents db1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtconcepto As System.Windows.Forms.TextBox
    Friend WithEvents btnagregar As System.Windows.Forms.Button
    Friend WithEvents btnrenombrar As System.Windows.Forms.Button
    Friend WithEvents btneliminar As System.Windows.Forms.Button
    Friend WithEvents btnsalir As System.Windows.Forms.Button
End Class
