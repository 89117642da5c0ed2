Partial Class ContratosAct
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
        Me.components = New System.ComponentModel.Container()
        Me.tab2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblinmuebles = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblaccion = New System.Windows.Forms.Label()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdnew = New System.Windows.Forms.ToolStripButton()
        Me.cmdedit = New System.Windows.Forms.ToolStripButton()
        Me.cmdkill = New System.Windows.Forms.ToolStripButton()
        Me.cmdsalvar = New System.Windows.Forms.ToolStripButton()
        Me.cmdcancel = New System.Windows.Forms.ToolStripButton()
        Me.cmdprint = New System.Windows.Forms.ToolStripButton()
        Me.cmdexit = New System.Windows.Forms.ToolStripButton()
        Me.tlfinaliza = New System.Windows.Forms.ToolStripButton()
        Me.tlrenueva = New System.Windows.Forms.ToolStripButton()
        Me.tlcopy = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblncontrato = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblstatuscontr = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblcuotas = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblcuotasp = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbtipoinquilino = New System.Windows.Forms.ComboBox()
        Me.btnprop = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblidinquilino = New System.Windows.Forms.Label()
        Me.lblispropiet = New System.Windows.Forms.Label()
        Me.lblrifinquilino = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblnameinquilino = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblespacio = New System.Windows.Forms.Label()
        Me.btnespacios = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblidespacio = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lbldimenespacio = New System.Windows.Forms.Label()
        Me.lblespaciocjto = New System.Windows.Forms.Label()
        Me.lblidcjtoespacio = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtdesde = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txthasta = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbcobra = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtvaloropor = New System.Windows.Forms.TextBox()
        Me.lblsimbolo = New System.Windows.Forms.Label()
        Me.chkrenueva = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lbldeudaactual = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbllastpay = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblfechalastpag = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tleditrecibo = New System.Windows.Forms.ToolStripButton()
        Me.tlsaverecibo = New System.Windows.Forms.ToolStripButton()
        Me.tlcancelrecibo = New System.Windows.Forms.ToolStripButton()
        Me.tlpagar = New System.Windows.Forms.ToolStripButton()
        Me.tlmedios = New System.Windows.Forms.ToolStripButton()
        Me.tlkillrecip = New System.Windows.Forms.ToolStripButton()
        Me.tlpreview = New System.Windows.Forms.ToolStripButton()
        Me.tlpdf1 = New System.Windows.Forms.ToolStripButton()
        Me.tlsend1 = New System.Windows.Forms.ToolStripButton()
        Me.tlprint1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImprimirReciboSeleccionadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirListadoDeRecibosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlexportall = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportarListadoDeRecibosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.lbllastrecibo = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.lblperrecibo = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.lblselos = New System.Windows.Forms.ToolStripLabel()
        Me.lbltasacambioroiginal = New System.Windows.Forms.ToolStripLabel()
        Me.DbRecip = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtdrecib = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtpagrecib = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtsaldorecib = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lt1 = New System.Windows.Forms.Label()
        Me.lt2 = New System.Windows.Forms.Label()
        Me.lt3 = New System.Windows.Forms.Label()
        Me.lt4 = New System.Windows.Forms.Label()
        Me.lto1 = New System.Windows.Forms.Label()
        Me.lto2 = New System.Windows.Forms.Label()
        Me.lto3 = New System.Windows.Forms.Label()
        Me.lto4 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tab2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DbRecip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'tab2
        Me.tab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab2.Controls.Add(Me.TabPage4)
        Me.tab2.Controls.Add(Me.TabPage3)
        Me.tab2.Name = "tab2"
        'TabPage4
        Me.TabPage4.Text = "Listado de Contratos"
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage4.Name = "TabPage4"
        'TableLayoutPanel2
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.db1, 0, 1)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        'Panel2
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.lblinmuebles)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.lblaccion)
        Me.Panel2.Name = "Panel2"
        'Label14
        Me.Label14.Location = New System.Drawing.Point(3, 8)
        Me.Label14.Size = New System.Drawing.Size(220, 24)
        Me.Label14.Text = "Contratos de Alquiler"
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label14.Name = "Label14"
        'lblinmuebles
        Me.lblinmuebles.Location = New System.Drawing.Point(230, 8)
        Me.lblinmuebles.Size = New System.Drawing.Size(380, 23)
        Me.lblinmuebles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblinmuebles.Name = "lblinmuebles"
        'Button1
        Me.Button1.Location = New System.Drawing.Point(620, 6)
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.Text = "Exportar"
        Me.Button1.Name = "Button1"
        'Button2
        Me.Button2.Location = New System.Drawing.Point(725, 6)
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.Text = "Imprimir"
        Me.Button2.Name = "Button2"
        'lblaccion
        Me.lblaccion.Location = New System.Drawing.Point(830, 8)
        Me.lblaccion.Size = New System.Drawing.Size(30, 23)
        Me.lblaccion.Text = "0"
        Me.lblaccion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblaccion.Visible = False
        Me.lblaccion.Name = "lblaccion"
        'db1
        Me.db1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.ReadOnly = True
        Me.db1.RowHeadersVisible = False
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.db1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2})
        Me.db1.MultiSelect = False
        Me.db1.Name = "db1"
        'Column2
        Me.Column2.HeaderText = "Contratos"
        Me.Column2.Name = "Column2"
        'TabPage3
        Me.TabPage3.Text = "Contrato"
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage3.Name = "TabPage3"
        'TableLayoutPanel1
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 256.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        'ToolStrip1
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdnew, Me.cmdedit, Me.cmdkill, Me.ToolStripSeparator5, Me.cmdsalvar, Me.cmdcancel, Me.ToolStripSeparator2, Me.cmdprint, Me.ToolStripSeparator4, Me.cmdexit, Me.ToolStripSeparator3, Me.tlfinaliza, Me.tlrenueva, Me.ToolStripSeparator10, Me.tlcopy})
        Me.ToolStrip1.Name = "ToolStrip1"
        'cmdnew
        Me.cmdnew.Text = "Nuevo"
        Me.cmdnew.Name = "cmdnew"
        'cmdedit
        Me.cmdedit.Text = "Modificar"
        Me.cmdedit.Name = "cmdedit"
        'cmdkill
        Me.cmdkill.Text = "Eliminar"
        Me.cmdkill.Name = "cmdkill"
        'cmdsalvar
        Me.cmdsalvar.Text = "Guardar"
        Me.cmdsalvar.Enabled = False
        Me.cmdsalvar.Name = "cmdsalvar"
        'cmdcancel
        Me.cmdcancel.Text = "Cancelar"
        Me.cmdcancel.Enabled = False
        Me.cmdcancel.Name = "cmdcancel"
        'cmdprint
        Me.cmdprint.Text = "Imprimir"
        Me.cmdprint.Name = "cmdprint"
        'cmdexit
        Me.cmdexit.Text = "Salir"
        Me.cmdexit.Name = "cmdexit"
        'tlfinaliza
        Me.tlfinaliza.Text = "Finalizar"
        Me.tlfinaliza.Name = "tlfinaliza"
        'tlrenueva
        Me.tlrenueva.Text = "Renovar"
        Me.tlrenueva.Name = "tlrenueva"
        'tlcopy
        Me.tlcopy.Text = "Copiar Modelo"
        Me.tlcopy.Name = "tlcopy"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        'Panel1
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.lblncontrato)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.lblstatuscontr)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.lblcuotas)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.lblcuotasp)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cmbtipoinquilino)
        Me.Panel1.Controls.Add(Me.btnprop)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.lblidinquilino)
        Me.Panel1.Controls.Add(Me.lblispropiet)
        Me.Panel1.Controls.Add(Me.lblrifinquilino)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.lblnameinquilino)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.lblespacio)
        Me.Panel1.Controls.Add(Me.btnespacios)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.lblidespacio)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.lbldimenespacio)
        Me.Panel1.Controls.Add(Me.lblespaciocjto)
        Me.Panel1.Controls.Add(Me.lblidcjtoespacio)
        Me.Panel1.Controls.Add(Me.Label113)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtdesde)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txthasta)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.cmbcobra)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtvaloropor)
        Me.Panel1.Controls.Add(Me.lblsimbolo)
        Me.Panel1.Controls.Add(Me.chkrenueva)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.lbldeudaactual)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lbllastpay)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.lblfechalastpag)
        Me.Panel1.Name = "Panel1"
        'Label17
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Size = New System.Drawing.Size(900, 22)
        Me.Label17.Text = "Datos del Contrato"
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.Name = "Label17"
        'Label20
        Me.Label20.Location = New System.Drawing.Point(5, 28)
        Me.Label20.Size = New System.Drawing.Size(100, 23)
        Me.Label20.Text = "Nro. Contrato"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Name = "Label20"
        'lblncontrato
        Me.lblncontrato.Location = New System.Drawing.Point(108, 28)
        Me.lblncontrato.Size = New System.Drawing.Size(70, 23)
        Me.lblncontrato.Text = "0"
        Me.lblncontrato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblncontrato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblncontrato.Name = "lblncontrato"
        'Label34
        Me.Label34.Location = New System.Drawing.Point(190, 28)
        Me.Label34.Size = New System.Drawing.Size(60, 23)
        Me.Label34.Text = "Status"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label34.Name = "Label34"
        'lblstatuscontr
        Me.lblstatuscontr.Location = New System.Drawing.Point(253, 28)
        Me.lblstatuscontr.Size = New System.Drawing.Size(110, 23)
        Me.lblstatuscontr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblstatuscontr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblstatuscontr.Name = "lblstatuscontr"
        'Label37
        Me.Label37.Location = New System.Drawing.Point(375, 28)
        Me.Label37.Size = New System.Drawing.Size(60, 23)
        Me.Label37.Text = "Cuotas"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label37.Name = "Label37"
        'lblcuotas
        Me.lblcuotas.Location = New System.Drawing.Point(438, 28)
        Me.lblcuotas.Size = New System.Drawing.Size(50, 23)
        Me.lblcuotas.Text = "0"
        Me.lblcuotas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblcuotas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblcuotas.Name = "lblcuotas"
        'Label18
        Me.Label18.Location = New System.Drawing.Point(500, 28)
        Me.Label18.Size = New System.Drawing.Size(110, 23)
        Me.Label18.Text = "Cuotas Pagadas"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Name = "Label18"
        'lblcuotasp
        Me.lblcuotasp.Location = New System.Drawing.Point(613, 28)
        Me.lblcuotasp.Size = New System.Drawing.Size(50, 23)
        Me.lblcuotasp.Text = "0"
        Me.lblcuotasp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblcuotasp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblcuotasp.Name = "lblcuotasp"
        'Label6
        Me.Label6.Location = New System.Drawing.Point(5, 56)
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.Text = "Contratante"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Name = "Label6"
        'cmbtipoinquilino
        Me.cmbtipoinquilino.Location = New System.Drawing.Point(108, 56)
        Me.cmbtipoinquilino.Size = New System.Drawing.Size(120, 23)
        Me.cmbtipoinquilino.Enabled = False
        Me.cmbtipoinquilino.Name = "cmbtipoinquilino"
        'btnprop
        Me.btnprop.Location = New System.Drawing.Point(232, 55)
        Me.btnprop.Size = New System.Drawing.Size(80, 25)
        Me.btnprop.Text = "Buscar..."
        Me.btnprop.Enabled = False
        Me.btnprop.Name = "btnprop"
        'Label16
        Me.Label16.Location = New System.Drawing.Point(320, 56)
        Me.Label16.Size = New System.Drawing.Size(30, 23)
        Me.Label16.Text = "ID"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Name = "Label16"
        'lblidinquilino
        Me.lblidinquilino.Location = New System.Drawing.Point(353, 56)
        Me.lblidinquilino.Size = New System.Drawing.Size(60, 23)
        Me.lblidinquilino.Text = "0"
        Me.lblidinquilino.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblidinquilino.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblidinquilino.Name = "lblidinquilino"
        'lblispropiet
        Me.lblispropiet.Location = New System.Drawing.Point(418, 56)
        Me.lblispropiet.Size = New System.Drawing.Size(110, 23)
        Me.lblispropiet.Text = "No Propietario"
        Me.lblispropiet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblispropiet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblispropiet.Name = "lblispropiet"
        'lblrifinquilino
        Me.lblrifinquilino.Location = New System.Drawing.Point(532, 56)
        Me.lblrifinquilino.Size = New System.Drawing.Size(130, 23)
        Me.lblrifinquilino.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblrifinquilino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblrifinquilino.Name = "lblrifinquilino"
        'Label28
        Me.Label28.Location = New System.Drawing.Point(5, 84)
        Me.Label28.Size = New System.Drawing.Size(100, 23)
        Me.Label28.Text = "Nombre"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.Name = "Label28"
        'lblnameinquilino
        Me.lblnameinquilino.Location = New System.Drawing.Point(108, 84)
        Me.lblnameinquilino.Size = New System.Drawing.Size(554, 23)
        Me.lblnameinquilino.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnameinquilino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblnameinquilino.Name = "lblnameinquilino"
        'Label27
        Me.Label27.Location = New System.Drawing.Point(5, 112)
        Me.Label27.Size = New System.Drawing.Size(100, 23)
        Me.Label27.Text = "Espacio"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label27.Name = "Label27"
        'lblespacio
        Me.lblespacio.Location = New System.Drawing.Point(108, 112)
        Me.lblespacio.Size = New System.Drawing.Size(200, 23)
        Me.lblespacio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblespacio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblespacio.Name = "lblespacio"
        'btnespacios
        Me.btnespacios.Location = New System.Drawing.Point(312, 111)
        Me.btnespacios.Size = New System.Drawing.Size(80, 25)
        Me.btnespacios.Text = "Espacios..."
        Me.btnespacios.Enabled = False
        Me.btnespacios.Name = "btnespacios"
        'Label22
        Me.Label22.Location = New System.Drawing.Point(400, 112)
        Me.Label22.Size = New System.Drawing.Size(30, 23)
        Me.Label22.Text = "ID"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Name = "Label22"
        'lblidespacio
        Me.lblidespacio.Location = New System.Drawing.Point(433, 112)
        Me.lblidespacio.Size = New System.Drawing.Size(50, 23)
        Me.lblidespacio.Text = "0"
        Me.lblidespacio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblidespacio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblidespacio.Name = "lblidespacio"
        'Label30
        Me.Label30.Location = New System.Drawing.Point(490, 112)
        Me.Label30.Size = New System.Drawing.Size(75, 23)
        Me.Label30.Text = "Dimensión"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Name = "Label30"
        'lbldimenespacio
        Me.lbldimenespacio.Location = New System.Drawing.Point(568, 112)
        Me.lbldimenespacio.Size = New System.Drawing.Size(100, 23)
        Me.lbldimenespacio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldimenespacio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbldimenespacio.Name = "lbldimenespacio"
        'lblespaciocjto
        Me.lblespaciocjto.Location = New System.Drawing.Point(673, 112)
        Me.lblespaciocjto.Size = New System.Drawing.Size(190, 23)
        Me.lblespaciocjto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblespaciocjto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblespaciocjto.Name = "lblespaciocjto"
        'lblidcjtoespacio
        Me.lblidcjtoespacio.Location = New System.Drawing.Point(868, 112)
        Me.lblidcjtoespacio.Size = New System.Drawing.Size(40, 23)
        Me.lblidcjtoespacio.Text = "0"
        Me.lblidcjtoespacio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblidcjtoespacio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblidcjtoespacio.Name = "lblidcjtoespacio"
        'Label113
        Me.Label113.Location = New System.Drawing.Point(5, 142)
        Me.Label113.Size = New System.Drawing.Size(903, 20)
        Me.Label113.Text = "Condiciones del Contrato"
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label113.Name = "Label113"
        'Label3
        Me.Label3.Location = New System.Drawing.Point(5, 168)
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.Text = "Desde"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Name = "Label3"
        'txtdesde
        Me.txtdesde.Location = New System.Drawing.Point(108, 168)
        Me.txtdesde.Size = New System.Drawing.Size(110, 23)
        Me.txtdesde.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtdesde.Enabled = False
        Me.txtdesde.Name = "txtdesde"
        'Label9
        Me.Label9.Location = New System.Drawing.Point(225, 168)
        Me.Label9.Size = New System.Drawing.Size(50, 23)
        Me.Label9.Text = "Hasta"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Name = "Label9"
        'txthasta
        Me.txthasta.Location = New System.Drawing.Point(278, 168)
        Me.txthasta.Size = New System.Drawing.Size(110, 23)
        Me.txthasta.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txthasta.Enabled = False
        Me.txthasta.Name = "txthasta"
        'Label25
        Me.Label25.Location = New System.Drawing.Point(395, 168)
        Me.Label25.Size = New System.Drawing.Size(110, 23)
        Me.Label25.Text = "Forma de Cobro"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Name = "Label25"
        'cmbcobra
        Me.cmbcobra.Location = New System.Drawing.Point(508, 168)
        Me.cmbcobra.Size = New System.Drawing.Size(230, 23)
        Me.cmbcobra.Enabled = False
        Me.cmbcobra.Name = "cmbcobra"
        'Label24
        Me.Label24.Location = New System.Drawing.Point(745, 168)
        Me.Label24.Size = New System.Drawing.Size(45, 23)
        Me.Label24.Text = "Valor"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Name = "Label24"
        'txtvaloropor
        Me.txtvaloropor.Location = New System.Drawing.Point(793, 168)
        Me.txtvaloropor.Size = New System.Drawing.Size(80, 23)
        Me.txtvaloropor.Text = "0"
        Me.txtvaloropor.ReadOnly = True
        Me.txtvaloropor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtvaloropor.Name = "txtvaloropor"
        'lblsimbolo
        Me.lblsimbolo.Location = New System.Drawing.Point(876, 168)
        Me.lblsimbolo.Size = New System.Drawing.Size(32, 23)
        Me.lblsimbolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblsimbolo.Name = "lblsimbolo"
        'chkrenueva
        Me.chkrenueva.Location = New System.Drawing.Point(108, 196)
        Me.chkrenueva.Size = New System.Drawing.Size(170, 23)
        Me.chkrenueva.Text = "Renovación Automática"
        Me.chkrenueva.Enabled = False
        Me.chkrenueva.Name = "chkrenueva"
        'Label26
        Me.Label26.Location = New System.Drawing.Point(290, 196)
        Me.Label26.Size = New System.Drawing.Size(90, 23)
        Me.Label26.Text = "Deuda Actual"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Name = "Label26"
        'lbldeudaactual
        Me.lbldeudaactual.Location = New System.Drawing.Point(383, 196)
        Me.lbldeudaactual.Size = New System.Drawing.Size(100, 23)
        Me.lbldeudaactual.Text = "0"
        Me.lbldeudaactual.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldeudaactual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbldeudaactual.Name = "lbldeudaactual"
        'Label8
        Me.Label8.Location = New System.Drawing.Point(495, 196)
        Me.Label8.Size = New System.Drawing.Size(85, 23)
        Me.Label8.Text = "Último Pago"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Name = "Label8"
        'lbllastpay
        Me.lbllastpay.Location = New System.Drawing.Point(583, 196)
        Me.lbllastpay.Size = New System.Drawing.Size(90, 23)
        Me.lbllastpay.Text = "0"
        Me.lbllastpay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbllastpay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbllastpay.Name = "lbllastpay"
        'Label10
        Me.Label10.Location = New System.Drawing.Point(680, 196)
        Me.Label10.Size = New System.Drawing.Size(50, 23)
        Me.Label10.Text = "Fecha"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Name = "Label10"
        'lblfechalastpag
        Me.lblfechalastpag.Location = New System.Drawing.Point(733, 196)
        Me.lblfechalastpag.Size = New System.Drawing.Size(120, 23)
        Me.lblfechalastpag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblfechalastpag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblfechalastpag.Name = "lblfechalastpag"
        'TabControl1
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Name = "TabControl1"
        'TabPage2
        Me.TabPage2.Text = "Cuotas del Contrato"
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage2.Name = "TabPage2"
        'TableLayoutPanel3
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.ToolStrip2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.DbRecip, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        'ToolStrip2
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tleditrecibo, Me.tlsaverecibo, Me.tlcancelrecibo, Me.ToolStripSeparator6, Me.tlpagar, Me.tlmedios, Me.tlkillrecip, Me.ToolStripSeparator7, Me.tlprint1, Me.tlpreview, Me.tlpdf1, Me.tlsend1, Me.tlexportall, Me.ToolStripSeparator8, Me.ToolStripLabel1, Me.lbllastrecibo, Me.ToolStripSeparator9, Me.ToolStripLabel2, Me.lblperrecibo, Me.ToolStripSeparator11, Me.ToolStripLabel3, Me.lblselos, Me.lbltasacambioroiginal})
        Me.ToolStrip2.Name = "ToolStrip2"
        'tleditrecibo
        Me.tleditrecibo.Text = "Modificar"
        Me.tleditrecibo.Enabled = False
        Me.tleditrecibo.Name = "tleditrecibo"
        'tlsaverecibo
        Me.tlsaverecibo.Text = "Guardar"
        Me.tlsaverecibo.Enabled = False
        Me.tlsaverecibo.Name = "tlsaverecibo"
        'tlcancelrecibo
        Me.tlcancelrecibo.Text = "Cancelar"
        Me.tlcancelrecibo.Enabled = False
        Me.tlcancelrecibo.Name = "tlcancelrecibo"
        'tlpagar
        Me.tlpagar.Text = "Pagar"
        Me.tlpagar.Enabled = False
        Me.tlpagar.Name = "tlpagar"
        'tlmedios
        Me.tlmedios.Text = "Medios"
        Me.tlmedios.Enabled = False
        Me.tlmedios.Name = "tlmedios"
        'tlkillrecip
        Me.tlkillrecip.Text = "Eliminar"
        Me.tlkillrecip.Enabled = False
        Me.tlkillrecip.Name = "tlkillrecip"
        'tlpreview
        Me.tlpreview.Text = "Vista Previa"
        Me.tlpreview.Enabled = False
        Me.tlpreview.Name = "tlpreview"
        'tlpdf1
        Me.tlpdf1.Text = "PDF"
        Me.tlpdf1.Enabled = False
        Me.tlpdf1.Name = "tlpdf1"
        'tlsend1
        Me.tlsend1.Text = "Enviar"
        Me.tlsend1.Enabled = False
        Me.tlsend1.Name = "tlsend1"
        'tlprint1
        Me.tlprint1.Text = "Imprimir"
        Me.tlprint1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirReciboSeleccionadoToolStripMenuItem, Me.ImprimirListadoDeRecibosToolStripMenuItem})
        Me.tlprint1.Name = "tlprint1"
        'ImprimirReciboSeleccionadoToolStripMenuItem
        Me.ImprimirReciboSeleccionadoToolStripMenuItem.Text = "Imprimir Recibo Seleccionado"
        Me.ImprimirReciboSeleccionadoToolStripMenuItem.Enabled = False
        Me.ImprimirReciboSeleccionadoToolStripMenuItem.Name = "ImprimirReciboSeleccionadoToolStripMenuItem"
        'ImprimirListadoDeRecibosToolStripMenuItem
        Me.ImprimirListadoDeRecibosToolStripMenuItem.Text = "Imprimir Listado de Recibos"
        Me.ImprimirListadoDeRecibosToolStripMenuItem.Name = "ImprimirListadoDeRecibosToolStripMenuItem"
        'tlexportall
        Me.tlexportall.Text = "Exportar"
        Me.tlexportall.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportarListadoDeRecibosToolStripMenuItem})
        Me.tlexportall.Name = "tlexportall"
        'ExportarListadoDeRecibosToolStripMenuItem
        Me.ExportarListadoDeRecibosToolStripMenuItem.Text = "Exportar Listado de Recibos"
        Me.ExportarListadoDeRecibosToolStripMenuItem.Name = "ExportarListadoDeRecibosToolStripMenuItem"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        'ToolStripSeparator11
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        'ToolStripLabel1
        Me.ToolStripLabel1.Text = "Cuota:"
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        'lbllastrecibo
        Me.lbllastrecibo.Text = "0"
        Me.lbllastrecibo.Name = "lbllastrecibo"
        'ToolStripLabel2
        Me.ToolStripLabel2.Text = "Periodo:"
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        'lblperrecibo
        Me.lblperrecibo.Name = "lblperrecibo"
        'ToolStripLabel3
        Me.ToolStripLabel3.Text = "Selección:"
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        'lblselos
        Me.lblselos.Text = "Ninguna"
        Me.lblselos.Name = "lblselos"
        'lbltasacambioroiginal
        Me.lbltasacambioroiginal.Text = "0"
        Me.lbltasacambioroiginal.ToolTipText = "Tasa de cambio de la cuota"
        Me.lbltasacambioroiginal.Name = "lbltasacambioroiginal"
        'DbRecip
        Me.DbRecip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbRecip.AllowUserToAddRows = False
        Me.DbRecip.AllowUserToDeleteRows = False
        Me.DbRecip.ReadOnly = True
        Me.DbRecip.RowHeadersVisible = False
        Me.DbRecip.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DbRecip.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2})
        Me.DbRecip.MultiSelect = True
        Me.DbRecip.Name = "DbRecip"
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cuotas"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        'Panel3
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.txtdrecib)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.txtpagrecib)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.txtsaldorecib)
        Me.Panel3.Name = "Panel3"
        'Label11
        Me.Label11.Location = New System.Drawing.Point(5, 6)
        Me.Label11.Size = New System.Drawing.Size(130, 23)
        Me.Label11.Text = "T. Recibo"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Name = "Label11"
        'txtdrecib
        Me.txtdrecib.Location = New System.Drawing.Point(138, 5)
        Me.txtdrecib.Size = New System.Drawing.Size(110, 23)
        Me.txtdrecib.Text = "0"
        Me.txtdrecib.ReadOnly = True
        Me.txtdrecib.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtdrecib.Name = "txtdrecib"
        'Label1
        Me.Label1.Location = New System.Drawing.Point(260, 6)
        Me.Label1.Size = New System.Drawing.Size(130, 23)
        Me.Label1.Text = "T. Pagado"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Name = "Label1"
        'txtpagrecib
        Me.txtpagrecib.Location = New System.Drawing.Point(393, 5)
        Me.txtpagrecib.Size = New System.Drawing.Size(110, 23)
        Me.txtpagrecib.Text = "0"
        Me.txtpagrecib.ReadOnly = True
        Me.txtpagrecib.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtpagrecib.Name = "txtpagrecib"
        'Label13
        Me.Label13.Location = New System.Drawing.Point(515, 6)
        Me.Label13.Size = New System.Drawing.Size(130, 23)
        Me.Label13.Text = "Total Saldo"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Name = "Label13"
        'txtsaldorecib
        Me.txtsaldorecib.Location = New System.Drawing.Point(648, 5)
        Me.txtsaldorecib.Size = New System.Drawing.Size(110, 23)
        Me.txtsaldorecib.Text = "0"
        Me.txtsaldorecib.ReadOnly = True
        Me.txtsaldorecib.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtsaldorecib.Name = "txtsaldorecib"
        'TabPage5
        Me.TabPage5.Text = "Totales"
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage5.Name = "TabPage5"
        'TableLayoutPanel4
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(900, 56)
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lt1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lt2, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lt3, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lt4, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lto1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lto2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lto3, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lto4, 3, 1)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        'lt1
        Me.lt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lt1.Text = "Recibos Encontrados"
        Me.lt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lt1.Name = "lt1"
        'lt2
        Me.lt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lt2.Text = "Total General"
        Me.lt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lt2.Name = "lt2"
        'lt3
        Me.lt3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lt3.Text = "Total Pagado"
        Me.lt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lt3.Name = "lt3"
        'lt4
        Me.lt4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lt4.Text = "Total Deuda"
        Me.lt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lt4.Name = "lt4"
        'lto1
        Me.lto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lto1.Text = "0"
        Me.lto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lto1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lto1.Name = "lto1"
        'lto2
        Me.lto2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lto2.Text = "0"
        Me.lto2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lto2.Name = "lto2"
        'lto3
        Me.lto3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lto3.Text = "0"
        Me.lto3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lto3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lto3.Name = "lto3"
        'lto4
        Me.lto4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lto4.Text = "0"
        Me.lto4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lto4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lto4.Name = "lto4"
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        'ArchivoToolStripMenuItem
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        'SalirToolStripMenuItem
        Me.SalirToolStripMenuItem.Text = "Salir"
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.ToolTip1.SetToolTip(Me.btnprop, "Buscar el Inquilino o Propietario")
        Me.ToolTip1.SetToolTip(Me.btnespacios, "Escoger el Espacio a alquilar")
        'ContratosAct
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 640)
        Me.Controls.Add(Me.tab2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ContratosAct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Contratos de Alquiler de Espacios"
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DbRecip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.tab2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
