<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PagoCtrl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PagoCtrl))
        Me.lblpagado = New System.Windows.Forms.Label()
        Me.LBL1 = New System.Windows.Forms.Label()
        Me.lblfinal = New System.Windows.Forms.Label()
        Me.lblpgo = New System.Windows.Forms.Label()
        Me.LBLTIPO = New System.Windows.Forms.Label()
        Me.lbllocalid = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtemite = New System.Windows.Forms.Label()
        Me.txtdeudainicia = New System.Windows.Forms.Label()
        Me.txtfecha = New System.Windows.Forms.Label()
        Me.txt3 = New System.Windows.Forms.Label()
        Me.txtndoc = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblambito = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkrecibo = New System.Windows.Forms.CheckBox()
        Me.lblfila = New System.Windows.Forms.Label()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblcodigoclass = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblotr0 = New System.Windows.Forms.Label()
        Me.lbltcredit0 = New System.Windows.Forms.Label()
        Me.lbltdebit0 = New System.Windows.Forms.Label()
        Me.lbltcredit2 = New System.Windows.Forms.Label()
        Me.lbltcredit1 = New System.Windows.Forms.Label()
        Me.lblotr2 = New System.Windows.Forms.Label()
        Me.lblotr1 = New System.Windows.Forms.Label()
        Me.lbltdebit2 = New System.Windows.Forms.Label()
        Me.lbltdebit1 = New System.Windows.Forms.Label()
        Me.lblespecial2 = New System.Windows.Forms.Label()
        Me.lblespecial1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblafavor = New System.Windows.Forms.Label()
        Me.lblespecial = New System.Windows.Forms.Label()
        Me.btnespecial = New System.Windows.Forms.Button()
        Me.lblreteniva = New System.Windows.Forms.Label()
        Me.btnrettax = New System.Windows.Forms.Button()
        Me.lblotros = New System.Windows.Forms.Label()
        Me.btnothers = New System.Windows.Forms.Button()
        Me.lbltcredit = New System.Windows.Forms.Label()
        Me.btnvisa = New System.Windows.Forms.Button()
        Me.lblcheque = New System.Windows.Forms.Label()
        Me.lbltdebit = New System.Windows.Forms.Label()
        Me.lblsaldofav = New System.Windows.Forms.Label()
        Me.lblcash = New System.Windows.Forms.Label()
        Me.btncash = New System.Windows.Forms.Button()
        Me.btndebit = New System.Windows.Forms.Button()
        Me.btncheque = New System.Windows.Forms.Button()
        Me.btnsaldo = New System.Windows.Forms.Button()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lblpagoperfil = New System.Windows.Forms.Label()
        Me.tpl1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbldet_tcredit = New System.Windows.Forms.Label()
        Me.lbldet_tdebit = New System.Windows.Forms.Label()
        Me.lbldet_especial = New System.Windows.Forms.Label()
        Me.lbldet_cheques = New System.Windows.Forms.Label()
        Me.lbldet_otrospagos = New System.Windows.Forms.Label()
        Me.lblentraosale = New System.Windows.Forms.Label()
        Me.lblsienlaceVpos = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblpagado
        '
        Me.lblpagado.BackColor = System.Drawing.Color.DimGray
        Me.lblpagado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblpagado.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpagado.ForeColor = System.Drawing.Color.Gold
        Me.lblpagado.Location = New System.Drawing.Point(241, 58)
        Me.lblpagado.Name = "lblpagado"
        Me.lblpagado.Size = New System.Drawing.Size(232, 27)
        Me.lblpagado.TabIndex = 29
        Me.lblpagado.Text = "0"
        Me.lblpagado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBL1
        '
        Me.LBL1.BackColor = System.Drawing.Color.Gainsboro
        Me.LBL1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LBL1.ForeColor = System.Drawing.Color.DimGray
        Me.LBL1.Location = New System.Drawing.Point(5, 32)
        Me.LBL1.Name = "LBL1"
        Me.LBL1.Size = New System.Drawing.Size(236, 24)
        Me.LBL1.TabIndex = 26
        Me.LBL1.Text = "Total Pendiente"
        Me.LBL1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblfinal
        '
        Me.lblfinal.BackColor = System.Drawing.Color.Gainsboro
        Me.lblfinal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblfinal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfinal.Location = New System.Drawing.Point(241, 32)
        Me.lblfinal.Name = "lblfinal"
        Me.lblfinal.Size = New System.Drawing.Size(232, 24)
        Me.lblfinal.TabIndex = 27
        Me.lblfinal.Text = "0"
        Me.lblfinal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblpgo
        '
        Me.lblpgo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblpgo.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpgo.ForeColor = System.Drawing.Color.Yellow
        Me.lblpgo.Location = New System.Drawing.Point(271, 309)
        Me.lblpgo.Name = "lblpgo"
        Me.lblpgo.Size = New System.Drawing.Size(216, 56)
        Me.lblpgo.TabIndex = 42
        Me.lblpgo.Text = "Ningun Pago"
        Me.lblpgo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLTIPO
        '
        Me.LBLTIPO.BackColor = System.Drawing.Color.Teal
        Me.LBLTIPO.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBLTIPO.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLTIPO.ForeColor = System.Drawing.Color.White
        Me.LBLTIPO.Location = New System.Drawing.Point(0, 0)
        Me.LBLTIPO.Name = "LBLTIPO"
        Me.LBLTIPO.Size = New System.Drawing.Size(714, 30)
        Me.LBLTIPO.TabIndex = 32
        Me.LBLTIPO.Text = "INGRESO"
        Me.LBLTIPO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbllocalid
        '
        Me.lbllocalid.AutoSize = True
        Me.lbllocalid.BackColor = System.Drawing.Color.Transparent
        Me.lbllocalid.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllocalid.ForeColor = System.Drawing.Color.Yellow
        Me.lbllocalid.Location = New System.Drawing.Point(7, 0)
        Me.lbllocalid.Name = "lbllocalid"
        Me.lbllocalid.Size = New System.Drawing.Size(21, 22)
        Me.lbllocalid.TabIndex = 35
        Me.lbllocalid.Text = "0"
        Me.lbllocalid.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 24)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Doc #."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(196, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 25)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Fecha"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtemite)
        Me.GroupBox2.Controls.Add(Me.txtdeudainicia)
        Me.GroupBox2.Controls.Add(Me.txtfecha)
        Me.GroupBox2.Controls.Add(Me.txt3)
        Me.GroupBox2.Controls.Add(Me.txtndoc)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.lblambito)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 87)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(710, 67)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalles de Documento"
        '
        'txtemite
        '
        Me.txtemite.AutoSize = True
        Me.txtemite.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemite.Location = New System.Drawing.Point(551, 17)
        Me.txtemite.Name = "txtemite"
        Me.txtemite.Size = New System.Drawing.Size(48, 17)
        Me.txtemite.TabIndex = 105
        Me.txtemite.Text = "Doc #."
        Me.txtemite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtdeudainicia
        '
        Me.txtdeudainicia.AutoSize = True
        Me.txtdeudainicia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdeudainicia.Location = New System.Drawing.Point(296, 43)
        Me.txtdeudainicia.Name = "txtdeudainicia"
        Me.txtdeudainicia.Size = New System.Drawing.Size(48, 17)
        Me.txtdeudainicia.TabIndex = 104
        Me.txtdeudainicia.Text = "Doc #."
        Me.txtdeudainicia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtfecha
        '
        Me.txtfecha.AutoSize = True
        Me.txtfecha.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfecha.Location = New System.Drawing.Point(296, 20)
        Me.txtfecha.Name = "txtfecha"
        Me.txtfecha.Size = New System.Drawing.Size(48, 17)
        Me.txtfecha.TabIndex = 103
        Me.txtfecha.Text = "Doc #."
        Me.txtfecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt3
        '
        Me.txt3.AutoSize = True
        Me.txt3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3.Location = New System.Drawing.Point(116, 43)
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(48, 17)
        Me.txt3.TabIndex = 102
        Me.txt3.Text = "Doc #."
        Me.txt3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtndoc
        '
        Me.txtndoc.AutoSize = True
        Me.txtndoc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtndoc.Location = New System.Drawing.Point(116, 20)
        Me.txtndoc.Name = "txtndoc"
        Me.txtndoc.Size = New System.Drawing.Size(48, 17)
        Me.txtndoc.TabIndex = 101
        Me.txtndoc.Text = "Doc #."
        Me.txtndoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label9.Location = New System.Drawing.Point(410, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 25)
        Me.Label9.TabIndex = 100
        Me.Label9.Text = "Ambito de Documentos"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblambito
        '
        Me.lblambito.AutoSize = True
        Me.lblambito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblambito.Location = New System.Drawing.Point(550, 40)
        Me.lblambito.Name = "lblambito"
        Me.lblambito.Size = New System.Drawing.Size(119, 17)
        Me.lblambito.TabIndex = 99
        Me.lblambito.Text = "Documento Unico"
        Me.lblambito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(196, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 25)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Total Inicial"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 25)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Pagos Anteriores"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(478, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 25)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "Fecha"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkrecibo
        '
        Me.chkrecibo.AutoSize = True
        Me.chkrecibo.Checked = True
        Me.chkrecibo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkrecibo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.chkrecibo.Location = New System.Drawing.Point(121, 327)
        Me.chkrecibo.Name = "chkrecibo"
        Me.chkrecibo.Size = New System.Drawing.Size(137, 23)
        Me.chkrecibo.TabIndex = 13
        Me.chkrecibo.Text = "Imprimir Recibo"
        Me.chkrecibo.UseVisualStyleBackColor = True
        '
        'lblfila
        '
        Me.lblfila.AutoSize = True
        Me.lblfila.BackColor = System.Drawing.Color.Gray
        Me.lblfila.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfila.ForeColor = System.Drawing.Color.Yellow
        Me.lblfila.Location = New System.Drawing.Point(34, 0)
        Me.lblfila.Name = "lblfila"
        Me.lblfila.Size = New System.Drawing.Size(21, 22)
        Me.lblfila.TabIndex = 44
        Me.lblfila.Text = "0"
        Me.lblfila.Visible = False
        '
        'BtnOK
        '
        Me.BtnOK.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOK.Image = My.Resources.Resources.accept
        Me.BtnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOK.Location = New System.Drawing.Point(493, 307)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(216, 58)
        Me.BtnOK.TabIndex = 14
        Me.BtnOK.Text = "Aplicar Pago"
        Me.BtnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.door_out
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(5, 306)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 59)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Salir"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblcodigoclass
        '
        Me.lblcodigoclass.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcodigoclass.Location = New System.Drawing.Point(61, 0)
        Me.lblcodigoclass.Name = "lblcodigoclass"
        Me.lblcodigoclass.Size = New System.Drawing.Size(21, 25)
        Me.lblcodigoclass.TabIndex = 44
        Me.lblcodigoclass.Text = "0"
        Me.lblcodigoclass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblcodigoclass.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblotr0)
        Me.Panel1.Controls.Add(Me.lbltcredit0)
        Me.Panel1.Controls.Add(Me.lbltdebit0)
        Me.Panel1.Controls.Add(Me.lbltcredit2)
        Me.Panel1.Controls.Add(Me.lbltcredit1)
        Me.Panel1.Controls.Add(Me.lblotr2)
        Me.Panel1.Controls.Add(Me.lblotr1)
        Me.Panel1.Controls.Add(Me.lbltdebit2)
        Me.Panel1.Controls.Add(Me.lbltdebit1)
        Me.Panel1.Controls.Add(Me.lblespecial2)
        Me.Panel1.Controls.Add(Me.lblespecial1)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.lblafavor)
        Me.Panel1.Controls.Add(Me.lblespecial)
        Me.Panel1.Controls.Add(Me.btnespecial)
        Me.Panel1.Controls.Add(Me.lblreteniva)
        Me.Panel1.Controls.Add(Me.btnrettax)
        Me.Panel1.Controls.Add(Me.lblotros)
        Me.Panel1.Controls.Add(Me.btnothers)
        Me.Panel1.Controls.Add(Me.lbltcredit)
        Me.Panel1.Controls.Add(Me.btnvisa)
        Me.Panel1.Controls.Add(Me.lblcheque)
        Me.Panel1.Controls.Add(Me.lbltdebit)
        Me.Panel1.Controls.Add(Me.lblsaldofav)
        Me.Panel1.Controls.Add(Me.lblcash)
        Me.Panel1.Controls.Add(Me.btncash)
        Me.Panel1.Controls.Add(Me.btndebit)
        Me.Panel1.Controls.Add(Me.btncheque)
        Me.Panel1.Controls.Add(Me.btnsaldo)
        Me.Panel1.Location = New System.Drawing.Point(5, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(710, 138)
        Me.Panel1.TabIndex = 132
        '
        'lblotr0
        '
        Me.lblotr0.BackColor = System.Drawing.Color.Maroon
        Me.lblotr0.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblotr0.ForeColor = System.Drawing.Color.White
        Me.lblotr0.Location = New System.Drawing.Point(133, 108)
        Me.lblotr0.Name = "lblotr0"
        Me.lblotr0.Size = New System.Drawing.Size(10, 10)
        Me.lblotr0.TabIndex = 165
        Me.lblotr0.Text = "0"
        Me.lblotr0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblotr0.Visible = False
        '
        'lbltcredit0
        '
        Me.lbltcredit0.BackColor = System.Drawing.Color.Maroon
        Me.lbltcredit0.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbltcredit0.ForeColor = System.Drawing.Color.White
        Me.lbltcredit0.Location = New System.Drawing.Point(381, 73)
        Me.lbltcredit0.Name = "lbltcredit0"
        Me.lbltcredit0.Size = New System.Drawing.Size(10, 10)
        Me.lbltcredit0.TabIndex = 164
        Me.lbltcredit0.Text = "0"
        Me.lbltcredit0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltcredit0.Visible = False
        '
        'lbltdebit0
        '
        Me.lbltdebit0.BackColor = System.Drawing.Color.Maroon
        Me.lbltdebit0.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbltdebit0.ForeColor = System.Drawing.Color.White
        Me.lbltdebit0.Location = New System.Drawing.Point(378, 32)
        Me.lbltdebit0.Name = "lbltdebit0"
        Me.lbltdebit0.Size = New System.Drawing.Size(10, 10)
        Me.lbltdebit0.TabIndex = 163
        Me.lbltdebit0.Text = "0"
        Me.lbltdebit0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltdebit0.Visible = False
        '
        'lbltcredit2
        '
        Me.lbltcredit2.BackColor = System.Drawing.Color.Maroon
        Me.lbltcredit2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbltcredit2.ForeColor = System.Drawing.Color.White
        Me.lbltcredit2.Location = New System.Drawing.Point(409, 73)
        Me.lbltcredit2.Name = "lbltcredit2"
        Me.lbltcredit2.Size = New System.Drawing.Size(10, 10)
        Me.lbltcredit2.TabIndex = 162
        Me.lbltcredit2.Text = "0"
        Me.lbltcredit2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltcredit2.Visible = False
        '
        'lbltcredit1
        '
        Me.lbltcredit1.BackColor = System.Drawing.Color.Maroon
        Me.lbltcredit1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbltcredit1.ForeColor = System.Drawing.Color.White
        Me.lbltcredit1.Location = New System.Drawing.Point(393, 73)
        Me.lbltcredit1.Name = "lbltcredit1"
        Me.lbltcredit1.Size = New System.Drawing.Size(10, 10)
        Me.lbltcredit1.TabIndex = 161
        Me.lbltcredit1.Text = "0"
        Me.lbltcredit1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltcredit1.Visible = False
        '
        'lblotr2
        '
        Me.lblotr2.BackColor = System.Drawing.Color.Maroon
        Me.lblotr2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblotr2.ForeColor = System.Drawing.Color.White
        Me.lblotr2.Location = New System.Drawing.Point(163, 108)
        Me.lblotr2.Name = "lblotr2"
        Me.lblotr2.Size = New System.Drawing.Size(10, 10)
        Me.lblotr2.TabIndex = 160
        Me.lblotr2.Text = "0"
        Me.lblotr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblotr2.Visible = False
        '
        'lblotr1
        '
        Me.lblotr1.BackColor = System.Drawing.Color.Maroon
        Me.lblotr1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblotr1.ForeColor = System.Drawing.Color.White
        Me.lblotr1.Location = New System.Drawing.Point(147, 108)
        Me.lblotr1.Name = "lblotr1"
        Me.lblotr1.Size = New System.Drawing.Size(10, 10)
        Me.lblotr1.TabIndex = 159
        Me.lblotr1.Text = "0"
        Me.lblotr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblotr1.Visible = False
        '
        'lbltdebit2
        '
        Me.lbltdebit2.BackColor = System.Drawing.Color.Maroon
        Me.lbltdebit2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbltdebit2.ForeColor = System.Drawing.Color.White
        Me.lbltdebit2.Location = New System.Drawing.Point(410, 32)
        Me.lbltdebit2.Name = "lbltdebit2"
        Me.lbltdebit2.Size = New System.Drawing.Size(10, 10)
        Me.lbltdebit2.TabIndex = 158
        Me.lbltdebit2.Text = "0"
        Me.lbltdebit2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltdebit2.Visible = False
        '
        'lbltdebit1
        '
        Me.lbltdebit1.BackColor = System.Drawing.Color.Maroon
        Me.lbltdebit1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbltdebit1.ForeColor = System.Drawing.Color.White
        Me.lbltdebit1.Location = New System.Drawing.Point(394, 32)
        Me.lbltdebit1.Name = "lbltdebit1"
        Me.lbltdebit1.Size = New System.Drawing.Size(10, 10)
        Me.lbltdebit1.TabIndex = 157
        Me.lbltdebit1.Text = "0"
        Me.lbltdebit1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbltdebit1.Visible = False
        '
        'lblespecial2
        '
        Me.lblespecial2.BackColor = System.Drawing.Color.Maroon
        Me.lblespecial2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblespecial2.ForeColor = System.Drawing.Color.White
        Me.lblespecial2.Location = New System.Drawing.Point(163, 68)
        Me.lblespecial2.Name = "lblespecial2"
        Me.lblespecial2.Size = New System.Drawing.Size(10, 15)
        Me.lblespecial2.TabIndex = 156
        Me.lblespecial2.Text = "0"
        Me.lblespecial2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblespecial2.Visible = False
        '
        'lblespecial1
        '
        Me.lblespecial1.BackColor = System.Drawing.Color.Maroon
        Me.lblespecial1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblespecial1.ForeColor = System.Drawing.Color.White
        Me.lblespecial1.Location = New System.Drawing.Point(149, 70)
        Me.lblespecial1.Name = "lblespecial1"
        Me.lblespecial1.Size = New System.Drawing.Size(10, 10)
        Me.lblespecial1.TabIndex = 155
        Me.lblespecial1.Text = "0"
        Me.lblespecial1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblespecial1.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Olive
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(710, 17)
        Me.Label14.TabIndex = 154
        Me.Label14.Text = "Medios y Formas de Pago"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblafavor
        '
        Me.lblafavor.BackColor = System.Drawing.Color.Silver
        Me.lblafavor.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblafavor.ForeColor = System.Drawing.Color.White
        Me.lblafavor.Location = New System.Drawing.Point(584, 18)
        Me.lblafavor.Name = "lblafavor"
        Me.lblafavor.Size = New System.Drawing.Size(120, 37)
        Me.lblafavor.TabIndex = 153
        Me.lblafavor.Text = "0"
        Me.lblafavor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblespecial
        '
        Me.lblespecial.BackColor = System.Drawing.Color.Gainsboro
        Me.lblespecial.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblespecial.ForeColor = System.Drawing.Color.Gray
        Me.lblespecial.Location = New System.Drawing.Point(116, 56)
        Me.lblespecial.Name = "lblespecial"
        Me.lblespecial.Size = New System.Drawing.Size(119, 37)
        Me.lblespecial.TabIndex = 151
        Me.lblespecial.Text = "0"
        Me.lblespecial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnespecial
        '
        Me.btnespecial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnespecial.ForeColor = System.Drawing.Color.DimGray
        Me.btnespecial.Image = My.Resources.Resources.money
        Me.btnespecial.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnespecial.Location = New System.Drawing.Point(1, 55)
        Me.btnespecial.Name = "btnespecial"
        Me.btnespecial.Size = New System.Drawing.Size(114, 39)
        Me.btnespecial.TabIndex = 12
        Me.btnespecial.Text = "Es&pecial"
        Me.btnespecial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnespecial.UseVisualStyleBackColor = True
        '
        'lblreteniva
        '
        Me.lblreteniva.BackColor = System.Drawing.Color.Gainsboro
        Me.lblreteniva.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblreteniva.ForeColor = System.Drawing.Color.Gray
        Me.lblreteniva.Location = New System.Drawing.Point(584, 94)
        Me.lblreteniva.Name = "lblreteniva"
        Me.lblreteniva.Size = New System.Drawing.Size(120, 37)
        Me.lblreteniva.TabIndex = 148
        Me.lblreteniva.Text = "0"
        Me.lblreteniva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnrettax
        '
        Me.btnrettax.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrettax.ForeColor = System.Drawing.Color.DimGray
        Me.btnrettax.Image = My.Resources.Resources.retax
        Me.btnrettax.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnrettax.Location = New System.Drawing.Point(470, 93)
        Me.btnrettax.Name = "btnrettax"
        Me.btnrettax.Size = New System.Drawing.Size(115, 39)
        Me.btnrettax.TabIndex = 10
        Me.btnrettax.Text = "&Reteciones"
        Me.btnrettax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnrettax.UseVisualStyleBackColor = True
        '
        'lblotros
        '
        Me.lblotros.BackColor = System.Drawing.Color.Gainsboro
        Me.lblotros.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblotros.ForeColor = System.Drawing.Color.Gray
        Me.lblotros.Location = New System.Drawing.Point(115, 94)
        Me.lblotros.Name = "lblotros"
        Me.lblotros.Size = New System.Drawing.Size(120, 37)
        Me.lblotros.TabIndex = 145
        Me.lblotros.Text = "0"
        Me.lblotros.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnothers
        '
        Me.btnothers.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnothers.ForeColor = System.Drawing.Color.DimGray
        Me.btnothers.Image = My.Resources.Resources.otro
        Me.btnothers.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnothers.Location = New System.Drawing.Point(0, 93)
        Me.btnothers.Name = "btnothers"
        Me.btnothers.Size = New System.Drawing.Size(115, 39)
        Me.btnothers.TabIndex = 9
        Me.btnothers.Text = "&Otros Pagos"
        Me.btnothers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnothers.UseVisualStyleBackColor = True
        '
        'lbltcredit
        '
        Me.lbltcredit.BackColor = System.Drawing.Color.Gainsboro
        Me.lbltcredit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbltcredit.ForeColor = System.Drawing.Color.Gray
        Me.lbltcredit.Location = New System.Drawing.Point(350, 56)
        Me.lbltcredit.Name = "lbltcredit"
        Me.lbltcredit.Size = New System.Drawing.Size(120, 37)
        Me.lbltcredit.TabIndex = 137
        Me.lbltcredit.Text = "0"
        Me.lbltcredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnvisa
        '
        Me.btnvisa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnvisa.ForeColor = System.Drawing.Color.DimGray
        Me.btnvisa.Image = My.Resources.Resources.creditcards
        Me.btnvisa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvisa.Location = New System.Drawing.Point(235, 55)
        Me.btnvisa.Name = "btnvisa"
        Me.btnvisa.Size = New System.Drawing.Size(115, 39)
        Me.btnvisa.TabIndex = 3
        Me.btnvisa.Text = "T. &Crédito"
        Me.btnvisa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvisa.UseVisualStyleBackColor = True
        '
        'lblcheque
        '
        Me.lblcheque.BackColor = System.Drawing.Color.Gainsboro
        Me.lblcheque.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblcheque.ForeColor = System.Drawing.Color.Gray
        Me.lblcheque.Location = New System.Drawing.Point(350, 94)
        Me.lblcheque.Name = "lblcheque"
        Me.lblcheque.Size = New System.Drawing.Size(120, 37)
        Me.lblcheque.TabIndex = 135
        Me.lblcheque.Text = "0"
        Me.lblcheque.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltdebit
        '
        Me.lbltdebit.BackColor = System.Drawing.Color.Gainsboro
        Me.lbltdebit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbltdebit.ForeColor = System.Drawing.Color.Gray
        Me.lbltdebit.Location = New System.Drawing.Point(350, 18)
        Me.lbltdebit.Name = "lbltdebit"
        Me.lbltdebit.Size = New System.Drawing.Size(120, 37)
        Me.lbltdebit.TabIndex = 134
        Me.lbltdebit.Text = "0"
        Me.lbltdebit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblsaldofav
        '
        Me.lblsaldofav.BackColor = System.Drawing.Color.Gainsboro
        Me.lblsaldofav.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblsaldofav.ForeColor = System.Drawing.Color.Gray
        Me.lblsaldofav.Location = New System.Drawing.Point(584, 56)
        Me.lblsaldofav.Name = "lblsaldofav"
        Me.lblsaldofav.Size = New System.Drawing.Size(120, 37)
        Me.lblsaldofav.TabIndex = 133
        Me.lblsaldofav.Text = "0"
        Me.lblsaldofav.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcash
        '
        Me.lblcash.BackColor = System.Drawing.Color.Gainsboro
        Me.lblcash.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblcash.ForeColor = System.Drawing.Color.Gray
        Me.lblcash.Location = New System.Drawing.Point(115, 18)
        Me.lblcash.Name = "lblcash"
        Me.lblcash.Size = New System.Drawing.Size(120, 37)
        Me.lblcash.TabIndex = 132
        Me.lblcash.Text = "0"
        Me.lblcash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btncash
        '
        Me.btncash.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncash.ForeColor = System.Drawing.Color.DimGray
        Me.btncash.Image = My.Resources.Resources.cash
        Me.btncash.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncash.Location = New System.Drawing.Point(0, 17)
        Me.btncash.Name = "btncash"
        Me.btncash.Size = New System.Drawing.Size(115, 39)
        Me.btncash.TabIndex = 1
        Me.btncash.Text = "&Efectivo"
        Me.btncash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btncash.UseVisualStyleBackColor = True
        '
        'btndebit
        '
        Me.btndebit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndebit.ForeColor = System.Drawing.Color.DimGray
        Me.btndebit.Image = My.Resources.Resources.debit
        Me.btndebit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndebit.Location = New System.Drawing.Point(235, 17)
        Me.btndebit.Name = "btndebit"
        Me.btndebit.Size = New System.Drawing.Size(115, 39)
        Me.btndebit.TabIndex = 2
        Me.btndebit.Text = "T. &Debito"
        Me.btndebit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btndebit.UseVisualStyleBackColor = True
        '
        'btncheque
        '
        Me.btncheque.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncheque.ForeColor = System.Drawing.Color.DimGray
        Me.btncheque.Image = My.Resources.Resources.check
        Me.btncheque.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncheque.Location = New System.Drawing.Point(235, 93)
        Me.btncheque.Name = "btncheque"
        Me.btncheque.Size = New System.Drawing.Size(115, 39)
        Me.btncheque.TabIndex = 8
        Me.btncheque.Text = "Cheq&ue"
        Me.btncheque.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btncheque.UseVisualStyleBackColor = True
        '
        'btnsaldo
        '
        Me.btnsaldo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsaldo.ForeColor = System.Drawing.Color.DimGray
        Me.btnsaldo.Image = My.Resources.Resources.saldoaf
        Me.btnsaldo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsaldo.Location = New System.Drawing.Point(470, 17)
        Me.btnsaldo.Name = "btnsaldo"
        Me.btnsaldo.Size = New System.Drawing.Size(115, 76)
        Me.btnsaldo.TabIndex = 7
        Me.btnsaldo.Text = "&Saldo a Favor"
        Me.btnsaldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsaldo.UseVisualStyleBackColor = True
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.DimGray
        Me.lbl2.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.White
        Me.lbl2.Location = New System.Drawing.Point(5, 58)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(236, 27)
        Me.lbl2.TabIndex = 134
        Me.lbl2.Text = "Total Ingreso"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblpagoperfil
        '
        Me.lblpagoperfil.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpagoperfil.Location = New System.Drawing.Point(88, 0)
        Me.lblpagoperfil.Name = "lblpagoperfil"
        Me.lblpagoperfil.Size = New System.Drawing.Size(21, 25)
        Me.lblpagoperfil.TabIndex = 135
        Me.lblpagoperfil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblpagoperfil.Visible = False
        '
        'lbldet_tcredit
        '
        Me.lbldet_tcredit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldet_tcredit.ForeColor = System.Drawing.Color.Red
        Me.lbldet_tcredit.Location = New System.Drawing.Point(485, 7)
        Me.lbldet_tcredit.Name = "lbldet_tcredit"
        Me.lbldet_tcredit.Size = New System.Drawing.Size(23, 18)
        Me.lbldet_tcredit.TabIndex = 150
        Me.lbldet_tcredit.Text = "vincular"
        Me.lbldet_tcredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbldet_tcredit.Visible = False
        '
        'lbldet_tdebit
        '
        Me.lbldet_tdebit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldet_tdebit.ForeColor = System.Drawing.Color.Red
        Me.lbldet_tdebit.Location = New System.Drawing.Point(461, 6)
        Me.lbldet_tdebit.Name = "lbldet_tdebit"
        Me.lbldet_tdebit.Size = New System.Drawing.Size(23, 18)
        Me.lbldet_tdebit.TabIndex = 149
        Me.lbldet_tdebit.Text = "vincular"
        Me.lbldet_tdebit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbldet_tdebit.Visible = False
        '
        'lbldet_especial
        '
        Me.lbldet_especial.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldet_especial.ForeColor = System.Drawing.Color.Red
        Me.lbldet_especial.Location = New System.Drawing.Point(531, 7)
        Me.lbldet_especial.Name = "lbldet_especial"
        Me.lbldet_especial.Size = New System.Drawing.Size(23, 18)
        Me.lbldet_especial.TabIndex = 147
        Me.lbldet_especial.Text = "vincular"
        Me.lbldet_especial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbldet_especial.Visible = False
        '
        'lbldet_cheques
        '
        Me.lbldet_cheques.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldet_cheques.ForeColor = System.Drawing.Color.Red
        Me.lbldet_cheques.Location = New System.Drawing.Point(552, 7)
        Me.lbldet_cheques.Name = "lbldet_cheques"
        Me.lbldet_cheques.Size = New System.Drawing.Size(23, 18)
        Me.lbldet_cheques.TabIndex = 148
        Me.lbldet_cheques.Text = "lblcheckvinc"
        Me.lbldet_cheques.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbldet_cheques.Visible = False
        '
        'lbldet_otrospagos
        '
        Me.lbldet_otrospagos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldet_otrospagos.ForeColor = System.Drawing.Color.Red
        Me.lbldet_otrospagos.Location = New System.Drawing.Point(508, 6)
        Me.lbldet_otrospagos.Name = "lbldet_otrospagos"
        Me.lbldet_otrospagos.Size = New System.Drawing.Size(23, 18)
        Me.lbldet_otrospagos.TabIndex = 146
        Me.lbldet_otrospagos.Text = "vincular"
        Me.lbldet_otrospagos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbldet_otrospagos.Visible = False
        '
        'lblentraosale
        '
        Me.lblentraosale.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblentraosale.Location = New System.Drawing.Point(115, 2)
        Me.lblentraosale.Name = "lblentraosale"
        Me.lblentraosale.Size = New System.Drawing.Size(21, 25)
        Me.lblentraosale.TabIndex = 151
        Me.lblentraosale.Text = "0"
        Me.lblentraosale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblentraosale.Visible = False
        '
        'lblsienlaceVpos
        '
        Me.lblsienlaceVpos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsienlaceVpos.ForeColor = System.Drawing.Color.Red
        Me.lblsienlaceVpos.Location = New System.Drawing.Point(581, 6)
        Me.lblsienlaceVpos.Name = "lblsienlaceVpos"
        Me.lblsienlaceVpos.Size = New System.Drawing.Size(23, 18)
        Me.lblsienlaceVpos.TabIndex = 160
        Me.lblsienlaceVpos.Text = "0"
        Me.lblsienlaceVpos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblsienlaceVpos.Visible = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.LightGray
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label36.ForeColor = System.Drawing.Color.Maroon
        Me.Label36.Location = New System.Drawing.Point(637, 32)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(72, 24)
        Me.Label36.TabIndex = 168
        Me.Label36.Text = "10.29"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(521, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 24)
        Me.Label6.TabIndex = 166
        Me.Label6.Text = "10.29"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(479, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 24)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "USD$"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.LightGray
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(595, 32)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(42, 24)
        Me.Label37.TabIndex = 167
        Me.Label37.Text = "USD$"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Gold
        Me.Label8.Location = New System.Drawing.Point(637, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 27)
        Me.Label8.TabIndex = 172
        Me.Label8.Text = "10.29"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Gold
        Me.Label10.Location = New System.Drawing.Point(521, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 27)
        Me.Label10.TabIndex = 170
        Me.Label10.Text = "10.29"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.DarkGray
        Me.Label11.Location = New System.Drawing.Point(479, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 27)
        Me.Label11.TabIndex = 169
        Me.Label11.Text = "USD$"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.DarkGray
        Me.Label12.Location = New System.Drawing.Point(595, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 27)
        Me.Label12.TabIndex = 171
        Me.Label12.Text = "USD$"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PagoCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 370)
        Me.Controls.Add(Me.lblfinal)
        Me.Controls.Add(Me.lblpagado)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.lblsienlaceVpos)
        Me.Controls.Add(Me.lblentraosale)
        Me.Controls.Add(Me.lbldet_tcredit)
        Me.Controls.Add(Me.lbldet_tdebit)
        Me.Controls.Add(Me.lbldet_especial)
        Me.Controls.Add(Me.lbldet_cheques)
        Me.Controls.Add(Me.lbldet_otrospagos)
        Me.Controls.Add(Me.lblpagoperfil)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblcodigoclass)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.lblfila)
        Me.Controls.Add(Me.chkrecibo)
        Me.Controls.Add(Me.lblpgo)
        Me.Controls.Add(Me.lbllocalid)
        Me.Controls.Add(Me.LBLTIPO)
        Me.Controls.Add(Me.LBL1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PagoCtrl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de Pagos y Cobros Internos"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblpagado As Label
    Friend WithEvents LBL1 As Label
    Friend WithEvents lblfinal As Label
    Friend WithEvents lblpgo As Label
    Friend WithEvents LBLTIPO As Label
    Friend WithEvents lbllocalid As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents chkrecibo As CheckBox
    Friend WithEvents lblfila As Label
    Friend WithEvents BtnOK As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents lblcodigoclass As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblambito As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblespecial As Label
    Friend WithEvents btnespecial As Button
    Friend WithEvents lblreteniva As Label
    Friend WithEvents btnrettax As Button
    Friend WithEvents lblotros As Label
    Friend WithEvents btnothers As Button
    Friend WithEvents lbltcredit As Label
    Friend WithEvents btnvisa As Button
    Friend WithEvents lblcheque As Label
    Friend WithEvents lbltdebit As Label
    Friend WithEvents lblsaldofav As Label
    Friend WithEvents lblcash As Label
    Friend WithEvents btncash As Button
    Friend WithEvents btndebit As Button
    Friend WithEvents btncheque As Button
    Friend WithEvents btnsaldo As Button
    Friend WithEvents lbl2 As Label
    Friend WithEvents lblafavor As Label
    Friend WithEvents lblpagoperfil As Label
    Friend WithEvents tpl1 As ToolTip
    Friend WithEvents Label14 As Label
    Friend WithEvents lbldet_tcredit As Label
    Friend WithEvents lbldet_tdebit As Label
    Friend WithEvents lbldet_especial As Label
    Friend WithEvents lbldet_cheques As Label
    Friend WithEvents lbldet_otrospagos As Label
    Friend WithEvents lblentraosale As Label
    Friend WithEvents lblsienlaceVpos As Label
    Friend WithEvents lbltcredit2 As Label
    Friend WithEvents lbltcredit1 As Label
    Friend WithEvents lblotr2 As Label
    Friend WithEvents lblotr1 As Label
    Friend WithEvents lbltdebit2 As Label
    Friend WithEvents lbltdebit1 As Label
    Friend WithEvents lblespecial2 As Label
    Friend WithEvents lblespecial1 As Label
    Friend WithEvents lblotr0 As Label
    Friend WithEvents lbltcredit0 As Label
    Friend WithEvents lbltdebit0 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txtemite As Label
    Friend WithEvents txtdeudainicia As Label
    Friend WithEvents txtfecha As Label
    Friend WithEvents txt3 As Label
    Friend WithEvents txtndoc As Label
End Class
