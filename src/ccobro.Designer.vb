<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ccobro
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
        Me.lblfecha = New System.Windows.Forms.Label()
        Me.date1 = New System.Windows.Forms.DateTimePicker()
        Me.lblcodigo = New System.Windows.Forms.Label()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.lblcontacto = New System.Windows.Forms.Label()
        Me.txtcontacto = New System.Windows.Forms.TextBox()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnexit = New System.Windows.Forms.Button()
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
        Me.lbltitulo.Size = New System.Drawing.Size(400, 24)
        Me.lbltitulo.TabIndex = 0
        Me.lbltitulo.Text = "Control de Cobro"
        '
        'lblfecha
        '
        Me.lblfecha.AutoSize = True
        Me.lblfecha.Location = New System.Drawing.Point(12, 43)
        Me.lblfecha.Name = "lblfecha"
        Me.lblfecha.TabIndex = 1
        Me.lblfecha.Text = "Fecha de bloqueo"
        '
        'date1
        '
        Me.date1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.date1.Location = New System.Drawing.Point(150, 40)
        Me.date1.Name = "date1"
        Me.date1.Size = New System.Drawing.Size(120, 20)
        Me.date1.TabIndex = 2
        '
        'lblcodigo
        '
        Me.lblcodigo.AutoSize = True
        Me.lblcodigo.Location = New System.Drawing.Point(12, 71)
        Me.lblcodigo.Name = "lblcodigo"
        Me.lblcodigo.TabIndex = 3
        Me.lblcodigo.Text = "Código de desbloqueo"
        '
        'txtcodigo
        '
        Me.txtcodigo.Location = New System.Drawing.Point(150, 68)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(238, 20)
        Me.txtcodigo.TabIndex = 4
        '
        'lblcontacto
        '
        Me.lblcontacto.AutoSize = True
        Me.lblcontacto.Location = New System.Drawing.Point(12, 99)
        Me.lblcontacto.Name = "lblcontacto"
        Me.lblcontacto.TabIndex = 5
        Me.lblcontacto.Text = "Contacto"
        '
        'txtcontacto
        '
        Me.txtcontacto.Location = New System.Drawing.Point(150, 96)
        Me.txtcontacto.Name = "txtcontacto"
        Me.txtcontacto.Size = New System.Drawing.Size(238, 20)
        Me.txtcontacto.TabIndex = 6
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(212, 132)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(85, 28)
        Me.btnsave.TabIndex = 7
        Me.btnsave.Text = "Guardar"
        '
        'btnexit
        '
        Me.btnexit.Location = New System.Drawing.Point(303, 132)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(85, 28)
        Me.btnexit.TabIndex = 8
        Me.btnexit.Text = "Salir"
        '
        'ccobro
        '
        Me.AcceptButton = Me.btnsave
        Me.CancelButton = Me.btnexit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 170)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de cobro"
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.txtcontacto)
        Me.Controls.Add(Me.lblcontacto)
        Me.Controls.Add(Me.txtcodigo)
        Me.Controls.Add(Me.lblcodigo)
        Me.Controls.Add(Me.date1)
        Me.Controls.Add(Me.lblfecha)
        Me.Controls.Add(Me.lbltitulo)
        Me.Name = "ccobro"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbltitulo As System.Windows.Forms.Label
    Friend WithEvents lblfecha As System.Windows.Forms.Label
    Friend WithEvents date1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblcodigo As System.Windows.Forms.Label
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    Friend WithEvents lblcontacto As System.Windows.Forms.Label
    Friend WithEvents txtcontacto As System.Windows.Forms.TextBox
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnexit As System.Windows.Forms.Button
End Class
