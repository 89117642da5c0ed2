<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class listarpropietarios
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkopcion = New System.Windows.Forms.CheckBox()
        Me.lblcuantos = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.cmdelegir = New System.Windows.Forms.Button()
        Me.cmdsalir = New System.Windows.Forms.Button()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkopcion)
        Me.Panel1.Controls.Add(Me.lblcuantos)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtsearch)
        Me.Panel1.Controls.Add(Me.cmdelegir)
        Me.Panel1.Controls.Add(Me.cmdsalir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 64)
        Me.Panel1.TabIndex = 0
        '
        'chkopcion
        '
        Me.chkopcion.Checked = True
        Me.chkopcion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkopcion.Location = New System.Drawing.Point(8, 6)
        Me.chkopcion.Name = "chkopcion"
        Me.chkopcion.Size = New System.Drawing.Size(420, 23)
        Me.chkopcion.TabIndex = 2
        Me.chkopcion.Text = "Agregar Resultados"
        '
        'lblcuantos
        '
        Me.lblcuantos.Location = New System.Drawing.Point(432, 6)
        Me.lblcuantos.Name = "lblcuantos"
        Me.lblcuantos.Size = New System.Drawing.Size(200, 23)
        Me.lblcuantos.Text = ""
        Me.lblcuantos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 23)
        Me.Label1.Text = "Buscar (Nombre o Rif)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsearch
        '
        Me.txtsearch.Location = New System.Drawing.Point(160, 35)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(260, 23)
        Me.txtsearch.TabIndex = 0
        '
        'cmdelegir
        '
        Me.cmdelegir.Location = New System.Drawing.Point(432, 34)
        Me.cmdelegir.Name = "cmdelegir"
        Me.cmdelegir.Size = New System.Drawing.Size(96, 25)
        Me.cmdelegir.TabIndex = 1
        Me.cmdelegir.Text = "Aceptar"
        '
        'cmdsalir
        '
        Me.cmdsalir.Location = New System.Drawing.Point(536, 34)
        Me.cmdsalir.Name = "cmdsalir"
        Me.cmdsalir.Size = New System.Drawing.Size(96, 25)
        Me.cmdsalir.TabIndex = 3
        Me.cmdsalir.Text = "Salir"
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
        Me.db1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.db1.Location = New System.Drawing.Point(0, 64)
        Me.db1.Size = New System.Drawing.Size(640, 356)
        Me.db1.TabIndex = 1
        '
        'listarpropietarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.db1)
        Me.Controls.Add(Me.Panel1)
        Me.CancelButton = Me.cmdsalir
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "listarpropietarios"
        Me.Text = "Listado"
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkopcion As System.Windows.Forms.CheckBox
    Friend WithEvents lblcuantos As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents cmdelegir As System.Windows.Forms.Button
    Friend WithEvents cmdsalir As System.Windows.Forms.Button
    Friend WithEvents db1 As System.Windows.Forms.DataGridView
End Class
