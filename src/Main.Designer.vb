<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnucaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConjuntosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropietariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InquilinosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InmueblesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecibosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlquilerDeEspaciosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspaciosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContratosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PeriodoDeRetenciónDeISLRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuline33 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnusalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuavanced = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProveedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GastosYServiciosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.InventarioDeInsumosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventarioDeMueblesYEquiposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.EmpleadosNominaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuparametros = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuariosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuline4 = New System.Windows.Forms.ToolStripSeparator()
        Me.UtilidadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnumisce = New System.Windows.Forms.ToolStripMenuItem()
        Me.BancosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnucalculadora = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnusendcorreo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagosYMovimientosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuayuda = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBuscarHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoNuevoDelProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuactivarSofware = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.lblfecaja = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.tmrtime = New System.Windows.Forms.Timer(Me.components)
        Me.DefinirTasaDeCambioDeMonedasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.tlhelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.mnusavedcopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnudatabasea = New System.Windows.Forms.ToolStripMenuItem()
        Me.CambiarDeConjuntoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnucaja, Me.mnuavanced, Me.mnumisce, Me.ReportesToolStripMenuItem, Me.mnuayuda})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(784, 24)
        Me.MainMenu1.TabIndex = 37
        '
        'mnucaja
        '
        Me.mnucaja.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConjuntosToolStripMenuItem, Me.PropietariosToolStripMenuItem, Me.InquilinosToolStripMenuItem, Me.InmueblesToolStripMenuItem, Me.RecibosToolStripMenuItem, Me.ToolStripSeparator5, Me.AlquilerDeEspaciosToolStripMenuItem, Me.ToolStripSeparator4, Me.PeriodoDeRetenciónDeISLRToolStripMenuItem, Me.mnuline33, Me.mnusalir})
        Me.mnucaja.Name = "mnucaja"
        Me.mnucaja.Size = New System.Drawing.Size(60, 20)
        Me.mnucaja.Text = "Archivo"
        '
        'ConjuntosToolStripMenuItem
        '
        Me.ConjuntosToolStripMenuItem.Name = "ConjuntosToolStripMenuItem"
        Me.ConjuntosToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ConjuntosToolStripMenuItem.Text = "Conjuntos"
        '
        'PropietariosToolStripMenuItem
        '
        Me.PropietariosToolStripMenuItem.Name = "PropietariosToolStripMenuItem"
        Me.PropietariosToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.PropietariosToolStripMenuItem.Text = "Propietarios"
        '
        'InquilinosToolStripMenuItem
        '
        Me.InquilinosToolStripMenuItem.Name = "InquilinosToolStripMenuItem"
        Me.InquilinosToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.InquilinosToolStripMenuItem.Text = "Inquilinos"
        '
        'InmueblesToolStripMenuItem
        '
        Me.InmueblesToolStripMenuItem.Name = "InmueblesToolStripMenuItem"
        Me.InmueblesToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.InmueblesToolStripMenuItem.Text = "Inmuebles"
        '
        'RecibosToolStripMenuItem
        '
        Me.RecibosToolStripMenuItem.Name = "RecibosToolStripMenuItem"
        Me.RecibosToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.RecibosToolStripMenuItem.Text = "Recibos"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(190, 6)
        '
        'AlquilerDeEspaciosToolStripMenuItem
        '
        Me.AlquilerDeEspaciosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EspaciosToolStripMenuItem, Me.ContratosToolStripMenuItem})
        Me.AlquilerDeEspaciosToolStripMenuItem.Name = "AlquilerDeEspaciosToolStripMenuItem"
        Me.AlquilerDeEspaciosToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.AlquilerDeEspaciosToolStripMenuItem.Text = "Alquiler de Espacios"
        '
        'EspaciosToolStripMenuItem
        '
        Me.EspaciosToolStripMenuItem.Name = "EspaciosToolStripMenuItem"
        Me.EspaciosToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.EspaciosToolStripMenuItem.Text = "Espacios"
        '
        'ContratosToolStripMenuItem
        '
        Me.ContratosToolStripMenuItem.Name = "ContratosToolStripMenuItem"
        Me.ContratosToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ContratosToolStripMenuItem.Text = "Contratos"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(190, 6)
        '
        'PeriodoDeRetenciónDeISLRToolStripMenuItem
        '
        Me.PeriodoDeRetenciónDeISLRToolStripMenuItem.Name = "PeriodoDeRetenciónDeISLRToolStripMenuItem"
        Me.PeriodoDeRetenciónDeISLRToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.PeriodoDeRetenciónDeISLRToolStripMenuItem.Text = "Pantalla de Bienvenida"
        '
        'mnuline33
        '
        Me.mnuline33.Name = "mnuline33"
        Me.mnuline33.Size = New System.Drawing.Size(190, 6)
        '
        'mnusalir
        '
        Me.mnusalir.Name = "mnusalir"
        Me.mnusalir.Size = New System.Drawing.Size(193, 22)
        Me.mnusalir.Text = "&Salir"
        '
        'mnuavanced
        '
        Me.mnuavanced.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProveedoresToolStripMenuItem, Me.GastosYServiciosToolStripMenuItem, Me.ToolStripSeparator6, Me.InventarioDeInsumosToolStripMenuItem, Me.InventarioDeMueblesYEquiposToolStripMenuItem, Me.ToolStripSeparator7, Me.EmpleadosNominaToolStripMenuItem, Me.mnuparametros, Me.UsuariosToolStripMenuItem1, Me.mnuline4, Me.CambiarDeConjuntoToolStripMenuItem, Me.UtilidadesToolStripMenuItem})
        Me.mnuavanced.Name = "mnuavanced"
        Me.mnuavanced.Size = New System.Drawing.Size(76, 20)
        Me.mnuavanced.Text = "&Avanzados"
        '
        'ProveedoresToolStripMenuItem
        '
        Me.ProveedoresToolStripMenuItem.Name = "ProveedoresToolStripMenuItem"
        Me.ProveedoresToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.ProveedoresToolStripMenuItem.Text = "Proveedores"
        '
        'GastosYServiciosToolStripMenuItem
        '
        Me.GastosYServiciosToolStripMenuItem.Name = "GastosYServiciosToolStripMenuItem"
        Me.GastosYServiciosToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.GastosYServiciosToolStripMenuItem.Text = "Gastos y Servicios"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(242, 6)
        '
        'InventarioDeInsumosToolStripMenuItem
        '
        Me.InventarioDeInsumosToolStripMenuItem.Enabled = False
        Me.InventarioDeInsumosToolStripMenuItem.Name = "InventarioDeInsumosToolStripMenuItem"
        Me.InventarioDeInsumosToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.InventarioDeInsumosToolStripMenuItem.Text = "Inventario de Insumos"
        '
        'InventarioDeMueblesYEquiposToolStripMenuItem
        '
        Me.InventarioDeMueblesYEquiposToolStripMenuItem.Name = "InventarioDeMueblesYEquiposToolStripMenuItem"
        Me.InventarioDeMueblesYEquiposToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.InventarioDeMueblesYEquiposToolStripMenuItem.Text = "Inventario de Muebles y Equipos"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(242, 6)
        '
        'EmpleadosNominaToolStripMenuItem
        '
        Me.EmpleadosNominaToolStripMenuItem.Name = "EmpleadosNominaToolStripMenuItem"
        Me.EmpleadosNominaToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.EmpleadosNominaToolStripMenuItem.Text = "Empleados (Nomina)"
        '
        'mnuparametros
        '
        Me.mnuparametros.Name = "mnuparametros"
        Me.mnuparametros.Size = New System.Drawing.Size(245, 22)
        Me.mnuparametros.Text = "&Configuración"
        '
        'UsuariosToolStripMenuItem1
        '
        Me.UsuariosToolStripMenuItem1.Name = "UsuariosToolStripMenuItem1"
        Me.UsuariosToolStripMenuItem1.Size = New System.Drawing.Size(245, 22)
        Me.UsuariosToolStripMenuItem1.Text = "Usuarios"
        '
        'mnuline4
        '
        Me.mnuline4.Name = "mnuline4"
        Me.mnuline4.Size = New System.Drawing.Size(242, 6)
        '
        'UtilidadesToolStripMenuItem
        '
        Me.UtilidadesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnusavedcopy, Me.ToolStripMenuItem1, Me.mnudatabasea, Me.DefinirTasaDeCambioDeMonedasToolStripMenuItem})
        Me.UtilidadesToolStripMenuItem.Name = "UtilidadesToolStripMenuItem"
        Me.UtilidadesToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.UtilidadesToolStripMenuItem.Text = "Utilidades"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(277, 22)
        Me.ToolStripMenuItem1.Text = "Datos del Servidor"
        '
        'mnumisce
        '
        Me.mnumisce.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BancosToolStripMenuItem, Me.mnucalculadora, Me.mnusendcorreo})
        Me.mnumisce.Name = "mnumisce"
        Me.mnumisce.Size = New System.Drawing.Size(84, 20)
        Me.mnumisce.Text = "&Misceláneos"
        '
        'BancosToolStripMenuItem
        '
        Me.BancosToolStripMenuItem.Name = "BancosToolStripMenuItem"
        Me.BancosToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.BancosToolStripMenuItem.Text = "Bancos, Cuentas y Conciliaciones"
        '
        'mnucalculadora
        '
        Me.mnucalculadora.Name = "mnucalculadora"
        Me.mnucalculadora.Size = New System.Drawing.Size(250, 22)
        Me.mnucalculadora.Text = "&Calculadora"
        '
        'mnusendcorreo
        '
        Me.mnusendcorreo.Name = "mnusendcorreo"
        Me.mnusendcorreo.Size = New System.Drawing.Size(250, 22)
        Me.mnusendcorreo.Text = "E&nviar Correo Electronico"
        '
        'ReportesToolStripMenuItem
        '
        Me.ReportesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PagosYMovimientosToolStripMenuItem})
        Me.ReportesToolStripMenuItem.Name = "ReportesToolStripMenuItem"
        Me.ReportesToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ReportesToolStripMenuItem.Text = "Reportes"
        '
        'PagosYMovimientosToolStripMenuItem
        '
        Me.PagosYMovimientosToolStripMenuItem.Name = "PagosYMovimientosToolStripMenuItem"
        Me.PagosYMovimientosToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PagosYMovimientosToolStripMenuItem.Text = "Reportes Generales"
        '
        'mnuayuda
        '
        Me.mnuayuda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBuscarHelp, Me.LoNuevoDelProductoToolStripMenuItem, Me.mnuactivarSofware})
        Me.mnuayuda.Name = "mnuayuda"
        Me.mnuayuda.Size = New System.Drawing.Size(53, 20)
        Me.mnuayuda.Text = "Ay&uda"
        '
        'mnuBuscarHelp
        '
        Me.mnuBuscarHelp.Name = "mnuBuscarHelp"
        Me.mnuBuscarHelp.Size = New System.Drawing.Size(194, 22)
        Me.mnuBuscarHelp.Text = "&Ayuda"
        '
        'LoNuevoDelProductoToolStripMenuItem
        '
        Me.LoNuevoDelProductoToolStripMenuItem.Name = "LoNuevoDelProductoToolStripMenuItem"
        Me.LoNuevoDelProductoToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.LoNuevoDelProductoToolStripMenuItem.Text = "Lo nuevo del Producto"
        '
        'mnuactivarSofware
        '
        Me.mnuactivarSofware.Name = "mnuactivarSofware"
        Me.mnuactivarSofware.Size = New System.Drawing.Size(194, 22)
        Me.mnuactivarSofware.Text = "Activar Programa"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton2, Me.ToolStripButton4, Me.ToolStripSeparator2, Me.ToolStripButton7, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.lblfecaja, Me.ToolStripSeparator3, Me.tlhelp, Me.ToolStripButton5, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 39)
        Me.ToolStrip1.TabIndex = 38
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(76, 36)
        Me.ToolStripLabel1.Text = "Fecha de Hoy"
        '
        'lblfecaja
        '
        Me.lblfecaja.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfecaja.ForeColor = System.Drawing.Color.Blue
        Me.lblfecaja.Name = "lblfecaja"
        Me.lblfecaja.Size = New System.Drawing.Size(47, 36)
        Me.lblfecaja.Text = "01-2018"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 36)
        Me.ToolStripButton1.Text = "ToolStripButton3"
        Me.ToolStripButton1.ToolTipText = "Sujetos retenidos"
        '
        'tmrtime
        '
        Me.tmrtime.Interval = 12000
        '
        'DefinirTasaDeCambioDeMonedasToolStripMenuItem
        '
        Me.DefinirTasaDeCambioDeMonedasToolStripMenuItem.Name = "DefinirTasaDeCambioDeMonedasToolStripMenuItem"
        Me.DefinirTasaDeCambioDeMonedasToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.DefinirTasaDeCambioDeMonedasToolStripMenuItem.Text = "Definir Tasa de Cambio de Monedas"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.cjto
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(81, 36)
        Me.ToolStripButton3.Text = "Conjuntos"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.status_online
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(88, 36)
        Me.ToolStripButton2.Text = "Propietarios"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = My.Resources.Resources.edificios
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(82, 36)
        Me.ToolStripButton4.Text = "Inmuebles"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = My.Resources.Resources.page_white_text
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(71, 36)
        Me.ToolStripButton7.Text = "Recibos"
        '
        'tlhelp
        '
        Me.tlhelp.Image = My.Resources.Resources.helpnormalsize
        Me.tlhelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlhelp.Name = "tlhelp"
        Me.tlhelp.Size = New System.Drawing.Size(36, 36)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = My.Resources.Resources.door_out
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton5.ToolTipText = "Salir"
        '
        'mnusavedcopy
        '
        Me.mnusavedcopy.Image = My.Resources.Resources.Settings
        Me.mnusavedcopy.Name = "mnusavedcopy"
        Me.mnusavedcopy.Size = New System.Drawing.Size(277, 22)
        Me.mnusavedcopy.Text = "Copia de seguridad"
        '
        'mnudatabasea
        '
        Me.mnudatabasea.Image = My.Resources.Resources.Database
        Me.mnudatabasea.Name = "mnudatabasea"
        Me.mnudatabasea.Size = New System.Drawing.Size(277, 22)
        Me.mnudatabasea.Text = "Funciones avanzadas de base de Datos"
        '
        'CambiarDeConjuntoToolStripMenuItem
        '
        Me.CambiarDeConjuntoToolStripMenuItem.Name = "CambiarDeConjuntoToolStripMenuItem"
        Me.CambiarDeConjuntoToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.CambiarDeConjuntoToolStripMenuItem.Text = "Cambiar de Conjunto"
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Condominios"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnucaja As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuline33 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnusalir As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuavanced As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuparametros As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuline4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnumisce As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnusendcorreo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuayuda As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBuscarHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuactivarSofware As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblfecaja As System.Windows.Forms.ToolStripLabel
    Friend WithEvents UtilidadesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnudatabasea As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnusavedcopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PeriodoDeRetenciónDeISLRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlhelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tmrtime As System.Windows.Forms.Timer
    Friend WithEvents LoNuevoDelProductoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsuariosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BancosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnucalculadora As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PagosYMovimientosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConjuntosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InmueblesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropietariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecibosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlquilerDeEspaciosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspaciosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContratosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProveedoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GastosYServiciosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InquilinosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventarioDeInsumosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventarioDeMueblesYEquiposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EmpleadosNominaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefinirTasaDeCambioDeMonedasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CambiarDeConjuntoToolStripMenuItem As ToolStripMenuItem
End Class
