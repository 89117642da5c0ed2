<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class empleados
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtrif = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtfechaing = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtcargo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtdir = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtsueldo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbldeuda = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblfechafalta = New System.Windows.Forms.Label()
        Me.cmdnew = New System.Windows.Forms.Button()
        Me.cmdedit = New System.Windows.Forms.Button()
        Me.cmdkill = New System.Windows.Forms.Button()
        Me.cmdsalvar = New System.Windows.Forms.Button()
        Me.cmdcancel = New System.Windows.Forms.Button()
        Me.cmdprestamo = New System.Windows.Forms.Button()
        Me.cmdabono = New System.Windows.Forms.Button()
        Me.cmdexit = New System.Windows.Forms.Button()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'db1
        '
        Me.db1.Location = New System.Drawing.Point(10, 10)
        Me.db1.Name = "db1"
        Me.db1.Size = New System.Drawing.Size(620, 170)
        Me.db1.TabIndex = 0
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.ReadOnly = True
        Me.db1.MultiSelect = False
        Me.db1.RowHeadersVisible = False
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 193)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.AutoSize = False
        Me.Label2.Text = "RIF"
        '
        'txtrif
        '
        Me.txtrif.Location = New System.Drawing.Point(90, 190)
        Me.txtrif.Name = "txtrif"
        Me.txtrif.Size = New System.Drawing.Size(150, 20)
        Me.txtrif.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(260, 193)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.AutoSize = False
        Me.Label3.Text = "Fecha Ingreso"
        '
        'txtfechaing
        '
        Me.txtfechaing.Location = New System.Drawing.Point(355, 190)
        Me.txtfechaing.Name = "txtfechaing"
        Me.txtfechaing.Size = New System.Drawing.Size(100, 20)
        Me.txtfechaing.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.AutoSize = False
        Me.Label4.Text = "Nombre"
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(90, 217)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(540, 20)
        Me.txtnombre.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.AutoSize = False
        Me.Label5.Text = "Cargo"
        '
        'txtcargo
        '
        Me.txtcargo.Location = New System.Drawing.Point(90, 244)
        Me.txtcargo.Name = "txtcargo"
        Me.txtcargo.Size = New System.Drawing.Size(250, 20)
        Me.txtcargo.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(360, 247)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.AutoSize = False
        Me.Label6.Text = "Teléfono"
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(425, 244)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(205, 20)
        Me.txtphone.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 274)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 20)
        Me.Label7.TabIndex = 11
        Me.Label7.AutoSize = False
        Me.Label7.Text = "Dirección"
        '
        'txtdir
        '
        Me.txtdir.Location = New System.Drawing.Point(90, 271)
        Me.txtdir.Name = "txtdir"
        Me.txtdir.Size = New System.Drawing.Size(540, 20)
        Me.txtdir.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 301)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 20)
        Me.Label8.TabIndex = 13
        Me.Label8.AutoSize = False
        Me.Label8.Text = "Sueldo"
        '
        'txtsueldo
        '
        Me.txtsueldo.Location = New System.Drawing.Point(90, 298)
        Me.txtsueldo.Name = "txtsueldo"
        Me.txtsueldo.Size = New System.Drawing.Size(150, 20)
        Me.txtsueldo.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 332)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 20)
        Me.Label9.TabIndex = 15
        Me.Label9.AutoSize = False
        Me.Label9.Text = "Deuda Actual"
        '
        'lbldeuda
        '
        Me.lbldeuda.Location = New System.Drawing.Point(125, 332)
        Me.lbldeuda.Name = "lbldeuda"
        Me.lbldeuda.Size = New System.Drawing.Size(120, 20)
        Me.lbldeuda.TabIndex = 16
        Me.lbldeuda.AutoSize = False
        Me.lbldeuda.Text = "0"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(260, 332)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 20)
        Me.Label10.TabIndex = 17
        Me.Label10.AutoSize = False
        Me.Label10.Text = "Último Préstamo"
        '
        'lblfechafalta
        '
        Me.lblfechafalta.Location = New System.Drawing.Point(375, 332)
        Me.lblfechafalta.Name = "lblfechafalta"
        Me.lblfechafalta.Size = New System.Drawing.Size(120, 20)
        Me.lblfechafalta.TabIndex = 18
        Me.lblfechafalta.AutoSize = False
        '
        'cmdnew
        '
        Me.cmdnew.Location = New System.Drawing.Point(10, 372)
        Me.cmdnew.Name = "cmdnew"
        Me.cmdnew.Size = New System.Drawing.Size(75, 28)
        Me.cmdnew.TabIndex = 19
        Me.cmdnew.Text = "&Nuevo"
        '
        'cmdedit
        '
        Me.cmdedit.Location = New System.Drawing.Point(90, 372)
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Size = New System.Drawing.Size(75, 28)
        Me.cmdedit.TabIndex = 20
        Me.cmdedit.Text = "&Modificar"
        '
        'cmdkill
        '
        Me.cmdkill.Location = New System.Drawing.Point(170, 372)
        Me.cmdkill.Name = "cmdkill"
        Me.cmdkill.Size = New System.Drawing.Size(75, 28)
        Me.cmdkill.TabIndex = 21
        Me.cmdkill.Text = "&Eliminar"
        '
        'cmdsalvar
        '
        Me.cmdsalvar.Location = New System.Drawing.Point(250, 372)
        Me.cmdsalvar.Name = "cmdsalvar"
        Me.cmdsalvar.Size = New System.Drawing.Size(75, 28)
        Me.cmdsalvar.TabIndex = 22
        Me.cmdsalvar.Text = "&Guardar"
        '
        'cmdcancel
        '
        Me.cmdcancel.Location = New System.Drawing.Point(330, 372)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(75, 28)
        Me.cmdcancel.TabIndex = 23
        Me.cmdcancel.Text = "&Cancelar"
        '
        'cmdprestamo
        '
        Me.cmdprestamo.Location = New System.Drawing.Point(10, 410)
        Me.cmdprestamo.Name = "cmdprestamo"
        Me.cmdprestamo.Size = New System.Drawing.Size(110, 28)
        Me.cmdprestamo.TabIndex = 24
        Me.cmdprestamo.Text = "&Préstamo"
        '
        'cmdabono
        '
        Me.cmdabono.Location = New System.Drawing.Point(125, 410)
        Me.cmdabono.Name = "cmdabono"
        Me.cmdabono.Size = New System.Drawing.Size(110, 28)
        Me.cmdabono.TabIndex = 25
        Me.cmdabono.Text = "&Abono a Deuda"
        '
        'cmdexit
        '
        Me.cmdexit.Location = New System.Drawing.Point(555, 410)
        Me.cmdexit.Name = "cmdexit"
        Me.cmdexit.Size = New System.Drawing.Size(75, 28)
        Me.cmdexit.TabIndex = 26
        Me.cmdexit.Text = "&Salir"
        '
        'empleados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 460)
        Me.Controls.Add(Me.db1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtrif)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtfechaing)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtnombre)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtcargo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtphone)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtdir)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtsueldo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbldeuda)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblfechafalta)
        Me.Controls.Add(Me.cmdnew)
        Me.Controls.Add(Me.cmdedit)
        Me.Controls.Add(Me.cmdkill)
        Me.Controls.Add(Me.cmdsalvar)
        Me.Controls.Add(Me.cmdcancel)
        Me.Controls.Add(Me.cmdprestamo)
        Me.Controls.Add(Me.cmdabono)
        Me.Controls.Add(Me.cmdexit)
        Me.Name = "empleados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Empleados (Nomina)"
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents db1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtrif As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtfechaing As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtcargo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtdir As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtsueldo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbldeuda As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblfechafalta As System.Windows.Forms.Label
    Friend WithEvents cmdnew As System.Windows.Forms.Button
    Friend WithEvents cmdedit As System.Windows.Forms.Button
    Friend WithEvents cmdkill As System.Windows.Forms.Button
    Friend WithEvents cmdsalvar As System.Windows.Forms.Button
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents cmdprestamo As System.Windows.Forms.Button
    Friend WithEvents cmdabono As System.Windows.Forms.Button
    Friend WithEvents cmdexit As System.Windows.Forms.Button
End Class
