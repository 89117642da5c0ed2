<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class welcome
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
        Me.lblprograma = New System.Windows.Forms.Label()
        Me.lblversion = New System.Windows.Forms.Label()
        Me.lblempresa = New System.Windows.Forms.Label()
        Me.lblconjunto = New System.Windows.Forms.Label()
        Me.lblfecha = New System.Windows.Forms.Label()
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
        Me.lbltitulo.Size = New System.Drawing.Size(480, 24)
        Me.lbltitulo.TabIndex = 0
        Me.lbltitulo.Text = "Bienvenido"
        '
        'lblprograma
        '
        Me.lblprograma.AutoSize = True
        Me.lblprograma.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblprograma.Location = New System.Drawing.Point(16, 44)
        Me.lblprograma.Name = "lblprograma"
        Me.lblprograma.TabIndex = 1
        Me.lblprograma.Text = ""
        '
        'lblversion
        '
        Me.lblversion.AutoSize = True
        Me.lblversion.Location = New System.Drawing.Point(16, 78)
        Me.lblversion.Name = "lblversion"
        Me.lblversion.TabIndex = 2
        Me.lblversion.Text = ""
        '
        'lblempresa
        '
        Me.lblempresa.AutoSize = True
        Me.lblempresa.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblempresa.Location = New System.Drawing.Point(16, 110)
        Me.lblempresa.Name = "lblempresa"
        Me.lblempresa.TabIndex = 3
        Me.lblempresa.Text = ""
        '
        'lblconjunto
        '
        Me.lblconjunto.AutoSize = True
        Me.lblconjunto.Location = New System.Drawing.Point(16, 140)
        Me.lblconjunto.Name = "lblconjunto"
        Me.lblconjunto.TabIndex = 4
        Me.lblconjunto.Text = ""
        '
        'lblfecha
        '
        Me.lblfecha.AutoSize = True
        Me.lblfecha.Location = New System.Drawing.Point(16, 166)
        Me.lblfecha.Name = "lblfecha"
        Me.lblfecha.TabIndex = 5
        Me.lblfecha.Text = ""
        '
        'btnexit
        '
        Me.btnexit.Location = New System.Drawing.Point(379, 200)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(85, 28)
        Me.btnexit.TabIndex = 6
        Me.btnexit.Text = "Cerrar"
        '
        'welcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 240)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Text = "Pantalla de Bienvenida"
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.lblfecha)
        Me.Controls.Add(Me.lblconjunto)
        Me.Controls.Add(Me.lblempresa)
        Me.Controls.Add(Me.lblversion)
        Me.Controls.Add(Me.lblprograma)
        Me.Controls.Add(Me.lbltitulo)
        Me.Name = "welcome"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbltitulo As System.Windows.Forms.Label
    Friend WithEvents lblprograma As System.Windows.Forms.Label
    Friend WithEvents lblversion As System.Windows.Forms.Label
    Friend WithEvents lblempresa As System.Windows.Forms.Label
    Friend WithEvents lblconjunto As System.Windows.Forms.Label
    Friend WithEvents lblfecha As System.Windows.Forms.Label
    Friend WithEvents btnexit As System.Windows.Forms.Button
End Class
