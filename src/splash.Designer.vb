<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class splash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(splash))
        Label1 = New Label()
        lblexplica = New Label()
        lbltitle = New Label()
        lblVersion = New Label()
        lblCopyright = New Label()
        lblstuck = New Label()
        lblfecha = New Label()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.BackColor = Color.Transparent
        Label1.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = Color.SpringGreen
        Label1.Location = New Point(12, 297)
        Label1.Name = "Label1"
        Label1.Size = New Size(153, 21)
        Label1.TabIndex = 20
        Label1.Text = "Licencia Registrada a:"
        ' 
        ' lblexplica
        ' 
        lblexplica.BackColor = Color.Transparent
        lblexplica.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblexplica.ForeColor = Color.White
        lblexplica.Location = New Point(12, 379)
        lblexplica.Name = "lblexplica"
        lblexplica.Size = New Size(322, 19)
        lblexplica.TabIndex = 19
        lblexplica.Text = "Sin Licencia Original"
        ' 
        ' lbltitle
        ' 
        lbltitle.BackColor = Color.Transparent
        lbltitle.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        lbltitle.ForeColor = Color.SpringGreen
        lbltitle.Location = New Point(12, 358)
        lbltitle.Name = "lbltitle"
        lbltitle.Size = New Size(322, 21)
        lbltitle.TabIndex = 18
        lbltitle.Text = "Sin Licencia Original"
        ' 
        ' lblVersion
        ' 
        lblVersion.AutoSize = True
        lblVersion.BackColor = Color.Transparent
        lblVersion.Font = New Font("Calibri", 10F, FontStyle.Bold Or FontStyle.Italic)
        lblVersion.ForeColor = Color.Olive
        lblVersion.Location = New Point(141, 149)
        lblVersion.Name = "lblVersion"
        lblVersion.Size = New Size(71, 17)
        lblVersion.TabIndex = 13
        lblVersion.Text = "Versión 1.0"
        lblVersion.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' lblCopyright
        ' 
        lblCopyright.BackColor = Color.Transparent
        lblCopyright.Font = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblCopyright.ForeColor = Color.White
        lblCopyright.Location = New Point(13, 400)
        lblCopyright.Name = "lblCopyright"
        lblCopyright.Size = New Size(438, 15)
        lblCopyright.TabIndex = 14
        lblCopyright.Text = "Copyright"
        lblCopyright.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblstuck
        ' 
        lblstuck.BackColor = Color.Transparent
        lblstuck.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblstuck.ForeColor = Color.White
        lblstuck.Location = New Point(13, 318)
        lblstuck.Name = "lblstuck"
        lblstuck.Size = New Size(421, 20)
        lblstuck.TabIndex = 21
        lblstuck.Text = "Buscando Licenciamiento"
        ' 
        ' lblfecha
        ' 
        lblfecha.BackColor = Color.Transparent
        lblfecha.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblfecha.ForeColor = Color.White
        lblfecha.Location = New Point(13, 338)
        lblfecha.Name = "lblfecha"
        lblfecha.Size = New Size(372, 17)
        lblfecha.TabIndex = 22
        lblfecha.Text = "Verificando"
        ' 
        ' splash
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.Maroon
        BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), Image)
        BackgroundImageLayout = ImageLayout.None
        ClientSize = New Size(463, 425)
        ControlBox = False
        Controls.Add(lblstuck)
        Controls.Add(lblfecha)
        Controls.Add(Label1)
        Controls.Add(lblexplica)
        Controls.Add(lbltitle)
        Controls.Add(lblVersion)
        Controls.Add(lblCopyright)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "splash"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bienvenido a DordaBex Retenciones"
        TransparencyKey = Color.Maroon
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents lblexplica As Label
    Friend WithEvents lbltitle As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents lblCopyright As Label
    Friend WithEvents lblstuck As Label
    Friend WithEvents lblfecha As Label
End Class
