<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class backup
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
        Me.txtcarpeta = New System.Windows.Forms.TextBox()
        Me.btnbackup = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(420, 20)
        Me.Label1.Text = "Carpeta donde se guarda la copia de la Base de Datos:"
        '
        'txtcarpeta
        '
        Me.txtcarpeta.Location = New System.Drawing.Point(12, 38)
        Me.txtcarpeta.Name = "txtcarpeta"
        Me.txtcarpeta.Size = New System.Drawing.Size(420, 20)
        Me.txtcarpeta.TabIndex = 0
        '
        'btnbackup
        '
        Me.btnbackup.Location = New System.Drawing.Point(196, 70)
        Me.btnbackup.Name = "btnbackup"
        Me.btnbackup.Size = New System.Drawing.Size(135, 28)
        Me.btnbackup.TabIndex = 1
        Me.btnbackup.Text = "&Realizar Copia"
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(337, 70)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(95, 28)
        Me.btncerrar.TabIndex = 2
        Me.btncerrar.Text = "&Cerrar"
        '
        'backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 110)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtcarpeta)
        Me.Controls.Add(Me.btnbackup)
        Me.Controls.Add(Me.btncerrar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "backup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copia de Seguridad"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtcarpeta As System.Windows.Forms.TextBox
    Friend WithEvents btnbackup As System.Windows.Forms.Button
    Friend WithEvents btncerrar As System.Windows.Forms.Button
End Class
