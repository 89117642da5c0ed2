<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfRut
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
        Me.lblnombre = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.lblserver = New System.Windows.Forms.Label()
        Me.txtserver = New System.Windows.Forms.TextBox()
        Me.lblbase = New System.Windows.Forms.Label()
        Me.txtbase = New System.Windows.Forms.TextBox()
        Me.txtnumbase = New System.Windows.Forms.TextBox()
        Me.lblclavebase = New System.Windows.Forms.Label()
        Me.txtclavebase = New System.Windows.Forms.TextBox()
        Me.lblusuario = New System.Windows.Forms.Label()
        Me.txtusuario = New System.Windows.Forms.TextBox()
        Me.lblclave = New System.Windows.Forms.Label()
        Me.txtclave = New System.Windows.Forms.TextBox()
        Me.lblprincipal = New System.Windows.Forms.Label()
        Me.txtprincipal = New System.Windows.Forms.TextBox()
        Me.lblrespaldo = New System.Windows.Forms.Label()
        Me.txtrespaldo = New System.Windows.Forms.TextBox()
        Me.lblmysql = New System.Windows.Forms.Label()
        Me.txtmysql = New System.Windows.Forms.TextBox()
        Me.lblnube = New System.Windows.Forms.Label()
        Me.txtnube = New System.Windows.Forms.TextBox()
        Me.lblcarpeta = New System.Windows.Forms.Label()
        Me.txtcarpeta = New System.Windows.Forms.TextBox()
        Me.chkremoto = New System.Windows.Forms.CheckBox()
        Me.chkpref = New System.Windows.Forms.CheckBox()
        Me.chktareas = New System.Windows.Forms.CheckBox()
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
        Me.lbltitulo.Size = New System.Drawing.Size(504, 24)
        Me.lbltitulo.TabIndex = 0
        Me.lbltitulo.Text = "Datos del Servidor"
        '
        'lblnombre
        '
        Me.lblnombre.AutoSize = True
        Me.lblnombre.Location = New System.Drawing.Point(12, 39)
        Me.lblnombre.Name = "lblnombre"
        Me.lblnombre.TabIndex = 1
        Me.lblnombre.Text = "Nombre de la configuración"
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(190, 36)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(300, 20)
        Me.txtnombre.TabIndex = 2
        '
        'lblserver
        '
        Me.lblserver.AutoSize = True
        Me.lblserver.Location = New System.Drawing.Point(12, 67)
        Me.lblserver.Name = "lblserver"
        Me.lblserver.TabIndex = 3
        Me.lblserver.Text = "Servidor"
        '
        'txtserver
        '
        Me.txtserver.Location = New System.Drawing.Point(190, 64)
        Me.txtserver.Name = "txtserver"
        Me.txtserver.Size = New System.Drawing.Size(300, 20)
        Me.txtserver.TabIndex = 4
        '
        'lblbase
        '
        Me.lblbase.AutoSize = True
        Me.lblbase.Location = New System.Drawing.Point(12, 95)
        Me.lblbase.Name = "lblbase"
        Me.lblbase.TabIndex = 5
        Me.lblbase.Text = "Base de Datos y Número"
        '
        'txtbase
        '
        Me.txtbase.Location = New System.Drawing.Point(190, 92)
        Me.txtbase.Name = "txtbase"
        Me.txtbase.Size = New System.Drawing.Size(210, 20)
        Me.txtbase.TabIndex = 6
        '
        'txtnumbase
        '
        Me.txtnumbase.Location = New System.Drawing.Point(410, 92)
        Me.txtnumbase.Name = "txtnumbase"
        Me.txtnumbase.Size = New System.Drawing.Size(80, 20)
        Me.txtnumbase.TabIndex = 7
        '
        'lblclavebase
        '
        Me.lblclavebase.AutoSize = True
        Me.lblclavebase.Location = New System.Drawing.Point(12, 123)
        Me.lblclavebase.Name = "lblclavebase"
        Me.lblclavebase.TabIndex = 8
        Me.lblclavebase.Text = "Clave de la Base de Datos"
        '
        'txtclavebase
        '
        Me.txtclavebase.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtclavebase.Location = New System.Drawing.Point(190, 120)
        Me.txtclavebase.Name = "txtclavebase"
        Me.txtclavebase.Size = New System.Drawing.Size(300, 20)
        Me.txtclavebase.TabIndex = 9
        '
        'lblusuario
        '
        Me.lblusuario.AutoSize = True
        Me.lblusuario.Location = New System.Drawing.Point(12, 151)
        Me.lblusuario.Name = "lblusuario"
        Me.lblusuario.TabIndex = 10
        Me.lblusuario.Text = "Usuario del Servidor"
        '
        'txtusuario
        '
        Me.txtusuario.Location = New System.Drawing.Point(190, 148)
        Me.txtusuario.Name = "txtusuario"
        Me.txtusuario.Size = New System.Drawing.Size(300, 20)
        Me.txtusuario.TabIndex = 11
        '
        'lblclave
        '
        Me.lblclave.AutoSize = True
        Me.lblclave.Location = New System.Drawing.Point(12, 179)
        Me.lblclave.Name = "lblclave"
        Me.lblclave.TabIndex = 12
        Me.lblclave.Text = "Clave del Usuario"
        '
        'txtclave
        '
        Me.txtclave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtclave.Location = New System.Drawing.Point(190, 176)
        Me.txtclave.Name = "txtclave"
        Me.txtclave.Size = New System.Drawing.Size(300, 20)
        Me.txtclave.TabIndex = 13
        '
        'lblprincipal
        '
        Me.lblprincipal.AutoSize = True
        Me.lblprincipal.Location = New System.Drawing.Point(12, 207)
        Me.lblprincipal.Name = "lblprincipal"
        Me.lblprincipal.TabIndex = 14
        Me.lblprincipal.Text = "Carpeta Principal"
        '
        'txtprincipal
        '
        Me.txtprincipal.Location = New System.Drawing.Point(190, 204)
        Me.txtprincipal.Name = "txtprincipal"
        Me.txtprincipal.Size = New System.Drawing.Size(300, 20)
        Me.txtprincipal.TabIndex = 15
        '
        'lblrespaldo
        '
        Me.lblrespaldo.AutoSize = True
        Me.lblrespaldo.Location = New System.Drawing.Point(12, 235)
        Me.lblrespaldo.Name = "lblrespaldo"
        Me.lblrespaldo.TabIndex = 16
        Me.lblrespaldo.Text = "Carpeta de Respaldos"
        '
        'txtrespaldo
        '
        Me.txtrespaldo.Location = New System.Drawing.Point(190, 232)
        Me.txtrespaldo.Name = "txtrespaldo"
        Me.txtrespaldo.Size = New System.Drawing.Size(300, 20)
        Me.txtrespaldo.TabIndex = 17
        '
        'lblmysql
        '
        Me.lblmysql.AutoSize = True
        Me.lblmysql.Location = New System.Drawing.Point(12, 263)
        Me.lblmysql.Name = "lblmysql"
        Me.lblmysql.TabIndex = 18
        Me.lblmysql.Text = "Carpeta de Programas MySQL"
        '
        'txtmysql
        '
        Me.txtmysql.Location = New System.Drawing.Point(190, 260)
        Me.txtmysql.Name = "txtmysql"
        Me.txtmysql.Size = New System.Drawing.Size(300, 20)
        Me.txtmysql.TabIndex = 19
        '
        'lblnube
        '
        Me.lblnube.AutoSize = True
        Me.lblnube.Location = New System.Drawing.Point(12, 291)
        Me.lblnube.Name = "lblnube"
        Me.lblnube.TabIndex = 20
        Me.lblnube.Text = "Carpeta en la Nube"
        '
        'txtnube
        '
        Me.txtnube.Location = New System.Drawing.Point(190, 288)
        Me.txtnube.Name = "txtnube"
        Me.txtnube.Size = New System.Drawing.Size(300, 20)
        Me.txtnube.TabIndex = 21
        '
        'lblcarpeta
        '
        Me.lblcarpeta.AutoSize = True
        Me.lblcarpeta.Location = New System.Drawing.Point(12, 319)
        Me.lblcarpeta.Name = "lblcarpeta"
        Me.lblcarpeta.TabIndex = 22
        Me.lblcarpeta.Text = "Número de Carpeta de Empresa"
        '
        'txtcarpeta
        '
        Me.txtcarpeta.Location = New System.Drawing.Point(190, 316)
        Me.txtcarpeta.Name = "txtcarpeta"
        Me.txtcarpeta.Size = New System.Drawing.Size(60, 20)
        Me.txtcarpeta.TabIndex = 23
        '
        'chkremoto
        '
        Me.chkremoto.Location = New System.Drawing.Point(190, 344)
        Me.chkremoto.Name = "chkremoto"
        Me.chkremoto.Size = New System.Drawing.Size(140, 20)
        Me.chkremoto.TabIndex = 24
        Me.chkremoto.Text = "Servidor remoto"
        '
        'chkpref
        '
        Me.chkpref.Checked = True
        Me.chkpref.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkpref.Location = New System.Drawing.Point(340, 344)
        Me.chkpref.Name = "chkpref"
        Me.chkpref.Size = New System.Drawing.Size(150, 20)
        Me.chkpref.TabIndex = 25
        Me.chkpref.Text = "Configuración preferida"
        '
        'chktareas
        '
        Me.chktareas.Location = New System.Drawing.Point(190, 370)
        Me.chktareas.Name = "chktareas"
        Me.chktareas.Size = New System.Drawing.Size(300, 20)
        Me.chktareas.TabIndex = 26
        Me.chktareas.Text = "Permitir varias instancias del programa"
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(290, 406)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(95, 28)
        Me.btnsave.TabIndex = 27
        Me.btnsave.Text = "Guardar"
        '
        'btnexit
        '
        Me.btnexit.Location = New System.Drawing.Point(395, 406)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(95, 28)
        Me.btnexit.TabIndex = 28
        Me.btnexit.Text = "Cerrar"
        '
        'ConfRut
        '
        Me.AcceptButton = Me.btnsave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 446)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos del Servidor"
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.chktareas)
        Me.Controls.Add(Me.chkpref)
        Me.Controls.Add(Me.chkremoto)
        Me.Controls.Add(Me.txtcarpeta)
        Me.Controls.Add(Me.lblcarpeta)
        Me.Controls.Add(Me.txtnube)
        Me.Controls.Add(Me.lblnube)
        Me.Controls.Add(Me.txtmysql)
        Me.Controls.Add(Me.lblmysql)
        Me.Controls.Add(Me.txtrespaldo)
        Me.Controls.Add(Me.lblrespaldo)
        Me.Controls.Add(Me.txtprincipal)
        Me.Controls.Add(Me.lblprincipal)
        Me.Controls.Add(Me.txtclave)
        Me.Controls.Add(Me.lblclave)
        Me.Controls.Add(Me.txtusuario)
        Me.Controls.Add(Me.lblusuario)
        Me.Controls.Add(Me.txtclavebase)
        Me.Controls.Add(Me.lblclavebase)
        Me.Controls.Add(Me.txtnumbase)
        Me.Controls.Add(Me.txtbase)
        Me.Controls.Add(Me.lblbase)
        Me.Controls.Add(Me.txtserver)
        Me.Controls.Add(Me.lblserver)
        Me.Controls.Add(Me.txtnombre)
        Me.Controls.Add(Me.lblnombre)
        Me.Controls.Add(Me.lbltitulo)
        Me.Name = "ConfRut"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbltitulo As System.Windows.Forms.Label
    Friend WithEvents lblnombre As System.Windows.Forms.Label
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents lblserver As System.Windows.Forms.Label
    Friend WithEvents txtserver As System.Windows.Forms.TextBox
    Friend WithEvents lblbase As System.Windows.Forms.Label
    Friend WithEvents txtbase As System.Windows.Forms.TextBox
    Friend WithEvents txtnumbase As System.Windows.Forms.TextBox
    Friend WithEvents lblclavebase As System.Windows.Forms.Label
    Friend WithEvents txtclavebase As System.Windows.Forms.TextBox
    Friend WithEvents lblusuario As System.Windows.Forms.Label
    Friend WithEvents txtusuario As System.Windows.Forms.TextBox
    Friend WithEvents lblclave As System.Windows.Forms.Label
    Friend WithEvents txtclave As System.Windows.Forms.TextBox
    Friend WithEvents lblprincipal As System.Windows.Forms.Label
    Friend WithEvents txtprincipal As System.Windows.Forms.TextBox
    Friend WithEvents lblrespaldo As System.Windows.Forms.Label
    Friend WithEvents txtrespaldo As System.Windows.Forms.TextBox
    Friend WithEvents lblmysql As System.Windows.Forms.Label
    Friend WithEvents txtmysql As System.Windows.Forms.TextBox
    Friend WithEvents lblnube As System.Windows.Forms.Label
    Friend WithEvents txtnube As System.Windows.Forms.TextBox
    Friend WithEvents lblcarpeta As System.Windows.Forms.Label
    Friend WithEvents txtcarpeta As System.Windows.Forms.TextBox
    Friend WithEvents chkremoto As System.Windows.Forms.CheckBox
    Friend WithEvents chkpref As System.Windows.Forms.CheckBox
    Friend WithEvents chktareas As System.Windows.Forms.CheckBox
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnexit As System.Windows.Forms.Button
End Class
