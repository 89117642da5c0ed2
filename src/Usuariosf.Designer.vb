<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Usuariosf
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
        Me.dgusuarios = New System.Windows.Forms.DataGridView()
        Me.lbluser = New System.Windows.Forms.Label()
        Me.txtuser = New System.Windows.Forms.TextBox()
        Me.lblclave = New System.Windows.Forms.Label()
        Me.txtclave = New System.Windows.Forms.TextBox()
        Me.lblnivel = New System.Windows.Forms.Label()
        Me.cmbnivel = New System.Windows.Forms.ComboBox()
        Me.lblpermisos = New System.Windows.Forms.Label()
        Me.chkpermisos = New System.Windows.Forms.CheckedListBox()
        Me.btnnuevo = New System.Windows.Forms.Button()
        Me.btnsalvar = New System.Windows.Forms.Button()
        Me.btneliminar = New System.Windows.Forms.Button()
        Me.btnexit = New System.Windows.Forms.Button()
        CType(Me.dgusuarios, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lbltitulo.Size = New System.Drawing.Size(632, 24)
        Me.lbltitulo.TabIndex = 0
        Me.lbltitulo.Text = "Usuarios y Permisos"
        '
        'dgusuarios
        '
        Me.dgusuarios.AllowUserToAddRows = False
        Me.dgusuarios.AllowUserToDeleteRows = False
        Me.dgusuarios.MultiSelect = False
        Me.dgusuarios.ReadOnly = True
        Me.dgusuarios.RowHeadersVisible = False
        Me.dgusuarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgusuarios.Columns.Add("colusuario", "Usuario")
        Me.dgusuarios.Columns.Add("colnivel", "Nivel")
        Me.dgusuarios.Columns.Add("colpermisos", "Permisos")
        Me.dgusuarios.Location = New System.Drawing.Point(8, 32)
        Me.dgusuarios.Name = "dgusuarios"
        Me.dgusuarios.Size = New System.Drawing.Size(300, 330)
        Me.dgusuarios.TabIndex = 1
        '
        'lbluser
        '
        Me.lbluser.AutoSize = True
        Me.lbluser.Location = New System.Drawing.Point(320, 35)
        Me.lbluser.Name = "lbluser"
        Me.lbluser.TabIndex = 2
        Me.lbluser.Text = "Usuario"
        '
        'txtuser
        '
        Me.txtuser.MaxLength = 50
        Me.txtuser.Location = New System.Drawing.Point(400, 32)
        Me.txtuser.Name = "txtuser"
        Me.txtuser.Size = New System.Drawing.Size(224, 20)
        Me.txtuser.TabIndex = 3
        '
        'lblclave
        '
        Me.lblclave.AutoSize = True
        Me.lblclave.Location = New System.Drawing.Point(320, 63)
        Me.lblclave.Name = "lblclave"
        Me.lblclave.TabIndex = 4
        Me.lblclave.Text = "Contraseña"
        '
        'txtclave
        '
        Me.txtclave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtclave.Location = New System.Drawing.Point(400, 60)
        Me.txtclave.Name = "txtclave"
        Me.txtclave.Size = New System.Drawing.Size(224, 20)
        Me.txtclave.TabIndex = 5
        '
        'lblnivel
        '
        Me.lblnivel.AutoSize = True
        Me.lblnivel.Location = New System.Drawing.Point(320, 91)
        Me.lblnivel.Name = "lblnivel"
        Me.lblnivel.TabIndex = 6
        Me.lblnivel.Text = "Nivel"
        '
        'cmbnivel
        '
        Me.cmbnivel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbnivel.Location = New System.Drawing.Point(400, 88)
        Me.cmbnivel.Name = "cmbnivel"
        Me.cmbnivel.Size = New System.Drawing.Size(224, 21)
        Me.cmbnivel.TabIndex = 7
        '
        'lblpermisos
        '
        Me.lblpermisos.AutoSize = True
        Me.lblpermisos.Location = New System.Drawing.Point(320, 118)
        Me.lblpermisos.Name = "lblpermisos"
        Me.lblpermisos.TabIndex = 8
        Me.lblpermisos.Text = "Permisos del nivel"
        '
        'chkpermisos
        '
        Me.chkpermisos.CheckOnClick = True
        Me.chkpermisos.Location = New System.Drawing.Point(320, 136)
        Me.chkpermisos.Name = "chkpermisos"
        Me.chkpermisos.Size = New System.Drawing.Size(304, 184)
        Me.chkpermisos.TabIndex = 9
        '
        'btnnuevo
        '
        Me.btnnuevo.Location = New System.Drawing.Point(320, 334)
        Me.btnnuevo.Name = "btnnuevo"
        Me.btnnuevo.Size = New System.Drawing.Size(72, 28)
        Me.btnnuevo.TabIndex = 10
        Me.btnnuevo.Text = "Nuevo"
        '
        'btnsalvar
        '
        Me.btnsalvar.Location = New System.Drawing.Point(397, 334)
        Me.btnsalvar.Name = "btnsalvar"
        Me.btnsalvar.Size = New System.Drawing.Size(72, 28)
        Me.btnsalvar.TabIndex = 11
        Me.btnsalvar.Text = "Guardar"
        '
        'btneliminar
        '
        Me.btneliminar.Location = New System.Drawing.Point(474, 334)
        Me.btneliminar.Name = "btneliminar"
        Me.btneliminar.Size = New System.Drawing.Size(72, 28)
        Me.btneliminar.TabIndex = 12
        Me.btneliminar.Text = "Eliminar"
        '
        'btnexit
        '
        Me.btnexit.Location = New System.Drawing.Point(552, 334)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(72, 28)
        Me.btnexit.TabIndex = 13
        Me.btnexit.Text = "Salir"
        '
        'Usuariosf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 370)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Text = "Usuarios"
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.btneliminar)
        Me.Controls.Add(Me.btnsalvar)
        Me.Controls.Add(Me.btnnuevo)
        Me.Controls.Add(Me.chkpermisos)
        Me.Controls.Add(Me.lblpermisos)
        Me.Controls.Add(Me.cmbnivel)
        Me.Controls.Add(Me.lblnivel)
        Me.Controls.Add(Me.txtclave)
        Me.Controls.Add(Me.lblclave)
        Me.Controls.Add(Me.txtuser)
        Me.Controls.Add(Me.lbluser)
        Me.Controls.Add(Me.dgusuarios)
        Me.Controls.Add(Me.lbltitulo)
        Me.Name = "Usuariosf"
        CType(Me.dgusuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbltitulo As System.Windows.Forms.Label
    Friend WithEvents dgusuarios As System.Windows.Forms.DataGridView
    Friend WithEvents lbluser As System.Windows.Forms.Label
    Friend WithEvents txtuser As System.Windows.Forms.TextBox
    Friend WithEvents lblclave As System.Windows.Forms.Label
    Friend WithEvents txtclave As System.Windows.Forms.TextBox
    Friend WithEvents lblnivel As System.Windows.Forms.Label
    Friend WithEvents cmbnivel As System.Windows.Forms.ComboBox
    Friend WithEvents lblpermisos As System.Windows.Forms.Label
    Friend WithEvents chkpermisos As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnnuevo As System.Windows.Forms.Button
    Friend WithEvents btnsalvar As System.Windows.Forms.Button
    Friend WithEvents btneliminar As System.Windows.Forms.Button
    Friend WithEvents btnexit As System.Windows.Forms.Button
End Class
