<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportesAll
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tlver = New System.Windows.Forms.ToolStripButton()
        Me.tlexport = New System.Windows.Forms.ToolStripButton()
        Me.tlsalir = New System.Windows.Forms.ToolStripButton()
        Me.pnlfiltros = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbreporte = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbperiodo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.date1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.date2 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbcriterio = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtdetalle = New System.Windows.Forms.TextBox()
        Me.db1 = New System.Windows.Forms.DataGridView()
        Me.pnltotales = New System.Windows.Forms.Panel()
        Me.lb1 = New System.Windows.Forms.Label()
        Me.lb2 = New System.Windows.Forms.Label()
        Me.lb3 = New System.Windows.Forms.Label()
        Me.lb4 = New System.Windows.Forms.Label()
        Me.lb5 = New System.Windows.Forms.Label()
        Me.lb6 = New System.Windows.Forms.Label()
        Me.lb7 = New System.Windows.Forms.Label()
        Me.lbfin = New System.Windows.Forms.Label()
        Me.lbe1 = New System.Windows.Forms.Label()
        Me.lbe2 = New System.Windows.Forms.Label()
        Me.lbe3 = New System.Windows.Forms.Label()
        Me.lbe4 = New System.Windows.Forms.Label()
        Me.lbe5 = New System.Windows.Forms.Label()
        Me.lbe6 = New System.Windows.Forms.Label()
        Me.lbe7 = New System.Windows.Forms.Label()
        Me.lbefin = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlfiltros.SuspendLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnltotales.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbltitulo
        '
        Me.lbltitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbltitulo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbltitulo.ForeColor = System.Drawing.Color.White
        Me.lbltitulo.Location = New System.Drawing.Point(0, 0)
        Me.lbltitulo.Name = "lbltitulo"
        Me.lbltitulo.Size = New System.Drawing.Size(984, 22)
        Me.lbltitulo.TabIndex = 0
        Me.lbltitulo.Text = "Reportes de Pagos y Movimientos"
        Me.lbltitulo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlver, Me.tlexport, Me.tlsalir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 22)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(984, 25)
        Me.ToolStrip1.TabIndex = 1
        '
        'tlver
        '
        Me.tlver.Name = "tlver"
        Me.tlver.Text = "Ver Reporte"
        '
        'tlexport
        '
        Me.tlexport.Name = "tlexport"
        Me.tlexport.Text = "Exportar"
        '
        'tlsalir
        '
        Me.tlsalir.Name = "tlsalir"
        Me.tlsalir.Text = "Salir"
        '
        'pnlfiltros
        '
        Me.pnlfiltros.Controls.Add(Me.Label1)
        Me.pnlfiltros.Controls.Add(Me.cmbreporte)
        Me.pnlfiltros.Controls.Add(Me.Label2)
        Me.pnlfiltros.Controls.Add(Me.cmbperiodo)
        Me.pnlfiltros.Controls.Add(Me.Label3)
        Me.pnlfiltros.Controls.Add(Me.date1)
        Me.pnlfiltros.Controls.Add(Me.Label4)
        Me.pnlfiltros.Controls.Add(Me.date2)
        Me.pnlfiltros.Controls.Add(Me.Label5)
        Me.pnlfiltros.Controls.Add(Me.cmbcriterio)
        Me.pnlfiltros.Controls.Add(Me.Label6)
        Me.pnlfiltros.Controls.Add(Me.txtdetalle)
        Me.pnlfiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlfiltros.Location = New System.Drawing.Point(0, 47)
        Me.pnlfiltros.Name = "pnlfiltros"
        Me.pnlfiltros.Size = New System.Drawing.Size(984, 52)
        Me.pnlfiltros.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 16)
        Me.Label1.Text = "Reporte"
        '
        'cmbreporte
        '
        Me.cmbreporte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbreporte.Items.AddRange(New Object() {"Pagos Recibidos", "Informe de Seguridad", "Cheques Recibidos", "Cheques Emitidos", "Ingresos en Otras Monedas", "Egresos en Otras Monedas"})
        Me.cmbreporte.Location = New System.Drawing.Point(6, 22)
        Me.cmbreporte.Name = "cmbreporte"
        Me.cmbreporte.Size = New System.Drawing.Size(190, 21)
        Me.cmbreporte.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(204, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 16)
        Me.Label2.Text = "Periodo"
        '
        'cmbperiodo
        '
        Me.cmbperiodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbperiodo.Items.AddRange(New Object() {"HOY", "AYER", "EL DIA", "MES ACTUAL", "MES ANTERIOR", "MES", "AÑO ACTUAL", "AÑO ANTERIOR", "POR RANGO"})
        Me.cmbperiodo.Location = New System.Drawing.Point(204, 22)
        Me.cmbperiodo.Name = "cmbperiodo"
        Me.cmbperiodo.Size = New System.Drawing.Size(130, 21)
        Me.cmbperiodo.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(342, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 16)
        Me.Label3.Text = "Desde"
        '
        'date1
        '
        Me.date1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.date1.Location = New System.Drawing.Point(342, 22)
        Me.date1.Name = "date1"
        Me.date1.Size = New System.Drawing.Size(110, 20)
        Me.date1.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(460, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 16)
        Me.Label4.Text = "Hasta"
        '
        'date2
        '
        Me.date2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.date2.Location = New System.Drawing.Point(460, 22)
        Me.date2.Name = "date2"
        Me.date2.Size = New System.Drawing.Size(110, 20)
        Me.date2.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(578, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(170, 16)
        Me.Label5.Text = "Criterio"
        '
        'cmbcriterio
        '
        Me.cmbcriterio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcriterio.Items.AddRange(New Object() {"Todos", "Propietario Específico", "Inmueble Específico", "Número de Recibo"})
        Me.cmbcriterio.Location = New System.Drawing.Point(578, 22)
        Me.cmbcriterio.Name = "cmbcriterio"
        Me.cmbcriterio.Size = New System.Drawing.Size(170, 21)
        Me.cmbcriterio.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(756, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 16)
        Me.Label6.Text = "Detalle"
        '
        'txtdetalle
        '
        Me.txtdetalle.Location = New System.Drawing.Point(756, 22)
        Me.txtdetalle.Name = "txtdetalle"
        Me.txtdetalle.Size = New System.Drawing.Size(150, 20)
        Me.txtdetalle.TabIndex = 5
        '
        'db1
        '
        Me.db1.AllowUserToAddRows = False
        Me.db1.AllowUserToDeleteRows = False
        Me.db1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.db1.Location = New System.Drawing.Point(0, 99)
        Me.db1.MultiSelect = False
        Me.db1.Name = "db1"
        Me.db1.ReadOnly = True
        Me.db1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.db1.Size = New System.Drawing.Size(984, 419)
        Me.db1.TabIndex = 3
        '
        'pnltotales
        '
        Me.pnltotales.Controls.Add(Me.lb1)
        Me.pnltotales.Controls.Add(Me.lb2)
        Me.pnltotales.Controls.Add(Me.lb3)
        Me.pnltotales.Controls.Add(Me.lb4)
        Me.pnltotales.Controls.Add(Me.lb5)
        Me.pnltotales.Controls.Add(Me.lb6)
        Me.pnltotales.Controls.Add(Me.lb7)
        Me.pnltotales.Controls.Add(Me.lbfin)
        Me.pnltotales.Controls.Add(Me.lbe1)
        Me.pnltotales.Controls.Add(Me.lbe2)
        Me.pnltotales.Controls.Add(Me.lbe3)
        Me.pnltotales.Controls.Add(Me.lbe4)
        Me.pnltotales.Controls.Add(Me.lbe5)
        Me.pnltotales.Controls.Add(Me.lbe6)
        Me.pnltotales.Controls.Add(Me.lbe7)
        Me.pnltotales.Controls.Add(Me.lbefin)
        Me.pnltotales.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnltotales.Location = New System.Drawing.Point(0, 518)
        Me.pnltotales.Name = "pnltotales"
        Me.pnltotales.Size = New System.Drawing.Size(984, 44)
        Me.pnltotales.TabIndex = 4
        '
        'lb1
        '
        Me.lb1.Location = New System.Drawing.Point(4, 4)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(118, 16)
        '
        'lb2
        '
        Me.lb2.Location = New System.Drawing.Point(126, 4)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(118, 16)
        '
        'lb3
        '
        Me.lb3.Location = New System.Drawing.Point(248, 4)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(118, 16)
        '
        'lb4
        '
        Me.lb4.Location = New System.Drawing.Point(370, 4)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(118, 16)
        '
        'lb5
        '
        Me.lb5.Location = New System.Drawing.Point(492, 4)
        Me.lb5.Name = "lb5"
        Me.lb5.Size = New System.Drawing.Size(118, 16)
        '
        'lb6
        '
        Me.lb6.Location = New System.Drawing.Point(614, 4)
        Me.lb6.Name = "lb6"
        Me.lb6.Size = New System.Drawing.Size(118, 16)
        '
        'lb7
        '
        Me.lb7.Location = New System.Drawing.Point(736, 4)
        Me.lb7.Name = "lb7"
        Me.lb7.Size = New System.Drawing.Size(118, 16)
        '
        'lbfin
        '
        Me.lbfin.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbfin.Location = New System.Drawing.Point(858, 4)
        Me.lbfin.Name = "lbfin"
        Me.lbfin.Size = New System.Drawing.Size(122, 16)
        '
        'lbe1
        '
        Me.lbe1.Location = New System.Drawing.Point(4, 22)
        Me.lbe1.Name = "lbe1"
        Me.lbe1.Size = New System.Drawing.Size(118, 16)
        '
        'lbe2
        '
        Me.lbe2.Location = New System.Drawing.Point(126, 22)
        Me.lbe2.Name = "lbe2"
        Me.lbe2.Size = New System.Drawing.Size(118, 16)
        '
        'lbe3
        '
        Me.lbe3.Location = New System.Drawing.Point(248, 22)
        Me.lbe3.Name = "lbe3"
        Me.lbe3.Size = New System.Drawing.Size(118, 16)
        '
        'lbe4
        '
        Me.lbe4.Location = New System.Drawing.Point(370, 22)
        Me.lbe4.Name = "lbe4"
        Me.lbe4.Size = New System.Drawing.Size(118, 16)
        '
        'lbe5
        '
        Me.lbe5.Location = New System.Drawing.Point(492, 22)
        Me.lbe5.Name = "lbe5"
        Me.lbe5.Size = New System.Drawing.Size(118, 16)
        '
        'lbe6
        '
        Me.lbe6.Location = New System.Drawing.Point(614, 22)
        Me.lbe6.Name = "lbe6"
        Me.lbe6.Size = New System.Drawing.Size(118, 16)
        '
        'lbe7
        '
        Me.lbe7.Location = New System.Drawing.Point(736, 22)
        Me.lbe7.Name = "lbe7"
        Me.lbe7.Size = New System.Drawing.Size(118, 16)
        '
        'lbefin
        '
        Me.lbefin.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbefin.Location = New System.Drawing.Point(858, 22)
        Me.lbefin.Name = "lbefin"
        Me.lbefin.Size = New System.Drawing.Size(122, 16)
        '
        'ReportesAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.db1)
        Me.Controls.Add(Me.pnltotales)
        Me.Controls.Add(Me.pnlfiltros)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lbltitulo)
        Me.Name = "ReportesAll"
        Me.Text = "Reportes Generales"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlfiltros.ResumeLayout(False)
        Me.pnlfiltros.PerformLayout()
        CType(Me.db1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnltotales.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbltitulo As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tlver As ToolStripButton
    Friend WithEvents tlexport As ToolStripButton
    Friend WithEvents tlsalir As ToolStripButton
    Friend WithEvents pnlfiltros As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbreporte As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbperiodo As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents date1 As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents date2 As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents cmbcriterio As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtdetalle As TextBox
    Friend WithEvents db1 As DataGridView
    Friend WithEvents pnltotales As Panel
    Friend WithEvents lb1 As Label
    Friend WithEvents lb2 As Label
    Friend WithEvents lb3 As Label
    Friend WithEvents lb4 As Label
    Friend WithEvents lb5 As Label
    Friend WithEvents lb6 As Label
    Friend WithEvents lb7 As Label
    Friend WithEvents lbfin As Label
    Friend WithEvents lbe1 As Label
    Friend WithEvents lbe2 As Label
    Friend WithEvents lbe3 As Label
    Friend WithEvents lbe4 As Label
    Friend WithEvents lbe5 As Label
    Friend WithEvents lbe6 As Label
    Friend WithEvents lbe7 As Label
    Friend WithEvents lbefin As Label
End Class
