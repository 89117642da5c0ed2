Partial Class Recibos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Recibos))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tab2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbladmin = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbltotgg = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbltotig = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblgral = New System.Windows.Forms.Label()
        Me.lblcuantos = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblce = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblreserva = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbltotge = New System.Windows.Forms.Label()
        Me.lbltotie = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblclon = New System.Windows.Forms.Label()
        Me.cmbmoneda = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblidreg = New System.Windows.Forms.Label()
        Me.lblrefesp = New System.Windows.Forms.Label()
        Me.lblidref = New System.Windows.Forms.Label()
        Me.btnpropietario = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdnew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdedit = New System.Windows.Forms.ToolStripButton()
        Me.cmdremove1 = New System.Windows.Forms.ToolStripButton()
        Me.cmdremoveall = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlstatus = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AbiertoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BloquedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdcancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdfiniquito = New System.Windows.Forms.ToolStripButton()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.txtmonto = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtdetalles = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbconceptos = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbgastos = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.dbafect = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbltalic = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblivinc = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tlprintall = New System.Windows.Forms.ToolStripButton()
        Me.tlexportall = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsee1 = New System.Windows.Forms.ToolStripButton()
        Me.tlprint1 = New System.Windows.Forms.ToolStripButton()
        Me.tlpdf1 = New System.Windows.Forms.ToolStripButton()
        Me.tlsend1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DbRecibos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbljrif = New System.Windows.Forms.Label()
        Me.lblmailcto = New System.Windows.Forms.Label()
        Me.lblsocialnet = New System.Windows.Forms.Label()
        Me.Lblnroctacjto = New System.Windows.Forms.Label()
        Me.lblfreser = New System.Windows.Forms.Label()
        Me.lblporint = New System.Windows.Forms.Label()
        Me.lblinteres = New System.Windows.Forms.Label()
        Me.dbpersonal = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblalicuotas = New System.Windows.Forms.Label()
        Me.lblfondos = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblmonth = New System.Windows.Forms.Label()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnGO = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.date1 = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblmtasacambiomain = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tab2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.dbafect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.DbRecibos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.dbpersonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(826, 24)
        Me.MenuStrip1.TabIndex = 141
        Me.MenuStrip1.Text = "&Archivo"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "&Archivo"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.tab2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 199.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(826, 487)
        Me.TableLayoutPanel2.TabIndex = 143
        '
        'tab2
        '
        Me.tab2.Controls.Add(Me.TabPage3)
        Me.tab2.Controls.Add(Me.TabPage4)
        Me.tab2.Controls.Add(Me.TabPage1)
        Me.tab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab2.Location = New System.Drawing.Point(3, 67)
        Me.tab2.Name = "tab2"
        Me.tab2.SelectedIndex = 0
        Me.tab2.Size = New System.Drawing.Size(820, 417)
        Me.tab2.TabIndex = 144
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(812, 387)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Preparación de Recibos; Gastos / Ingresos del Periodo"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.db1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(806, 381)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lbladmin, 3, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lbltotgg, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label22, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lbltotig, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label15, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblgral, 4, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblcuantos, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label21, 4, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label17, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblce, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label19, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblreserva, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label23, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lbltotge, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lbltotie, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label18, 3, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 304)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(800, 74)
        Me.TableLayoutPanel4.TabIndex = 207
        '
        'lbladmin
        '
        Me.lbladmin.BackColor = System.Drawing.Color.DimGray
        Me.lbladmin.ForeColor = System.Drawing.Color.White
        Me.lbladmin.Location = New System.Drawing.Point(483, 54)
        Me.lbladmin.Name = "lbladmin"
        Me.lbladmin.Size = New System.Drawing.Size(137, 20)
        Me.lbladmin.TabIndex = 201
        Me.lbladmin.Text = "0"
        Me.lbladmin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Gainsboro
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 17)
        Me.Label20.TabIndex = 198
        Me.Label20.Text = "Conceptos Listados"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotgg
        '
        Me.lbltotgg.BackColor = System.Drawing.Color.Gray
        Me.lbltotgg.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbltotgg.Location = New System.Drawing.Point(3, 54)
        Me.lbltotgg.Name = "lbltotgg"
        Me.lbltotgg.Size = New System.Drawing.Size(137, 20)
        Me.lbltotgg.TabIndex = 192
        Me.lbltotgg.Text = "0"
        Me.lbltotgg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Gainsboro
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(3, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(137, 18)
        Me.Label22.TabIndex = 191
        Me.Label22.Text = "Total Egresos G."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotig
        '
        Me.lbltotig.BackColor = System.Drawing.Color.Gray
        Me.lbltotig.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbltotig.Location = New System.Drawing.Point(163, 54)
        Me.lbltotig.Name = "lbltotig"
        Me.lbltotig.Size = New System.Drawing.Size(137, 20)
        Me.lbltotig.TabIndex = 196
        Me.lbltotig.Text = "0"
        Me.lbltotig.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Gainsboro
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(163, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 18)
        Me.Label15.TabIndex = 195
        Me.Label15.Text = "Total Ingresos G"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblgral
        '
        Me.lblgral.BackColor = System.Drawing.Color.Gray
        Me.lblgral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblgral.ForeColor = System.Drawing.Color.Yellow
        Me.lblgral.Location = New System.Drawing.Point(643, 54)
        Me.lblgral.Name = "lblgral"
        Me.lblgral.Size = New System.Drawing.Size(154, 20)
        Me.lblgral.TabIndex = 202
        Me.lblgral.Text = "0"
        Me.lblgral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcuantos
        '
        Me.lblcuantos.BackColor = System.Drawing.Color.DimGray
        Me.lblcuantos.ForeColor = System.Drawing.Color.White
        Me.lblcuantos.Location = New System.Drawing.Point(3, 18)
        Me.lblcuantos.Name = "lblcuantos"
        Me.lblcuantos.Size = New System.Drawing.Size(137, 18)
        Me.lblcuantos.TabIndex = 190
        Me.lblcuantos.Text = "0"
        Me.lblcuantos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Yellow
        Me.Label21.Location = New System.Drawing.Point(643, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(154, 18)
        Me.Label21.TabIndex = 201
        Me.Label21.Text = "Total General"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Gainsboro
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(163, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(137, 18)
        Me.Label17.TabIndex = 205
        Me.Label17.Text = "T. Cuota Especial"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblce
        '
        Me.lblce.BackColor = System.Drawing.Color.Gray
        Me.lblce.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblce.Location = New System.Drawing.Point(163, 18)
        Me.lblce.Name = "lblce"
        Me.lblce.Size = New System.Drawing.Size(137, 18)
        Me.lblce.TabIndex = 206
        Me.lblce.Text = "0"
        Me.lblce.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Gainsboro
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(323, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(137, 18)
        Me.Label19.TabIndex = 199
        Me.Label19.Text = "Fondo de Reserva"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblreserva
        '
        Me.lblreserva.BackColor = System.Drawing.Color.DimGray
        Me.lblreserva.ForeColor = System.Drawing.Color.White
        Me.lblreserva.Location = New System.Drawing.Point(323, 54)
        Me.lblreserva.Name = "lblreserva"
        Me.lblreserva.Size = New System.Drawing.Size(137, 20)
        Me.lblreserva.TabIndex = 200
        Me.lblreserva.Text = "0"
        Me.lblreserva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Gainsboro
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(483, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(137, 18)
        Me.Label23.TabIndex = 204
        Me.Label23.Text = "Total Administrativos"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Gainsboro
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(323, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(137, 18)
        Me.Label12.TabIndex = 197
        Me.Label12.Text = "Total Egresos E."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotge
        '
        Me.lbltotge.BackColor = System.Drawing.Color.Gray
        Me.lbltotge.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbltotge.Location = New System.Drawing.Point(323, 18)
        Me.lbltotge.Name = "lbltotge"
        Me.lbltotge.Size = New System.Drawing.Size(137, 18)
        Me.lbltotge.TabIndex = 198
        Me.lbltotge.Text = "0"
        Me.lbltotge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltotie
        '
        Me.lbltotie.BackColor = System.Drawing.Color.Gray
        Me.lbltotie.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbltotie.Location = New System.Drawing.Point(483, 18)
        Me.lbltotie.Name = "lbltotie"
        Me.lbltotie.Size = New System.Drawing.Size(137, 18)
        Me.lbltotie.TabIndex = 204
        Me.lbltotie.Text = "0"
        Me.lbltotie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Gainsboro
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(483, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(137, 18)
        Me.Label18.TabIndex = 203
        Me.Label18.Text = "Total Ingresos E."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.lblclon)
        Me.Panel3.Controls.Add(Me.cmbmoneda)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.lblidreg)
        Me.Panel3.Controls.Add(Me.lblrefesp)
        Me.Panel3.Controls.Add(Me.lblidref)
        Me.Panel3.Controls.Add(Me.btnpropietario)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Controls.Add(Me.btnadd)
        Me.Panel3.Controls.Add(Me.txtmonto)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtdetalles)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.cmbconceptos)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.cmbgastos)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(800, 145)
        Me.Panel3.TabIndex = 144
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DimGray
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Label4.Location = New System.Drawing.Point(457, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 18)
        Me.Label4.TabIndex = 176
        Me.Label4.Text = "Bs."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblclon
        '
        Me.lblclon.BackColor = System.Drawing.Color.DimGray
        Me.lblclon.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblclon.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.lblclon.Location = New System.Drawing.Point(502, 124)
        Me.lblclon.Name = "lblclon"
        Me.lblclon.Size = New System.Drawing.Size(135, 18)
        Me.lblclon.TabIndex = 175
        Me.lblclon.Text = "0"
        Me.lblclon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbmoneda
        '
        Me.cmbmoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmoneda.Enabled = False
        Me.cmbmoneda.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbmoneda.FormattingEnabled = True
        Me.cmbmoneda.Location = New System.Drawing.Point(447, 97)
        Me.cmbmoneda.MaxLength = 30
        Me.cmbmoneda.Name = "cmbmoneda"
        Me.cmbmoneda.Size = New System.Drawing.Size(51, 25)
        Me.cmbmoneda.TabIndex = 174
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(181, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 25)
        Me.Label11.TabIndex = 172
        Me.Label11.Text = "Referencia Específica"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblidreg
        '
        Me.lblidreg.BackColor = System.Drawing.Color.DimGray
        Me.lblidreg.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblidreg.Location = New System.Drawing.Point(127, 116)
        Me.lblidreg.Name = "lblidreg"
        Me.lblidreg.Size = New System.Drawing.Size(15, 25)
        Me.lblidreg.TabIndex = 171
        Me.lblidreg.Text = "0"
        Me.lblidreg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblidreg.Visible = False
        '
        'lblrefesp
        '
        Me.lblrefesp.BackColor = System.Drawing.Color.Gainsboro
        Me.lblrefesp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrefesp.ForeColor = System.Drawing.Color.Maroon
        Me.lblrefesp.Location = New System.Drawing.Point(181, 124)
        Me.lblrefesp.Name = "lblrefesp"
        Me.lblrefesp.Size = New System.Drawing.Size(274, 18)
        Me.lblrefesp.TabIndex = 170
        Me.lblrefesp.Text = "Ref big"
        Me.lblrefesp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblidref
        '
        Me.lblidref.BackColor = System.Drawing.Color.Gainsboro
        Me.lblidref.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblidref.ForeColor = System.Drawing.Color.Gray
        Me.lblidref.Location = New System.Drawing.Point(127, 97)
        Me.lblidref.Name = "lblidref"
        Me.lblidref.Size = New System.Drawing.Size(51, 45)
        Me.lblidref.TabIndex = 169
        Me.lblidref.Text = "0"
        Me.lblidref.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnpropietario
        '
        Me.btnpropietario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnpropietario.Enabled = False
        Me.btnpropietario.FlatAppearance.BorderSize = 0
        Me.btnpropietario.Location = New System.Drawing.Point(90, 96)
        Me.btnpropietario.Name = "btnpropietario"
        Me.btnpropietario.Size = New System.Drawing.Size(36, 46)
        Me.btnpropietario.TabIndex = 168
        Me.btnpropietario.Text = "..."
        Me.btnpropietario.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 45)
        Me.Label3.TabIndex = 167
        Me.Label3.Text = "Referencia"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdnew, Me.ToolStripSeparator2, Me.ToolStripButton1, Me.ToolStripSeparator4, Me.cmdedit, Me.cmdremove1, Me.cmdremoveall, Me.ToolStripSeparator5, Me.tlstatus, Me.cmdcancel, Me.ToolStripSeparator3, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.cmdfiniquito})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(800, 39)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdnew
        '
        Me.cmdnew.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdnew.Image = My.Resources.Resources.page_white
        Me.cmdnew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdnew.Name = "cmdnew"
        Me.cmdnew.Size = New System.Drawing.Size(76, 36)
        Me.cmdnew.Text = "Nuevo"
        Me.cmdnew.ToolTipText = "Nuevo Gasto o Ingreso"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = My.Resources.Resources.application_cascade
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(98, 36)
        Me.ToolStripButton1.Text = "Conceptos"
        Me.ToolStripButton1.ToolTipText = "Agregar o Editar Conceptos"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'cmdedit
        '
        Me.cmdedit.Enabled = False
        Me.cmdedit.Image = My.Resources.Resources.style_edit
        Me.cmdedit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Size = New System.Drawing.Size(36, 36)
        Me.cmdedit.ToolTipText = "Editar Concepto"
        '
        'cmdremove1
        '
        Me.cmdremove1.Enabled = False
        Me.cmdremove1.Image = My.Resources.Resources.delete
        Me.cmdremove1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdremove1.Name = "cmdremove1"
        Me.cmdremove1.Size = New System.Drawing.Size(36, 36)
        Me.cmdremove1.ToolTipText = "Remover Concepto Seleccionado"
        '
        'cmdremoveall
        '
        Me.cmdremoveall.Enabled = False
        Me.cmdremoveall.Image = My.Resources.Resources.deleteii
        Me.cmdremoveall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdremoveall.Name = "cmdremoveall"
        Me.cmdremoveall.Size = New System.Drawing.Size(36, 36)
        Me.cmdremoveall.ToolTipText = "Remover todos los Concepto"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'tlstatus
        '
        Me.tlstatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbiertoToolStripMenuItem, Me.BloquedoToolStripMenuItem})
        Me.tlstatus.Image = My.Resources.Resources.table_key
        Me.tlstatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstatus.Name = "tlstatus"
        Me.tlstatus.Size = New System.Drawing.Size(84, 36)
        Me.tlstatus.Text = "Status"
        Me.tlstatus.ToolTipText = "Definir Status"
        '
        'AbiertoToolStripMenuItem
        '
        Me.AbiertoToolStripMenuItem.Enabled = False
        Me.AbiertoToolStripMenuItem.Name = "AbiertoToolStripMenuItem"
        Me.AbiertoToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AbiertoToolStripMenuItem.Text = "Modificar Periodo"
        Me.AbiertoToolStripMenuItem.ToolTipText = "Cambia el estatus de Cerrado a en proceso"
        '
        'BloquedoToolStripMenuItem
        '
        Me.BloquedoToolStripMenuItem.Enabled = False
        Me.BloquedoToolStripMenuItem.Name = "BloquedoToolStripMenuItem"
        Me.BloquedoToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.BloquedoToolStripMenuItem.Text = "Bloquear Periodo"
        Me.BloquedoToolStripMenuItem.ToolTipText = "Bloquea el recibo para evitar modificaciones"
        '
        'cmdcancel
        '
        Me.cmdcancel.Enabled = False
        Me.cmdcancel.Image = My.Resources.Resources.diskcancel
        Me.cmdcancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(89, 36)
        Me.cmdcancel.Text = "Cancelar"
        Me.cmdcancel.ToolTipText = "Cancelar Modificaciones"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.page_white_magnify
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.ToolTipText = "Vista previa de Recibo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'cmdfiniquito
        '
        Me.cmdfiniquito.Enabled = False
        Me.cmdfiniquito.Image = My.Resources.Resources.accept
        Me.cmdfiniquito.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdfiniquito.Name = "cmdfiniquito"
        Me.cmdfiniquito.Size = New System.Drawing.Size(88, 36)
        Me.cmdfiniquito.Text = "Procesar"
        Me.cmdfiniquito.ToolTipText = "Procesar y crear Recibos"
        '
        'btnadd
        '
        Me.btnadd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnadd.Enabled = False
        Me.btnadd.FlatAppearance.BorderSize = 0
        Me.btnadd.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnadd.Image = My.Resources.Resources.add
        Me.btnadd.Location = New System.Drawing.Point(639, 40)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(80, 102)
        Me.btnadd.TabIndex = 10
        Me.btnadd.Text = "Incluir"
        Me.btnadd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'txtmonto
        '
        Me.txtmonto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtmonto.Enabled = False
        Me.txtmonto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmonto.Location = New System.Drawing.Point(502, 97)
        Me.txtmonto.MaxLength = 15
        Me.txtmonto.Name = "txtmonto"
        Me.txtmonto.Size = New System.Drawing.Size(135, 25)
        Me.txtmonto.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(337, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 25)
        Me.Label7.TabIndex = 163
        Me.Label7.Text = "Total"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdetalles
        '
        Me.txtdetalles.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdetalles.Enabled = False
        Me.txtdetalles.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdetalles.Location = New System.Drawing.Point(90, 69)
        Me.txtdetalles.MaxLength = 200
        Me.txtdetalles.Name = "txtdetalles"
        Me.txtdetalles.Size = New System.Drawing.Size(547, 25)
        Me.txtdetalles.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 25)
        Me.Label6.TabIndex = 161
        Me.Label6.Text = "Específicos"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbconceptos
        '
        Me.cmbconceptos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbconceptos.Enabled = False
        Me.cmbconceptos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbconceptos.FormattingEnabled = True
        Me.cmbconceptos.Location = New System.Drawing.Point(396, 41)
        Me.cmbconceptos.MaxLength = 70
        Me.cmbconceptos.Name = "cmbconceptos"
        Me.cmbconceptos.Size = New System.Drawing.Size(241, 25)
        Me.cmbconceptos.TabIndex = 6
        Me.cmbconceptos.Tag = "0"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(300, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 25)
        Me.Label2.TabIndex = 159
        Me.Label2.Text = "Conceptos"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbgastos
        '
        Me.cmbgastos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgastos.Enabled = False
        Me.cmbgastos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbgastos.FormattingEnabled = True
        Me.cmbgastos.Location = New System.Drawing.Point(90, 41)
        Me.cmbgastos.MaxLength = 70
        Me.cmbgastos.Name = "cmbgastos"
        Me.cmbgastos.Size = New System.Drawing.Size(204, 25)
        Me.cmbgastos.TabIndex = 5
        Me.cmbgastos.Tag = "0"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 25)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Tipo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'db1
        '
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.db1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.db1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2})
        Me.db1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.db1.Location = New System.Drawing.Point(3, 154)
        Me.db1.MultiSelect = False
        Me.db1.Name = "db1"
        Me.db1.ReadOnly = True
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.db1.Size = New System.Drawing.Size(800, 144)
        Me.db1.TabIndex = 11
        '
        'Column2
        '
        Me.Column2.HeaderText = "ID"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 50
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(731, 387)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Inmuebles vinculados"
        Me.TabPage4.ToolTipText = "Propietarios / Inmuebles"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.dbafect, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(731, 387)
        Me.TableLayoutPanel6.TabIndex = 13
        '
        'dbafect
        '
        Me.dbafect.AllowUserToAddRows = False
        Me.dbafect.AllowUserToDeleteRows = False
        Me.dbafect.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dbafect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbafect.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.dbafect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dbafect.Location = New System.Drawing.Point(3, 32)
        Me.dbafect.MultiSelect = False
        Me.dbafect.Name = "dbafect"
        Me.dbafect.ReadOnly = True
        Me.dbafect.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbafect.Size = New System.Drawing.Size(725, 352)
        Me.dbafect.TabIndex = 12
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbltalic)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.lblivinc)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(725, 23)
        Me.Panel1.TabIndex = 13
        '
        'lbltalic
        '
        Me.lbltalic.BackColor = System.Drawing.Color.Transparent
        Me.lbltalic.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltalic.ForeColor = System.Drawing.Color.Black
        Me.lbltalic.Location = New System.Drawing.Point(403, 0)
        Me.lbltalic.Name = "lbltalic"
        Me.lbltalic.Size = New System.Drawing.Size(51, 23)
        Me.lbltalic.TabIndex = 195
        Me.lbltalic.Text = "0"
        Me.lbltalic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(245, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(156, 23)
        Me.Label26.TabIndex = 194
        Me.Label26.Text = "Total Alicuotas Reales"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblivinc
        '
        Me.lblivinc.BackColor = System.Drawing.Color.Transparent
        Me.lblivinc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblivinc.ForeColor = System.Drawing.Color.Black
        Me.lblivinc.Location = New System.Drawing.Point(188, 0)
        Me.lblivinc.Name = "lblivinc"
        Me.lblivinc.Size = New System.Drawing.Size(51, 23)
        Me.lblivinc.TabIndex = 193
        Me.lblivinc.Text = "0"
        Me.lblivinc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(179, 23)
        Me.Label16.TabIndex = 192
        Me.Label16.Text = "Total Inmuebles Vinculados"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(812, 387)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Recibos del Periodo"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.ToolStrip2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel5, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.DbRecibos, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(812, 387)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlprintall, Me.tlexportall, Me.ToolStripSeparator7, Me.tlsee1, Me.tlprint1, Me.tlpdf1, Me.tlsend1, Me.ToolStripSeparator8, Me.ToolStripSeparator6, Me.ToolStripButton3})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(812, 38)
        Me.ToolStrip2.TabIndex = 199
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tlprintall
        '
        Me.tlprintall.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlprintall.Image = My.Resources.Resources.printer
        Me.tlprintall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlprintall.Name = "tlprintall"
        Me.tlprintall.Size = New System.Drawing.Size(125, 35)
        Me.tlprintall.Text = "Imprimir Listado"
        Me.tlprintall.ToolTipText = "Imprimir Listado"
        '
        'tlexportall
        '
        Me.tlexportall.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlexportall.Image = My.Resources.Resources.arrow_switch
        Me.tlexportall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlexportall.Name = "tlexportall"
        Me.tlexportall.Size = New System.Drawing.Size(126, 35)
        Me.tlexportall.Text = "Exportar Listado"
        Me.tlexportall.ToolTipText = "Exportar Listado"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 38)
        '
        'tlsee1
        '
        Me.tlsee1.Enabled = False
        Me.tlsee1.Image = My.Resources.Resources.page_white_magnify
        Me.tlsee1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsee1.Name = "tlsee1"
        Me.tlsee1.Size = New System.Drawing.Size(36, 35)
        Me.tlsee1.ToolTipText = "Ver Recibo Seleccionado"
        '
        'tlprint1
        '
        Me.tlprint1.Enabled = False
        Me.tlprint1.Image = My.Resources.Resources.printer
        Me.tlprint1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlprint1.Name = "tlprint1"
        Me.tlprint1.Size = New System.Drawing.Size(36, 35)
        Me.tlprint1.ToolTipText = "Imprimir Recibo Seleccionado"
        '
        'tlpdf1
        '
        Me.tlpdf1.Enabled = False
        Me.tlpdf1.Image = My.Resources.Resources.page_white_acrobat
        Me.tlpdf1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlpdf1.Name = "tlpdf1"
        Me.tlpdf1.Size = New System.Drawing.Size(36, 35)
        Me.tlpdf1.ToolTipText = "Convertir en PDF el Recibo Seleccionado"
        '
        'tlsend1
        '
        Me.tlsend1.Enabled = False
        Me.tlsend1.Image = My.Resources.Resources.email_attach
        Me.tlsend1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsend1.Name = "tlsend1"
        Me.tlsend1.Size = New System.Drawing.Size(36, 35)
        Me.tlsend1.ToolTipText = "Enviar por Correo el Recibo Seleccionado"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.email_attachloop
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 35)
        Me.ToolStripButton3.ToolTipText = "Enviar todos los Recibos por Correo"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 5
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label30, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label14, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label32, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label31, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label27, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label34, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label29, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label33, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label24, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label25, 4, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 333)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(806, 51)
        Me.TableLayoutPanel5.TabIndex = 208
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Gainsboro
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(3, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(155, 25)
        Me.Label30.TabIndex = 191
        Me.Label30.Text = "Recibos Pagados"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Gray
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Location = New System.Drawing.Point(3, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(155, 26)
        Me.Label14.TabIndex = 192
        Me.Label14.Text = "0"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Gainsboro
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(164, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(155, 25)
        Me.Label32.TabIndex = 195
        Me.Label32.Text = "Recibos Pendientes"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Gray
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.Location = New System.Drawing.Point(164, 25)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(155, 26)
        Me.Label31.TabIndex = 196
        Me.Label31.Text = "0"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(325, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(155, 25)
        Me.Label27.TabIndex = 205
        Me.Label27.Text = "Total pagado"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Gainsboro
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(486, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(155, 25)
        Me.Label34.TabIndex = 197
        Me.Label34.Text = "Total Pendiente"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Gray
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.Location = New System.Drawing.Point(325, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(155, 26)
        Me.Label29.TabIndex = 206
        Me.Label29.Text = "0"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Gray
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label33.Location = New System.Drawing.Point(486, 25)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(155, 26)
        Me.Label33.TabIndex = 198
        Me.Label33.Text = "0"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Gainsboro
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(647, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(156, 25)
        Me.Label24.TabIndex = 203
        Me.Label24.Text = "Total General"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Gray
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.Location = New System.Drawing.Point(647, 25)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(156, 26)
        Me.Label25.TabIndex = 204
        Me.Label25.Text = "0"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DbRecibos
        '
        Me.DbRecibos.AllowUserToAddRows = False
        Me.DbRecibos.AllowUserToDeleteRows = False
        Me.DbRecibos.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DbRecibos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DbRecibos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2})
        Me.DbRecibos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbRecibos.Location = New System.Drawing.Point(3, 41)
        Me.DbRecibos.MultiSelect = False
        Me.DbRecibos.Name = "DbRecibos"
        Me.DbRecibos.ReadOnly = True
        Me.DbRecibos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DbRecibos.Size = New System.Drawing.Size(806, 286)
        Me.DbRecibos.TabIndex = 13
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbljrif)
        Me.Panel2.Controls.Add(Me.lblmailcto)
        Me.Panel2.Controls.Add(Me.lblsocialnet)
        Me.Panel2.Controls.Add(Me.Lblnroctacjto)
        Me.Panel2.Controls.Add(Me.lblfreser)
        Me.Panel2.Controls.Add(Me.lblporint)
        Me.Panel2.Controls.Add(Me.lblinteres)
        Me.Panel2.Controls.Add(Me.dbpersonal)
        Me.Panel2.Controls.Add(Me.lblalicuotas)
        Me.Panel2.Controls.Add(Me.lblfondos)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.lblmonth)
        Me.Panel2.Controls.Add(Me.lblstatus)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.btnGO)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.date1)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.lblmtasacambiomain)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(820, 58)
        Me.Panel2.TabIndex = 143
        '
        'lbljrif
        '
        Me.lbljrif.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbljrif.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbljrif.ForeColor = System.Drawing.Color.White
        Me.lbljrif.Location = New System.Drawing.Point(635, 30)
        Me.lbljrif.Name = "lbljrif"
        Me.lbljrif.Size = New System.Drawing.Size(14, 25)
        Me.lbljrif.TabIndex = 206
        Me.lbljrif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbljrif.Visible = False
        '
        'lblmailcto
        '
        Me.lblmailcto.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblmailcto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmailcto.ForeColor = System.Drawing.Color.White
        Me.lblmailcto.Location = New System.Drawing.Point(615, 30)
        Me.lblmailcto.Name = "lblmailcto"
        Me.lblmailcto.Size = New System.Drawing.Size(14, 25)
        Me.lblmailcto.TabIndex = 205
        Me.lblmailcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblmailcto.Visible = False
        '
        'lblsocialnet
        '
        Me.lblsocialnet.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblsocialnet.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsocialnet.ForeColor = System.Drawing.Color.White
        Me.lblsocialnet.Location = New System.Drawing.Point(695, 3)
        Me.lblsocialnet.Name = "lblsocialnet"
        Me.lblsocialnet.Size = New System.Drawing.Size(14, 25)
        Me.lblsocialnet.TabIndex = 204
        Me.lblsocialnet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblsocialnet.Visible = False
        '
        'Lblnroctacjto
        '
        Me.Lblnroctacjto.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lblnroctacjto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblnroctacjto.ForeColor = System.Drawing.Color.White
        Me.Lblnroctacjto.Location = New System.Drawing.Point(675, 3)
        Me.Lblnroctacjto.Name = "Lblnroctacjto"
        Me.Lblnroctacjto.Size = New System.Drawing.Size(14, 25)
        Me.Lblnroctacjto.TabIndex = 203
        Me.Lblnroctacjto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lblnroctacjto.Visible = False
        '
        'lblfreser
        '
        Me.lblfreser.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblfreser.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfreser.ForeColor = System.Drawing.Color.White
        Me.lblfreser.Location = New System.Drawing.Point(655, 2)
        Me.lblfreser.Name = "lblfreser"
        Me.lblfreser.Size = New System.Drawing.Size(14, 25)
        Me.lblfreser.TabIndex = 202
        Me.lblfreser.Text = "0"
        Me.lblfreser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblfreser.Visible = False
        '
        'lblporint
        '
        Me.lblporint.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblporint.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblporint.ForeColor = System.Drawing.Color.White
        Me.lblporint.Location = New System.Drawing.Point(635, 3)
        Me.lblporint.Name = "lblporint"
        Me.lblporint.Size = New System.Drawing.Size(14, 25)
        Me.lblporint.TabIndex = 201
        Me.lblporint.Text = "0"
        Me.lblporint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblporint.Visible = False
        '
        'lblinteres
        '
        Me.lblinteres.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblinteres.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinteres.ForeColor = System.Drawing.Color.White
        Me.lblinteres.Location = New System.Drawing.Point(615, 2)
        Me.lblinteres.Name = "lblinteres"
        Me.lblinteres.Size = New System.Drawing.Size(14, 25)
        Me.lblinteres.TabIndex = 200
        Me.lblinteres.Text = "0"
        Me.lblinteres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblinteres.Visible = False
        '
        'dbpersonal
        '
        Me.dbpersonal.AllowUserToAddRows = False
        Me.dbpersonal.AllowUserToDeleteRows = False
        Me.dbpersonal.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dbpersonal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbpersonal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3})
        Me.dbpersonal.Location = New System.Drawing.Point(646, 30)
        Me.dbpersonal.MultiSelect = False
        Me.dbpersonal.Name = "dbpersonal"
        Me.dbpersonal.ReadOnly = True
        Me.dbpersonal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbpersonal.Size = New System.Drawing.Size(55, 52)
        Me.dbpersonal.TabIndex = 199
        Me.dbpersonal.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'lblalicuotas
        '
        Me.lblalicuotas.BackColor = System.Drawing.Color.DarkGray
        Me.lblalicuotas.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblalicuotas.Location = New System.Drawing.Point(407, 0)
        Me.lblalicuotas.Name = "lblalicuotas"
        Me.lblalicuotas.Size = New System.Drawing.Size(71, 25)
        Me.lblalicuotas.TabIndex = 198
        Me.lblalicuotas.Text = "0"
        Me.lblalicuotas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblfondos
        '
        Me.lblfondos.BackColor = System.Drawing.Color.DarkGray
        Me.lblfondos.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblfondos.Location = New System.Drawing.Point(158, 0)
        Me.lblfondos.Name = "lblfondos"
        Me.lblfondos.Size = New System.Drawing.Size(117, 25)
        Me.lblfondos.TabIndex = 197
        Me.lblfondos.Text = "0"
        Me.lblfondos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Gainsboro
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(484, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(118, 25)
        Me.Label13.TabIndex = 173
        Me.Label13.Text = "Status"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblmonth
        '
        Me.lblmonth.BackColor = System.Drawing.Color.Maroon
        Me.lblmonth.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmonth.ForeColor = System.Drawing.Color.White
        Me.lblmonth.Location = New System.Drawing.Point(333, 27)
        Me.lblmonth.Name = "lblmonth"
        Me.lblmonth.Size = New System.Drawing.Size(145, 25)
        Me.lblmonth.TabIndex = 168
        Me.lblmonth.Text = "Enero 2012"
        Me.lblmonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstatus
        '
        Me.lblstatus.BackColor = System.Drawing.Color.Maroon
        Me.lblstatus.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstatus.ForeColor = System.Drawing.Color.White
        Me.lblstatus.Location = New System.Drawing.Point(484, 27)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(119, 25)
        Me.lblstatus.TabIndex = 170
        Me.lblstatus.Text = "Abierto"
        Me.lblstatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(1, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(154, 25)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "Mes Seleccionado"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnGO
        '
        Me.btnGO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGO.Enabled = False
        Me.btnGO.FlatAppearance.BorderSize = 0
        Me.btnGO.Location = New System.Drawing.Point(271, 27)
        Me.btnGO.Name = "btnGO"
        Me.btnGO.Size = New System.Drawing.Size(56, 26)
        Me.btnGO.TabIndex = 3
        Me.btnGO.Text = "Ir"
        Me.btnGO.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(281, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 25)
        Me.Label10.TabIndex = 165
        Me.Label10.Text = "Tota Alicuotas"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'date1
        '
        Me.date1.CustomFormat = "MM/yyyy"
        Me.date1.Enabled = False
        Me.date1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.date1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.date1.Location = New System.Drawing.Point(158, 27)
        Me.date1.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.date1.Name = "date1"
        Me.date1.Size = New System.Drawing.Size(107, 25)
        Me.date1.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(1, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(154, 25)
        Me.Label9.TabIndex = 163
        Me.Label9.Text = "Total Fondos "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(721, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(99, 58)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 162
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(608, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 25)
        Me.Label5.TabIndex = 208
        Me.Label5.Text = "Tasa de Cambio"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblmtasacambiomain
        '
        Me.lblmtasacambiomain.BackColor = System.Drawing.Color.Maroon
        Me.lblmtasacambiomain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmtasacambiomain.ForeColor = System.Drawing.Color.White
        Me.lblmtasacambiomain.Location = New System.Drawing.Point(608, 27)
        Me.lblmtasacambiomain.Name = "lblmtasacambiomain"
        Me.lblmtasacambiomain.Size = New System.Drawing.Size(109, 25)
        Me.lblmtasacambiomain.TabIndex = 207
        Me.lblmtasacambiomain.Text = "Abierto"
        Me.lblmtasacambiomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Recibos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(826, 511)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Recibos"
        Me.Text = "Preparación de Recibos"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.tab2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.dbafect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.DbRecibos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dbpersonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
