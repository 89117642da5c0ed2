<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class proveedor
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtrif = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblid = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtdir = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblsaldo = New System.Windows.Forms.Label()
        Me.cmdnew = New System.Windows.Forms.Button()
        Me.cmdedit = New System.Windows.Forms.Button()
        Me.cmdkill = New System.Windows.Forms.Button()
        Me.cmdsalvar = New System.Windows.Forms.Button()
        Me.cmdcancel = New System.Windows.Forms.Button()
        Me.cmdelegir = New System.Windows.Forms.Button()
        Me.cmdexit = New System.Windows.Forms.Button()
        Me.lblaccion = New System.Windows.Forms.Label()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.AutoSize = False
        Me.Label1.Text = "Buscar"
        '
        'txtsearch
        '
        Me.txtsearch.Location = New System.Drawing.Point(75, 9)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(250, 20)
        Me.txtsearch.TabIndex = 1
        '
        'db1
        '
        Me.db1.Location = New System.Drawing.Point(10, 36)
        Me.db1.Name = "db1"
        Me.db1.Size = New System.Drawing.Size(600, 170)
        Me.db1.TabIndex = 2
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.ReadOnly = True
        Me.db1.MultiSelect = False
        Me.db1.RowHeadersVisible = False
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.AutoSize = False
        Me.Label2.Text = "RIF"
        '
        'txtrif
        '
        Me.txtrif.Location = New System.Drawing.Point(80, 215)
        Me.txtrif.Name = "txtrif"
        Me.txtrif.Size = New System.Drawing.Size(150, 20)
        Me.txtrif.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(250, 218)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.AutoSize = False
        Me.Label3.Text = "ID"
        '
        'lblid
        '
        Me.lblid.Location = New System.Drawing.Point(290, 218)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(60, 20)
        Me.lblid.TabIndex = 6
        Me.lblid.AutoSize = False
        Me.lblid.Text = "0"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 245)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.AutoSize = False
        Me.Label4.Text = "Nombre"
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(80, 242)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(530, 20)
        Me.txtnombre.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 272)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.AutoSize = False
        Me.Label5.Text = "Dirección"
        '
        'txtdir
        '
        Me.txtdir.Location = New System.Drawing.Point(80, 269)
        Me.txtdir.Name = "txtdir"
        Me.txtdir.Size = New System.Drawing.Size(530, 20)
        Me.txtdir.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 299)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 20)
        Me.Label6.TabIndex = 11
        Me.Label6.AutoSize = False
        Me.Label6.Text = "Teléfono"
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(80, 296)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(200, 20)
        Me.txtphone.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(300, 299)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 20)
        Me.Label7.TabIndex = 13
        Me.Label7.AutoSize = False
        Me.Label7.Text = "Correo"
        '
        'txtmail
        '
        Me.txtmail.Location = New System.Drawing.Point(355, 296)
        Me.txtmail.Name = "txtmail"
        Me.txtmail.Size = New System.Drawing.Size(255, 20)
        Me.txtmail.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 326)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 20)
        Me.Label8.TabIndex = 15
        Me.Label8.AutoSize = False
        Me.Label8.Text = "Saldo"
        '
        'lblsaldo
        '
        Me.lblsaldo.Location = New System.Drawing.Point(80, 326)
        Me.lblsaldo.Name = "lblsaldo"
        Me.lblsaldo.Size = New System.Drawing.Size(150, 20)
        Me.lblsaldo.TabIndex = 16
        Me.lblsaldo.AutoSize = False
        Me.lblsaldo.Text = "0"
        '
        'cmdnew
        '
        Me.cmdnew.Location = New System.Drawing.Point(10, 360)
        Me.cmdnew.Name = "cmdnew"
        Me.cmdnew.Size = New System.Drawing.Size(80, 28)
        Me.cmdnew.TabIndex = 17
        Me.cmdnew.Text = "&Nuevo"
        '
        'cmdedit
        '
        Me.cmdedit.Location = New System.Drawing.Point(95, 360)
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Size = New System.Drawing.Size(80, 28)
        Me.cmdedit.TabIndex = 18
        Me.cmdedit.Text = "&Modificar"
        '
        'cmdkill
        '
        Me.cmdkill.Location = New System.Drawing.Point(180, 360)
        Me.cmdkill.Name = "cmdkill"
        Me.cmdkill.Size = New System.Drawing.Size(80, 28)
        Me.cmdkill.TabIndex = 19
        Me.cmdkill.Text = "&Eliminar"
        '
        'cmdsalvar
        '
        Me.cmdsalvar.Location = New System.Drawing.Point(265, 360)
        Me.cmdsalvar.Name = "cmdsalvar"
        Me.cmdsalvar.Size = New System.Drawing.Size(80, 28)
        Me.cmdsalvar.TabIndex = 20
        Me.cmdsalvar.Text = "&Guardar"
        '
        'cmdcancel
        '
        Me.cmdcancel.Location = New System.Drawing.Point(350, 360)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(80, 28)
        Me.cmdcancel.TabIndex = 21
        Me.cmdcancel.Text = "&Cancelar"
        '
        'cmdelegir
        '
        Me.cmdelegir.Location = New System.Drawing.Point(435, 360)
        Me.cmdelegir.Name = "cmdelegir"
        Me.cmdelegir.Size = New System.Drawing.Size(80, 28)
        Me.cmdelegir.TabIndex = 22
        Me.cmdelegir.Text = "E&legir"
        '
        'cmdexit
        '
        Me.cmdexit.Location = New System.Drawing.Point(530, 360)
        Me.cmdexit.Name = "cmdexit"
        Me.cmdexit.Size = New System.Drawing.Size(80, 28)
        Me.cmdexit.TabIndex = 23
        Me.cmdexit.Text = "&Salir"
        '
        'lblaccion
        '
        Me.lblaccion.Location = New System.Drawing.Point(600, 5)
        Me.lblaccion.Name = "lblaccion"
        Me.lblaccion.Size = New System.Drawing.Size(10, 10)
        Me.lblaccion.TabIndex = 24
        Me.lblaccion.AutoSize = False
        Me.lblaccion.Text = "0"
        Me.lblaccion.Visible = False
        '
        'proveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 400)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtsearch)
        Me.Controls.Add(Me.db1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtrif)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblid)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtnombre)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtdir)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtphone)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtmail)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblsaldo)
        Me.Controls.Add(Me.cmdnew)
        Me.Controls.Add(Me.cmdedit)
        Me.Controls.Add(Me.cmdkill)
        Me.Controls.Add(Me.cmdsalvar)
        Me.Controls.Add(Me.cmdcancel)
        Me.Controls.Add(Me.cmdelegir)
        Me.Controls.Add(Me.cmdexit)
        Me.Controls.Add(Me.lblaccion)
        Me.Name = "proveedor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proveedores"
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents db1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtrif As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtdir As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtmail As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblsaldo As System.Windows.Forms.Label
    Friend WithEvents cmdnew As System.Windows.Forms.Button
    Friend WithEvents cmdedit As System.Windows.Forms.Button
    Friend WithEvents cmdkill As System.Windows.Forms.Button
    Friend WithEvents cmdsalvar As System.Windows.Forms.Button
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents cmdelegir As System.Windows.Forms.Button
    Friend WithEvents cmdexit As System.Windows.Forms.Button
    Friend WithEvents lblaccion As System.Windows.Forms.Label
End Class
