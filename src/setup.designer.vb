Partial Class Setup
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setup))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabMain = New System.Windows.Forms.TabControl()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.tab1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtsocialnet = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtcuentagral = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtbancogral = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblbasever = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txtmensajeB = New System.Windows.Forms.TextBox()
        Me.txtmensajeA = New System.Windows.Forms.TextBox()
        Me.txtcorreo = New System.Windows.Forms.TextBox()
        Me.txttelefonoe = New System.Windows.Forms.TextBox()
        Me.txtdireccione = New System.Windows.Forms.TextBox()
        Me.txtrifempresa = New System.Windows.Forms.TextBox()
        Me.txtnameenpresa = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtr5 = New System.Windows.Forms.TextBox()
        Me.txtr4 = New System.Windows.Forms.TextBox()
        Me.txtr3 = New System.Windows.Forms.TextBox()
        Me.txtr2 = New System.Windows.Forms.TextBox()
        Me.txtr1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.butsavec = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.lbltaxname = New System.Windows.Forms.Label()
        Me.lblmonesimbol1 = New System.Windows.Forms.Label()
        Me.lblelifisc = New System.Windows.Forms.Label()
        Me.lblidcountry = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.label24 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.chkSiPvpOtra = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.cmbmoneda3 = New System.Windows.Forms.ComboBox()
        Me.cmbmoneda2 = New System.Windows.Forms.ComboBox()
        Me.cmbmoneda = New System.Windows.Forms.ComboBox()
        Me.txtvalormoneda3 = New System.Windows.Forms.TextBox()
        Me.txtvalormoneda2 = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.rbt2 = New System.Windows.Forms.RadioButton()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.rbt1 = New System.Windows.Forms.RadioButton()
        Me.cmbcountry = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.chkcopy = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.tab2 = New System.Windows.Forms.TabControl()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.chknomasclave = New System.Windows.Forms.CheckBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.chkcoletilla = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbrecibomodel = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.chkall = New System.Windows.Forms.CheckBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.chp12 = New System.Windows.Forms.CheckBox()
        Me.chp10 = New System.Windows.Forms.CheckBox()
        Me.chp9 = New System.Windows.Forms.CheckBox()
        Me.chp8 = New System.Windows.Forms.CheckBox()
        Me.chp7 = New System.Windows.Forms.CheckBox()
        Me.chp3 = New System.Windows.Forms.CheckBox()
        Me.chp2 = New System.Windows.Forms.CheckBox()
        Me.lblpdatal = New System.Windows.Forms.Label()
        Me.chp1 = New System.Windows.Forms.CheckBox()
        Me.lblcodatal = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.pboxlogo = New System.Windows.Forms.PictureBox()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.PnlPartners = New System.Windows.Forms.Panel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.btnAtrasar10 = New System.Windows.Forms.Button()
        Me.btnKillAct = New System.Windows.Forms.Button()
        Me.btnImplemenCtrlCobro = New System.Windows.Forms.Button()
        Me.btnAtrasar1 = New System.Windows.Forms.Button()
        Me.BtnResetKets = New System.Windows.Forms.Button()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tlmodif = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlSoporte = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlexit = New System.Windows.Forms.ToolStripButton()
        Me.fb1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.opl1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txtfrom = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.chkssl = New System.Windows.Forms.CheckBox()
        Me.txtstmp = New System.Windows.Forms.TextBox()
        Me.txthostpassword = New System.Windows.Forms.TextBox()
        Me.txthostuser = New System.Windows.Forms.TextBox()
        Me.txtmailport = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtrecip = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabMain.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.tab1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.tab2.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        CType(Me.pboxlogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage24.SuspendLayout()
        Me.PnlPartners.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabMain, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(764, 456)
        Me.TableLayoutPanel1.TabIndex = 51
        '
        'TabMain
        '
        Me.TabMain.Controls.Add(Me.TabPage15)
        Me.TabMain.Controls.Add(Me.TabPage19)
        Me.TabMain.Controls.Add(Me.TabPage24)
        Me.TabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMain.Location = New System.Drawing.Point(3, 42)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedIndex = 0
        Me.TabMain.Size = New System.Drawing.Size(758, 411)
        Me.TabMain.TabIndex = 53
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.tab1)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(750, 385)
        Me.TabPage15.TabIndex = 0
        Me.TabPage15.Text = "Configuración Global - Todos los equipos"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'tab1
        '
        Me.tab1.Controls.Add(Me.TabPage2)
        Me.tab1.Controls.Add(Me.TabPage4)
        Me.tab1.Controls.Add(Me.TabPage7)
        Me.tab1.Controls.Add(Me.TabPage5)
        Me.tab1.Controls.Add(Me.TabPage1)
        Me.tab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab1.Enabled = False
        Me.tab1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab1.Location = New System.Drawing.Point(3, 3)
        Me.tab1.Name = "tab1"
        Me.tab1.SelectedIndex = 0
        Me.tab1.Size = New System.Drawing.Size(744, 379)
        Me.tab1.TabIndex = 50
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtsocialnet)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.txtcuentagral)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.txtbancogral)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.lblbasever)
        Me.TabPage2.Controls.Add(Me.Label71)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.Label69)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.Label66)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.Label86)
        Me.TabPage2.Controls.Add(Me.txtmensajeB)
        Me.TabPage2.Controls.Add(Me.txtmensajeA)
        Me.TabPage2.Controls.Add(Me.txtcorreo)
        Me.TabPage2.Controls.Add(Me.txttelefonoe)
        Me.TabPage2.Controls.Add(Me.txtdireccione)
        Me.TabPage2.Controls.Add(Me.txtrifempresa)
        Me.TabPage2.Controls.Add(Me.txtnameenpresa)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(736, 349)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "General"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtsocialnet
        '
        Me.txtsocialnet.Location = New System.Drawing.Point(183, 221)
        Me.txtsocialnet.MaxLength = 200
        Me.txtsocialnet.Name = "txtsocialnet"
        Me.txtsocialnet.Size = New System.Drawing.Size(458, 25)
        Me.txtsocialnet.TabIndex = 373
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(19, 222)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(157, 21)
        Me.Label31.TabIndex = 372
        Me.Label31.Text = "Redes Sociales"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtcuentagral
        '
        Me.txtcuentagral.Location = New System.Drawing.Point(182, 295)
        Me.txtcuentagral.MaxLength = 30
        Me.txtcuentagral.Name = "txtcuentagral"
        Me.txtcuentagral.Size = New System.Drawing.Size(185, 25)
        Me.txtcuentagral.TabIndex = 371
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label30.Location = New System.Drawing.Point(16, 296)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(160, 21)
        Me.Label30.TabIndex = 370
        Me.Label30.Text = "Nro. Cuenta"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtbancogral
        '
        Me.txtbancogral.Location = New System.Drawing.Point(182, 269)
        Me.txtbancogral.MaxLength = 70
        Me.txtbancogral.Name = "txtbancogral"
        Me.txtbancogral.Size = New System.Drawing.Size(185, 25)
        Me.txtbancogral.TabIndex = 369
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label25.Location = New System.Drawing.Point(16, 270)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 21)
        Me.Label25.TabIndex = 368
        Me.Label25.Text = "Banco"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(20, 249)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(267, 17)
        Me.Label22.TabIndex = 367
        Me.Label22.Text = "Datos bancarios de administradora global"
        '
        'lblbasever
        '
        Me.lblbasever.AutoSize = True
        Me.lblbasever.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbasever.Location = New System.Drawing.Point(450, 320)
        Me.lblbasever.Name = "lblbasever"
        Me.lblbasever.Size = New System.Drawing.Size(22, 17)
        Me.lblbasever.TabIndex = 362
        Me.lblbasever.Text = "01"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(396, 320)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(54, 17)
        Me.Label71.TabIndex = 361
        Me.Label71.Text = "Versión:"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Firebrick
        Me.Label72.Location = New System.Drawing.Point(395, 307)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(155, 13)
        Me.Label72.TabIndex = 360
        Me.Label72.Text = "Información de Base de Datos"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(449, 282)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(22, 17)
        Me.Label69.TabIndex = 359
        Me.Label69.Text = "01"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(395, 282)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(54, 17)
        Me.Label67.TabIndex = 358
        Me.Label67.Text = "Versión:"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Firebrick
        Me.Label66.Location = New System.Drawing.Point(395, 269)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(135, 13)
        Me.Label66.TabIndex = 357
        Me.Label66.Text = "Información del programa"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(600, 240)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(130, 101)
        Me.PictureBox2.TabIndex = 352
        Me.PictureBox2.TabStop = False
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label86.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Location = New System.Drawing.Point(3, 3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(730, 24)
        Me.Label86.TabIndex = 349
        Me.Label86.Text = "Datos de Administradora"
        '
        'txtmensajeB
        '
        Me.txtmensajeB.Location = New System.Drawing.Point(183, 195)
        Me.txtmensajeB.MaxLength = 200
        Me.txtmensajeB.Name = "txtmensajeB"
        Me.txtmensajeB.Size = New System.Drawing.Size(458, 25)
        Me.txtmensajeB.TabIndex = 348
        '
        'txtmensajeA
        '
        Me.txtmensajeA.Location = New System.Drawing.Point(183, 169)
        Me.txtmensajeA.MaxLength = 200
        Me.txtmensajeA.Name = "txtmensajeA"
        Me.txtmensajeA.Size = New System.Drawing.Size(458, 25)
        Me.txtmensajeA.TabIndex = 339
        '
        'txtcorreo
        '
        Me.txtcorreo.Location = New System.Drawing.Point(183, 143)
        Me.txtcorreo.MaxLength = 100
        Me.txtcorreo.Name = "txtcorreo"
        Me.txtcorreo.Size = New System.Drawing.Size(395, 25)
        Me.txtcorreo.TabIndex = 337
        '
        'txttelefonoe
        '
        Me.txttelefonoe.Location = New System.Drawing.Point(183, 117)
        Me.txttelefonoe.MaxLength = 60
        Me.txttelefonoe.Name = "txttelefonoe"
        Me.txttelefonoe.Size = New System.Drawing.Size(458, 25)
        Me.txttelefonoe.TabIndex = 320
        '
        'txtdireccione
        '
        Me.txtdireccione.Location = New System.Drawing.Point(183, 91)
        Me.txtdireccione.MaxLength = 200
        Me.txtdireccione.Name = "txtdireccione"
        Me.txtdireccione.Size = New System.Drawing.Size(458, 25)
        Me.txtdireccione.TabIndex = 318
        '
        'txtrifempresa
        '
        Me.txtrifempresa.Location = New System.Drawing.Point(183, 65)
        Me.txtrifempresa.MaxLength = 20
        Me.txtrifempresa.Name = "txtrifempresa"
        Me.txtrifempresa.Size = New System.Drawing.Size(123, 25)
        Me.txtrifempresa.TabIndex = 316
        '
        'txtnameenpresa
        '
        Me.txtnameenpresa.Location = New System.Drawing.Point(183, 39)
        Me.txtnameenpresa.MaxLength = 200
        Me.txtnameenpresa.Name = "txtnameenpresa"
        Me.txtnameenpresa.Size = New System.Drawing.Size(458, 25)
        Me.txtnameenpresa.TabIndex = 314
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 21)
        Me.Label2.TabIndex = 347
        Me.Label2.Text = "Mensaje en Final Recibos"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(17, 118)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 21)
        Me.Label26.TabIndex = 344
        Me.Label26.Text = "Teléfono"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(17, 92)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(160, 21)
        Me.Label27.TabIndex = 343
        Me.Label27.Text = "Dirección"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(17, 65)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 21)
        Me.Label28.TabIndex = 342
        Me.Label28.Text = "Registro Fiscal (RIF..)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(17, 40)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(160, 21)
        Me.Label29.TabIndex = 341
        Me.Label29.Text = "Nombre de la Empresa"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(17, 170)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 21)
        Me.Label18.TabIndex = 338
        Me.Label18.Text = "Mensaje en Encabezados"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(17, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 21)
        Me.Label15.TabIndex = 336
        Me.Label15.Text = "Correo de la Empresa"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btncancel)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.txtr5)
        Me.TabPage4.Controls.Add(Me.txtr4)
        Me.TabPage4.Controls.Add(Me.txtr3)
        Me.TabPage4.Controls.Add(Me.txtr2)
        Me.TabPage4.Controls.Add(Me.txtr1)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.butsavec)
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(736, 349)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Correlativos"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btncancel
        '
        Me.btncancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancel.Location = New System.Drawing.Point(511, 99)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(136, 53)
        Me.btncancel.TabIndex = 354
        Me.btncancel.Text = "&Cancelar Cambios"
        Me.btncancel.UseVisualStyleBackColor = True
        Me.btncancel.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label23.Location = New System.Drawing.Point(294, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(166, 17)
        Me.Label23.TabIndex = 352
        Me.Label23.Text = "Ultimo Correlativo Impreso"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(736, 24)
        Me.Label16.TabIndex = 351
        Me.Label16.Text = "Control de Correlativos de Documentos"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label8.Location = New System.Drawing.Point(294, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(166, 17)
        Me.Label8.TabIndex = 327
        Me.Label8.Text = "Ultimo Correlativo Impreso"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(28, 164)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(445, 17)
        Me.Label20.TabIndex = 312
        Me.Label20.Text = "Nota: Modificar los correlativos puede afectar la estabilidad del programa"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(377, 301)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 17)
        Me.Label19.TabIndex = 243
        Me.Label19.Text = "Numeros Especificos"
        Me.Label19.Visible = False
        '
        'txtr5
        '
        Me.txtr5.Location = New System.Drawing.Point(526, 298)
        Me.txtr5.Name = "txtr5"
        Me.txtr5.Size = New System.Drawing.Size(112, 25)
        Me.txtr5.TabIndex = 242
        Me.txtr5.Text = "0"
        Me.txtr5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtr5.Visible = False
        '
        'txtr4
        '
        Me.txtr4.Location = New System.Drawing.Point(526, 267)
        Me.txtr4.Name = "txtr4"
        Me.txtr4.Size = New System.Drawing.Size(112, 25)
        Me.txtr4.TabIndex = 240
        Me.txtr4.Text = "0"
        Me.txtr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtr4.Visible = False
        '
        'txtr3
        '
        Me.txtr3.Location = New System.Drawing.Point(526, 235)
        Me.txtr3.Name = "txtr3"
        Me.txtr3.Size = New System.Drawing.Size(112, 25)
        Me.txtr3.TabIndex = 238
        Me.txtr3.Text = "0"
        Me.txtr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtr3.Visible = False
        '
        'txtr2
        '
        Me.txtr2.Location = New System.Drawing.Point(176, 71)
        Me.txtr2.Name = "txtr2"
        Me.txtr2.Size = New System.Drawing.Size(112, 25)
        Me.txtr2.TabIndex = 236
        Me.txtr2.Text = "0"
        Me.txtr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtr1
        '
        Me.txtr1.Location = New System.Drawing.Point(176, 38)
        Me.txtr1.Name = "txtr1"
        Me.txtr1.Size = New System.Drawing.Size(112, 25)
        Me.txtr1.TabIndex = 234
        Me.txtr1.Text = "0"
        Me.txtr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(377, 270)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 17)
        Me.Label11.TabIndex = 241
        Me.Label11.Text = "Numeros Especificos"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(385, 238)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(123, 17)
        Me.Label10.TabIndex = 239
        Me.Label10.Text = "Numeros generales"
        Me.Label10.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(67, 74)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 17)
        Me.Label12.TabIndex = 237
        Me.Label12.Text = "Otro Correlativo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(28, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(142, 17)
        Me.Label13.TabIndex = 235
        Me.Label13.Text = "Numero de Secuencias"
        '
        'butsavec
        '
        Me.butsavec.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butsavec.Image = My.Resources.Resources.disk
        Me.butsavec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butsavec.Location = New System.Drawing.Point(511, 28)
        Me.butsavec.Name = "butsavec"
        Me.butsavec.Size = New System.Drawing.Size(136, 65)
        Me.butsavec.TabIndex = 353
        Me.butsavec.Text = "Almacenar Cambios"
        Me.butsavec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butsavec.UseVisualStyleBackColor = True
        Me.butsavec.Visible = False
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label174)
        Me.TabPage7.Controls.Add(Me.Label173)
        Me.TabPage7.Controls.Add(Me.Label172)
        Me.TabPage7.Controls.Add(Me.Label98)
        Me.TabPage7.Controls.Add(Me.Label171)
        Me.TabPage7.Controls.Add(Me.lbltaxname)
        Me.TabPage7.Controls.Add(Me.lblmonesimbol1)
        Me.TabPage7.Controls.Add(Me.lblelifisc)
        Me.TabPage7.Controls.Add(Me.lblidcountry)
        Me.TabPage7.Controls.Add(Me.Label61)
        Me.TabPage7.Controls.Add(Me.label24)
        Me.TabPage7.Controls.Add(Me.Label42)
        Me.TabPage7.Controls.Add(Me.Label51)
        Me.TabPage7.Controls.Add(Me.Label35)
        Me.TabPage7.Controls.Add(Me.Label44)
        Me.TabPage7.Controls.Add(Me.Label49)
        Me.TabPage7.Controls.Add(Me.Label37)
        Me.TabPage7.Controls.Add(Me.Label39)
        Me.TabPage7.Controls.Add(Me.chkSiPvpOtra)
        Me.TabPage7.Controls.Add(Me.Label62)
        Me.TabPage7.Controls.Add(Me.cmbmoneda3)
        Me.TabPage7.Controls.Add(Me.cmbmoneda2)
        Me.TabPage7.Controls.Add(Me.cmbmoneda)
        Me.TabPage7.Controls.Add(Me.txtvalormoneda3)
        Me.TabPage7.Controls.Add(Me.txtvalormoneda2)
        Me.TabPage7.Controls.Add(Me.Label102)
        Me.TabPage7.Controls.Add(Me.rbt2)
        Me.TabPage7.Controls.Add(Me.Label100)
        Me.TabPage7.Controls.Add(Me.rbt1)
        Me.TabPage7.Controls.Add(Me.cmbcountry)
        Me.TabPage7.Location = New System.Drawing.Point(4, 26)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(736, 349)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "Formatos"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.Color.DarkGray
        Me.Label174.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.White
        Me.Label174.Location = New System.Drawing.Point(631, 47)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(101, 19)
        Me.Label174.TabIndex = 406
        Me.Label174.Text = "Impuesto"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.Color.DarkGray
        Me.Label173.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.White
        Me.Label173.Location = New System.Drawing.Point(538, 49)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(87, 19)
        Me.Label173.TabIndex = 405
        Me.Label173.Text = "Moneda"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label172
        '
        Me.Label172.BackColor = System.Drawing.Color.DarkGray
        Me.Label172.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.White
        Me.Label172.Location = New System.Drawing.Point(460, 49)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(72, 19)
        Me.Label172.TabIndex = 404
        Me.Label172.Text = "ID Fiscal"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.DarkGray
        Me.Label98.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Location = New System.Drawing.Point(366, 49)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(89, 19)
        Me.Label98.TabIndex = 403
        Me.Label98.Text = "Código País"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.Color.DarkGray
        Me.Label171.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.White
        Me.Label171.Location = New System.Drawing.Point(29, 71)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(43, 25)
        Me.Label171.TabIndex = 402
        Me.Label171.Text = "País"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltaxname
        '
        Me.lbltaxname.BackColor = System.Drawing.Color.DimGray
        Me.lbltaxname.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltaxname.ForeColor = System.Drawing.Color.White
        Me.lbltaxname.Location = New System.Drawing.Point(631, 66)
        Me.lbltaxname.Name = "lbltaxname"
        Me.lbltaxname.Size = New System.Drawing.Size(101, 22)
        Me.lbltaxname.TabIndex = 401
        Me.lbltaxname.Text = "134439030"
        Me.lbltaxname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblmonesimbol1
        '
        Me.lblmonesimbol1.BackColor = System.Drawing.Color.DimGray
        Me.lblmonesimbol1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmonesimbol1.ForeColor = System.Drawing.Color.White
        Me.lblmonesimbol1.Location = New System.Drawing.Point(538, 68)
        Me.lblmonesimbol1.Name = "lblmonesimbol1"
        Me.lblmonesimbol1.Size = New System.Drawing.Size(87, 22)
        Me.lblmonesimbol1.TabIndex = 400
        Me.lblmonesimbol1.Text = "134439030"
        Me.lblmonesimbol1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblelifisc
        '
        Me.lblelifisc.BackColor = System.Drawing.Color.DimGray
        Me.lblelifisc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblelifisc.ForeColor = System.Drawing.Color.White
        Me.lblelifisc.Location = New System.Drawing.Point(460, 68)
        Me.lblelifisc.Name = "lblelifisc"
        Me.lblelifisc.Size = New System.Drawing.Size(72, 22)
        Me.lblelifisc.TabIndex = 399
        Me.lblelifisc.Text = "134439030"
        Me.lblelifisc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblidcountry
        '
        Me.lblidcountry.BackColor = System.Drawing.Color.DimGray
        Me.lblidcountry.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblidcountry.ForeColor = System.Drawing.Color.White
        Me.lblidcountry.Location = New System.Drawing.Point(366, 68)
        Me.lblidcountry.Name = "lblidcountry"
        Me.lblidcountry.Size = New System.Drawing.Size(89, 22)
        Me.lblidcountry.TabIndex = 398
        Me.lblidcountry.Text = "0"
        Me.lblidcountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(20, 49)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(246, 17)
        Me.Label61.TabIndex = 397
        Me.Label61.Text = "Configuración de Región  (Rif, ID, NIT)"
        '
        'label24
        '
        Me.label24.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.label24.Dock = System.Windows.Forms.DockStyle.Top
        Me.label24.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.label24.ForeColor = System.Drawing.Color.White
        Me.label24.Location = New System.Drawing.Point(0, 0)
        Me.label24.Name = "label24"
        Me.label24.Size = New System.Drawing.Size(736, 24)
        Me.label24.TabIndex = 396
        Me.label24.Text = "Contribuyentes, Impuestos, Monedas"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.DarkGray
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(292, 209)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(117, 19)
        Me.Label42.TabIndex = 395
        Me.Label42.Text = "Valor Cambio B"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.DarkGray
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(169, 209)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(117, 19)
        Me.Label51.TabIndex = 394
        Me.Label51.Text = "Valor Cambio B"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.DarkGray
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(292, 158)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(117, 19)
        Me.Label35.TabIndex = 393
        Me.Label35.Text = "Moneda C"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.DarkGray
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(169, 158)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(117, 19)
        Me.Label44.TabIndex = 392
        Me.Label44.Text = "Moneda B"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.DarkGray
        Me.Label49.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(29, 158)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(134, 19)
        Me.Label49.TabIndex = 391
        Me.Label49.Text = "Moneda Principal"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(29, 205)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(131, 52)
        Me.Label37.TabIndex = 390
        Me.Label37.Text = "Monedas B y C deben tener un valor de cambio en relación con la principal"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(20, 138)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(137, 17)
        Me.Label39.TabIndex = 389
        Me.Label39.Text = "Formatos y Monedas"
        '
        'chkSiPvpOtra
        '
        Me.chkSiPvpOtra.AutoSize = True
        Me.chkSiPvpOtra.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSiPvpOtra.ForeColor = System.Drawing.Color.Black
        Me.chkSiPvpOtra.Location = New System.Drawing.Point(29, 272)
        Me.chkSiPvpOtra.Name = "chkSiPvpOtra"
        Me.chkSiPvpOtra.Size = New System.Drawing.Size(288, 21)
        Me.chkSiPvpOtra.TabIndex = 388
        Me.chkSiPvpOtra.Text = "Permitir cobros y pagos en otras monedas"
        Me.chkSiPvpOtra.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(20, 138)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(137, 17)
        Me.Label62.TabIndex = 386
        Me.Label62.Text = "Formatos y Monedas"
        '
        'cmbmoneda3
        '
        Me.cmbmoneda3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbmoneda3.FormattingEnabled = True
        Me.cmbmoneda3.Location = New System.Drawing.Point(292, 180)
        Me.cmbmoneda3.MaxLength = 10
        Me.cmbmoneda3.Name = "cmbmoneda3"
        Me.cmbmoneda3.Size = New System.Drawing.Size(117, 25)
        Me.cmbmoneda3.TabIndex = 385
        '
        'cmbmoneda2
        '
        Me.cmbmoneda2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbmoneda2.FormattingEnabled = True
        Me.cmbmoneda2.Location = New System.Drawing.Point(168, 180)
        Me.cmbmoneda2.MaxLength = 10
        Me.cmbmoneda2.Name = "cmbmoneda2"
        Me.cmbmoneda2.Size = New System.Drawing.Size(118, 25)
        Me.cmbmoneda2.TabIndex = 383
        '
        'cmbmoneda
        '
        Me.cmbmoneda.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbmoneda.FormattingEnabled = True
        Me.cmbmoneda.Location = New System.Drawing.Point(29, 180)
        Me.cmbmoneda.MaxLength = 10
        Me.cmbmoneda.Name = "cmbmoneda"
        Me.cmbmoneda.Size = New System.Drawing.Size(134, 25)
        Me.cmbmoneda.TabIndex = 382
        '
        'txtvalormoneda3
        '
        Me.txtvalormoneda3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalormoneda3.Location = New System.Drawing.Point(292, 231)
        Me.txtvalormoneda3.MaxLength = 13
        Me.txtvalormoneda3.Name = "txtvalormoneda3"
        Me.txtvalormoneda3.Size = New System.Drawing.Size(117, 25)
        Me.txtvalormoneda3.TabIndex = 380
        '
        'txtvalormoneda2
        '
        Me.txtvalormoneda2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalormoneda2.Location = New System.Drawing.Point(168, 231)
        Me.txtvalormoneda2.MaxLength = 13
        Me.txtvalormoneda2.Name = "txtvalormoneda2"
        Me.txtvalormoneda2.Size = New System.Drawing.Size(118, 25)
        Me.txtvalormoneda2.TabIndex = 378
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(454, 182)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(278, 46)
        Me.Label102.TabIndex = 364
        Me.Label102.Text = "El formato de fecha se hereda de la configuración regional del equipo"
        '
        'rbt2
        '
        Me.rbt2.AutoSize = True
        Me.rbt2.Enabled = False
        Me.rbt2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt2.Location = New System.Drawing.Point(571, 158)
        Me.rbt2.Name = "rbt2"
        Me.rbt2.Size = New System.Drawing.Size(98, 21)
        Me.rbt2.TabIndex = 363
        Me.rbt2.Text = "mm/dd/yyyy"
        Me.rbt2.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Gray
        Me.Label100.Location = New System.Drawing.Point(454, 138)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(118, 17)
        Me.Label100.TabIndex = 362
        Me.Label100.Text = "Formato de Fecha"
        '
        'rbt1
        '
        Me.rbt1.AutoSize = True
        Me.rbt1.Checked = True
        Me.rbt1.Enabled = False
        Me.rbt1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt1.Location = New System.Drawing.Point(457, 158)
        Me.rbt1.Name = "rbt1"
        Me.rbt1.Size = New System.Drawing.Size(98, 21)
        Me.rbt1.TabIndex = 361
        Me.rbt1.TabStop = True
        Me.rbt1.Text = "dd/mm/yyyy"
        Me.rbt1.UseVisualStyleBackColor = True
        '
        'cmbcountry
        '
        Me.cmbcountry.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbcountry.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbcountry.FormattingEnabled = True
        Me.cmbcountry.Location = New System.Drawing.Point(74, 71)
        Me.cmbcountry.MaxLength = 10
        Me.cmbcountry.Name = "cmbcountry"
        Me.cmbcountry.Size = New System.Drawing.Size(231, 25)
        Me.cmbcountry.TabIndex = 358
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.Label21)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.Label78)
        Me.TabPage5.Location = New System.Drawing.Point(4, 26)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(736, 349)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Internet"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(405, 162)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(251, 69)
        Me.Label21.TabIndex = 367
        Me.Label21.Text = "Número de Puerto: esto tambien lo asigna su proveedor, por ejemplo hotmail puede " & _
    "usar el puerto ""587"", gmail ""587"" ""995"", etc."
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(736, 25)
        Me.Label14.TabIndex = 353
        Me.Label14.Text = "Opciones de Envios por Correo"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(405, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(265, 44)
        Me.Label3.TabIndex = 324
        Me.Label3.Text = "Nombre de Usuario y Contraseña, con la que usted accede a su cuenta."
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label78.ForeColor = System.Drawing.Color.Gray
        Me.Label78.Location = New System.Drawing.Point(402, 41)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(268, 97)
        Me.Label78.TabIndex = 5
        Me.Label78.Text = "Servidor Saliente: esto lo propociona su empresa de correo, por ejemplo gmail uti" & _
    "liza ""smtp.gmail.com"" y hotmail ""smtp.live.com"", esta información la puede averiguar" & _
    " con su proveedor de correo."
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.chkcopy)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(736, 349)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Seguridad"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label34.ForeColor = System.Drawing.Color.Gray
        Me.Label34.Location = New System.Drawing.Point(21, 37)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(197, 17)
        Me.Label34.TabIndex = 357
        Me.Label34.Text = "Respaldo de Datos (Completo)"
        '
        'chkcopy
        '
        Me.chkcopy.AutoSize = True
        Me.chkcopy.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkcopy.Location = New System.Drawing.Point(44, 63)
        Me.chkcopy.Name = "chkcopy"
        Me.chkcopy.Size = New System.Drawing.Size(162, 21)
        Me.chkcopy.TabIndex = 356
        Me.chkcopy.Text = "A Iniciar un Nuevo Mes"
        Me.chkcopy.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(736, 25)
        Me.Label9.TabIndex = 355
        Me.Label9.Text = "Copias de Seguridad"
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.tab2)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(750, 385)
        Me.TabPage19.TabIndex = 1
        Me.TabPage19.Text = "Configuración Local - Este equipo"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'tab2
        '
        Me.tab2.Controls.Add(Me.TabPage11)
        Me.tab2.Controls.Add(Me.TabPage6)
        Me.tab2.Controls.Add(Me.TabPage14)
        Me.tab2.Controls.Add(Me.TabPage20)
        Me.tab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab2.Enabled = False
        Me.tab2.Location = New System.Drawing.Point(3, 3)
        Me.tab2.Name = "tab2"
        Me.tab2.SelectedIndex = 0
        Me.tab2.Size = New System.Drawing.Size(744, 379)
        Me.tab2.TabIndex = 51
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.chknomasclave)
        Me.TabPage11.Controls.Add(Me.Label164)
        Me.TabPage11.Controls.Add(Me.CheckBox1)
        Me.TabPage11.Controls.Add(Me.Label36)
        Me.TabPage11.Controls.Add(Me.Label38)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(736, 353)
        Me.TabPage11.TabIndex = 9
        Me.TabPage11.Text = "Opciones Locales"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'chknomasclave
        '
        Me.chknomasclave.AutoSize = True
        Me.chknomasclave.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chknomasclave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chknomasclave.Location = New System.Drawing.Point(31, 50)
        Me.chknomasclave.Name = "chknomasclave"
        Me.chknomasclave.Size = New System.Drawing.Size(303, 19)
        Me.chknomasclave.TabIndex = 324
        Me.chknomasclave.Text = "No solicitar contraseñas en este Equipo (Uso Seguro)"
        Me.chknomasclave.UseVisualStyleBackColor = True
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.Gray
        Me.Label164.Location = New System.Drawing.Point(19, 30)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(153, 17)
        Me.Label164.TabIndex = 320
        Me.Label164.Text = "Opciones de Protección"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(468, 357)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(364, 21)
        Me.CheckBox1.TabIndex = 316
        Me.CheckBox1.Text = "Permitir la impresión de una Orden de Entrega al facturar"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(736, 24)
        Me.Label36.TabIndex = 313
        Me.Label36.Text = "Opciones de Configuración Local (Afecta Solo a este Equipo)"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(19, 361)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(369, 15)
        Me.Label38.TabIndex = 301
        Me.Label38.Text = "NOTA: Las configuraciones realizadas aqui solo afectan a este equipo"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.chkcoletilla)
        Me.TabPage6.Controls.Add(Me.Label7)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.Controls.Add(Me.cmbrecibomodel)
        Me.TabPage6.Controls.Add(Me.Label32)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(736, 353)
        Me.TabPage6.TabIndex = 8
        Me.TabPage6.Text = "Documentos"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'chkcoletilla
        '
        Me.chkcoletilla.AutoSize = True
        Me.chkcoletilla.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkcoletilla.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkcoletilla.Location = New System.Drawing.Point(19, 113)
        Me.chkcoletilla.Name = "chkcoletilla"
        Me.chkcoletilla.Size = New System.Drawing.Size(259, 19)
        Me.chkcoletilla.TabIndex = 370
        Me.chkcoletilla.Text = "Mostrar en recibos el Total en Otra Monedas"
        Me.chkcoletilla.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(17, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(165, 17)
        Me.Label7.TabIndex = 369
        Me.Label7.Text = "Configuración de Recibos"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(17, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 17)
        Me.Label5.TabIndex = 368
        Me.Label5.Text = "Modelos de Recibos"
        '
        'cmbrecibomodel
        '
        Me.cmbrecibomodel.FormattingEnabled = True
        Me.cmbrecibomodel.Location = New System.Drawing.Point(19, 86)
        Me.cmbrecibomodel.Name = "cmbrecibomodel"
        Me.cmbrecibomodel.Size = New System.Drawing.Size(310, 21)
        Me.cmbrecibomodel.TabIndex = 367
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(3, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(730, 24)
        Me.Label32.TabIndex = 356
        Me.Label32.Text = "Opciones de documentos"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.chkall)
        Me.TabPage14.Controls.Add(Me.Label106)
        Me.TabPage14.Controls.Add(Me.Label140)
        Me.TabPage14.Controls.Add(Me.Label141)
        Me.TabPage14.Controls.Add(Me.Label142)
        Me.TabPage14.Controls.Add(Me.Label143)
        Me.TabPage14.Controls.Add(Me.Label144)
        Me.TabPage14.Controls.Add(Me.Label135)
        Me.TabPage14.Controls.Add(Me.chp12)
        Me.TabPage14.Controls.Add(Me.chp10)
        Me.TabPage14.Controls.Add(Me.chp9)
        Me.TabPage14.Controls.Add(Me.chp8)
        Me.TabPage14.Controls.Add(Me.chp7)
        Me.TabPage14.Controls.Add(Me.chp3)
        Me.TabPage14.Controls.Add(Me.chp2)
        Me.TabPage14.Controls.Add(Me.lblpdatal)
        Me.TabPage14.Controls.Add(Me.chp1)
        Me.TabPage14.Controls.Add(Me.lblcodatal)
        Me.TabPage14.Controls.Add(Me.Label134)
        Me.TabPage14.Controls.Add(Me.Label128)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(736, 353)
        Me.TabPage14.TabIndex = 13
        Me.TabPage14.Text = "Medios"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'chkall
        '
        Me.chkall.AutoSize = True
        Me.chkall.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkall.Location = New System.Drawing.Point(20, 52)
        Me.chkall.Name = "chkall"
        Me.chkall.Size = New System.Drawing.Size(109, 21)
        Me.chkall.TabIndex = 424
        Me.chkall.Text = "Marcar Todas"
        Me.chkall.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(192, 135)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(214, 18)
        Me.Label106.TabIndex = 423
        Me.Label106.Text = "Afecta los Impuestos por Pagar"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label106.Visible = False
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label140.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label140.Location = New System.Drawing.Point(192, 198)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(214, 19)
        Me.Label140.TabIndex = 421
        Me.Label140.Text = "Afecta la cuenta: Cuentas por Pagar"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label140.Visible = False
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label141.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(192, 219)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(214, 19)
        Me.Label141.TabIndex = 420
        Me.Label141.Text = "Afecta la cuenta: Bancos"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label141.Visible = False
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label142.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label142.Location = New System.Drawing.Point(192, 238)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(214, 18)
        Me.Label142.TabIndex = 419
        Me.Label142.Text = "Afecta los Impuestos por Pagar"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label142.Visible = False
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label143.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label143.Location = New System.Drawing.Point(192, 92)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(214, 40)
        Me.Label143.TabIndex = 417
        Me.Label143.Text = "Afecta la cuenta: Efectivo"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label143.Visible = False
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label144.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label144.Location = New System.Drawing.Point(192, 155)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(214, 40)
        Me.Label144.TabIndex = 418
        Me.Label144.Text = "Afecta la cuenta: Tarjetas"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label144.Visible = False
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label135.Location = New System.Drawing.Point(17, 32)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(239, 17)
        Me.Label135.TabIndex = 416
        Me.Label135.Text = "Medios de Pago y Cobro - Permitidos"
        '
        'chp12
        '
        Me.chp12.AutoSize = True
        Me.chp12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chp12.Location = New System.Drawing.Point(20, 113)
        Me.chp12.Name = "chp12"
        Me.chp12.Size = New System.Drawing.Size(159, 19)
        Me.chp12.TabIndex = 415
        Me.chp12.Text = "Efectivo (Otras Monedas)"
        Me.chp12.UseVisualStyleBackColor = True
        '
        'chp10
        '
        Me.chp10.AutoSize = True
        Me.chp10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chp10.Location = New System.Drawing.Point(20, 239)
        Me.chp10.Name = "chp10"
        Me.chp10.Size = New System.Drawing.Size(90, 19)
        Me.chp10.TabIndex = 414
        Me.chp10.Text = "Retenciones"
        Me.chp10.UseVisualStyleBackColor = True
        '
        'chp9
        '
        Me.chp9.AutoSize = True
        Me.chp9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chp9.ForeColor = System.Drawing.Color.Black
        Me.chp9.Location = New System.Drawing.Point(20, 218)
        Me.chp9.Name = "chp9"
        Me.chp9.Size = New System.Drawing.Size(90, 19)
        Me.chp9.TabIndex = 413
        Me.chp9.Text = "Otros Pagos"
        Me.chp9.UseVisualStyleBackColor = True
        '
        'chp8
        '
        Me.chp8.AutoSize = True
        Me.chp8.BackColor = System.Drawing.Color.Transparent
        Me.chp8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chp8.Location = New System.Drawing.Point(20, 134)
        Me.chp8.Name = "chp8"
        Me.chp8.Size = New System.Drawing.Size(72, 19)
        Me.chp8.TabIndex = 412
        Me.chp8.Text = "Cheques"
        Me.chp8.UseVisualStyleBackColor = False
        '
        'chp7
        '
        Me.chp7.AutoSize = True
        Me.chp7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chp7.ForeColor = System.Drawing.Color.Black
        Me.chp7.Location = New System.Drawing.Point(20, 197)
        Me.chp7.Name = "chp7"
        Me.chp7.Size = New System.Drawing.Size(96, 19)
        Me.chp7.TabIndex = 411
        Me.chp7.Text = "Saldo a Favor"
        Me.chp7.UseVisualStyleBackColor = True
        '
        'chp3
        '
        Me.chp3.AutoSize = True
        Me.chp3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chp3.Location = New System.Drawing.Point(20, 176)
        Me.chp3.Name = "chp3"
        Me.chp3.Size = New System.Drawing.Size(124, 19)
        Me.chp3.TabIndex = 409
        Me.chp3.Text = "Tarjetas de Crédito"
        Me.chp3.UseVisualStyleBackColor = True
        '
        'chp2
        '
        Me.chp2.AutoSize = True
        Me.chp2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chp2.Location = New System.Drawing.Point(20, 155)
        Me.chp2.Name = "chp2"
        Me.chp2.Size = New System.Drawing.Size(120, 19)
        Me.chp2.TabIndex = 408
        Me.chp2.Text = "Tarjetas de Débito"
        Me.chp2.UseVisualStyleBackColor = True
        '
        'lblpdatal
        '
        Me.lblpdatal.BackColor = System.Drawing.Color.Maroon
        Me.lblpdatal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpdatal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblpdatal.Location = New System.Drawing.Point(260, 32)
        Me.lblpdatal.Name = "lblpdatal"
        Me.lblpdatal.Size = New System.Drawing.Size(30, 22)
        Me.lblpdatal.TabIndex = 407
        Me.lblpdatal.Visible = False
        '
        'chp1
        '
        Me.chp1.AutoSize = True
        Me.chp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chp1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chp1.Location = New System.Drawing.Point(20, 92)
        Me.chp1.Name = "chp1"
        Me.chp1.Size = New System.Drawing.Size(68, 19)
        Me.chp1.TabIndex = 404
        Me.chp1.Text = "Efectivo"
        Me.chp1.UseVisualStyleBackColor = False
        '
        'lblcodatal
        '
        Me.lblcodatal.BackColor = System.Drawing.Color.Maroon
        Me.lblcodatal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcodatal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblcodatal.Location = New System.Drawing.Point(220, 32)
        Me.lblcodatal.Name = "lblcodatal"
        Me.lblcodatal.Size = New System.Drawing.Size(34, 19)
        Me.lblcodatal.TabIndex = 405
        Me.lblcodatal.Visible = False
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label134.Location = New System.Drawing.Point(17, 72)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(368, 17)
        Me.Label134.TabIndex = 406
        Me.Label134.Text = "Recibidos del cliente."
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label128.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label128.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label128.ForeColor = System.Drawing.Color.White
        Me.Label128.Location = New System.Drawing.Point(3, 3)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(730, 24)
        Me.Label128.TabIndex = 313
        Me.Label128.Text = "Medios de Pagos y Cobros Permitidos (Afecta solo este Equipo)"
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.Label125)
        Me.TabPage20.Controls.Add(Me.Label170)
        Me.TabPage20.Controls.Add(Me.Label64)
        Me.TabPage20.Controls.Add(Me.Label167)
        Me.TabPage20.Controls.Add(Me.Label169)
        Me.TabPage20.Controls.Add(Me.Label95)
        Me.TabPage20.Controls.Add(Me.pboxlogo)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage20.Size = New System.Drawing.Size(736, 353)
        Me.TabPage20.TabIndex = 12
        Me.TabPage20.Text = "Apariencia"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.DimGray
        Me.Label125.Location = New System.Drawing.Point(34, 172)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(126, 32)
        Me.Label125.TabIndex = 357
        Me.Label125.Text = "Pulse sobre la imagen para Cambiar"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(250, 90)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(101, 17)
        Me.Label170.TabIndex = 326
        Me.Label170.Text = "Color de Titulos"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(31, 34)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(129, 17)
        Me.Label64.TabIndex = 356
        Me.Label64.Text = "Logo de la empresa"
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label167.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label167.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label167.ForeColor = System.Drawing.Color.White
        Me.Label167.Location = New System.Drawing.Point(3, 3)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(730, 24)
        Me.Label167.TabIndex = 314
        Me.Label167.Text = "Imagenes y Apariencia"
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label169.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label169.ForeColor = System.Drawing.Color.White
        Me.Label169.Location = New System.Drawing.Point(249, 54)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(108, 27)
        Me.Label169.TabIndex = 325
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(239, 34)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(175, 17)
        Me.Label95.TabIndex = 324
        Me.Label95.Text = "Color de Resalto de Titulos"
        '
        'pboxlogo
        '
        Me.pboxlogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pboxlogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pboxlogo.Location = New System.Drawing.Point(34, 56)
        Me.pboxlogo.Name = "pboxlogo"
        Me.pboxlogo.Size = New System.Drawing.Size(126, 112)
        Me.pboxlogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxlogo.TabIndex = 355
        Me.pboxlogo.TabStop = False
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.PnlPartners)
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage24.Size = New System.Drawing.Size(750, 385)
        Me.TabPage24.TabIndex = 9
        Me.TabPage24.Text = "Soporte Partners"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'PnlPartners
        '
        Me.PnlPartners.Controls.Add(Me.GroupBox13)
        Me.PnlPartners.Controls.Add(Me.Label160)
        Me.PnlPartners.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPartners.Enabled = False
        Me.PnlPartners.Location = New System.Drawing.Point(3, 3)
        Me.PnlPartners.Name = "PnlPartners"
        Me.PnlPartners.Size = New System.Drawing.Size(744, 379)
        Me.PnlPartners.TabIndex = 0
        Me.PnlPartners.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.btnAtrasar10)
        Me.GroupBox13.Controls.Add(Me.btnKillAct)
        Me.GroupBox13.Controls.Add(Me.btnImplemenCtrlCobro)
        Me.GroupBox13.Controls.Add(Me.btnAtrasar1)
        Me.GroupBox13.Controls.Add(Me.BtnResetKets)
        Me.GroupBox13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(15, 41)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(238, 305)
        Me.GroupBox13.TabIndex = 315
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Funciones de Seguridad"
        '
        'btnAtrasar10
        '
        Me.btnAtrasar10.Location = New System.Drawing.Point(16, 132)
        Me.btnAtrasar10.Name = "btnAtrasar10"
        Me.btnAtrasar10.Size = New System.Drawing.Size(198, 66)
        Me.btnAtrasar10.TabIndex = 320
        Me.btnAtrasar10.Text = "Atrasar 10 niveles a la versión de Base de Datos"
        Me.btnAtrasar10.UseVisualStyleBackColor = True
        '
        'btnKillAct
        '
        Me.btnKillAct.Location = New System.Drawing.Point(16, 260)
        Me.btnKillAct.Name = "btnKillAct"
        Me.btnKillAct.Size = New System.Drawing.Size(198, 30)
        Me.btnKillAct.TabIndex = 319
        Me.btnKillAct.Text = "Eliminar todas las activaciones"
        Me.btnKillAct.UseVisualStyleBackColor = True
        '
        'btnImplemenCtrlCobro
        '
        Me.btnImplemenCtrlCobro.Location = New System.Drawing.Point(16, 204)
        Me.btnImplemenCtrlCobro.Name = "btnImplemenCtrlCobro"
        Me.btnImplemenCtrlCobro.Size = New System.Drawing.Size(198, 30)
        Me.btnImplemenCtrlCobro.TabIndex = 318
        Me.btnImplemenCtrlCobro.Text = "Implementar Control de Cobro"
        Me.btnImplemenCtrlCobro.UseVisualStyleBackColor = True
        '
        'btnAtrasar1
        '
        Me.btnAtrasar1.Location = New System.Drawing.Point(16, 60)
        Me.btnAtrasar1.Name = "btnAtrasar1"
        Me.btnAtrasar1.Size = New System.Drawing.Size(198, 66)
        Me.btnAtrasar1.TabIndex = 317
        Me.btnAtrasar1.Text = "Atrasar 1 nivel a la versión de Base de Datos"
        Me.btnAtrasar1.UseVisualStyleBackColor = True
        '
        'BtnResetKets
        '
        Me.BtnResetKets.Location = New System.Drawing.Point(16, 24)
        Me.BtnResetKets.Name = "BtnResetKets"
        Me.BtnResetKets.Size = New System.Drawing.Size(198, 30)
        Me.BtnResetKets.TabIndex = 316
        Me.BtnResetKets.Text = "Resetear todas las Claves"
        Me.BtnResetKets.UseVisualStyleBackColor = True
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Label160.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label160.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Location = New System.Drawing.Point(0, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(744, 28)
        Me.Label160.TabIndex = 314
        Me.Label160.Text = "Información Clasificada solo para Partner Autorizado"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlmodif, Me.ToolStripSeparator11, Me.TlSoporte, Me.ToolStripSeparator5, Me.tlsave, Me.ToolStripSeparator2, Me.tlexit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(764, 39)
        Me.ToolStrip1.TabIndex = 52
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tlmodif
        '
        Me.tlmodif.Image = My.Resources.Resources.style_edit
        Me.tlmodif.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlmodif.Name = "tlmodif"
        Me.tlmodif.Size = New System.Drawing.Size(134, 36)
        Me.tlmodif.Text = "Modificar Valores"
        Me.tlmodif.ToolTipText = "Modificar Valores"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 39)
        '
        'TlSoporte
        '
        Me.TlSoporte.Image = My.Resources.Resources.cog_error
        Me.TlSoporte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlSoporte.Name = "TlSoporte"
        Me.TlSoporte.Size = New System.Drawing.Size(84, 36)
        Me.TlSoporte.Text = "Soporte"
        Me.TlSoporte.ToolTipText = "Soporte del Producto"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'tlsave
        '
        Me.tlsave.Enabled = False
        Me.tlsave.Image = My.Resources.Resources.disk
        Me.tlsave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsave.Name = "tlsave"
        Me.tlsave.Size = New System.Drawing.Size(190, 36)
        Me.tlsave.Text = "Guardar los Cambios  y Salir"
        Me.tlsave.ToolTipText = "Salir y Guardar los Cambios"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'tlexit
        '
        Me.tlexit.Image = My.Resources.Resources.door_out
        Me.tlexit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlexit.Name = "tlexit"
        Me.tlexit.Size = New System.Drawing.Size(65, 36)
        Me.tlexit.Text = "Salir"
        Me.tlexit.ToolTipText = "Salir sin Guardar los cambios"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label76)
        Me.GroupBox2.Controls.Add(Me.txtfrom)
        Me.GroupBox2.Controls.Add(Me.LinkLabel2)
        Me.GroupBox2.Controls.Add(Me.LinkLabel1)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.txtrecip)
        Me.GroupBox2.Controls.Add(Me.Label74)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 31)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 318)
        Me.GroupBox2.TabIndex = 368
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configuración de Correo Electronico"
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.DarkGray
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(19, 62)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(323, 19)
        Me.Label76.TabIndex = 365
        Me.Label76.Text = "Dirección de Correo que recibe"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtfrom
        '
        Me.txtfrom.AutoSize = True
        Me.txtfrom.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfrom.ForeColor = System.Drawing.Color.Green
        Me.txtfrom.Location = New System.Drawing.Point(16, 36)
        Me.txtfrom.Name = "txtfrom"
        Me.txtfrom.Size = New System.Drawing.Size(170, 17)
        Me.txtfrom.TabIndex = 9
        Me.txtfrom.Text = "programa@programa.com"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(25, 291)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(130, 17)
        Me.LinkLabel2.TabIndex = 7
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Almacenar Cambios"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(181, 291)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(168, 17)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Comprobar Configuración"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label80)
        Me.GroupBox3.Controls.Add(Me.Label79)
        Me.GroupBox3.Controls.Add(Me.Label82)
        Me.GroupBox3.Controls.Add(Me.Label123)
        Me.GroupBox3.Controls.Add(Me.chkssl)
        Me.GroupBox3.Controls.Add(Me.txtstmp)
        Me.GroupBox3.Controls.Add(Me.txthostpassword)
        Me.GroupBox3.Controls.Add(Me.txthostuser)
        Me.GroupBox3.Controls.Add(Me.txtmailport)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 131)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(323, 157)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Avanzados"
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.DarkGray
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(165, 85)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(150, 19)
        Me.Label80.TabIndex = 369
        Me.Label80.Text = "Password del HOST"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.DarkGray
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(12, 85)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(147, 19)
        Me.Label79.TabIndex = 368
        Me.Label79.Text = "Usuario de HOST"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.DarkGray
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(12, 35)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(53, 19)
        Me.Label82.TabIndex = 367
        Me.Label82.Text = "Puerto"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.DarkGray
        Me.Label123.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Location = New System.Drawing.Point(71, 35)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(244, 19)
        Me.Label123.TabIndex = 366
        Me.Label123.Text = "Servidor SMTP"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkssl
        '
        Me.chkssl.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkssl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkssl.Location = New System.Drawing.Point(12, 135)
        Me.chkssl.Name = "chkssl"
        Me.chkssl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkssl.Size = New System.Drawing.Size(234, 22)
        Me.chkssl.TabIndex = 279
        Me.chkssl.Text = "Requiere Seguridad SSL"
        Me.chkssl.UseVisualStyleBackColor = False
        '
        'txtstmp
        '
        Me.txtstmp.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtstmp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstmp.Location = New System.Drawing.Point(71, 55)
        Me.txtstmp.MaxLength = 100
        Me.txtstmp.Name = "txtstmp"
        Me.txtstmp.Size = New System.Drawing.Size(244, 25)
        Me.txtstmp.TabIndex = 13
        Me.txtstmp.Text = "smtp.live.com"
        '
        'txthostpassword
        '
        Me.txthostpassword.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthostpassword.Location = New System.Drawing.Point(165, 106)
        Me.txthostpassword.MaxLength = 100
        Me.txthostpassword.Name = "txthostpassword"
        Me.txthostpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txthostpassword.Size = New System.Drawing.Size(150, 25)
        Me.txthostpassword.TabIndex = 11
        Me.txthostpassword.Text = "Admin"
        '
        'txthostuser
        '
        Me.txthostuser.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txthostuser.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthostuser.Location = New System.Drawing.Point(12, 106)
        Me.txthostuser.MaxLength = 100
        Me.txthostuser.Name = "txthostuser"
        Me.txthostuser.Size = New System.Drawing.Size(147, 25)
        Me.txthostuser.TabIndex = 9
        Me.txthostuser.Text = "tucorreo"
        '
        'txtmailport
        '
        Me.txtmailport.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmailport.Location = New System.Drawing.Point(12, 55)
        Me.txtmailport.MaxLength = 100
        Me.txtmailport.Name = "txtmailport"
        Me.txtmailport.Size = New System.Drawing.Size(53, 25)
        Me.txtmailport.TabIndex = 7
        Me.txtmailport.Text = "587"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label45.ForeColor = System.Drawing.Color.Green
        Me.Label45.Location = New System.Drawing.Point(6, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(267, 15)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "¡Especifique los datos de su servidor de correo!"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label46.ForeColor = System.Drawing.Color.Maroon
        Me.Label46.Location = New System.Drawing.Point(19, 110)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(257, 15)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "Si es mas de un correo separar por una coma (,)"
        '
        'txtrecip
        '
        Me.txtrecip.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtrecip.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrecip.Location = New System.Drawing.Point(19, 82)
        Me.txtrecip.MaxLength = 100
        Me.txtrecip.Name = "txtrecip"
        Me.txtrecip.Size = New System.Drawing.Size(323, 25)
        Me.txtrecip.TabIndex = 3
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(16, 20)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(186, 17)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "Dirección de Correo que Envia"
        '
        'Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 456)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(780, 495)
        Me.MinimumSize = New System.Drawing.Size(780, 495)
        Me.Name = "Setup"
        Me.Text = "Setup"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabMain.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.tab1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.tab2.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        CType(Me.pboxlogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage24.ResumeLayout(False)
        Me.PnlPartners.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
