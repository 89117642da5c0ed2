Partial Class Conjuntos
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirListadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarListadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdnew = New System.Windows.Forms.ToolStripButton()
        Me.cmdedit = New System.Windows.Forms.ToolStripButton()
        Me.cmdkill = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdsalvar = New System.Windows.Forms.ToolStripButton()
        Me.cmdcancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlfondos = New System.Windows.Forms.ToolStripButton()
        Me.tlbancos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdprint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdexit = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtadminnow = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblaccion = New System.Windows.Forms.Label()
        Me.Tab2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblproveed = New System.Windows.Forms.Label()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtrif = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbtipo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtOtros = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtcity = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtestado = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtdir = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtmail = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbinteres = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtmaxpor = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblsecuencias = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtcash = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtsaldotrmoney = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtsaldocards = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtsaldobancos = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtsaldoctasporcobrar = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtsaldoctasporpagar = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblsaldototal = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblcuantos = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblalicuotas = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblmorosos = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblrecibospend = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lbldeuda = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txttotfound = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Tab2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(900, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirListadoToolStripMenuItem, Me.ExportarListadoToolStripMenuItem, Me.ToolStripSeparator1, Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Text = "&Archivo"
        '
        'ImprimirListadoToolStripMenuItem
        '
        Me.ImprimirListadoToolStripMenuItem.Name = "ImprimirListadoToolStripMenuItem"
        Me.ImprimirListadoToolStripMenuItem.Text = "Imprimir Listado"
        '
        'ExportarListadoToolStripMenuItem
        '
        Me.ExportarListadoToolStripMenuItem.Name = "ExportarListadoToolStripMenuItem"
        Me.ExportarListadoToolStripMenuItem.Text = "Exportar Listado"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdnew, Me.cmdedit, Me.cmdkill, Me.ToolStripSeparator5, Me.cmdsalvar, Me.cmdcancel, Me.ToolStripSeparator2, Me.tlfondos, Me.tlbancos, Me.ToolStripSeparator3, Me.cmdprint, Me.ToolStripSeparator4, Me.cmdexit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(900, 25)
        Me.ToolStrip1.TabIndex = 1
        '
        'cmdnew
        '
        Me.cmdnew.Name = "cmdnew"
        Me.cmdnew.Text = "Nuevo"
        '
        'cmdedit
        '
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Text = "Modificar"
        '
        'cmdkill
        '
        Me.cmdkill.Name = "cmdkill"
        Me.cmdkill.Text = "Eliminar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'cmdsalvar
        '
        Me.cmdsalvar.Name = "cmdsalvar"
        Me.cmdsalvar.Text = "Guardar"
        Me.cmdsalvar.Enabled = False
        '
        'cmdcancel
        '
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Text = "Cancelar"
        Me.cmdcancel.Enabled = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'tlfondos
        '
        Me.tlfondos.Name = "tlfondos"
        Me.tlfondos.Text = "Fondos"
        Me.tlfondos.Enabled = False
        '
        'tlbancos
        '
        Me.tlbancos.Name = "tlbancos"
        Me.tlbancos.Text = "Bancos"
        Me.tlbancos.Enabled = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'cmdprint
        '
        Me.cmdprint.Name = "cmdprint"
        Me.cmdprint.Text = "Balance"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'cmdexit
        '
        Me.cmdexit.Name = "cmdexit"
        Me.cmdexit.Text = "Salir"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtadminnow)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.lblaccion)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 30)
        Me.Panel1.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(4, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(250, 23)
        Me.Label17.Text = "Conjuntos"
        Me.Label17.ForeColor = System.Drawing.Color.White
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(260, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 23)
        Me.Label9.Text = "Administradora"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtadminnow
        '
        Me.txtadminnow.Location = New System.Drawing.Point(372, 4)
        Me.txtadminnow.Name = "txtadminnow"
        Me.txtadminnow.ReadOnly = True
        Me.txtadminnow.Size = New System.Drawing.Size(360, 23)
        Me.txtadminnow.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(740, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(23, 23)
        Me.PictureBox1.TabStop = False
        '
        'lblaccion
        '
        Me.lblaccion.Location = New System.Drawing.Point(770, 4)
        Me.lblaccion.Name = "lblaccion"
        Me.lblaccion.Size = New System.Drawing.Size(30, 23)
        Me.lblaccion.Text = "0"
        Me.lblaccion.Visible = False
        '
        'Tab2
        '
        Me.Tab2.Controls.Add(Me.TabPage1)
        Me.Tab2.Controls.Add(Me.TabPage2)
        Me.Tab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab2.Location = New System.Drawing.Point(0, 79)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.SelectedIndex = 0
        Me.Tab2.Size = New System.Drawing.Size(900, 561)
        Me.Tab2.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(892, 535)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Listado de Conjuntos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label113)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.txtid)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.txtrif)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.cmbtipo)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.txtnombre)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.TxtOtros)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.txtcity)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.txtestado)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.txtdir)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txtmail)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtphone)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.cmbinteres)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.txtmaxpor)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.lblsecuencias)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.txtcash)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.txtsaldotrmoney)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txtsaldocards)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.txtsaldobancos)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.txtsaldoctasporcobrar)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.txtsaldoctasporpagar)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.lblsaldototal)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.lblcuantos)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.lblalicuotas)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.lblmorosos)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.lblrecibospend)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.lbldeuda)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txttotfound)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(892, 535)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Datos del Conjunto"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2)
        Me.TableLayoutPanel2.Controls.Add(Me.db1)
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(892, 535)
        Me.TableLayoutPanel2.TabIndex = 0
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.txtsearch)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.lblproveed)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(2, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 23)
        Me.Label18.Text = "Buscar por Nombre"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsearch
        '
        Me.txtsearch.Location = New System.Drawing.Point(124, 5)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(250, 23)
        Me.txtsearch.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(378, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 23)
        Me.Label20.Text = "(Enter)"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(430, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(180, 23)
        Me.Label21.Text = "Doble clic o Enter para abrir"
        '
        'lblproveed
        '
        Me.lblproveed.Location = New System.Drawing.Point(612, 5)
        Me.lblproveed.Name = "lblproveed"
        Me.lblproveed.Size = New System.Drawing.Size(270, 23)
        Me.lblproveed.Text = ""
        '
        'db1
        '
        Me.db1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2})
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.MultiSelect = False
        Me.db1.Name = "db1"
        Me.db1.ReadOnly = True
        Me.db1.RowHeadersVisible = False
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.db1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.db1.TabIndex = 1
        '
        'Column2
        '
        Me.Column2.HeaderText = "Conjunto"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(8, 4)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(874, 23)
        Me.Label113.Text = "Datos del Conjunto"
        Me.Label113.ForeColor = System.Drawing.Color.White
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 23)
        Me.Label7.Text = "ID"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(100, 31)
        Me.txtid.Name = "txtid"
        Me.txtid.ReadOnly = True
        Me.txtid.Size = New System.Drawing.Size(60, 23)
        Me.txtid.Text = "0"
        Me.txtid.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(166, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 23)
        Me.Label2.Text = "Rif"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtrif
        '
        Me.txtrif.Location = New System.Drawing.Point(228, 31)
        Me.txtrif.Name = "txtrif"
        Me.txtrif.ReadOnly = True
        Me.txtrif.Size = New System.Drawing.Size(140, 23)
        Me.txtrif.MaxLength = 22
        Me.txtrif.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(374, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 23)
        Me.Label3.Text = "Tipo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbtipo
        '
        Me.cmbtipo.Enabled = False
        Me.cmbtipo.Location = New System.Drawing.Point(436, 31)
        Me.cmbtipo.Name = "cmbtipo"
        Me.cmbtipo.Size = New System.Drawing.Size(160, 23)
        Me.cmbtipo.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 23)
        Me.Label1.Text = "Nombre"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(100, 58)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.ReadOnly = True
        Me.txtnombre.Size = New System.Drawing.Size(496, 23)
        Me.txtnombre.MaxLength = 150
        Me.txtnombre.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(602, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 23)
        Me.Label4.Text = "Otros"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOtros
        '
        Me.TxtOtros.Location = New System.Drawing.Point(664, 31)
        Me.TxtOtros.Name = "TxtOtros"
        Me.TxtOtros.ReadOnly = True
        Me.TxtOtros.Size = New System.Drawing.Size(218, 23)
        Me.TxtOtros.MaxLength = 200
        Me.TxtOtros.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(602, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(280, 23)
        Me.Label15.Text = "Ubicación y Contacto"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(8, 85)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 23)
        Me.Label42.Text = "Ciudad"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtcity
        '
        Me.txtcity.Location = New System.Drawing.Point(100, 85)
        Me.txtcity.Name = "txtcity"
        Me.txtcity.ReadOnly = True
        Me.txtcity.Size = New System.Drawing.Size(200, 23)
        Me.txtcity.MaxLength = 80
        Me.txtcity.TabIndex = 4
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(306, 85)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 23)
        Me.Label43.Text = "Estado"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtestado
        '
        Me.txtestado.Location = New System.Drawing.Point(368, 85)
        Me.txtestado.Name = "txtestado"
        Me.txtestado.ReadOnly = True
        Me.txtestado.Size = New System.Drawing.Size(228, 23)
        Me.txtestado.MaxLength = 80
        Me.txtestado.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 23)
        Me.Label19.Text = "Dirección"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdir
        '
        Me.txtdir.Location = New System.Drawing.Point(100, 112)
        Me.txtdir.Name = "txtdir"
        Me.txtdir.ReadOnly = True
        Me.txtdir.Size = New System.Drawing.Size(782, 23)
        Me.txtdir.MaxLength = 255
        Me.txtdir.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 23)
        Me.Label6.Text = "Correo"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmail
        '
        Me.txtmail.Location = New System.Drawing.Point(100, 139)
        Me.txtmail.Name = "txtmail"
        Me.txtmail.ReadOnly = True
        Me.txtmail.Size = New System.Drawing.Size(300, 23)
        Me.txtmail.MaxLength = 100
        Me.txtmail.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(406, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 23)
        Me.Label5.Text = "Teléfono"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(478, 139)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.ReadOnly = True
        Me.txtphone.Size = New System.Drawing.Size(200, 23)
        Me.txtphone.MaxLength = 60
        Me.txtphone.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 170)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(874, 23)
        Me.Label28.Text = "Intereses de Mora"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 197)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(110, 23)
        Me.Label27.Text = "Cobrar Intereses"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbinteres
        '
        Me.cmbinteres.Enabled = False
        Me.cmbinteres.Location = New System.Drawing.Point(120, 197)
        Me.cmbinteres.Name = "cmbinteres"
        Me.cmbinteres.Size = New System.Drawing.Size(180, 23)
        Me.cmbinteres.TabIndex = 9
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(306, 197)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 23)
        Me.Label29.Text = "% Interés"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmaxpor
        '
        Me.txtmaxpor.Location = New System.Drawing.Point(378, 197)
        Me.txtmaxpor.Name = "txtmaxpor"
        Me.txtmaxpor.ReadOnly = True
        Me.txtmaxpor.Size = New System.Drawing.Size(80, 23)
        Me.txtmaxpor.Text = "0"
        Me.txtmaxpor.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(464, 197)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 23)
        Me.Label11.Text = "Secuencias"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblsecuencias
        '
        Me.lblsecuencias.Location = New System.Drawing.Point(546, 197)
        Me.lblsecuencias.Name = "lblsecuencias"
        Me.lblsecuencias.Size = New System.Drawing.Size(60, 23)
        Me.lblsecuencias.Text = "0"
        Me.lblsecuencias.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblsecuencias.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 232)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(430, 23)
        Me.Label14.Text = "Saldos"
        Me.Label14.ForeColor = System.Drawing.Color.White
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 259)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(250, 23)
        Me.Label31.Text = ""
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtcash
        '
        Me.txtcash.Location = New System.Drawing.Point(260, 259)
        Me.txtcash.Name = "txtcash"
        Me.txtcash.ReadOnly = True
        Me.txtcash.Size = New System.Drawing.Size(178, 23)
        Me.txtcash.Text = "0"
        Me.txtcash.TabIndex = 11
        Me.txtcash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 286)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(250, 23)
        Me.Label32.Text = ""
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsaldotrmoney
        '
        Me.txtsaldotrmoney.Location = New System.Drawing.Point(260, 286)
        Me.txtsaldotrmoney.Name = "txtsaldotrmoney"
        Me.txtsaldotrmoney.ReadOnly = True
        Me.txtsaldotrmoney.Size = New System.Drawing.Size(178, 23)
        Me.txtsaldotrmoney.Text = "0"
        Me.txtsaldotrmoney.TabIndex = 12
        Me.txtsaldotrmoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 313)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(250, 23)
        Me.Label10.Text = ""
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsaldocards
        '
        Me.txtsaldocards.Location = New System.Drawing.Point(260, 313)
        Me.txtsaldocards.Name = "txtsaldocards"
        Me.txtsaldocards.ReadOnly = True
        Me.txtsaldocards.Size = New System.Drawing.Size(178, 23)
        Me.txtsaldocards.Text = "0"
        Me.txtsaldocards.TabIndex = 13
        Me.txtsaldocards.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 340)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(250, 23)
        Me.Label33.Text = ""
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsaldobancos
        '
        Me.txtsaldobancos.Location = New System.Drawing.Point(260, 340)
        Me.txtsaldobancos.Name = "txtsaldobancos"
        Me.txtsaldobancos.ReadOnly = True
        Me.txtsaldobancos.Size = New System.Drawing.Size(178, 23)
        Me.txtsaldobancos.Text = "0"
        Me.txtsaldobancos.TabIndex = 14
        Me.txtsaldobancos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 367)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(250, 23)
        Me.Label12.Text = ""
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsaldoctasporcobrar
        '
        Me.txtsaldoctasporcobrar.Location = New System.Drawing.Point(260, 367)
        Me.txtsaldoctasporcobrar.Name = "txtsaldoctasporcobrar"
        Me.txtsaldoctasporcobrar.ReadOnly = True
        Me.txtsaldoctasporcobrar.Size = New System.Drawing.Size(178, 23)
        Me.txtsaldoctasporcobrar.Text = "0"
        Me.txtsaldoctasporcobrar.TabIndex = 15
        Me.txtsaldoctasporcobrar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 394)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(250, 23)
        Me.Label35.Text = ""
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsaldoctasporpagar
        '
        Me.txtsaldoctasporpagar.Location = New System.Drawing.Point(260, 394)
        Me.txtsaldoctasporpagar.Name = "txtsaldoctasporpagar"
        Me.txtsaldoctasporpagar.ReadOnly = True
        Me.txtsaldoctasporpagar.Size = New System.Drawing.Size(178, 23)
        Me.txtsaldoctasporpagar.Text = "0"
        Me.txtsaldoctasporpagar.TabIndex = 16
        Me.txtsaldoctasporpagar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 421)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(250, 23)
        Me.Label34.Text = ""
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblsaldototal
        '
        Me.lblsaldototal.Location = New System.Drawing.Point(260, 421)
        Me.lblsaldototal.Name = "lblsaldototal"
        Me.lblsaldototal.Size = New System.Drawing.Size(128, 23)
        Me.lblsaldototal.Text = "0"
        Me.lblsaldototal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblsaldototal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(390, 421)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 23)
        Me.Label36.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(452, 232)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(430, 23)
        Me.Label13.Text = "Estadísticas"
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.BackColor = System.Drawing.Color.DimGray
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(452, 259)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(300, 23)
        Me.Label16.Text = "Inmuebles"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcuantos
        '
        Me.lblcuantos.Location = New System.Drawing.Point(754, 259)
        Me.lblcuantos.Name = "lblcuantos"
        Me.lblcuantos.Size = New System.Drawing.Size(128, 23)
        Me.lblcuantos.Text = "0"
        Me.lblcuantos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblcuantos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(452, 286)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(300, 23)
        Me.Label24.Text = "Total Alícuotas %"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblalicuotas
        '
        Me.lblalicuotas.Location = New System.Drawing.Point(754, 286)
        Me.lblalicuotas.Name = "lblalicuotas"
        Me.lblalicuotas.Size = New System.Drawing.Size(128, 23)
        Me.lblalicuotas.Text = "0"
        Me.lblalicuotas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblalicuotas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(452, 313)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(300, 23)
        Me.Label23.Text = "Inmuebles Morosos"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblmorosos
        '
        Me.lblmorosos.Location = New System.Drawing.Point(754, 313)
        Me.lblmorosos.Name = "lblmorosos"
        Me.lblmorosos.Size = New System.Drawing.Size(128, 23)
        Me.lblmorosos.Text = "0"
        Me.lblmorosos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblmorosos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(452, 340)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(300, 23)
        Me.Label30.Text = "Recibos Pendientes"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblrecibospend
        '
        Me.lblrecibospend.Location = New System.Drawing.Point(754, 340)
        Me.lblrecibospend.Name = "lblrecibospend"
        Me.lblrecibospend.Size = New System.Drawing.Size(128, 23)
        Me.lblrecibospend.Text = "0"
        Me.lblrecibospend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblrecibospend.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(452, 367)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(300, 23)
        Me.Label26.Text = ""
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbldeuda
        '
        Me.lbldeuda.Location = New System.Drawing.Point(754, 367)
        Me.lbldeuda.Name = "lbldeuda"
        Me.lbldeuda.Size = New System.Drawing.Size(128, 23)
        Me.lbldeuda.Text = "0"
        Me.lbldeuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbldeuda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(452, 394)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(300, 23)
        Me.Label38.Text = "Cuotas de Contratos Pendientes"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(754, 394)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(128, 23)
        Me.Label37.Text = "0"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(452, 421)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(300, 23)
        Me.Label40.Text = ""
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(754, 421)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(128, 23)
        Me.Label39.Text = "0"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(452, 448)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(300, 23)
        Me.Label22.Text = ""
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttotfound
        '
        Me.txttotfound.Location = New System.Drawing.Point(754, 448)
        Me.txttotfound.Name = "txttotfound"
        Me.txttotfound.ReadOnly = True
        Me.txttotfound.Size = New System.Drawing.Size(128, 23)
        Me.txttotfound.Text = "0"
        Me.txttotfound.TabStop = False
        Me.txttotfound.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Conjuntos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Controls.Add(Me.Tab2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "Conjuntos"
        Me.Text = "Conjuntos"
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Tab2.ResumeLayout(False)
        Me.Tab2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
