<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class avanced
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnborrardb = New System.Windows.Forms.Button()
        Me.btncerrar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 36)
        Me.Label1.Text = "Funciones avanzadas de la Base de Datos en uso por el programa."
        '
        'btnborrardb
        '
        Me.btnborrardb.Location = New System.Drawing.Point(12, 56)
        Me.btnborrardb.Name = "btnborrardb"
        Me.btnborrardb.Size = New System.Drawing.Size(360, 30)
        Me.btnborrardb.TabIndex = 0
        Me.btnborrardb.Text = "Eliminar la Base de Datos"
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(277, 96)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(95, 28)
        Me.btncerrar.TabIndex = 1
        Me.btncerrar.Text = "&Cerrar"
        '
        'avanced
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 136)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnborrardb)
        Me.Controls.Add(Me.btncerrar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "avanced"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Avanzado de Base de Datos"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnborrardb As System.Windows.Forms.Button
    Friend WithEvents btncerrar As System.Windows.Forms.Button
End Class
