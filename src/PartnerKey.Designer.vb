<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartnerKey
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

        Me.lbltitulo = New System.Windows.Forms.Label()
        Me.lblclave = New System.Windows.Forms.Label()
        Me.txtclave = New System.Windows.Forms.TextBox()
        Me.btnok = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbltitulo
        '
        Me.lbltitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbltitulo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbltitulo.ForeColor = System.Drawing.Color.White
        Me.lbltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbltitulo.Location = New System.Drawing.Point(0, 0)
        Me.lbltitulo.Name = "lbltitulo"
        Me.lbltitulo.Size = New System.Drawing.Size(330, 24)
        Me.lbltitulo.TabIndex = 0
        Me.lbltitulo.Text = "Clave de Soporte"
        '
        'lblclave
        '
        Me.lblclave.AutoSize = True
        Me.lblclave.Location = New System.Drawing.Point(12, 43)
        Me.lblclave.Name = "lblclave"
        Me.lblclave.TabIndex = 1
        Me.lblclave.Text = "Clave"
        '
        'txtclave
        '
        Me.txtclave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtclave.Location = New System.Drawing.Point(70, 40)
        Me.txtclave.Name = "txtclave"
        Me.txtclave.Size = New System.Drawing.Size(248, 20)
        Me.txtclave.TabIndex = 2
        '
        'btnok
        '
        Me.btnok.Location = New System.Drawing.Point(142, 76)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(85, 28)
        Me.btnok.TabIndex = 3
        Me.btnok.Text = "Aceptar"
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(233, 76)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(85, 28)
        Me.btncancel.TabIndex = 4
        Me.btncancel.Text = "Cancelar"
        '
        'PartnerKey
        '
        Me.AcceptButton = Me.btnok
        Me.CancelButton = Me.btncancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 114)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Soporte"
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.txtclave)
        Me.Controls.Add(Me.lblclave)
        Me.Controls.Add(Me.lbltitulo)
        Me.Name = "PartnerKey"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbltitulo As System.Windows.Forms.Label
    Friend WithEvents lblclave As System.Windows.Forms.Label
    Friend WithEvents txtclave As System.Windows.Forms.TextBox
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
End Class
