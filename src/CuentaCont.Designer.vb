<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentaCont
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtdescribe = New System.Windows.Forms.TextBox()
        Me.cmdnew = New System.Windows.Forms.Button()
        Me.cmdedit = New System.Windows.Forms.Button()
        Me.cmdkill = New System.Windows.Forms.Button()
        Me.cmdexit = New System.Windows.Forms.Button()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'db1
        '
        Me.db1.Location = New System.Drawing.Point(10, 10)
        Me.db1.Name = "db1"
        Me.db1.Size = New System.Drawing.Size(400, 220)
        Me.db1.TabIndex = 0
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.ReadOnly = True
        Me.db1.MultiSelect = False
        Me.db1.RowHeadersVisible = False
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 243)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.AutoSize = False
        Me.Label1.Text = "Descripción"
        '
        'txtdescribe
        '
        Me.txtdescribe.Location = New System.Drawing.Point(90, 240)
        Me.txtdescribe.Name = "txtdescribe"
        Me.txtdescribe.Size = New System.Drawing.Size(320, 20)
        Me.txtdescribe.TabIndex = 2
        '
        'cmdnew
        '
        Me.cmdnew.Location = New System.Drawing.Point(10, 285)
        Me.cmdnew.Name = "cmdnew"
        Me.cmdnew.Size = New System.Drawing.Size(95, 28)
        Me.cmdnew.TabIndex = 3
        Me.cmdnew.Text = "&Agregar"
        '
        'cmdedit
        '
        Me.cmdedit.Location = New System.Drawing.Point(110, 285)
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Size = New System.Drawing.Size(95, 28)
        Me.cmdedit.TabIndex = 4
        Me.cmdedit.Text = "&Renombrar"
        '
        'cmdkill
        '
        Me.cmdkill.Location = New System.Drawing.Point(210, 285)
        Me.cmdkill.Name = "cmdkill"
        Me.cmdkill.Size = New System.Drawing.Size(95, 28)
        Me.cmdkill.TabIndex = 5
        Me.cmdkill.Text = "&Eliminar"
        '
        'cmdexit
        '
        Me.cmdexit.Location = New System.Drawing.Point(315, 285)
        Me.cmdexit.Name = "cmdexit"
        Me.cmdexit.Size = New System.Drawing.Size(95, 28)
        Me.cmdexit.TabIndex = 6
        Me.cmdexit.Text = "&Salir"
        '
        'CuentaCont
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 330)
        Me.Controls.Add(Me.db1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtdescribe)
        Me.Controls.Add(Me.cmdnew)
        Me.Controls.Add(Me.cmdedit)
        Me.Controls.Add(Me.cmdkill)
        Me.Controls.Add(Me.cmdexit)
        Me.Name = "CuentaCont"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cuentas de Gastos"
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents db1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtdescribe As System.Windows.Forms.TextBox
    Friend WithEvents cmdnew As System.Windows.Forms.Button
    Friend WithEvents cmdedit As System.Windows.Forms.Button
    Friend WithEvents cmdkill As System.Windows.Forms.Button
    Friend WithEvents cmdexit As System.Windows.Forms.Button
End Class
