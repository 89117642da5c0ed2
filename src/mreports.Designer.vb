<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mreports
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mreports))
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.dbh = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblp18 = New System.Windows.Forms.Label()
        Me.lblp17 = New System.Windows.Forms.Label()
        Me.lblp16 = New System.Windows.Forms.Label()
        Me.lblp15 = New System.Windows.Forms.Label()
        Me.lblp14 = New System.Windows.Forms.Label()
        Me.lblp13 = New System.Windows.Forms.Label()
        Me.lblp12 = New System.Windows.Forms.Label()
        Me.lblp11 = New System.Windows.Forms.Label()
        Me.lblp10 = New System.Windows.Forms.Label()
        Me.lblp9 = New System.Windows.Forms.Label()
        Me.lblp8 = New System.Windows.Forms.Label()
        Me.lblp7 = New System.Windows.Forms.Label()
        Me.lblp6 = New System.Windows.Forms.Label()
        Me.lblp5 = New System.Windows.Forms.Label()
        Me.lblp4 = New System.Windows.Forms.Label()
        Me.lblp3 = New System.Windows.Forms.Label()
        Me.lblp2 = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.lblp1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HolePlay = New System.Windows.Forms.DataGridView()
        Me.dbhResult = New System.Windows.Forms.DataGridView()
        Me.lblmor = New System.Windows.Forms.Label()
        Me.lbltitulor = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.dbh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.HolePlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbhResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.dbh, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel1, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 63)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(798, 402)
        Me.TableLayoutPanel3.TabIndex = 15
        '
        'dbh
        '
        Me.dbh.AllowUserToAddRows = False
        Me.dbh.AllowUserToDeleteRows = False
        Me.dbh.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dbh.Location = New System.Drawing.Point(3, 55)
        Me.dbh.MultiSelect = False
        Me.dbh.Name = "dbh"
        Me.dbh.ReadOnly = True
        Me.dbh.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbh.Size = New System.Drawing.Size(792, 263)
        Me.dbh.TabIndex = 9
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 9
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblp18, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp17, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp16, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp15, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp14, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp13, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp12, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp11, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp10, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp9, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp8, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp7, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp6, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp5, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp4, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp3, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl9, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl8, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl7, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl6, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl5, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl4, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl10, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl11, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl12, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl13, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl14, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl15, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl16, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl17, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl18, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblp1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 324)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(792, 75)
        Me.TableLayoutPanel1.TabIndex = 42
        '
        'lblp18
        '
        Me.lblp18.AutoSize = True
        Me.lblp18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblp18.Location = New System.Drawing.Point(707, 54)
        Me.lblp18.Name = "lblp18"
        Me.lblp18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp18.Size = New System.Drawing.Size(82, 21)
        Me.lblp18.TabIndex = 35
        Me.lblp18.Text = "0"
        Me.lblp18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp17
        '
        Me.lblp17.AutoSize = True
        Me.lblp17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp17.Location = New System.Drawing.Point(619, 54)
        Me.lblp17.Name = "lblp17"
        Me.lblp17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp17.Size = New System.Drawing.Size(82, 21)
        Me.lblp17.TabIndex = 34
        Me.lblp17.Text = "0"
        Me.lblp17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp16
        '
        Me.lblp16.AutoSize = True
        Me.lblp16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp16.Location = New System.Drawing.Point(531, 54)
        Me.lblp16.Name = "lblp16"
        Me.lblp16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp16.Size = New System.Drawing.Size(82, 21)
        Me.lblp16.TabIndex = 33
        Me.lblp16.Text = "0"
        Me.lblp16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp15
        '
        Me.lblp15.AutoSize = True
        Me.lblp15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp15.Location = New System.Drawing.Point(443, 54)
        Me.lblp15.Name = "lblp15"
        Me.lblp15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp15.Size = New System.Drawing.Size(82, 21)
        Me.lblp15.TabIndex = 32
        Me.lblp15.Text = "0"
        Me.lblp15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp14
        '
        Me.lblp14.AutoSize = True
        Me.lblp14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp14.Location = New System.Drawing.Point(355, 54)
        Me.lblp14.Name = "lblp14"
        Me.lblp14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp14.Size = New System.Drawing.Size(82, 21)
        Me.lblp14.TabIndex = 31
        Me.lblp14.Text = "0"
        Me.lblp14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp13
        '
        Me.lblp13.AutoSize = True
        Me.lblp13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp13.Location = New System.Drawing.Point(267, 54)
        Me.lblp13.Name = "lblp13"
        Me.lblp13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp13.Size = New System.Drawing.Size(82, 21)
        Me.lblp13.TabIndex = 30
        Me.lblp13.Text = "0"
        Me.lblp13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp12
        '
        Me.lblp12.AutoSize = True
        Me.lblp12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp12.Location = New System.Drawing.Point(179, 54)
        Me.lblp12.Name = "lblp12"
        Me.lblp12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp12.Size = New System.Drawing.Size(82, 21)
        Me.lblp12.TabIndex = 29
        Me.lblp12.Text = "0"
        Me.lblp12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp11
        '
        Me.lblp11.AutoSize = True
        Me.lblp11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp11.Location = New System.Drawing.Point(91, 54)
        Me.lblp11.Name = "lblp11"
        Me.lblp11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp11.Size = New System.Drawing.Size(82, 21)
        Me.lblp11.TabIndex = 28
        Me.lblp11.Text = "0"
        Me.lblp11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp10
        '
        Me.lblp10.AutoSize = True
        Me.lblp10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp10.Location = New System.Drawing.Point(3, 54)
        Me.lblp10.Name = "lblp10"
        Me.lblp10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp10.Size = New System.Drawing.Size(82, 21)
        Me.lblp10.TabIndex = 27
        Me.lblp10.Text = "0"
        Me.lblp10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp9
        '
        Me.lblp9.AutoSize = True
        Me.lblp9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp9.Location = New System.Drawing.Point(707, 17)
        Me.lblp9.Name = "lblp9"
        Me.lblp9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp9.Size = New System.Drawing.Size(82, 17)
        Me.lblp9.TabIndex = 26
        Me.lblp9.Text = "0"
        Me.lblp9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp8
        '
        Me.lblp8.AutoSize = True
        Me.lblp8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp8.Location = New System.Drawing.Point(619, 17)
        Me.lblp8.Name = "lblp8"
        Me.lblp8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp8.Size = New System.Drawing.Size(82, 17)
        Me.lblp8.TabIndex = 25
        Me.lblp8.Text = "0"
        Me.lblp8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp7
        '
        Me.lblp7.AutoSize = True
        Me.lblp7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp7.Location = New System.Drawing.Point(531, 17)
        Me.lblp7.Name = "lblp7"
        Me.lblp7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp7.Size = New System.Drawing.Size(82, 17)
        Me.lblp7.TabIndex = 24
        Me.lblp7.Text = "0"
        Me.lblp7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp6
        '
        Me.lblp6.AutoSize = True
        Me.lblp6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp6.Location = New System.Drawing.Point(443, 17)
        Me.lblp6.Name = "lblp6"
        Me.lblp6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp6.Size = New System.Drawing.Size(82, 17)
        Me.lblp6.TabIndex = 23
        Me.lblp6.Text = "0"
        Me.lblp6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp5
        '
        Me.lblp5.AutoSize = True
        Me.lblp5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp5.Location = New System.Drawing.Point(355, 17)
        Me.lblp5.Name = "lblp5"
        Me.lblp5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp5.Size = New System.Drawing.Size(82, 17)
        Me.lblp5.TabIndex = 22
        Me.lblp5.Text = "0"
        Me.lblp5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp4
        '
        Me.lblp4.AutoSize = True
        Me.lblp4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp4.Location = New System.Drawing.Point(267, 17)
        Me.lblp4.Name = "lblp4"
        Me.lblp4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp4.Size = New System.Drawing.Size(82, 17)
        Me.lblp4.TabIndex = 21
        Me.lblp4.Text = "0"
        Me.lblp4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp3
        '
        Me.lblp3.AutoSize = True
        Me.lblp3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp3.Location = New System.Drawing.Point(179, 17)
        Me.lblp3.Name = "lblp3"
        Me.lblp3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp3.Size = New System.Drawing.Size(82, 17)
        Me.lblp3.TabIndex = 20
        Me.lblp3.Text = "0"
        Me.lblp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblp2
        '
        Me.lblp2.AutoSize = True
        Me.lblp2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp2.Location = New System.Drawing.Point(91, 17)
        Me.lblp2.Name = "lblp2"
        Me.lblp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp2.Size = New System.Drawing.Size(82, 17)
        Me.lblp2.TabIndex = 19
        Me.lblp2.Text = "0"
        Me.lblp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl9
        '
        Me.lbl9.AutoSize = True
        Me.lbl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl9.Location = New System.Drawing.Point(707, 0)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(82, 17)
        Me.lbl9.TabIndex = 8
        Me.lbl9.Text = "Label9"
        Me.lbl9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl8
        '
        Me.lbl8.AutoSize = True
        Me.lbl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl8.Location = New System.Drawing.Point(619, 0)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(82, 17)
        Me.lbl8.TabIndex = 7
        Me.lbl8.Text = "Label8"
        Me.lbl8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl7.Location = New System.Drawing.Point(531, 0)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(82, 17)
        Me.lbl7.TabIndex = 6
        Me.lbl7.Text = "Label7"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl6.Location = New System.Drawing.Point(443, 0)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(82, 17)
        Me.lbl6.TabIndex = 5
        Me.lbl6.Text = "Label6"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl5.Location = New System.Drawing.Point(355, 0)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(82, 17)
        Me.lbl5.TabIndex = 4
        Me.lbl5.Text = "Label5"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl4.Location = New System.Drawing.Point(267, 0)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(82, 17)
        Me.lbl4.TabIndex = 3
        Me.lbl4.Text = "Label4"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl3.Location = New System.Drawing.Point(179, 0)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(82, 17)
        Me.lbl3.TabIndex = 2
        Me.lbl3.Text = "Label3"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl2.Location = New System.Drawing.Point(91, 0)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(82, 17)
        Me.lbl2.TabIndex = 1
        Me.lbl2.Text = "Label2"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl1.Location = New System.Drawing.Point(3, 0)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(82, 17)
        Me.lbl1.TabIndex = 0
        Me.lbl1.Text = "Label1"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl10
        '
        Me.lbl10.AutoSize = True
        Me.lbl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl10.Location = New System.Drawing.Point(3, 34)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(82, 20)
        Me.lbl10.TabIndex = 9
        Me.lbl10.Text = "Label10"
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl11
        '
        Me.lbl11.AutoSize = True
        Me.lbl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl11.Location = New System.Drawing.Point(91, 34)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(82, 20)
        Me.lbl11.TabIndex = 10
        Me.lbl11.Text = "Label11"
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl12
        '
        Me.lbl12.AutoSize = True
        Me.lbl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl12.Location = New System.Drawing.Point(179, 34)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(82, 20)
        Me.lbl12.TabIndex = 11
        Me.lbl12.Text = "Label12"
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl13
        '
        Me.lbl13.AutoSize = True
        Me.lbl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl13.Location = New System.Drawing.Point(267, 34)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(82, 20)
        Me.lbl13.TabIndex = 12
        Me.lbl13.Text = "Label13"
        Me.lbl13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl14
        '
        Me.lbl14.AutoSize = True
        Me.lbl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl14.Location = New System.Drawing.Point(355, 34)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(82, 20)
        Me.lbl14.TabIndex = 13
        Me.lbl14.Text = "Label14"
        Me.lbl14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl15
        '
        Me.lbl15.AutoSize = True
        Me.lbl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl15.Location = New System.Drawing.Point(443, 34)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(82, 20)
        Me.lbl15.TabIndex = 14
        Me.lbl15.Text = "Label15"
        Me.lbl15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl16
        '
        Me.lbl16.AutoSize = True
        Me.lbl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl16.Location = New System.Drawing.Point(531, 34)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(82, 20)
        Me.lbl16.TabIndex = 15
        Me.lbl16.Text = "Label16"
        Me.lbl16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl17
        '
        Me.lbl17.AutoSize = True
        Me.lbl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl17.Location = New System.Drawing.Point(619, 34)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(82, 20)
        Me.lbl17.TabIndex = 16
        Me.lbl17.Text = "Label17"
        Me.lbl17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl18
        '
        Me.lbl18.AutoSize = True
        Me.lbl18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl18.Location = New System.Drawing.Point(707, 34)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(82, 20)
        Me.lbl18.TabIndex = 17
        Me.lbl18.Text = "Label18"
        Me.lbl18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblp1
        '
        Me.lblp1.AutoSize = True
        Me.lblp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblp1.Location = New System.Drawing.Point(3, 17)
        Me.lblp1.Name = "lblp1"
        Me.lblp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblp1.Size = New System.Drawing.Size(82, 17)
        Me.lblp1.TabIndex = 18
        Me.lblp1.Text = "0"
        Me.lblp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.HolePlay)
        Me.Panel1.Controls.Add(Me.dbhResult)
        Me.Panel1.Controls.Add(Me.lblmor)
        Me.Panel1.Controls.Add(Me.lbltitulor)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(792, 46)
        Me.Panel1.TabIndex = 43
        '
        'HolePlay
        '
        Me.HolePlay.AllowUserToAddRows = False
        Me.HolePlay.AllowUserToDeleteRows = False
        Me.HolePlay.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HolePlay.Location = New System.Drawing.Point(638, 3)
        Me.HolePlay.MultiSelect = False
        Me.HolePlay.Name = "HolePlay"
        Me.HolePlay.ReadOnly = True
        Me.HolePlay.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HolePlay.Size = New System.Drawing.Size(42, 56)
        Me.HolePlay.TabIndex = 45
        Me.HolePlay.Visible = False
        '
        'dbhResult
        '
        Me.dbhResult.AllowUserToAddRows = False
        Me.dbhResult.AllowUserToDeleteRows = False
        Me.dbhResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbhResult.Location = New System.Drawing.Point(686, 3)
        Me.dbhResult.MultiSelect = False
        Me.dbhResult.Name = "dbhResult"
        Me.dbhResult.ReadOnly = True
        Me.dbhResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbhResult.Size = New System.Drawing.Size(97, 56)
        Me.dbhResult.TabIndex = 44
        Me.dbhResult.Visible = False
        '
        'lblmor
        '
        Me.lblmor.BackColor = System.Drawing.Color.Gainsboro
        Me.lblmor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblmor.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblmor.Location = New System.Drawing.Point(57, 23)
        Me.lblmor.Name = "lblmor"
        Me.lblmor.Size = New System.Drawing.Size(735, 23)
        Me.lblmor.TabIndex = 315
        Me.lblmor.Text = "Sin Reporte"
        Me.lblmor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbltitulor
        '
        Me.lbltitulor.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.lbltitulor.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbltitulor.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitulor.ForeColor = System.Drawing.Color.Yellow
        Me.lbltitulor.Location = New System.Drawing.Point(57, 0)
        Me.lbltitulor.Name = "lbltitulor"
        Me.lbltitulor.Size = New System.Drawing.Size(735, 23)
        Me.lbltitulor.TabIndex = 314
        Me.lbltitulor.Text = "Datos de la Empresa"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.application_form
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(57, 46)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton6, Me.ToolStripButton1, Me.ToolStripButton5, Me.ToolStripButton4, Me.ToolStripButton3, Me.ToolStripSeparator2, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(798, 39)
        Me.ToolStrip1.TabIndex = 14
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = My.Resources.Resources.printer
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(89, 36)
        Me.ToolStripButton6.Text = "Imprimir"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.page_white_magnify
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(103, 36)
        Me.ToolStripButton1.Text = "Vista Previa"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = My.Resources.Resources.arrow_switch
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(86, 36)
        Me.ToolStripButton5.Text = "Exportar"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = My.Resources.Resources.email_attach
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(75, 36)
        Me.ToolStripButton4.Text = "Enviar"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.helpnormalsize
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(77, 36)
        Me.ToolStripButton3.Text = "Ayuda"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.door_out
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(65, 36)
        Me.ToolStripButton2.Text = "Salir"
        Me.ToolStripButton2.ToolTipText = "Salir"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(798, 24)
        Me.MenuStrip1.TabIndex = 13
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "&Archivo"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(747, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "0"
        Me.Label1.Visible = False
        '
        'Lreports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 465)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Lreports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reportes Generales"
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.dbh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.HolePlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbhResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dbh As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents lbl15 As System.Windows.Forms.Label
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents lbl9 As System.Windows.Forms.Label
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lblp1 As System.Windows.Forms.Label
    Friend WithEvents lblp18 As System.Windows.Forms.Label
    Friend WithEvents lblp17 As System.Windows.Forms.Label
    Friend WithEvents lblp16 As System.Windows.Forms.Label
    Friend WithEvents lblp15 As System.Windows.Forms.Label
    Friend WithEvents lblp14 As System.Windows.Forms.Label
    Friend WithEvents lblp13 As System.Windows.Forms.Label
    Friend WithEvents lblp12 As System.Windows.Forms.Label
    Friend WithEvents lblp11 As System.Windows.Forms.Label
    Friend WithEvents lblp10 As System.Windows.Forms.Label
    Friend WithEvents lblp9 As System.Windows.Forms.Label
    Friend WithEvents lblp8 As System.Windows.Forms.Label
    Friend WithEvents lblp7 As System.Windows.Forms.Label
    Friend WithEvents lblp6 As System.Windows.Forms.Label
    Friend WithEvents lblp5 As System.Windows.Forms.Label
    Friend WithEvents lblp4 As System.Windows.Forms.Label
    Friend WithEvents lblp3 As System.Windows.Forms.Label
    Friend WithEvents lblp2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents dbhResult As System.Windows.Forms.DataGridView
    Friend WithEvents HolePlay As System.Windows.Forms.DataGridView
    Friend WithEvents lbltitulor As System.Windows.Forms.Label
    Friend WithEvents lblmor As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
End Class
