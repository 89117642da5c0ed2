<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class invent
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invent))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuevoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuscarPorListadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerImagenDeProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuardarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminarProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdiciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificarYAgregarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgregarSerialesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertarImagenDeProductoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesaspciarImagenDeProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificarCódigoDeProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EntradaDeProToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescomprometerExistenciasDeEsteCodiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DuplicarImagenDeProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditarInformaciónDeLotesDeInventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.editarcoloresMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvanzadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfectanATodoElInventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccionesSimultaneasSobreVariosProductosClasificadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjustarDetallesGeneralesDesdeListadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObtenerListadoDeLotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecopilarListadoDeProductosConTallasYColoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrepararInformeDeAuditoríaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformeDeCostoDeInventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.lblcostohistoric = New System.Windows.Forms.Label()
        Me.lblpcosto1 = New System.Windows.Forms.Label()
        Me.lblcfor = New System.Windows.Forms.Label()
        Me.lblenfact = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lblcrearaqui = New System.Windows.Forms.Label()
        Me.txtcostfact = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtexistencia = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbuni = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtdescribe = New System.Windows.Forms.TextBox()
        Me.cmdgarantia = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtprovee = New System.Windows.Forms.TextBox()
        Me.txtcomprometido = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtextras = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtidprovee = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.cmdnuevoaparta = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Ultimos10MovimientosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MesActualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MesAnteriorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AñoActualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AñoAnteriorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlprt1 = New System.Windows.Forms.ToolStripButton()
        Me.tlexport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblquebusca = New System.Windows.Forms.ToolStripLabel()
        Me.dbhistoric = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtcode = New System.Windows.Forms.TextBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.tpl1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.button2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnrevisar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdcancel = New System.Windows.Forms.ToolStripButton()
        Me.cmdsalvar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtdeparta = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lblcostoponderado = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.lblpromingproduce = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblpromcostcomp = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.lblcostcomp = New System.Windows.Forms.Label()
        Me.lblcantcomp = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lblcostoingproduce = New System.Windows.Forms.Label()
        Me.lblcantingproduce = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lblpromproduce = New System.Windows.Forms.Label()
        Me.lblcostoproduce = New System.Windows.Forms.Label()
        Me.lblcantproduce = New System.Windows.Forms.Label()
        Me.lblcostorealvendido = New System.Windows.Forms.Label()
        Me.lblcostosalidas = New System.Windows.Forms.Label()
        Me.lblproajusta = New System.Windows.Forms.Label()
        Me.lblcostoajustado = New System.Windows.Forms.Label()
        Me.lblajustado = New System.Windows.Forms.Label()
        Me.lblprosalida = New System.Windows.Forms.Label()
        Me.lblsalidas = New System.Windows.Forms.Label()
        Me.lblpromentradas = New System.Windows.Forms.Label()
        Me.lblcostoentradas = New System.Windows.Forms.Label()
        Me.lblentradas = New System.Windows.Forms.Label()
        Me.lblprominvinicia = New System.Windows.Forms.Label()
        Me.lblcostoinicial = New System.Windows.Forms.Label()
        Me.lblinventinicial = New System.Windows.Forms.Label()
        Me.lblcostocopy = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        CType(Me.dbhistoric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.EdiciónToolStripMenuItem, Me.AvanzadosToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(731, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoToolStripMenuItem, Me.BuscarPorListadoToolStripMenuItem, Me.VerImagenDeProductoToolStripMenuItem, Me.CancelarToolStripMenuItem, Me.GuardarToolStripMenuItem, Me.EliminarProductoToolStripMenuItem, Me.ToolStripSeparator4, Me.SalirToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(60, 20)
        Me.ToolStripMenuItem1.Text = "Archivo"
        '
        'NuevoToolStripMenuItem
        '
        Me.NuevoToolStripMenuItem.Image = My.Resources.Resources.application
        Me.NuevoToolStripMenuItem.Name = "NuevoToolStripMenuItem"
        Me.NuevoToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.NuevoToolStripMenuItem.Text = "&Nuevo"
        '
        'BuscarPorListadoToolStripMenuItem
        '
        Me.BuscarPorListadoToolStripMenuItem.Name = "BuscarPorListadoToolStripMenuItem"
        Me.BuscarPorListadoToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.BuscarPorListadoToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.BuscarPorListadoToolStripMenuItem.Text = "Buscar por listado"
        '
        'VerImagenDeProductoToolStripMenuItem
        '
        Me.VerImagenDeProductoToolStripMenuItem.Name = "VerImagenDeProductoToolStripMenuItem"
        Me.VerImagenDeProductoToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.VerImagenDeProductoToolStripMenuItem.Text = "&Ver imagen de Producto"
        '
        'CancelarToolStripMenuItem
        '
        Me.CancelarToolStripMenuItem.Enabled = False
        Me.CancelarToolStripMenuItem.Name = "CancelarToolStripMenuItem"
        Me.CancelarToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.CancelarToolStripMenuItem.Text = "&Cancelar"
        '
        'GuardarToolStripMenuItem
        '
        Me.GuardarToolStripMenuItem.Enabled = False
        Me.GuardarToolStripMenuItem.Image = My.Resources.Resources.disk
        Me.GuardarToolStripMenuItem.Name = "GuardarToolStripMenuItem"
        Me.GuardarToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.GuardarToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.GuardarToolStripMenuItem.Text = "&Guardar"
        '
        'EliminarProductoToolStripMenuItem
        '
        Me.EliminarProductoToolStripMenuItem.Name = "EliminarProductoToolStripMenuItem"
        Me.EliminarProductoToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.EliminarProductoToolStripMenuItem.Text = "Eliminar &Producto"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(199, 6)
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'EdiciónToolStripMenuItem
        '
        Me.EdiciónToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModificarYAgregarToolStripMenuItem, Me.OtrosToolStripMenuItem, Me.ModificarCódigoDeProductoToolStripMenuItem, Me.EntradaDeProToolStripMenuItem, Me.DescomprometerExistenciasDeEsteCodiToolStripMenuItem, Me.DuplicarImagenDeProductoToolStripMenuItem, Me.DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem, Me.ToolStripMenuItem2, Me.EditarInformaciónDeLotesDeInventarioToolStripMenuItem, Me.editarcoloresMenu})
        Me.EdiciónToolStripMenuItem.Name = "EdiciónToolStripMenuItem"
        Me.EdiciónToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.EdiciónToolStripMenuItem.Text = "&Edición"
        '
        'ModificarYAgregarToolStripMenuItem
        '
        Me.ModificarYAgregarToolStripMenuItem.Image = My.Resources.Resources.style_edit
        Me.ModificarYAgregarToolStripMenuItem.Name = "ModificarYAgregarToolStripMenuItem"
        Me.ModificarYAgregarToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ModificarYAgregarToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.ModificarYAgregarToolStripMenuItem.Text = "&Modificar Datos del producto"
        '
        'OtrosToolStripMenuItem
        '
        Me.OtrosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AgregarSerialesToolStripMenuItem, Me.InsertarImagenDeProductoToolStripMenuItem1, Me.DesaspciarImagenDeProductoToolStripMenuItem})
        Me.OtrosToolStripMenuItem.Name = "OtrosToolStripMenuItem"
        Me.OtrosToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.OtrosToolStripMenuItem.Text = "Otros"
        '
        'AgregarSerialesToolStripMenuItem
        '
        Me.AgregarSerialesToolStripMenuItem.Name = "AgregarSerialesToolStripMenuItem"
        Me.AgregarSerialesToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.AgregarSerialesToolStripMenuItem.Text = "Agregar / Editar Seriales"
        '
        'InsertarImagenDeProductoToolStripMenuItem1
        '
        Me.InsertarImagenDeProductoToolStripMenuItem1.Name = "InsertarImagenDeProductoToolStripMenuItem1"
        Me.InsertarImagenDeProductoToolStripMenuItem1.Size = New System.Drawing.Size(283, 22)
        Me.InsertarImagenDeProductoToolStripMenuItem1.Text = "Agregar / Cambiar Imagen de producto"
        '
        'DesaspciarImagenDeProductoToolStripMenuItem
        '
        Me.DesaspciarImagenDeProductoToolStripMenuItem.Name = "DesaspciarImagenDeProductoToolStripMenuItem"
        Me.DesaspciarImagenDeProductoToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.DesaspciarImagenDeProductoToolStripMenuItem.Text = "Eliminar Imagen Asociada al producto"
        '
        'ModificarCódigoDeProductoToolStripMenuItem
        '
        Me.ModificarCódigoDeProductoToolStripMenuItem.Name = "ModificarCódigoDeProductoToolStripMenuItem"
        Me.ModificarCódigoDeProductoToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.ModificarCódigoDeProductoToolStripMenuItem.Text = "&Cambiar Código de producto"
        '
        'EntradaDeProToolStripMenuItem
        '
        Me.EntradaDeProToolStripMenuItem.Name = "EntradaDeProToolStripMenuItem"
        Me.EntradaDeProToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.EntradaDeProToolStripMenuItem.Text = "Entrada de Productos"
        '
        'DescomprometerExistenciasDeEsteCodiToolStripMenuItem
        '
        Me.DescomprometerExistenciasDeEsteCodiToolStripMenuItem.Name = "DescomprometerExistenciasDeEsteCodiToolStripMenuItem"
        Me.DescomprometerExistenciasDeEsteCodiToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.DescomprometerExistenciasDeEsteCodiToolStripMenuItem.Text = "&Descomprometer Existencias"
        '
        'DuplicarImagenDeProductoToolStripMenuItem
        '
        Me.DuplicarImagenDeProductoToolStripMenuItem.Name = "DuplicarImagenDeProductoToolStripMenuItem"
        Me.DuplicarImagenDeProductoToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.DuplicarImagenDeProductoToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.DuplicarImagenDeProductoToolStripMenuItem.Text = "Duplicar Datos de Producto Anterior"
        '
        'DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem
        '
        Me.DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem.Enabled = False
        Me.DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem.Name = "DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem"
        Me.DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem.Text = "Desbloquear campo de Porcentaje de Ganancia"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(342, 22)
        Me.ToolStripMenuItem2.Text = "Editar Composición de Producto Compuesto"
        '
        'EditarInformaciónDeLotesDeInventarioToolStripMenuItem
        '
        Me.EditarInformaciónDeLotesDeInventarioToolStripMenuItem.Name = "EditarInformaciónDeLotesDeInventarioToolStripMenuItem"
        Me.EditarInformaciónDeLotesDeInventarioToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.EditarInformaciónDeLotesDeInventarioToolStripMenuItem.Text = "Editar Información de Lotes de Inventario"
        '
        'editarcoloresMenu
        '
        Me.editarcoloresMenu.Image = My.Resources.Resources.status_online
        Me.editarcoloresMenu.Name = "editarcoloresMenu"
        Me.editarcoloresMenu.Size = New System.Drawing.Size(342, 22)
        Me.editarcoloresMenu.Text = "Editar Información de Tallas y/o Colores"
        '
        'AvanzadosToolStripMenuItem
        '
        Me.AvanzadosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AfectanATodoElInventarioToolStripMenuItem, Me.InformeDeCostoDeInventarioToolStripMenuItem})
        Me.AvanzadosToolStripMenuItem.Name = "AvanzadosToolStripMenuItem"
        Me.AvanzadosToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.AvanzadosToolStripMenuItem.Text = "Otras Opciones"
        '
        'AfectanATodoElInventarioToolStripMenuItem
        '
        Me.AfectanATodoElInventarioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccionesSimultaneasSobreVariosProductosClasificadosToolStripMenuItem, Me.ImprimirToolStripMenuItem, Me.AjustarDetallesGeneralesDesdeListadosToolStripMenuItem, Me.ObtenerListadoDeLotesToolStripMenuItem, Me.RecopilarListadoDeProductosConTallasYColoresToolStripMenuItem, Me.PrepararInformeDeAuditoríaToolStripMenuItem})
        Me.AfectanATodoElInventarioToolStripMenuItem.Name = "AfectanATodoElInventarioToolStripMenuItem"
        Me.AfectanATodoElInventarioToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.AfectanATodoElInventarioToolStripMenuItem.Text = "Afectan a todo el Inventario"
        '
        'AccionesSimultaneasSobreVariosProductosClasificadosToolStripMenuItem
        '
        Me.AccionesSimultaneasSobreVariosProductosClasificadosToolStripMenuItem.Name = "AccionesSimultaneasSobreVariosProductosClasificadosToolStripMenuItem"
        Me.AccionesSimultaneasSobreVariosProductosClasificadosToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.AccionesSimultaneasSobreVariosProductosClasificadosToolStripMenuItem.Text = "Edición avanzada de productos"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir o Exportar Inventario"
        '
        'AjustarDetallesGeneralesDesdeListadosToolStripMenuItem
        '
        Me.AjustarDetallesGeneralesDesdeListadosToolStripMenuItem.Name = "AjustarDetallesGeneralesDesdeListadosToolStripMenuItem"
        Me.AjustarDetallesGeneralesDesdeListadosToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.AjustarDetallesGeneralesDesdeListadosToolStripMenuItem.Text = "Redefinir detalles y caracteristicas desde un archivo"
        '
        'ObtenerListadoDeLotesToolStripMenuItem
        '
        Me.ObtenerListadoDeLotesToolStripMenuItem.Name = "ObtenerListadoDeLotesToolStripMenuItem"
        Me.ObtenerListadoDeLotesToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.ObtenerListadoDeLotesToolStripMenuItem.Text = "Recopilar Listado de Lotes"
        '
        'RecopilarListadoDeProductosConTallasYColoresToolStripMenuItem
        '
        Me.RecopilarListadoDeProductosConTallasYColoresToolStripMenuItem.Name = "RecopilarListadoDeProductosConTallasYColoresToolStripMenuItem"
        Me.RecopilarListadoDeProductosConTallasYColoresToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.RecopilarListadoDeProductosConTallasYColoresToolStripMenuItem.Text = "Recopilar Listado de Productos con tallas y colores"
        '
        'PrepararInformeDeAuditoríaToolStripMenuItem
        '
        Me.PrepararInformeDeAuditoríaToolStripMenuItem.Name = "PrepararInformeDeAuditoríaToolStripMenuItem"
        Me.PrepararInformeDeAuditoríaToolStripMenuItem.Size = New System.Drawing.Size(343, 22)
        Me.PrepararInformeDeAuditoríaToolStripMenuItem.Text = "Preparar informe de Auditoría de Existencias"
        '
        'InformeDeCostoDeInventarioToolStripMenuItem
        '
        Me.InformeDeCostoDeInventarioToolStripMenuItem.Name = "InformeDeCostoDeInventarioToolStripMenuItem"
        Me.InformeDeCostoDeInventarioToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.InformeDeCostoDeInventarioToolStripMenuItem.Text = "&Informe de costo de Inventario"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 78)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(731, 461)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label123)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.lblcostoponderado)
        Me.TabPage1.Controls.Add(Me.Label85)
        Me.TabPage1.Controls.Add(Me.lblpromingproduce)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.Label84)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.lblpromcostcomp)
        Me.TabPage1.Controls.Add(Me.Label82)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.Label81)
        Me.TabPage1.Controls.Add(Me.Label80)
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.TabPage1.Controls.Add(Me.Label78)
        Me.TabPage1.Controls.Add(Me.Label77)
        Me.TabPage1.Controls.Add(Me.Label74)
        Me.TabPage1.Controls.Add(Me.lblcostcomp)
        Me.TabPage1.Controls.Add(Me.lblcantcomp)
        Me.TabPage1.Controls.Add(Me.Label70)
        Me.TabPage1.Controls.Add(Me.lblcostoingproduce)
        Me.TabPage1.Controls.Add(Me.lblcantingproduce)
        Me.TabPage1.Controls.Add(Me.Label69)
        Me.TabPage1.Controls.Add(Me.lblpromproduce)
        Me.TabPage1.Controls.Add(Me.lblcostoproduce)
        Me.TabPage1.Controls.Add(Me.lblcantproduce)
        Me.TabPage1.Controls.Add(Me.lblcostorealvendido)
        Me.TabPage1.Controls.Add(Me.lblcostosalidas)
        Me.TabPage1.Controls.Add(Me.lblproajusta)
        Me.TabPage1.Controls.Add(Me.lblcostoajustado)
        Me.TabPage1.Controls.Add(Me.lblajustado)
        Me.TabPage1.Controls.Add(Me.lblprosalida)
        Me.TabPage1.Controls.Add(Me.lblsalidas)
        Me.TabPage1.Controls.Add(Me.lblpromentradas)
        Me.TabPage1.Controls.Add(Me.lblcostoentradas)
        Me.TabPage1.Controls.Add(Me.lblentradas)
        Me.TabPage1.Controls.Add(Me.lblprominvinicia)
        Me.TabPage1.Controls.Add(Me.lblcostoinicial)
        Me.TabPage1.Controls.Add(Me.lblinventinicial)
        Me.TabPage1.Controls.Add(Me.lblcostocopy)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.PictureBox3)
        Me.TabPage1.Controls.Add(Me.Label150)
        Me.TabPage1.Controls.Add(Me.lblcostohistoric)
        Me.TabPage1.Controls.Add(Me.lblpcosto1)
        Me.TabPage1.Controls.Add(Me.lblcfor)
        Me.TabPage1.Controls.Add(Me.lblenfact)
        Me.TabPage1.Controls.Add(Me.Label90)
        Me.TabPage1.Controls.Add(Me.lblcrearaqui)
        Me.TabPage1.Controls.Add(Me.txtcostfact)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtexistencia)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.cmbuni)
        Me.TabPage1.Controls.Add(Me.txtdeparta)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txtdescribe)
        Me.TabPage1.Controls.Add(Me.cmdgarantia)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtprovee)
        Me.TabPage1.Controls.Add(Me.txtcomprometido)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtextras)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtidprovee)
        Me.TabPage1.Controls.Add(Me.Label96)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(761, 431)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Producto"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.helpnormalsize
        Me.PictureBox3.Location = New System.Drawing.Point(456, 185)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(26, 26)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 482
        Me.PictureBox3.TabStop = False
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Gainsboro
        Me.Label150.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label150.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.Maroon
        Me.Label150.Location = New System.Drawing.Point(276, 172)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(170, 13)
        Me.Label150.TabIndex = 476
        Me.Label150.Text = "Ultimo Costo full en Moneda Principal"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcostohistoric
        '
        Me.lblcostohistoric.BackColor = System.Drawing.Color.Gainsboro
        Me.lblcostohistoric.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.lblcostohistoric.ForeColor = System.Drawing.Color.Maroon
        Me.lblcostohistoric.Location = New System.Drawing.Point(276, 185)
        Me.lblcostohistoric.Name = "lblcostohistoric"
        Me.lblcostohistoric.Size = New System.Drawing.Size(170, 13)
        Me.lblcostohistoric.TabIndex = 475
        Me.lblcostohistoric.Text = "0"
        Me.lblcostohistoric.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblpcosto1
        '
        Me.lblpcosto1.BackColor = System.Drawing.Color.DarkGray
        Me.lblpcosto1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpcosto1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpcosto1.ForeColor = System.Drawing.Color.White
        Me.lblpcosto1.Location = New System.Drawing.Point(297, 137)
        Me.lblpcosto1.Name = "lblpcosto1"
        Me.lblpcosto1.Size = New System.Drawing.Size(99, 25)
        Me.lblpcosto1.TabIndex = 384
        Me.lblpcosto1.Text = "0"
        Me.lblpcosto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcfor
        '
        Me.lblcfor.BackColor = System.Drawing.Color.DarkGray
        Me.lblcfor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcfor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcfor.ForeColor = System.Drawing.Color.White
        Me.lblcfor.Location = New System.Drawing.Point(396, 137)
        Me.lblcfor.Name = "lblcfor"
        Me.lblcfor.Size = New System.Drawing.Size(50, 25)
        Me.lblcfor.TabIndex = 385
        Me.lblcfor.Text = "Bs.$$$"
        Me.lblcfor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblenfact
        '
        Me.lblenfact.BackColor = System.Drawing.Color.Gray
        Me.lblenfact.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblenfact.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblenfact.ForeColor = System.Drawing.Color.White
        Me.lblenfact.Location = New System.Drawing.Point(238, 134)
        Me.lblenfact.Name = "lblenfact"
        Me.lblenfact.Size = New System.Drawing.Size(50, 25)
        Me.lblenfact.TabIndex = 374
        Me.lblenfact.Text = "Bs.$$$"
        Me.lblenfact.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.DimGray
        Me.Label90.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Gold
        Me.Label90.Location = New System.Drawing.Point(7, 141)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(128, 18)
        Me.Label90.TabIndex = 373
        Me.Label90.Text = "Costo Factura"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcrearaqui
        '
        Me.lblcrearaqui.AutoSize = True
        Me.lblcrearaqui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcrearaqui.ForeColor = System.Drawing.Color.Navy
        Me.lblcrearaqui.Location = New System.Drawing.Point(0, 3)
        Me.lblcrearaqui.Name = "lblcrearaqui"
        Me.lblcrearaqui.Size = New System.Drawing.Size(14, 13)
        Me.lblcrearaqui.TabIndex = 88
        Me.lblcrearaqui.Text = "0"
        Me.lblcrearaqui.Visible = False
        '
        'txtcostfact
        '
        Me.txtcostfact.Location = New System.Drawing.Point(137, 134)
        Me.txtcostfact.MaxLength = 15
        Me.txtcostfact.Name = "txtcostfact"
        Me.txtcostfact.ReadOnly = True
        Me.txtcostfact.Size = New System.Drawing.Size(98, 25)
        Me.txtcostfact.TabIndex = 98
        Me.txtcostfact.Tag = "."
        Me.txtcostfact.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DimGray
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gold
        Me.Label4.Location = New System.Drawing.Point(6, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 25)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Descripción"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtexistencia
        '
        Me.txtexistencia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtexistencia.Location = New System.Drawing.Point(130, 228)
        Me.txtexistencia.MaxLength = 10
        Me.txtexistencia.Name = "txtexistencia"
        Me.txtexistencia.ReadOnly = True
        Me.txtexistencia.Size = New System.Drawing.Size(98, 25)
        Me.txtexistencia.TabIndex = 17
        Me.txtexistencia.Tag = "."
        Me.txtexistencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.DimGray
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Gold
        Me.Label27.Location = New System.Drawing.Point(6, 81)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(129, 25)
        Me.Label27.TabIndex = 82
        Me.Label27.Text = "Unidad Medida"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.DimGray
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gold
        Me.Label17.Location = New System.Drawing.Point(16, 228)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(111, 25)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "Existencia Local"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbuni
        '
        Me.cmbuni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbuni.Enabled = False
        Me.cmbuni.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbuni.FormattingEnabled = True
        Me.cmbuni.Location = New System.Drawing.Point(137, 81)
        Me.cmbuni.MaxLength = 5
        Me.cmbuni.Name = "cmbuni"
        Me.cmbuni.Size = New System.Drawing.Size(114, 25)
        Me.cmbuni.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Gainsboro
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(244, 228)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(113, 25)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Comprometido"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdescribe
        '
        Me.txtdescribe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdescribe.Location = New System.Drawing.Point(137, 3)
        Me.txtdescribe.MaxLength = 199
        Me.txtdescribe.Name = "txtdescribe"
        Me.txtdescribe.ReadOnly = True
        Me.txtdescribe.Size = New System.Drawing.Size(381, 25)
        Me.txtdescribe.TabIndex = 2
        '
        'cmdgarantia
        '
        Me.cmdgarantia.Enabled = False
        Me.cmdgarantia.Location = New System.Drawing.Point(418, 54)
        Me.cmdgarantia.Name = "cmdgarantia"
        Me.cmdgarantia.Size = New System.Drawing.Size(38, 26)
        Me.cmdgarantia.TabIndex = 6
        Me.cmdgarantia.Text = "..."
        Me.cmdgarantia.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DimGray
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gold
        Me.Label5.Location = New System.Drawing.Point(6, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 25)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Departamento"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtprovee
        '
        Me.txtprovee.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtprovee.Location = New System.Drawing.Point(166, 55)
        Me.txtprovee.MaxLength = 140
        Me.txtprovee.Name = "txtprovee"
        Me.txtprovee.ReadOnly = True
        Me.txtprovee.Size = New System.Drawing.Size(249, 25)
        Me.txtprovee.TabIndex = 9
        '
        'txtcomprometido
        '
        Me.txtcomprometido.BackColor = System.Drawing.Color.Gainsboro
        Me.txtcomprometido.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtcomprometido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcomprometido.ForeColor = System.Drawing.Color.Red
        Me.txtcomprometido.Location = New System.Drawing.Point(360, 228)
        Me.txtcomprometido.Name = "txtcomprometido"
        Me.txtcomprometido.Size = New System.Drawing.Size(98, 25)
        Me.txtcomprometido.TabIndex = 357
        Me.txtcomprometido.Text = "0"
        Me.txtcomprometido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DimGray
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gold
        Me.Label9.Location = New System.Drawing.Point(6, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(129, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Proveedor"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtextras
        '
        Me.txtextras.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtextras.Location = New System.Drawing.Point(137, 109)
        Me.txtextras.MaxLength = 100
        Me.txtextras.Name = "txtextras"
        Me.txtextras.ReadOnly = True
        Me.txtextras.Size = New System.Drawing.Size(319, 25)
        Me.txtextras.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.DimGray
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gold
        Me.Label10.Location = New System.Drawing.Point(6, 109)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(129, 25)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Extras"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtidprovee
        '
        Me.txtidprovee.Enabled = False
        Me.txtidprovee.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidprovee.Location = New System.Drawing.Point(137, 55)
        Me.txtidprovee.MaxLength = 4
        Me.txtidprovee.Name = "txtidprovee"
        Me.txtidprovee.ReadOnly = True
        Me.txtidprovee.Size = New System.Drawing.Size(28, 25)
        Me.txtidprovee.TabIndex = 52
        Me.txtidprovee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.SteelBlue
        Me.Label96.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Location = New System.Drawing.Point(16, 207)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(429, 18)
        Me.Label96.TabIndex = 100
        Me.Label96.Text = "Existencias"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(723, 431)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Estadística"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(717, 425)
        Me.TableLayoutPanel1.TabIndex = 113
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(711, 419)
        Me.TabControl2.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(703, 389)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Ultimos Movimientos"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.ToolStrip3, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.dbhistoric, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(697, 383)
        Me.TableLayoutPanel6.TabIndex = 255
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdnuevoaparta, Me.ToolStripSeparator1, Me.tlprt1, Me.tlexport, Me.ToolStripSeparator7, Me.lblquebusca})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(697, 38)
        Me.ToolStrip3.TabIndex = 42
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'cmdnuevoaparta
        '
        Me.cmdnuevoaparta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ultimos10MovimientosToolStripMenuItem, Me.MesActualToolStripMenuItem, Me.MesAnteriorToolStripMenuItem, Me.AñoActualToolStripMenuItem, Me.AñoAnteriorToolStripMenuItem})
        Me.cmdnuevoaparta.Image = My.Resources.Resources.page_white
        Me.cmdnuevoaparta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdnuevoaparta.Name = "cmdnuevoaparta"
        Me.cmdnuevoaparta.Size = New System.Drawing.Size(102, 35)
        Me.cmdnuevoaparta.Text = "Opciones"
        Me.cmdnuevoaparta.ToolTipText = "Opciones de Consulta"
        '
        'Ultimos10MovimientosToolStripMenuItem
        '
        Me.Ultimos10MovimientosToolStripMenuItem.Name = "Ultimos10MovimientosToolStripMenuItem"
        Me.Ultimos10MovimientosToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.Ultimos10MovimientosToolStripMenuItem.Text = "Movimientos de Hoy"
        '
        'MesActualToolStripMenuItem
        '
        Me.MesActualToolStripMenuItem.Name = "MesActualToolStripMenuItem"
        Me.MesActualToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MesActualToolStripMenuItem.Text = "Mes Actual"
        '
        'MesAnteriorToolStripMenuItem
        '
        Me.MesAnteriorToolStripMenuItem.Name = "MesAnteriorToolStripMenuItem"
        Me.MesAnteriorToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MesAnteriorToolStripMenuItem.Text = "Mes anterior"
        '
        'AñoActualToolStripMenuItem
        '
        Me.AñoActualToolStripMenuItem.Name = "AñoActualToolStripMenuItem"
        Me.AñoActualToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AñoActualToolStripMenuItem.Text = "Año actual"
        '
        'AñoAnteriorToolStripMenuItem
        '
        Me.AñoAnteriorToolStripMenuItem.Name = "AñoAnteriorToolStripMenuItem"
        Me.AñoAnteriorToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AñoAnteriorToolStripMenuItem.Text = "Año anterior"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'tlprt1
        '
        Me.tlprt1.Enabled = False
        Me.tlprt1.Image = My.Resources.Resources.printer
        Me.tlprt1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlprt1.Name = "tlprt1"
        Me.tlprt1.Size = New System.Drawing.Size(89, 35)
        Me.tlprt1.Text = "Imprimir"
        '
        'tlexport
        '
        Me.tlexport.Enabled = False
        Me.tlexport.Image = My.Resources.Resources.arrow_switch
        Me.tlexport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlexport.Name = "tlexport"
        Me.tlexport.Size = New System.Drawing.Size(86, 35)
        Me.tlexport.Text = "Exportar"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 38)
        '
        'lblquebusca
        '
        Me.lblquebusca.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblquebusca.ForeColor = System.Drawing.Color.Gray
        Me.lblquebusca.Name = "lblquebusca"
        Me.lblquebusca.Size = New System.Drawing.Size(122, 35)
        Me.lblquebusca.Text = "Movimientos de Hoy"
        '
        'dbhistoric
        '
        Me.dbhistoric.AllowUserToAddRows = False
        Me.dbhistoric.AllowUserToDeleteRows = False
        Me.dbhistoric.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.dbhistoric.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dbhistoric.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbhistoric.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dbhistoric.Location = New System.Drawing.Point(3, 41)
        Me.dbhistoric.Name = "dbhistoric"
        Me.dbhistoric.ReadOnly = True
        Me.dbhistoric.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbhistoric.Size = New System.Drawing.Size(691, 339)
        Me.dbhistoric.TabIndex = 8
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(358, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(39, 25)
        Me.Button1.TabIndex = 51
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtcode
        '
        Me.txtcode.BackColor = System.Drawing.Color.SteelBlue
        Me.txtcode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcode.Font = New System.Drawing.Font("Segoe UI Semilight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtcode.Location = New System.Drawing.Point(437, 2)
        Me.txtcode.MaxLength = 15
        Me.txtcode.Name = "txtcode"
        Me.txtcode.ReadOnly = True
        Me.txtcode.Size = New System.Drawing.Size(251, 26)
        Me.txtcode.TabIndex = 3
        Me.txtcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtsearch
        '
        Me.txtsearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtsearch.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsearch.Location = New System.Drawing.Point(162, 3)
        Me.txtsearch.MaxLength = 15
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(196, 25)
        Me.txtsearch.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.button2, Me.ToolStripButton8, Me.ToolStripSeparator6, Me.btnrevisar, Me.ToolStripButton9, Me.ToolStripSeparator2, Me.cmdcancel, Me.cmdsalvar, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(731, 39)
        Me.ToolStrip1.TabIndex = 210
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'button2
        '
        Me.button2.Image = My.Resources.Resources.page_white
        Me.button2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(36, 36)
        Me.button2.ToolTipText = "Crear Nuevo Producto"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = My.Resources.Resources.control_repeat
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton8.ToolTipText = "Actualiza el producto Actual"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 39)
        '
        'btnrevisar
        '
        Me.btnrevisar.Image = My.Resources.Resources.style_edit
        Me.btnrevisar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnrevisar.Name = "btnrevisar"
        Me.btnrevisar.Size = New System.Drawing.Size(36, 36)
        Me.btnrevisar.ToolTipText = "Editar Datos del Producto Seleccionado"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = My.Resources.Resources.delete
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton9.ToolTipText = "Eliminar producto"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'cmdcancel
        '
        Me.cmdcancel.Enabled = False
        Me.cmdcancel.Image = My.Resources.Resources.diskcancel
        Me.cmdcancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(94, 36)
        Me.cmdcancel.Text = "&Cancelar"
        Me.cmdcancel.ToolTipText = "Cancelar Creación e Edición"
        '
        'cmdsalvar
        '
        Me.cmdsalvar.Enabled = False
        Me.cmdsalvar.Image = My.Resources.Resources.disk
        Me.cmdsalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdsalvar.Name = "cmdsalvar"
        Me.cmdsalvar.Size = New System.Drawing.Size(92, 36)
        Me.cmdsalvar.Text = "&Guardar"
        Me.cmdsalvar.ToolTipText = "Guardar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.helpnormalsize
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.ToolTipText = "Ayuda sobre este modulo"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.door_out
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(69, 36)
        Me.ToolStripButton2.Text = "Salir"
        Me.ToolStripButton2.ToolTipText = "Cerrar esta Ventana"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(731, 539)
        Me.TableLayoutPanel2.TabIndex = 211
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtsearch)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.txtcode)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(725, 31)
        Me.Panel2.TabIndex = 211
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(15, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 25)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Buscar Codigo"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Maroon
        Me.Label37.Location = New System.Drawing.Point(188, 106)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(504, 19)
        Me.Label37.TabIndex = 294
        Me.Label37.Text = "¡ Descripción de producto"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtdeparta
        '
        Me.txtdeparta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdeparta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdeparta.Location = New System.Drawing.Point(137, 29)
        Me.txtdeparta.MaxLength = 15
        Me.txtdeparta.Name = "txtdeparta"
        Me.txtdeparta.ReadOnly = True
        Me.txtdeparta.Size = New System.Drawing.Size(319, 25)
        Me.txtdeparta.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(15, 441)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 21)
        Me.Label18.TabIndex = 527
        Me.Label18.Text = "Salidas"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(15, 343)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(76, 21)
        Me.Label123.TabIndex = 526
        Me.Label123.Text = "Entradas"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Silver
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(545, 291)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(193, 22)
        Me.Label65.TabIndex = 525
        Me.Label65.Text = "Costo ponderado"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcostoponderado
        '
        Me.lblcostoponderado.BackColor = System.Drawing.Color.Silver
        Me.lblcostoponderado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostoponderado.ForeColor = System.Drawing.Color.Blue
        Me.lblcostoponderado.Location = New System.Drawing.Point(545, 314)
        Me.lblcostoponderado.Name = "lblcostoponderado"
        Me.lblcostoponderado.Size = New System.Drawing.Size(193, 22)
        Me.lblcostoponderado.TabIndex = 492
        Me.lblcostoponderado.Text = "0"
        Me.lblcostoponderado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Silver
        Me.Label85.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(251, 413)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(81, 22)
        Me.Label85.TabIndex = 524
        Me.Label85.Text = "Promedio"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblpromingproduce
        '
        Me.lblpromingproduce.BackColor = System.Drawing.Color.LightGray
        Me.lblpromingproduce.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpromingproduce.ForeColor = System.Drawing.Color.Blue
        Me.lblpromingproduce.Location = New System.Drawing.Point(333, 413)
        Me.lblpromingproduce.Name = "lblpromingproduce"
        Me.lblpromingproduce.Size = New System.Drawing.Size(150, 22)
        Me.lblpromingproduce.TabIndex = 523
        Me.lblpromingproduce.Text = "0"
        Me.lblpromingproduce.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Silver
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(9, 537)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(196, 22)
        Me.Label45.TabIndex = 522
        Me.Label45.Text = "Costo ponderado"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Silver
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(395, 291)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(149, 22)
        Me.Label39.TabIndex = 521
        Me.Label39.Text = "Costo inicial"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Silver
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(243, 291)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(150, 22)
        Me.Label42.TabIndex = 520
        Me.Label42.Text = "Promedio"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Silver
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(92, 291)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 22)
        Me.Label36.TabIndex = 519
        Me.Label36.Text = "Totales"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Silver
        Me.Label84.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(10, 291)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(81, 22)
        Me.Label84.TabIndex = 518
        Me.Label84.Text = "Cantidad"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Silver
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(10, 413)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 22)
        Me.Label21.TabIndex = 517
        Me.Label21.Text = "Promedio"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblpromcostcomp
        '
        Me.lblpromcostcomp.BackColor = System.Drawing.Color.LightGray
        Me.lblpromcostcomp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpromcostcomp.ForeColor = System.Drawing.Color.Blue
        Me.lblpromcostcomp.Location = New System.Drawing.Point(92, 413)
        Me.lblpromcostcomp.Name = "lblpromcostcomp"
        Me.lblpromcostcomp.Size = New System.Drawing.Size(150, 22)
        Me.lblpromcostcomp.TabIndex = 516
        Me.lblpromcostcomp.Text = "0"
        Me.lblpromcostcomp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Silver
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(492, 510)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(81, 22)
        Me.Label82.TabIndex = 515
        Me.Label82.Text = "Promedio"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Silver
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(492, 464)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(247, 22)
        Me.Label72.TabIndex = 514
        Me.Label72.Text = "Por Ajustes"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Silver
        Me.Label81.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(251, 510)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(81, 22)
        Me.Label81.TabIndex = 513
        Me.Label81.Text = "Promedio"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Silver
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(251, 464)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(232, 22)
        Me.Label80.TabIndex = 512
        Me.Label80.Text = "Por producción"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Silver
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(9, 464)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(233, 22)
        Me.Label79.TabIndex = 511
        Me.Label79.Text = "Por Ventas"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Silver
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(9, 510)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(81, 22)
        Me.Label78.TabIndex = 510
        Me.Label78.Text = "Promedio"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Silver
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(492, 413)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(81, 22)
        Me.Label77.TabIndex = 509
        Me.Label77.Text = "Promedio"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Silver
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(492, 367)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(246, 22)
        Me.Label74.TabIndex = 508
        Me.Label74.Text = "Total Entradas"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcostcomp
        '
        Me.lblcostcomp.BackColor = System.Drawing.Color.LightGray
        Me.lblcostcomp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostcomp.ForeColor = System.Drawing.Color.Blue
        Me.lblcostcomp.Location = New System.Drawing.Point(92, 390)
        Me.lblcostcomp.Name = "lblcostcomp"
        Me.lblcostcomp.Size = New System.Drawing.Size(150, 22)
        Me.lblcostcomp.TabIndex = 507
        Me.lblcostcomp.Text = "0"
        Me.lblcostcomp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcantcomp
        '
        Me.lblcantcomp.BackColor = System.Drawing.Color.Gray
        Me.lblcantcomp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcantcomp.ForeColor = System.Drawing.Color.Gold
        Me.lblcantcomp.Location = New System.Drawing.Point(10, 390)
        Me.lblcantcomp.Name = "lblcantcomp"
        Me.lblcantcomp.Size = New System.Drawing.Size(81, 22)
        Me.lblcantcomp.TabIndex = 506
        Me.lblcantcomp.Text = "0"
        Me.lblcantcomp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Silver
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label70.Location = New System.Drawing.Point(251, 367)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(232, 22)
        Me.Label70.TabIndex = 505
        Me.Label70.Text = "Por producción"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcostoingproduce
        '
        Me.lblcostoingproduce.BackColor = System.Drawing.Color.LightGray
        Me.lblcostoingproduce.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostoingproduce.ForeColor = System.Drawing.Color.Blue
        Me.lblcostoingproduce.Location = New System.Drawing.Point(333, 390)
        Me.lblcostoingproduce.Name = "lblcostoingproduce"
        Me.lblcostoingproduce.Size = New System.Drawing.Size(150, 22)
        Me.lblcostoingproduce.TabIndex = 504
        Me.lblcostoingproduce.Text = "0"
        Me.lblcostoingproduce.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcantingproduce
        '
        Me.lblcantingproduce.BackColor = System.Drawing.Color.Gray
        Me.lblcantingproduce.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcantingproduce.ForeColor = System.Drawing.Color.Gold
        Me.lblcantingproduce.Location = New System.Drawing.Point(251, 390)
        Me.lblcantingproduce.Name = "lblcantingproduce"
        Me.lblcantingproduce.Size = New System.Drawing.Size(81, 22)
        Me.lblcantingproduce.TabIndex = 503
        Me.lblcantingproduce.Text = "0"
        Me.lblcantingproduce.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Silver
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label69.Location = New System.Drawing.Point(10, 367)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(232, 22)
        Me.Label69.TabIndex = 502
        Me.Label69.Text = "Por Compras o Ingreso Manual"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblpromproduce
        '
        Me.lblpromproduce.BackColor = System.Drawing.Color.LightGray
        Me.lblpromproduce.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpromproduce.ForeColor = System.Drawing.Color.Blue
        Me.lblpromproduce.Location = New System.Drawing.Point(333, 510)
        Me.lblpromproduce.Name = "lblpromproduce"
        Me.lblpromproduce.Size = New System.Drawing.Size(150, 22)
        Me.lblpromproduce.TabIndex = 501
        Me.lblpromproduce.Text = "0"
        Me.lblpromproduce.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcostoproduce
        '
        Me.lblcostoproduce.BackColor = System.Drawing.Color.LightGray
        Me.lblcostoproduce.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostoproduce.ForeColor = System.Drawing.Color.Blue
        Me.lblcostoproduce.Location = New System.Drawing.Point(333, 487)
        Me.lblcostoproduce.Name = "lblcostoproduce"
        Me.lblcostoproduce.Size = New System.Drawing.Size(150, 22)
        Me.lblcostoproduce.TabIndex = 500
        Me.lblcostoproduce.Text = "0"
        Me.lblcostoproduce.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcantproduce
        '
        Me.lblcantproduce.BackColor = System.Drawing.Color.Gray
        Me.lblcantproduce.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcantproduce.ForeColor = System.Drawing.Color.Gold
        Me.lblcantproduce.Location = New System.Drawing.Point(251, 487)
        Me.lblcantproduce.Name = "lblcantproduce"
        Me.lblcantproduce.Size = New System.Drawing.Size(81, 22)
        Me.lblcantproduce.TabIndex = 499
        Me.lblcantproduce.Text = "0"
        Me.lblcantproduce.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcostorealvendido
        '
        Me.lblcostorealvendido.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblcostorealvendido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostorealvendido.ForeColor = System.Drawing.Color.Lavender
        Me.lblcostorealvendido.Location = New System.Drawing.Point(207, 537)
        Me.lblcostorealvendido.Name = "lblcostorealvendido"
        Me.lblcostorealvendido.Size = New System.Drawing.Size(183, 22)
        Me.lblcostorealvendido.TabIndex = 498
        Me.lblcostorealvendido.Text = "0"
        Me.lblcostorealvendido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcostosalidas
        '
        Me.lblcostosalidas.BackColor = System.Drawing.Color.LightGray
        Me.lblcostosalidas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostosalidas.ForeColor = System.Drawing.Color.Blue
        Me.lblcostosalidas.Location = New System.Drawing.Point(92, 487)
        Me.lblcostosalidas.Name = "lblcostosalidas"
        Me.lblcostosalidas.Size = New System.Drawing.Size(150, 22)
        Me.lblcostosalidas.TabIndex = 497
        Me.lblcostosalidas.Text = "0"
        Me.lblcostosalidas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblproajusta
        '
        Me.lblproajusta.BackColor = System.Drawing.Color.LightGray
        Me.lblproajusta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproajusta.ForeColor = System.Drawing.Color.Blue
        Me.lblproajusta.Location = New System.Drawing.Point(574, 510)
        Me.lblproajusta.Name = "lblproajusta"
        Me.lblproajusta.Size = New System.Drawing.Size(164, 22)
        Me.lblproajusta.TabIndex = 496
        Me.lblproajusta.Text = "0"
        Me.lblproajusta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcostoajustado
        '
        Me.lblcostoajustado.BackColor = System.Drawing.Color.LightGray
        Me.lblcostoajustado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostoajustado.ForeColor = System.Drawing.Color.Blue
        Me.lblcostoajustado.Location = New System.Drawing.Point(574, 487)
        Me.lblcostoajustado.Name = "lblcostoajustado"
        Me.lblcostoajustado.Size = New System.Drawing.Size(164, 22)
        Me.lblcostoajustado.TabIndex = 495
        Me.lblcostoajustado.Text = "0"
        Me.lblcostoajustado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblajustado
        '
        Me.lblajustado.BackColor = System.Drawing.Color.Gray
        Me.lblajustado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblajustado.ForeColor = System.Drawing.Color.Gold
        Me.lblajustado.Location = New System.Drawing.Point(492, 487)
        Me.lblajustado.Name = "lblajustado"
        Me.lblajustado.Size = New System.Drawing.Size(81, 22)
        Me.lblajustado.TabIndex = 494
        Me.lblajustado.Text = "0"
        Me.lblajustado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblprosalida
        '
        Me.lblprosalida.BackColor = System.Drawing.Color.LightGray
        Me.lblprosalida.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprosalida.ForeColor = System.Drawing.Color.Blue
        Me.lblprosalida.Location = New System.Drawing.Point(92, 510)
        Me.lblprosalida.Name = "lblprosalida"
        Me.lblprosalida.Size = New System.Drawing.Size(150, 22)
        Me.lblprosalida.TabIndex = 493
        Me.lblprosalida.Text = "0"
        Me.lblprosalida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblsalidas
        '
        Me.lblsalidas.BackColor = System.Drawing.Color.Gray
        Me.lblsalidas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsalidas.ForeColor = System.Drawing.Color.Gold
        Me.lblsalidas.Location = New System.Drawing.Point(9, 487)
        Me.lblsalidas.Name = "lblsalidas"
        Me.lblsalidas.Size = New System.Drawing.Size(81, 22)
        Me.lblsalidas.TabIndex = 491
        Me.lblsalidas.Text = "0"
        Me.lblsalidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblpromentradas
        '
        Me.lblpromentradas.BackColor = System.Drawing.Color.Silver
        Me.lblpromentradas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpromentradas.ForeColor = System.Drawing.Color.White
        Me.lblpromentradas.Location = New System.Drawing.Point(574, 413)
        Me.lblpromentradas.Name = "lblpromentradas"
        Me.lblpromentradas.Size = New System.Drawing.Size(164, 22)
        Me.lblpromentradas.TabIndex = 490
        Me.lblpromentradas.Text = "0"
        Me.lblpromentradas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcostoentradas
        '
        Me.lblcostoentradas.BackColor = System.Drawing.Color.LightGray
        Me.lblcostoentradas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostoentradas.ForeColor = System.Drawing.Color.Blue
        Me.lblcostoentradas.Location = New System.Drawing.Point(574, 390)
        Me.lblcostoentradas.Name = "lblcostoentradas"
        Me.lblcostoentradas.Size = New System.Drawing.Size(164, 22)
        Me.lblcostoentradas.TabIndex = 489
        Me.lblcostoentradas.Text = "0"
        Me.lblcostoentradas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblentradas
        '
        Me.lblentradas.BackColor = System.Drawing.Color.Gray
        Me.lblentradas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblentradas.ForeColor = System.Drawing.Color.Gold
        Me.lblentradas.Location = New System.Drawing.Point(492, 390)
        Me.lblentradas.Name = "lblentradas"
        Me.lblentradas.Size = New System.Drawing.Size(81, 22)
        Me.lblentradas.TabIndex = 488
        Me.lblentradas.Text = "0"
        Me.lblentradas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblprominvinicia
        '
        Me.lblprominvinicia.BackColor = System.Drawing.Color.LightGray
        Me.lblprominvinicia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprominvinicia.ForeColor = System.Drawing.Color.Blue
        Me.lblprominvinicia.Location = New System.Drawing.Point(243, 314)
        Me.lblprominvinicia.Name = "lblprominvinicia"
        Me.lblprominvinicia.Size = New System.Drawing.Size(150, 22)
        Me.lblprominvinicia.TabIndex = 487
        Me.lblprominvinicia.Text = "0"
        Me.lblprominvinicia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcostoinicial
        '
        Me.lblcostoinicial.BackColor = System.Drawing.Color.LightGray
        Me.lblcostoinicial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostoinicial.ForeColor = System.Drawing.Color.Blue
        Me.lblcostoinicial.Location = New System.Drawing.Point(92, 314)
        Me.lblcostoinicial.Name = "lblcostoinicial"
        Me.lblcostoinicial.Size = New System.Drawing.Size(150, 22)
        Me.lblcostoinicial.TabIndex = 486
        Me.lblcostoinicial.Text = "0"
        Me.lblcostoinicial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblinventinicial
        '
        Me.lblinventinicial.BackColor = System.Drawing.Color.Gray
        Me.lblinventinicial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinventinicial.ForeColor = System.Drawing.Color.Gold
        Me.lblinventinicial.Location = New System.Drawing.Point(10, 314)
        Me.lblinventinicial.Name = "lblinventinicial"
        Me.lblinventinicial.Size = New System.Drawing.Size(81, 22)
        Me.lblinventinicial.TabIndex = 485
        Me.lblinventinicial.Text = "0"
        Me.lblinventinicial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcostocopy
        '
        Me.lblcostocopy.BackColor = System.Drawing.Color.Gainsboro
        Me.lblcostocopy.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcostocopy.ForeColor = System.Drawing.Color.Blue
        Me.lblcostocopy.Location = New System.Drawing.Point(394, 314)
        Me.lblcostocopy.Name = "lblcostocopy"
        Me.lblcostocopy.Size = New System.Drawing.Size(150, 22)
        Me.lblcostocopy.TabIndex = 484
        Me.lblcostocopy.Text = "0"
        Me.lblcostocopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(15, 265)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(140, 21)
        Me.Label22.TabIndex = 483
        Me.Label22.Text = "Inventario Inicial"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'invent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(731, 563)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "invent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inventario (productos)"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        CType(Me.dbhistoric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdiciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModificarYAgregarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtcode As System.Windows.Forms.TextBox
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtprovee As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtdescribe As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtextras As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtexistencia As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtidprovee As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbuni As System.Windows.Forms.ComboBox
    Friend WithEvents cmdgarantia As System.Windows.Forms.Button
    Friend WithEvents OtrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblcrearaqui As System.Windows.Forms.Label
    Friend WithEvents AvanzadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertarImagenDeProductoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerImagenDeProductoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuscarPorListadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EntradaDeProToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AgregarSerialesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformeDeCostoDeInventarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModificarCódigoDeProductoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescomprometerExistenciasDeEsteCodiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesaspciarImagenDeProductoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DuplicarImagenDeProductoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesbloquearCasillasDePorcentajeDiferencialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tpl1 As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents button2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdcancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnrevisar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtcostfact As System.Windows.Forms.TextBox
    Friend WithEvents cmdsalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NuevoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuardarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EliminarProductoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditarInformaciónDeLotesDeInventarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents editarcoloresMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents txtcomprometido As System.Windows.Forms.Label
    Friend WithEvents lblenfact As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents AfectanATodoElInventarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjustarDetallesGeneralesDesdeListadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObtenerListadoDeLotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblpcosto1 As System.Windows.Forms.Label
    Friend WithEvents lblcfor As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dbhistoric As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlprt1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdnuevoaparta As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Ultimos10MovimientosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MesActualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MesAnteriorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AñoActualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AñoAnteriorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlexport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblquebusca As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents lblcostohistoric As System.Windows.Forms.Label
    Friend WithEvents AccionesSimultaneasSobreVariosProductosClasificadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents RecopilarListadoDeProductosConTallasYColoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrepararInformeDeAuditoríaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents lblcostoponderado As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents lblpromingproduce As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblpromcostcomp As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents lblcostcomp As System.Windows.Forms.Label
    Friend WithEvents lblcantcomp As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents lblcostoingproduce As System.Windows.Forms.Label
    Friend WithEvents lblcantingproduce As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents lblpromproduce As System.Windows.Forms.Label
    Friend WithEvents lblcostoproduce As System.Windows.Forms.Label
    Friend WithEvents lblcantproduce As System.Windows.Forms.Label
    Friend WithEvents lblcostorealvendido As System.Windows.Forms.Label
    Friend WithEvents lblcostosalidas As System.Windows.Forms.Label
    Friend WithEvents lblproajusta As System.Windows.Forms.Label
    Friend WithEvents lblcostoajustado As System.Windows.Forms.Label
    Friend WithEvents lblajustado As System.Windows.Forms.Label
    Friend WithEvents lblprosalida As System.Windows.Forms.Label
    Friend WithEvents lblsalidas As System.Windows.Forms.Label
    Friend WithEvents lblpromentradas As System.Windows.Forms.Label
    Friend WithEvents lblcostoentradas As System.Windows.Forms.Label
    Friend WithEvents lblentradas As System.Windows.Forms.Label
    Friend WithEvents lblprominvinicia As System.Windows.Forms.Label
    Friend WithEvents lblcostoinicial As System.Windows.Forms.Label
    Friend WithEvents lblinventinicial As System.Windows.Forms.Label
    Friend WithEvents lblcostocopy As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtdeparta As System.Windows.Forms.TextBox
End Class
