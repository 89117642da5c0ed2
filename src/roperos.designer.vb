<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class roperos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(roperos))
        Me.pread = New System.Windows.Forms.Panel()
        Me.btnagree = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me._Label1_12 = New System.Windows.Forms.Label()
        Me.richt1 = New System.Windows.Forms.RichTextBox()
        Me.panellic = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtenter = New System.Windows.Forms.TextBox()
        Me.btnext = New System.Windows.Forms.Button()
        Me.txtcertificate = New System.Windows.Forms.TextBox()
        Me.txtrif = New System.Windows.Forms.TextBox()
        Me.txtcd = New System.Windows.Forms.TextBox()
        Me.btnexit = New System.Windows.Forms.Button()
        Me.ptel = New System.Windows.Forms.Panel()
        Me.lblshowdler = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lrif1 = New System.Windows.Forms.Label()
        Me.lnombre1 = New System.Windows.Forms.Label()
        Me._Label1_15 = New System.Windows.Forms.Label()
        Me.btndecode = New System.Windows.Forms.Button()
        Me.txtdecode = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Pinter = New System.Windows.Forms.Panel()
        Me.txtcountry = New System.Windows.Forms.ComboBox()
        Me.btnback = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btncontinuar = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblintent = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblinformo = New System.Windows.Forms.Label()
        Me.pb1 = New System.Windows.Forms.ProgressBar()
        Me.txtcity = New System.Windows.Forms.TextBox()
        Me.txtstate = New System.Windows.Forms.TextBox()
        Me.txtdir = New System.Windows.Forms.TextBox()
        Me.txttel = New System.Windows.Forms.TextBox()
        Me.txtcorreo = New System.Windows.Forms.TextBox()
        Me.lrif = New System.Windows.Forms.Label()
        Me.lnombre = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me._Label1_11 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pread.SuspendLayout()
        Me.panellic.SuspendLayout()
        Me.ptel.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pinter.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pread
        '
        Me.pread.Controls.Add(Me.btnagree)
        Me.pread.Controls.Add(Me.Button4)
        Me.pread.Controls.Add(Me.Command3)
        Me.pread.Controls.Add(Me._Label1_12)
        Me.pread.Controls.Add(Me.richt1)
        Me.pread.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pread.Location = New System.Drawing.Point(0, 0)
        Me.pread.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pread.Name = "pread"
        Me.pread.Size = New System.Drawing.Size(699, 459)
        Me.pread.TabIndex = 0
        Me.pread.Visible = False
        '
        'btnagree
        '
        Me.btnagree.Enabled = False
        Me.btnagree.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnagree.ForeColor = System.Drawing.Color.Blue
        Me.btnagree.Location = New System.Drawing.Point(211, 415)
        Me.btnagree.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnagree.Name = "btnagree"
        Me.btnagree.Size = New System.Drawing.Size(475, 37)
        Me.btnagree.TabIndex = 64
        Me.btnagree.Text = "&He leido las condiciones y Estoy de Acuerdo"
        Me.btnagree.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(16, 415)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(187, 37)
        Me.Button4.TabIndex = 63
        Me.Button4.Text = "&No Acepto"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(408, 816)
        Me.Command3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(183, 31)
        Me.Command3.TabIndex = 52
        Me.Command3.Text = "&Salir"
        Me.Command3.UseVisualStyleBackColor = False
        '
        '_Label1_12
        '
        Me._Label1_12.AutoSize = True
        Me._Label1_12.BackColor = System.Drawing.Color.Transparent
        Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_12.Location = New System.Drawing.Point(20, 330)
        Me._Label1_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_12.Size = New System.Drawing.Size(0, 23)
        Me._Label1_12.TabIndex = 58
        '
        'richt1
        '
        Me.richt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.richt1.Location = New System.Drawing.Point(16, 16)
        Me.richt1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.richt1.Name = "richt1"
        Me.richt1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.richt1.Size = New System.Drawing.Size(668, 390)
        Me.richt1.TabIndex = 0
        Me.richt1.Text = ""
        '
        'panellic
        '
        Me.panellic.Controls.Add(Me.Label17)
        Me.panellic.Controls.Add(Me.Label16)
        Me.panellic.Controls.Add(Me.Label13)
        Me.panellic.Controls.Add(Me.Panel1)
        Me.panellic.Controls.Add(Me.RadioButton2)
        Me.panellic.Controls.Add(Me.RadioButton1)
        Me.panellic.Controls.Add(Me.Label12)
        Me.panellic.Controls.Add(Me.Label6)
        Me.panellic.Controls.Add(Me.txtenter)
        Me.panellic.Controls.Add(Me.btnext)
        Me.panellic.Controls.Add(Me.txtrif)
        Me.panellic.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.panellic.Location = New System.Drawing.Point(0, 465)
        Me.panellic.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panellic.Name = "panellic"
        Me.panellic.Size = New System.Drawing.Size(699, 407)
        Me.panellic.TabIndex = 62
        Me.panellic.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(45, 1)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(79, 33)
        Me.Label8.TabIndex = 121
        Me.Label8.Text = "Licencia"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(24, 37)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(100, 33)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "Certificado"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Location = New System.Drawing.Point(53, 119)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(599, 19)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "COMPRUEBE LOS DATOS DE LA EMPRESA, UNA VEZ ACTIVADO NO PODRAN SER CAMBIADOS"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(105, 73)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(420, 19)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "Estos datos aparecen Impresos en el (CD/DVD) o Certificado Digital"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label6.Location = New System.Drawing.Point(349, 85)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(151, 23)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "Rif / CC / Rut / Nit"
        '
        'txtenter
        '
        Me.txtenter.AcceptsReturn = True
        Me.txtenter.BackColor = System.Drawing.SystemColors.Window
        Me.txtenter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtenter.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtenter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtenter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtenter.Location = New System.Drawing.Point(162, 49)
        Me.txtenter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtenter.MaxLength = 100
        Me.txtenter.Name = "txtenter"
        Me.txtenter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtenter.Size = New System.Drawing.Size(505, 27)
        Me.txtenter.TabIndex = 40
        '
        'btnext
        '
        Me.btnext.Enabled = False
        Me.btnext.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnext.ForeColor = System.Drawing.Color.Blue
        Me.btnext.Location = New System.Drawing.Point(181, 357)
        Me.btnext.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnext.Name = "btnext"
        Me.btnext.Size = New System.Drawing.Size(319, 46)
        Me.btnext.TabIndex = 44
        Me.btnext.Text = "&Siguiente"
        Me.btnext.UseVisualStyleBackColor = True
        '
        'txtcertificate
        '
        Me.txtcertificate.AcceptsReturn = True
        Me.txtcertificate.BackColor = System.Drawing.SystemColors.Window
        Me.txtcertificate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcertificate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtcertificate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtcertificate.Location = New System.Drawing.Point(129, 39)
        Me.txtcertificate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtcertificate.MaxLength = 10
        Me.txtcertificate.Name = "txtcertificate"
        Me.txtcertificate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtcertificate.Size = New System.Drawing.Size(206, 30)
        Me.txtcertificate.TabIndex = 43
        '
        'txtrif
        '
        Me.txtrif.AcceptsReturn = True
        Me.txtrif.BackColor = System.Drawing.SystemColors.Window
        Me.txtrif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtrif.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrif.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtrif.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtrif.Location = New System.Drawing.Point(162, 84)
        Me.txtrif.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtrif.MaxLength = 22
        Me.txtrif.Name = "txtrif"
        Me.txtrif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtrif.Size = New System.Drawing.Size(172, 27)
        Me.txtrif.TabIndex = 41
        '
        'txtcd
        '
        Me.txtcd.AcceptsReturn = True
        Me.txtcd.BackColor = System.Drawing.SystemColors.Window
        Me.txtcd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtcd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtcd.Location = New System.Drawing.Point(129, 1)
        Me.txtcd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtcd.MaxLength = 10
        Me.txtcd.Name = "txtcd"
        Me.txtcd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtcd.Size = New System.Drawing.Size(206, 30)
        Me.txtcd.TabIndex = 42
        '
        'btnexit
        '
        Me.btnexit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnexit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexit.Location = New System.Drawing.Point(0, 860)
        Me.btnexit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(1412, 37)
        Me.btnexit.TabIndex = 1
        Me.btnexit.Text = "&Salir"
        Me.btnexit.UseVisualStyleBackColor = True
        '
        'ptel
        '
        Me.ptel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ptel.Controls.Add(Me.PictureBox2)
        Me.ptel.Controls.Add(Me.Label18)
        Me.ptel.Controls.Add(Me.lblshowdler)
        Me.ptel.Controls.Add(Me.Label1)
        Me.ptel.Controls.Add(Me.Label4)
        Me.ptel.Controls.Add(Me.lrif1)
        Me.ptel.Controls.Add(Me.lnombre1)
        Me.ptel.Controls.Add(Me._Label1_15)
        Me.ptel.Controls.Add(Me.btndecode)
        Me.ptel.Controls.Add(Me.txtdecode)
        Me.ptel.Controls.Add(Me.Label7)
        Me.ptel.Controls.Add(Me.Label3)
        Me.ptel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ptel.Location = New System.Drawing.Point(713, 465)
        Me.ptel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ptel.Name = "ptel"
        Me.ptel.Size = New System.Drawing.Size(699, 459)
        Me.ptel.TabIndex = 4
        Me.ptel.Visible = False
        '
        'lblshowdler
        '
        Me.lblshowdler.BackColor = System.Drawing.Color.Transparent
        Me.lblshowdler.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblshowdler.ForeColor = System.Drawing.Color.Maroon
        Me.lblshowdler.Location = New System.Drawing.Point(3, 148)
        Me.lblshowdler.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblshowdler.Name = "lblshowdler"
        Me.lblshowdler.Size = New System.Drawing.Size(689, 39)
        Me.lblshowdler.TabIndex = 119
        Me.lblshowdler.Text = "000"
        Me.lblshowdler.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Location = New System.Drawing.Point(1, 199)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(691, 31)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "Escriba el código de Activación Aqui..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(164, 39)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(470, 23)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "Comuniquese con Servicios Ejemplo para obtener la Activación"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(141, 108)
        Me.PictureBox2.TabIndex = 76
        Me.PictureBox2.TabStop = False
        '
        'lrif1
        '
        Me.lrif1.BackColor = System.Drawing.Color.Transparent
        Me.lrif1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lrif1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lrif1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lrif1.Location = New System.Drawing.Point(8, 373)
        Me.lrif1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lrif1.Name = "lrif1"
        Me.lrif1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lrif1.Size = New System.Drawing.Size(681, 27)
        Me.lrif1.TabIndex = 53
        Me.lrif1.Text = "Rif"
        Me.lrif1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnombre1
        '
        Me.lnombre1.BackColor = System.Drawing.Color.Transparent
        Me.lnombre1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lnombre1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnombre1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnombre1.Location = New System.Drawing.Point(4, 350)
        Me.lnombre1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnombre1.Name = "lnombre1"
        Me.lnombre1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnombre1.Size = New System.Drawing.Size(691, 23)
        Me.lnombre1.TabIndex = 52
        Me.lnombre1.Text = "Preparando Activacion para:"
        Me.lnombre1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label1_15
        '
        Me._Label1_15.BackColor = System.Drawing.Color.Transparent
        Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_15.Location = New System.Drawing.Point(4, 325)
        Me._Label1_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_15.Name = "_Label1_15"
        Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_15.Size = New System.Drawing.Size(691, 25)
        Me._Label1_15.TabIndex = 51
        Me._Label1_15.Text = "Preparando Activacion para:"
        Me._Label1_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btndecode
        '
        Me.btndecode.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndecode.Location = New System.Drawing.Point(167, 276)
        Me.btndecode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btndecode.Name = "btndecode"
        Me.btndecode.Size = New System.Drawing.Size(372, 46)
        Me.btndecode.TabIndex = 8
        Me.btndecode.Text = "Activar"
        Me.btndecode.UseVisualStyleBackColor = True
        '
        'txtdecode
        '
        Me.txtdecode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdecode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdecode.Location = New System.Drawing.Point(16, 235)
        Me.txtdecode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtdecode.Name = "txtdecode"
        Me.txtdecode.Size = New System.Drawing.Size(661, 30)
        Me.txtdecode.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(165, 68)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(513, 39)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Soporte Tecnico +58 (0"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label3.Location = New System.Drawing.Point(5, 107)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(691, 31)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Seriales para la Activación telefónica:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pinter
        '
        Me.Pinter.Controls.Add(Me.Label14)
        Me.Pinter.Controls.Add(Me.Label15)
        Me.Pinter.Controls.Add(Me.PictureBox1)
        Me.Pinter.Controls.Add(Me.Label5)
        Me.Pinter.Controls.Add(Me.txtcountry)
        Me.Pinter.Controls.Add(Me.btnback)
        Me.Pinter.Controls.Add(Me.Label9)
        Me.Pinter.Controls.Add(Me.btncontinuar)
        Me.Pinter.Controls.Add(Me.lblintent)
        Me.Pinter.Controls.Add(Me.Label2)
        Me.Pinter.Controls.Add(Me.lblinformo)
        Me.Pinter.Controls.Add(Me.pb1)
        Me.Pinter.Controls.Add(Me.txtcity)
        Me.Pinter.Controls.Add(Me.txtstate)
        Me.Pinter.Controls.Add(Me.txtdir)
        Me.Pinter.Controls.Add(Me.txttel)
        Me.Pinter.Controls.Add(Me.txtcorreo)
        Me.Pinter.Controls.Add(Me.lrif)
        Me.Pinter.Controls.Add(Me.lnombre)
        Me.Pinter.Controls.Add(Me._Label1_7)
        Me.Pinter.Controls.Add(Me._Label1_8)
        Me.Pinter.Controls.Add(Me._Label1_9)
        Me.Pinter.Controls.Add(Me._Label1_10)
        Me.Pinter.Controls.Add(Me._Label1_11)
        Me.Pinter.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pinter.Location = New System.Drawing.Point(707, 0)
        Me.Pinter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Pinter.Name = "Pinter"
        Me.Pinter.Size = New System.Drawing.Size(699, 459)
        Me.Pinter.TabIndex = 5
        Me.Pinter.Visible = False
        '
        'txtcountry
        '
        Me.txtcountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtcountry.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtcountry.FormattingEnabled = True
        Me.txtcountry.Location = New System.Drawing.Point(258, 96)
        Me.txtcountry.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtcountry.Name = "txtcountry"
        Me.txtcountry.Size = New System.Drawing.Size(394, 28)
        Me.txtcountry.TabIndex = 72
        '
        'btnback
        '
        Me.btnback.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnback.ForeColor = System.Drawing.Color.Blue
        Me.btnback.Location = New System.Drawing.Point(45, 330)
        Me.btnback.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnback.Name = "btnback"
        Me.btnback.Size = New System.Drawing.Size(228, 46)
        Me.btnback.TabIndex = 79
        Me.btnback.Text = "&Volver"
        Me.btnback.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(263, 298)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(308, 19)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "Verifique los Datos de Registro y Pulse Continuar"
        '
        'btncontinuar
        '
        Me.btncontinuar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncontinuar.ForeColor = System.Drawing.Color.Blue
        Me.btncontinuar.Location = New System.Drawing.Point(281, 330)
        Me.btncontinuar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btncontinuar.Name = "btncontinuar"
        Me.btncontinuar.Size = New System.Drawing.Size(372, 46)
        Me.btncontinuar.TabIndex = 78
        Me.btncontinuar.Text = "&Siguiente"
        Me.btncontinuar.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(121, 88)
        Me.PictureBox1.TabIndex = 75
        Me.PictureBox1.TabStop = False
        '
        'lblintent
        '
        Me.lblintent.AutoSize = True
        Me.lblintent.BackColor = System.Drawing.Color.Transparent
        Me.lblintent.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblintent.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblintent.ForeColor = System.Drawing.Color.DimGray
        Me.lblintent.Location = New System.Drawing.Point(41, 383)
        Me.lblintent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblintent.Name = "lblintent"
        Me.lblintent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblintent.Size = New System.Drawing.Size(184, 23)
        Me.lblintent.TabIndex = 74
        Me.lblintent.Text = "Proceso de Activación"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(216, 99)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(34, 20)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Pais"
        '
        'lblinformo
        '
        Me.lblinformo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblinformo.ForeColor = System.Drawing.Color.Green
        Me.lblinformo.Location = New System.Drawing.Point(41, 412)
        Me.lblinformo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblinformo.Name = "lblinformo"
        Me.lblinformo.Size = New System.Drawing.Size(612, 21)
        Me.lblinformo.TabIndex = 71
        Me.lblinformo.Text = "Preparar ..."
        Me.lblinformo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pb1
        '
        Me.pb1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pb1.Location = New System.Drawing.Point(0, 439)
        Me.pb1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(699, 20)
        Me.pb1.TabIndex = 70
        '
        'txtcity
        '
        Me.txtcity.AcceptsReturn = True
        Me.txtcity.BackColor = System.Drawing.SystemColors.Window
        Me.txtcity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtcity.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtcity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtcity.Location = New System.Drawing.Point(258, 166)
        Me.txtcity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtcity.MaxLength = 50
        Me.txtcity.Name = "txtcity"
        Me.txtcity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtcity.Size = New System.Drawing.Size(395, 27)
        Me.txtcity.TabIndex = 74
        '
        'txtstate
        '
        Me.txtstate.AcceptsReturn = True
        Me.txtstate.BackColor = System.Drawing.SystemColors.Window
        Me.txtstate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtstate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtstate.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtstate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtstate.Location = New System.Drawing.Point(258, 131)
        Me.txtstate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtstate.MaxLength = 70
        Me.txtstate.Name = "txtstate"
        Me.txtstate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtstate.Size = New System.Drawing.Size(395, 27)
        Me.txtstate.TabIndex = 73
        '
        'txtdir
        '
        Me.txtdir.AcceptsReturn = True
        Me.txtdir.BackColor = System.Drawing.SystemColors.Window
        Me.txtdir.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdir.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdir.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtdir.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdir.Location = New System.Drawing.Point(133, 199)
        Me.txtdir.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtdir.MaxLength = 100
        Me.txtdir.Name = "txtdir"
        Me.txtdir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdir.Size = New System.Drawing.Size(520, 27)
        Me.txtdir.TabIndex = 75
        '
        'txttel
        '
        Me.txttel.AcceptsReturn = True
        Me.txttel.BackColor = System.Drawing.SystemColors.Window
        Me.txttel.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txttel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txttel.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txttel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txttel.Location = New System.Drawing.Point(258, 233)
        Me.txttel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txttel.MaxLength = 100
        Me.txttel.Name = "txttel"
        Me.txttel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttel.Size = New System.Drawing.Size(395, 27)
        Me.txttel.TabIndex = 76
        '
        'txtcorreo
        '
        Me.txtcorreo.AcceptsReturn = True
        Me.txtcorreo.BackColor = System.Drawing.SystemColors.Window
        Me.txtcorreo.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtcorreo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtcorreo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtcorreo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtcorreo.Location = New System.Drawing.Point(258, 267)
        Me.txtcorreo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtcorreo.MaxLength = 100
        Me.txtcorreo.Name = "txtcorreo"
        Me.txtcorreo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtcorreo.Size = New System.Drawing.Size(395, 27)
        Me.txtcorreo.TabIndex = 77
        '
        'lrif
        '
        Me.lrif.AutoSize = True
        Me.lrif.BackColor = System.Drawing.Color.Transparent
        Me.lrif.Cursor = System.Windows.Forms.Cursors.Default
        Me.lrif.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.lrif.ForeColor = System.Drawing.Color.Black
        Me.lrif.Location = New System.Drawing.Point(254, 64)
        Me.lrif.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lrif.Name = "lrif"
        Me.lrif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lrif.Size = New System.Drawing.Size(24, 19)
        Me.lrif.TabIndex = 66
        Me.lrif.Text = "Rif"
        '
        'lnombre
        '
        Me.lnombre.AutoSize = True
        Me.lnombre.BackColor = System.Drawing.Color.Transparent
        Me.lnombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.lnombre.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.lnombre.ForeColor = System.Drawing.Color.Black
        Me.lnombre.Location = New System.Drawing.Point(254, 41)
        Me.lnombre.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnombre.Name = "lnombre"
        Me.lnombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnombre.Size = New System.Drawing.Size(180, 19)
        Me.lnombre.TabIndex = 65
        Me.lnombre.Text = "Preparando Activacion para:"
        '
        '_Label1_7
        '
        Me._Label1_7.AutoSize = True
        Me._Label1_7.BackColor = System.Drawing.Color.Transparent
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(192, 170)
        Me._Label1_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(56, 20)
        Me._Label1_7.TabIndex = 63
        Me._Label1_7.Text = "Ciudad"
        '
        '_Label1_8
        '
        Me._Label1_8.AutoSize = True
        Me._Label1_8.BackColor = System.Drawing.Color.Transparent
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(196, 134)
        Me._Label1_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(54, 20)
        Me._Label1_8.TabIndex = 62
        Me._Label1_8.Text = "Estado"
        '
        '_Label1_9
        '
        Me._Label1_9.AutoSize = True
        Me._Label1_9.BackColor = System.Drawing.Color.Transparent
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(53, 192)
        Me._Label1_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(72, 20)
        Me._Label1_9.TabIndex = 61
        Me._Label1_9.Text = "Dirección"
        '
        '_Label1_10
        '
        Me._Label1_10.AutoSize = True
        Me._Label1_10.BackColor = System.Drawing.Color.Transparent
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(183, 236)
        Me._Label1_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(67, 20)
        Me._Label1_10.TabIndex = 60
        Me._Label1_10.Text = "Teléfono"
        '
        '_Label1_11
        '
        Me._Label1_11.AutoSize = True
        Me._Label1_11.BackColor = System.Drawing.Color.Transparent
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(118, 270)
        Me._Label1_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(132, 20)
        Me._Label1_11.TabIndex = 59
        Me._Label1_11.Text = "Correo Electronico"
        '
        'Timer1
        '
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Enabled = False
        Me.RadioButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton1.Location = New System.Drawing.Point(181, 163)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(264, 24)
        Me.RadioButton1.TabIndex = 126
        Me.RadioButton1.Text = "Tengo Licencia para esta Empresa"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Enabled = False
        Me.RadioButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton2.Location = New System.Drawing.Point(181, 195)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(356, 24)
        Me.RadioButton2.TabIndex = 127
        Me.RadioButton2.Text = "No Tengo Licencia, quiero probarlo por 30 días"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtcertificate)
        Me.Panel1.Controls.Add(Me.txtcd)
        Me.Panel1.Location = New System.Drawing.Point(33, 235)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(545, 95)
        Me.Panel1.TabIndex = 128
        Me.Panel1.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(29, 52)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(125, 20)
        Me.Label13.TabIndex = 129
        Me.Label13.Text = "Nombre Empresa"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(38, 87)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(117, 20)
        Me.Label16.TabIndex = 130
        Me.Label16.Text = "# Registro Fiscal"
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(699, 31)
        Me.Label17.TabIndex = 131
        Me.Label17.Text = "Datos de la Empresa y Licenciamiento"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(699, 31)
        Me.Label5.TabIndex = 132
        Me.Label5.Text = "Otros Datos de la Empresa"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(141, 64)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(107, 19)
        Me.Label14.TabIndex = 134
        Me.Label14.Text = "# Registro Fiscal"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(133, 41)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(115, 19)
        Me.Label15.TabIndex = 133
        Me.Label15.Text = "Nombre Empresa"
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(699, 31)
        Me.Label18.TabIndex = 132
        Me.Label18.Text = "Activación Manual"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'roperos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1412, 897)
        Me.ControlBox = False
        Me.Controls.Add(Me.ptel)
        Me.Controls.Add(Me.Pinter)
        Me.Controls.Add(Me.panellic)
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.pread)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "roperos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activar Licencia ...."
        Me.pread.ResumeLayout(False)
        Me.pread.PerformLayout()
        Me.panellic.ResumeLayout(False)
        Me.panellic.PerformLayout()
        Me.ptel.ResumeLayout(False)
        Me.ptel.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pinter.ResumeLayout(False)
        Me.Pinter.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pread As System.Windows.Forms.Panel
    Friend WithEvents btnexit As System.Windows.Forms.Button
    Friend WithEvents btnext As System.Windows.Forms.Button
    Friend WithEvents richt1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ptel As System.Windows.Forms.Panel
    Friend WithEvents Pinter As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtdecode As System.Windows.Forms.TextBox
    Friend WithEvents btndecode As System.Windows.Forms.Button
    Public WithEvents lrif1 As Label
    Public WithEvents lnombre1 As Label
    Public WithEvents _Label1_15 As Label
    Public WithEvents Command3 As Button
    Public WithEvents txtenter As TextBox
    Public WithEvents txtcd As TextBox
    Public WithEvents txtcertificate As TextBox
    Public WithEvents txtrif As TextBox
    Public WithEvents _Label1_12 As Label
    Public WithEvents txtcity As TextBox
    Public WithEvents txtstate As TextBox
    Public WithEvents txtdir As TextBox
    Public WithEvents txttel As TextBox
    Public WithEvents txtcorreo As TextBox
    Public WithEvents lrif As Label
    Public WithEvents lnombre As Label
    Public WithEvents _Label1_7 As Label
    Public WithEvents _Label1_8 As Label
    Public WithEvents _Label1_9 As Label
    Public WithEvents _Label1_10 As Label
    Public WithEvents _Label1_11 As Label
    Friend WithEvents pb1 As ProgressBar
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblinformo As Label
    Public WithEvents Label2 As Label
    Public WithEvents lblintent As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents panellic As Panel
    Public WithEvents Label6 As Label
    Friend WithEvents btnagree As Button
    Friend WithEvents Button4 As Button
    Public WithEvents Label11 As Label
    Public WithEvents Label12 As Label
    Friend WithEvents btncontinuar As Button
    Public WithEvents Label9 As Label
    Friend WithEvents btnback As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents lblshowdler As Label
    Friend WithEvents txtcountry As ComboBox
    Public WithEvents Label8 As Label
    Public WithEvents Label10 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label17 As Label
    Public WithEvents Label16 As Label
    Public WithEvents Label13 As Label
    Public WithEvents Label14 As Label
    Public WithEvents Label15 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label18 As Label
End Class
