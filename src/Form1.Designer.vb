Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.USUARIOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AltaDeUsuarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeUSUARIOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrarIncidenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuscarPorDNIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CumpleañosDeClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FICHAJESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeFichaesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoDeConexionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrearBaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsociarABaseDeDatosNETToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElimiarBaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartametosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SECCIONESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguracionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeleccionEmpresaEstablecimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoriasCatalogoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArticulosCatalogoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiseñoTarjetaClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EtiquetasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeValesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatosDeCorreoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IdiomaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspañolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InglesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrancesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CambiarCodigosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaDeDCPRetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaDeDCPRetailToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrarDCPRetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.server = New System.Windows.Forms.TextBox()
        Me.password = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.id_EMPRESA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.EMPRESA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ID_ESTABLECIMIENTO = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ESTABLECIMIENTO = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ExP = New System.Windows.Forms.ToolStripStatusLabel()
        Me.est_Sis = New System.Windows.Forms.ToolStripStatusLabel()
        Me.nu = New System.Windows.Forms.ToolStripStatusLabel()
        Me.estc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ver = New System.Windows.Forms.Label()
        Me.checkbd = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestaurarDCPRetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanjeoDePuntosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ID_USU = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.pass_usu_Ad = New System.Windows.Forms.TextBox()
        Me.Rb2 = New System.Windows.Forms.RadioButton()
        Me.Rb1 = New System.Windows.Forms.RadioButton()
        Me.pass_Ad = New System.Windows.Forms.TextBox()
        Me.pass_usu = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.pwa2 = New System.Windows.Forms.TextBox()
        Me.pwa1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pwy1 = New System.Windows.Forms.TextBox()
        Me.pwu2 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.id = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ATRText = New System.Windows.Forms.TextBox()
        Me.OutPutList = New System.Windows.Forms.ListBox()
        Me.ReaderList = New System.Windows.Forms.ListBox()
        Me.CardNameText = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.UIDText = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.puntos = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tarjeta = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ids = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.socio = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.estfich = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.apellidos = New System.Windows.Forms.Label()
        Me.nombre = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ok = New System.Windows.Forms.Button()
        Me.textcompro2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textcompro = New System.Windows.Forms.TextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.impre = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ml = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.iadok = New System.Windows.Forms.Label()
        Me.iad = New System.Windows.Forms.Label()
        Me.cmt = New System.Windows.Forms.Label()
        Me.aviso = New System.Windows.Forms.Label()
        Me.msgIAD = New System.Windows.Forms.Label()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.en_dk = New System.Windows.Forms.Label()
        Me.P_Act = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.ultima_version_Autorizada = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.comen_asis = New System.Windows.Forms.Label()
        Me.f_hasta_Asis = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.est_Asis = New System.Windows.Forms.Label()
        Me.asis_cuidado = New System.Windows.Forms.PictureBox()
        Me.asis_no = New System.Windows.Forms.PictureBox()
        Me.asis_si = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.asis_nose = New System.Windows.Forms.PictureBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ayu = New System.Windows.Forms.Label()
        Me.usuDK = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ID_L = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.la_ID_IAD = New System.Windows.Forms.Label()
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.P_Act.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_cuidado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_no, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_si, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_nose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.USUARIOSToolStripMenuItem, Me.FICHAJESToolStripMenuItem, Me.BaseDeDatosToolStripMenuItem, Me.DepartamentosToolStripMenuItem, Me.ConfiguracionToolStripMenuItem, Me.IdiomaToolStripMenuItem, Me.CambiarCodigosToolStripMenuItem, Me.AcercaDeDCPRetailToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(980, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MinimizarToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        '
        'MinimizarToolStripMenuItem
        '
        Me.MinimizarToolStripMenuItem.Image = CType(resources.GetObject("MinimizarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MinimizarToolStripMenuItem.Name = "MinimizarToolStripMenuItem"
        Me.MinimizarToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.MinimizarToolStripMenuItem.Text = "Minimizar a Icono"
        '
        'USUARIOSToolStripMenuItem
        '
        Me.USUARIOSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltaDeUsuarioToolStripMenuItem, Me.ListadoDeUSUARIOSToolStripMenuItem, Me.RegistrarIncidenciaToolStripMenuItem, Me.BuscarPorDNIToolStripMenuItem, Me.ToolStripSeparator1, Me.CumpleañosDeClientesToolStripMenuItem})
        Me.USUARIOSToolStripMenuItem.Name = "USUARIOSToolStripMenuItem"
        Me.USUARIOSToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.USUARIOSToolStripMenuItem.Text = "Clientes"
        '
        'AltaDeUsuarioToolStripMenuItem
        '
        Me.AltaDeUsuarioToolStripMenuItem.Image = CType(resources.GetObject("AltaDeUsuarioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AltaDeUsuarioToolStripMenuItem.Name = "AltaDeUsuarioToolStripMenuItem"
        Me.AltaDeUsuarioToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AltaDeUsuarioToolStripMenuItem.Text = "Alta de Cliente"
        '
        'ListadoDeUSUARIOSToolStripMenuItem
        '
        Me.ListadoDeUSUARIOSToolStripMenuItem.Image = CType(resources.GetObject("ListadoDeUSUARIOSToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListadoDeUSUARIOSToolStripMenuItem.Name = "ListadoDeUSUARIOSToolStripMenuItem"
        Me.ListadoDeUSUARIOSToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ListadoDeUSUARIOSToolStripMenuItem.Text = "Listado de Clientes"
        '
        'RegistrarIncidenciaToolStripMenuItem
        '
        Me.RegistrarIncidenciaToolStripMenuItem.Name = "RegistrarIncidenciaToolStripMenuItem"
        Me.RegistrarIncidenciaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.RegistrarIncidenciaToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.RegistrarIncidenciaToolStripMenuItem.Text = "Canjeo de Puntos"
        '
        'BuscarPorDNIToolStripMenuItem
        '
        Me.BuscarPorDNIToolStripMenuItem.Name = "BuscarPorDNIToolStripMenuItem"
        Me.BuscarPorDNIToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.BuscarPorDNIToolStripMenuItem.Text = "Buscar por DNI"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(201, 6)
        '
        'CumpleañosDeClientesToolStripMenuItem
        '
        Me.CumpleañosDeClientesToolStripMenuItem.Name = "CumpleañosDeClientesToolStripMenuItem"
        Me.CumpleañosDeClientesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CumpleañosDeClientesToolStripMenuItem.Text = "Cumpleaños de Clientes"
        '
        'FICHAJESToolStripMenuItem
        '
        Me.FICHAJESToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListadoDeFichaesToolStripMenuItem})
        Me.FICHAJESToolStripMenuItem.Name = "FICHAJESToolStripMenuItem"
        Me.FICHAJESToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.FICHAJESToolStripMenuItem.Text = "Movimientos"
        '
        'ListadoDeFichaesToolStripMenuItem
        '
        Me.ListadoDeFichaesToolStripMenuItem.Image = CType(resources.GetObject("ListadoDeFichaesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListadoDeFichaesToolStripMenuItem.Name = "ListadoDeFichaesToolStripMenuItem"
        Me.ListadoDeFichaesToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ListadoDeFichaesToolStripMenuItem.Text = "Listado de Movimientos"
        '
        'BaseDeDatosToolStripMenuItem
        '
        Me.BaseDeDatosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TipoDeConexionToolStripMenuItem, Me.CrearBaseDeDatosToolStripMenuItem, Me.AsociarABaseDeDatosNETToolStripMenuItem, Me.ElimiarBaseDeDatosToolStripMenuItem})
        Me.BaseDeDatosToolStripMenuItem.Name = "BaseDeDatosToolStripMenuItem"
        Me.BaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(92, 20)
        Me.BaseDeDatosToolStripMenuItem.Text = "Base de Datos"
        '
        'TipoDeConexionToolStripMenuItem
        '
        Me.TipoDeConexionToolStripMenuItem.Name = "TipoDeConexionToolStripMenuItem"
        Me.TipoDeConexionToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.TipoDeConexionToolStripMenuItem.Text = "Tipo de Conexion"
        '
        'CrearBaseDeDatosToolStripMenuItem
        '
        Me.CrearBaseDeDatosToolStripMenuItem.Name = "CrearBaseDeDatosToolStripMenuItem"
        Me.CrearBaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CrearBaseDeDatosToolStripMenuItem.Text = "Crear Base de Datos"
        '
        'AsociarABaseDeDatosNETToolStripMenuItem
        '
        Me.AsociarABaseDeDatosNETToolStripMenuItem.Name = "AsociarABaseDeDatosNETToolStripMenuItem"
        Me.AsociarABaseDeDatosNETToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.AsociarABaseDeDatosNETToolStripMenuItem.Text = "Asociar a Base de Datos .NET"
        '
        'ElimiarBaseDeDatosToolStripMenuItem
        '
        Me.ElimiarBaseDeDatosToolStripMenuItem.Name = "ElimiarBaseDeDatosToolStripMenuItem"
        Me.ElimiarBaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ElimiarBaseDeDatosToolStripMenuItem.Text = "Eliminar Base de Datos"
        '
        'DepartamentosToolStripMenuItem
        '
        Me.DepartamentosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DepartametosToolStripMenuItem, Me.SECCIONESToolStripMenuItem})
        Me.DepartamentosToolStripMenuItem.Name = "DepartamentosToolStripMenuItem"
        Me.DepartamentosToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.DepartamentosToolStripMenuItem.Text = "Empresas"
        '
        'DepartametosToolStripMenuItem
        '
        Me.DepartametosToolStripMenuItem.Name = "DepartametosToolStripMenuItem"
        Me.DepartametosToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.DepartametosToolStripMenuItem.Text = "Empresas"
        '
        'SECCIONESToolStripMenuItem
        '
        Me.SECCIONESToolStripMenuItem.Name = "SECCIONESToolStripMenuItem"
        Me.SECCIONESToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SECCIONESToolStripMenuItem.Text = "Establecimientos"
        '
        'ConfiguracionToolStripMenuItem
        '
        Me.ConfiguracionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeleccionEmpresaEstablecimientoToolStripMenuItem, Me.CategoriasCatalogoToolStripMenuItem, Me.ArticulosCatalogoToolStripMenuItem, Me.DiseñoTarjetaClientesToolStripMenuItem, Me.EtiquetasToolStripMenuItem, Me.ListadoDeValesToolStripMenuItem, Me.DatosDeCorreoToolStripMenuItem})
        Me.ConfiguracionToolStripMenuItem.Name = "ConfiguracionToolStripMenuItem"
        Me.ConfiguracionToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.ConfiguracionToolStripMenuItem.Text = "Configuracion"
        '
        'SeleccionEmpresaEstablecimientoToolStripMenuItem
        '
        Me.SeleccionEmpresaEstablecimientoToolStripMenuItem.Name = "SeleccionEmpresaEstablecimientoToolStripMenuItem"
        Me.SeleccionEmpresaEstablecimientoToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.SeleccionEmpresaEstablecimientoToolStripMenuItem.Text = "Seleccion Empresa / Establecimiento"
        '
        'CategoriasCatalogoToolStripMenuItem
        '
        Me.CategoriasCatalogoToolStripMenuItem.Name = "CategoriasCatalogoToolStripMenuItem"
        Me.CategoriasCatalogoToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.CategoriasCatalogoToolStripMenuItem.Text = "Categorias Catalogo"
        '
        'ArticulosCatalogoToolStripMenuItem
        '
        Me.ArticulosCatalogoToolStripMenuItem.Name = "ArticulosCatalogoToolStripMenuItem"
        Me.ArticulosCatalogoToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.ArticulosCatalogoToolStripMenuItem.Text = "Articulos Catalogo"
        '
        'DiseñoTarjetaClientesToolStripMenuItem
        '
        Me.DiseñoTarjetaClientesToolStripMenuItem.Name = "DiseñoTarjetaClientesToolStripMenuItem"
        Me.DiseñoTarjetaClientesToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.DiseñoTarjetaClientesToolStripMenuItem.Text = "Diseño Tarjeta Clientes"
        '
        'EtiquetasToolStripMenuItem
        '
        Me.EtiquetasToolStripMenuItem.Name = "EtiquetasToolStripMenuItem"
        Me.EtiquetasToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.EtiquetasToolStripMenuItem.Text = "Crear Etiquetas vales Puntos"
        '
        'ListadoDeValesToolStripMenuItem
        '
        Me.ListadoDeValesToolStripMenuItem.Name = "ListadoDeValesToolStripMenuItem"
        Me.ListadoDeValesToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.ListadoDeValesToolStripMenuItem.Text = "Listado de Vales"
        '
        'DatosDeCorreoToolStripMenuItem
        '
        Me.DatosDeCorreoToolStripMenuItem.Name = "DatosDeCorreoToolStripMenuItem"
        Me.DatosDeCorreoToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.DatosDeCorreoToolStripMenuItem.Text = "Enviar Emails"
        '
        'IdiomaToolStripMenuItem
        '
        Me.IdiomaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EspañolToolStripMenuItem, Me.InglesToolStripMenuItem, Me.FrancesToolStripMenuItem})
        Me.IdiomaToolStripMenuItem.Name = "IdiomaToolStripMenuItem"
        Me.IdiomaToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.IdiomaToolStripMenuItem.Text = "Idioma"
        '
        'EspañolToolStripMenuItem
        '
        Me.EspañolToolStripMenuItem.Checked = True
        Me.EspañolToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EspañolToolStripMenuItem.Name = "EspañolToolStripMenuItem"
        Me.EspañolToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.EspañolToolStripMenuItem.Text = "Español"
        '
        'InglesToolStripMenuItem
        '
        Me.InglesToolStripMenuItem.Name = "InglesToolStripMenuItem"
        Me.InglesToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.InglesToolStripMenuItem.Text = "English"
        '
        'FrancesToolStripMenuItem
        '
        Me.FrancesToolStripMenuItem.Name = "FrancesToolStripMenuItem"
        Me.FrancesToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.FrancesToolStripMenuItem.Text = "Française"
        '
        'CambiarCodigosToolStripMenuItem
        '
        Me.CambiarCodigosToolStripMenuItem.Enabled = False
        Me.CambiarCodigosToolStripMenuItem.Name = "CambiarCodigosToolStripMenuItem"
        Me.CambiarCodigosToolStripMenuItem.Size = New System.Drawing.Size(111, 20)
        Me.CambiarCodigosToolStripMenuItem.Text = "Cambiar Codigos"
        '
        'AcercaDeDCPRetailToolStripMenuItem
        '
        Me.AcercaDeDCPRetailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcercaDeDCPRetailToolStripMenuItem1, Me.AyudaToolStripMenuItem, Me.RegistrarDCPRetailToolStripMenuItem})
        Me.AcercaDeDCPRetailToolStripMenuItem.Name = "AcercaDeDCPRetailToolStripMenuItem"
        Me.AcercaDeDCPRetailToolStripMenuItem.Size = New System.Drawing.Size(24, 20)
        Me.AcercaDeDCPRetailToolStripMenuItem.Text = "?"
        '
        'AcercaDeDCPRetailToolStripMenuItem1
        '
        Me.AcercaDeDCPRetailToolStripMenuItem1.Name = "AcercaDeDCPRetailToolStripMenuItem1"
        Me.AcercaDeDCPRetailToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
        Me.AcercaDeDCPRetailToolStripMenuItem1.Text = "Acerca de SISFI"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.AyudaToolStripMenuItem.Text = "Ayuda"
        '
        'RegistrarDCPRetailToolStripMenuItem
        '
        Me.RegistrarDCPRetailToolStripMenuItem.Name = "RegistrarDCPRetailToolStripMenuItem"
        Me.RegistrarDCPRetailToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.RegistrarDCPRetailToolStripMenuItem.Text = "Registrar SISFI"
        '
        'server
        '
        Me.server.ForeColor = System.Drawing.Color.Black
        Me.server.Location = New System.Drawing.Point(829, 30)
        Me.server.Name = "server"
        Me.server.Size = New System.Drawing.Size(120, 20)
        Me.server.TabIndex = 7
        Me.server.Visible = False
        '
        'password
        '
        Me.password.ForeColor = System.Drawing.Color.Black
        Me.password.Location = New System.Drawing.Point(677, 30)
        Me.password.Name = "password"
        Me.password.Size = New System.Drawing.Size(120, 20)
        Me.password.TabIndex = 8
        Me.password.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripSplitButton1, Me.ToolStripStatusLabel3, Me.id_EMPRESA, Me.EMPRESA, Me.ToolStripStatusLabel5, Me.ID_ESTABLECIMIENTO, Me.ESTABLECIMIENTO, Me.ToolStripStatusLabel7, Me.ExP, Me.est_Sis, Me.nu, Me.estc})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 659)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(980, 24)
        Me.StatusStrip1.TabIndex = 14
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(62, 19)
        Me.ToolStripStatusLabel1.Text = "Sin datos."
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ActiveLinkColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(26, 19)
        Me.ToolStripStatusLabel2.Text = "---"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripSplitButton1.Text = "Consola"
        Me.ToolStripSplitButton1.ToolTipText = "Solicite sus Codigos a Velnenix"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(59, 19)
        Me.ToolStripStatusLabel3.Text = "Empresa:"
        '
        'id_EMPRESA
        '
        Me.id_EMPRESA.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.id_EMPRESA.Name = "id_EMPRESA"
        Me.id_EMPRESA.Size = New System.Drawing.Size(12, 19)
        Me.id_EMPRESA.Text = "-"
        '
        'EMPRESA
        '
        Me.EMPRESA.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.EMPRESA.Name = "EMPRESA"
        Me.EMPRESA.Size = New System.Drawing.Size(12, 19)
        Me.EMPRESA.Text = "-"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripStatusLabel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(98, 19)
        Me.ToolStripStatusLabel5.Text = "Establecimiento:"
        '
        'ID_ESTABLECIMIENTO
        '
        Me.ID_ESTABLECIMIENTO.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ID_ESTABLECIMIENTO.Name = "ID_ESTABLECIMIENTO"
        Me.ID_ESTABLECIMIENTO.Size = New System.Drawing.Size(12, 19)
        Me.ID_ESTABLECIMIENTO.Text = "-"
        '
        'ESTABLECIMIENTO
        '
        Me.ESTABLECIMIENTO.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ESTABLECIMIENTO.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ESTABLECIMIENTO.Name = "ESTABLECIMIENTO"
        Me.ESTABLECIMIENTO.Size = New System.Drawing.Size(16, 19)
        Me.ESTABLECIMIENTO.Text = "-"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(109, 19)
        Me.ToolStripStatusLabel7.Text = "Euros para 1 punto:"
        '
        'ExP
        '
        Me.ExP.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ExP.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ExP.Name = "ExP"
        Me.ExP.Size = New System.Drawing.Size(16, 19)
        Me.ExP.Text = "-"
        '
        'est_Sis
        '
        Me.est_Sis.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.est_Sis.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.est_Sis.Name = "est_Sis"
        Me.est_Sis.Size = New System.Drawing.Size(112, 19)
        Me.est_Sis.Text = "Sistema Bloqueado"
        '
        'nu
        '
        Me.nu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.nu.ForeColor = System.Drawing.Color.Silver
        Me.nu.Name = "nu"
        Me.nu.Size = New System.Drawing.Size(13, 19)
        Me.nu.Text = "0"
        '
        'estc
        '
        Me.estc.ForeColor = System.Drawing.Color.Silver
        Me.estc.Name = "estc"
        Me.estc.Size = New System.Drawing.Size(0, 19)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(826, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Version"
        '
        'ver
        '
        Me.ver.AutoSize = True
        Me.ver.BackColor = System.Drawing.Color.Transparent
        Me.ver.ForeColor = System.Drawing.Color.White
        Me.ver.Location = New System.Drawing.Point(874, 96)
        Me.ver.Name = "ver"
        Me.ver.Size = New System.Drawing.Size(42, 13)
        Me.ver.TabIndex = 16
        Me.ver.Text = "Version"
        '
        'checkbd
        '
        Me.checkbd.AutoSize = True
        Me.checkbd.BackColor = System.Drawing.Color.Transparent
        Me.checkbd.ForeColor = System.Drawing.Color.White
        Me.checkbd.Location = New System.Drawing.Point(798, 116)
        Me.checkbd.Name = "checkbd"
        Me.checkbd.Size = New System.Drawing.Size(133, 13)
        Me.checkbd.TabIndex = 17
        Me.checkbd.Text = "Es preciso actualizar la BD"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "Haga doble click en el icono para restaurar SISFI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.NotifyIcon1.BalloonTipTitle = "SISFI se minimizo"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "SISFI"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestaurarDCPRetailToolStripMenuItem, Me.CanjeoDePuntosToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(201, 48)
        '
        'RestaurarDCPRetailToolStripMenuItem
        '
        Me.RestaurarDCPRetailToolStripMenuItem.Image = CType(resources.GetObject("RestaurarDCPRetailToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RestaurarDCPRetailToolStripMenuItem.Name = "RestaurarDCPRetailToolStripMenuItem"
        Me.RestaurarDCPRetailToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.RestaurarDCPRetailToolStripMenuItem.Text = "Restaurar / Ocultar SISFI"
        '
        'CanjeoDePuntosToolStripMenuItem
        '
        Me.CanjeoDePuntosToolStripMenuItem.Image = CType(resources.GetObject("CanjeoDePuntosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CanjeoDePuntosToolStripMenuItem.Name = "CanjeoDePuntosToolStripMenuItem"
        Me.CanjeoDePuntosToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CanjeoDePuntosToolStripMenuItem.Text = "Canjeo de Puntos"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\Documents and Settings\Usuario\Mis documentos\Ayuda SISFI.chm"
        '
        'Timer1
        '
        Me.Timer1.Interval = 66666
        '
        'ID_USU
        '
        Me.ID_USU.ForeColor = System.Drawing.Color.White
        Me.ID_USU.Location = New System.Drawing.Point(522, 37)
        Me.ID_USU.Name = "ID_USU"
        Me.ID_USU.Size = New System.Drawing.Size(120, 20)
        Me.ID_USU.TabIndex = 20
        Me.ID_USU.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.pass_usu_Ad)
        Me.GroupBox2.Controls.Add(Me.Rb2)
        Me.GroupBox2.Controls.Add(Me.Rb1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(766, 156)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(207, 154)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Identificacion"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.LightGray
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(29, 111)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(152, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Identificar"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'pass_usu_Ad
        '
        Me.pass_usu_Ad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pass_usu_Ad.ForeColor = System.Drawing.Color.Black
        Me.pass_usu_Ad.Location = New System.Drawing.Point(29, 73)
        Me.pass_usu_Ad.Name = "pass_usu_Ad"
        Me.pass_usu_Ad.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pass_usu_Ad.Size = New System.Drawing.Size(152, 21)
        Me.pass_usu_Ad.TabIndex = 2
        Me.pass_usu_Ad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rb2
        '
        Me.Rb2.AutoSize = True
        Me.Rb2.ForeColor = System.Drawing.Color.White
        Me.Rb2.Location = New System.Drawing.Point(29, 45)
        Me.Rb2.Name = "Rb2"
        Me.Rb2.Size = New System.Drawing.Size(75, 19)
        Me.Rb2.TabIndex = 1
        Me.Rb2.Text = "Usuario"
        Me.Rb2.UseVisualStyleBackColor = True
        '
        'Rb1
        '
        Me.Rb1.AutoSize = True
        Me.Rb1.Checked = True
        Me.Rb1.ForeColor = System.Drawing.Color.White
        Me.Rb1.Location = New System.Drawing.Point(29, 20)
        Me.Rb1.Name = "Rb1"
        Me.Rb1.Size = New System.Drawing.Size(114, 19)
        Me.Rb1.TabIndex = 0
        Me.Rb1.TabStop = True
        Me.Rb1.Text = "Administrador"
        Me.Rb1.UseVisualStyleBackColor = True
        '
        'pass_Ad
        '
        Me.pass_Ad.Location = New System.Drawing.Point(199, 31)
        Me.pass_Ad.Name = "pass_Ad"
        Me.pass_Ad.Size = New System.Drawing.Size(120, 20)
        Me.pass_Ad.TabIndex = 23
        Me.pass_Ad.Visible = False
        '
        'pass_usu
        '
        Me.pass_usu.Location = New System.Drawing.Point(486, 138)
        Me.pass_usu.Name = "pass_usu"
        Me.pass_usu.Size = New System.Drawing.Size(120, 20)
        Me.pass_usu.TabIndex = 22
        Me.pass_usu.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.pwa2)
        Me.GroupBox3.Controls.Add(Me.pwa1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(232, 89)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(248, 126)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Establezca Codigo de Administrador"
        Me.GroupBox3.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(15, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Repetir"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(15, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Codigo de Administrador"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightGray
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(15, 97)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(152, 23)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Guardar"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'pwa2
        '
        Me.pwa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pwa2.ForeColor = System.Drawing.Color.Black
        Me.pwa2.Location = New System.Drawing.Point(15, 67)
        Me.pwa2.Name = "pwa2"
        Me.pwa2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwa2.Size = New System.Drawing.Size(152, 20)
        Me.pwa2.TabIndex = 4
        Me.pwa2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pwa1
        '
        Me.pwa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pwa1.ForeColor = System.Drawing.Color.Black
        Me.pwa1.Location = New System.Drawing.Point(15, 31)
        Me.pwa1.Name = "pwa1"
        Me.pwa1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwa1.Size = New System.Drawing.Size(152, 20)
        Me.pwa1.TabIndex = 3
        Me.pwa1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(26, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Repetir"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(26, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Codigo de Usuario"
        '
        'pwy1
        '
        Me.pwy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pwy1.ForeColor = System.Drawing.Color.Black
        Me.pwy1.Location = New System.Drawing.Point(18, 31)
        Me.pwy1.Name = "pwy1"
        Me.pwy1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwy1.Size = New System.Drawing.Size(152, 20)
        Me.pwy1.TabIndex = 6
        Me.pwy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pwu2
        '
        Me.pwu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pwu2.ForeColor = System.Drawing.Color.Black
        Me.pwu2.Location = New System.Drawing.Point(18, 67)
        Me.pwu2.Name = "pwu2"
        Me.pwu2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwu2.Size = New System.Drawing.Size(152, 20)
        Me.pwu2.TabIndex = 5
        Me.pwu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.id)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(766, 155)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(207, 154)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Identificacion"
        Me.GroupBox4.Visible = False
        '
        'id
        '
        Me.id.Location = New System.Drawing.Point(26, 42)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(155, 22)
        Me.id.TabIndex = 4
        Me.id.Text = "ID"
        Me.id.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.LightGray
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(29, 111)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(152, 23)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Cambiar de Usuario"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(58, 644)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 10)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "Software - Biometria - Seguridad"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(63, 610)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 29)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "VelneNix"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 607)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 49)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 87
        Me.PictureBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(872, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(0, 37)
        Me.Label10.TabIndex = 86
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(787, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(162, 14)
        Me.Label13.TabIndex = 100
        Me.Label13.Text = "Sistema de Fidelizacion .NET"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(762, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(206, 44)
        Me.Label14.TabIndex = 99
        Me.Label14.Text = "SISFI .NET"
        '
        'ATRText
        '
        Me.ATRText.AcceptsReturn = True
        Me.ATRText.BackColor = System.Drawing.SystemColors.Window
        Me.ATRText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ATRText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ATRText.Location = New System.Drawing.Point(540, 367)
        Me.ATRText.MaxLength = 0
        Me.ATRText.Name = "ATRText"
        Me.ATRText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ATRText.Size = New System.Drawing.Size(170, 20)
        Me.ATRText.TabIndex = 103
        Me.ATRText.Visible = False
        '
        'OutPutList
        '
        Me.OutPutList.BackColor = System.Drawing.SystemColors.Window
        Me.OutPutList.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutPutList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutPutList.Location = New System.Drawing.Point(196, 347)
        Me.OutPutList.Name = "OutPutList"
        Me.OutPutList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutPutList.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.OutPutList.Size = New System.Drawing.Size(314, 121)
        Me.OutPutList.TabIndex = 102
        Me.OutPutList.Visible = False
        '
        'ReaderList
        '
        Me.ReaderList.BackColor = System.Drawing.SystemColors.Window
        Me.ReaderList.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReaderList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ReaderList.Location = New System.Drawing.Point(22, 39)
        Me.ReaderList.Name = "ReaderList"
        Me.ReaderList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReaderList.Size = New System.Drawing.Size(288, 173)
        Me.ReaderList.TabIndex = 101
        Me.ReaderList.Visible = False
        '
        'CardNameText
        '
        Me.CardNameText.AcceptsReturn = True
        Me.CardNameText.BackColor = System.Drawing.SystemColors.Window
        Me.CardNameText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CardNameText.ForeColor = System.Drawing.Color.Black
        Me.CardNameText.Location = New System.Drawing.Point(596, 95)
        Me.CardNameText.MaxLength = 0
        Me.CardNameText.Name = "CardNameText"
        Me.CardNameText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CardNameText.Size = New System.Drawing.Size(201, 20)
        Me.CardNameText.TabIndex = 104
        Me.CardNameText.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Button8)
        Me.GroupBox6.Controls.Add(Me.Button10)
        Me.GroupBox6.Controls.Add(Me.UIDText)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(766, 526)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(207, 128)
        Me.GroupBox6.TabIndex = 105
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Lectura de Tarjeta Mifare"
        Me.GroupBox6.Visible = False
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(20, 93)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 99
        Me.Button8.Text = "Copiar"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(116, 93)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 98
        Me.Button10.Text = "Ok"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'UIDText
        '
        Me.UIDText.AcceptsReturn = True
        Me.UIDText.BackColor = System.Drawing.SystemColors.Window
        Me.UIDText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UIDText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UIDText.ForeColor = System.Drawing.Color.Black
        Me.UIDText.Location = New System.Drawing.Point(29, 49)
        Me.UIDText.MaxLength = 0
        Me.UIDText.Name = "UIDText"
        Me.UIDText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UIDText.Size = New System.Drawing.Size(152, 20)
        Me.UIDText.TabIndex = 97
        Me.UIDText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.puntos)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.tarjeta)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.ids)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.socio)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.PictureBox2)
        Me.GroupBox7.Controls.Add(Me.estfich)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.apellidos)
        Me.GroupBox7.Controls.Add(Me.nombre)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.White
        Me.GroupBox7.Location = New System.Drawing.Point(621, 334)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(352, 213)
        Me.GroupBox7.TabIndex = 106
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Tarjeta Mifare Identificada"
        Me.GroupBox7.Visible = False
        '
        'puntos
        '
        Me.puntos.AutoSize = True
        Me.puntos.BackColor = System.Drawing.Color.Transparent
        Me.puntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puntos.ForeColor = System.Drawing.Color.White
        Me.puntos.Location = New System.Drawing.Point(74, 168)
        Me.puntos.Name = "puntos"
        Me.puntos.Size = New System.Drawing.Size(13, 13)
        Me.puntos.TabIndex = 27
        Me.puntos.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(9, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Puntos:"
        '
        'tarjeta
        '
        Me.tarjeta.AutoSize = True
        Me.tarjeta.BackColor = System.Drawing.Color.Transparent
        Me.tarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tarjeta.ForeColor = System.Drawing.Color.White
        Me.tarjeta.Location = New System.Drawing.Point(74, 90)
        Me.tarjeta.Name = "tarjeta"
        Me.tarjeta.Size = New System.Drawing.Size(34, 13)
        Me.tarjeta.TabIndex = 25
        Me.tarjeta.Text = "Socio"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(9, 90)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Tarjeta Nº:"
        '
        'ids
        '
        Me.ids.AutoSize = True
        Me.ids.BackColor = System.Drawing.Color.Transparent
        Me.ids.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ids.ForeColor = System.Drawing.Color.White
        Me.ids.Location = New System.Drawing.Point(74, 64)
        Me.ids.Name = "ids"
        Me.ids.Size = New System.Drawing.Size(34, 13)
        Me.ids.TabIndex = 23
        Me.ids.Text = "Socio"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(9, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "ID Usuario:"
        '
        'socio
        '
        Me.socio.AutoSize = True
        Me.socio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.socio.ForeColor = System.Drawing.Color.White
        Me.socio.Location = New System.Drawing.Point(74, 38)
        Me.socio.Name = "socio"
        Me.socio.Size = New System.Drawing.Size(34, 13)
        Me.socio.TabIndex = 9
        Me.socio.Text = "Socio"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(9, 38)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Nº Socio"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(245, 24)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(84, 82)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'estfich
        '
        Me.estfich.AutoSize = True
        Me.estfich.ForeColor = System.Drawing.Color.White
        Me.estfich.Location = New System.Drawing.Point(293, 180)
        Me.estfich.Name = "estfich"
        Me.estfich.Size = New System.Drawing.Size(53, 13)
        Me.estfich.TabIndex = 6
        Me.estfich.Text = "Inactivo"
        Me.estfich.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(225, 180)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Estado"
        Me.Label18.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(6, 193)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(339, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Levante su tarjeta para proceder a su Fichaje / Incidencia"
        Me.Label16.Visible = False
        '
        'apellidos
        '
        Me.apellidos.AutoSize = True
        Me.apellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.apellidos.ForeColor = System.Drawing.Color.White
        Me.apellidos.Location = New System.Drawing.Point(74, 142)
        Me.apellidos.Name = "apellidos"
        Me.apellidos.Size = New System.Drawing.Size(58, 13)
        Me.apellidos.TabIndex = 3
        Me.apellidos.Text = "Apellidos"
        '
        'nombre
        '
        Me.nombre.AutoSize = True
        Me.nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nombre.ForeColor = System.Drawing.Color.White
        Me.nombre.Location = New System.Drawing.Point(74, 116)
        Me.nombre.Name = "nombre"
        Me.nombre.Size = New System.Drawing.Size(50, 13)
        Me.nombre.TabIndex = 2
        Me.nombre.Text = "Nombre"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(9, 142)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Apellidos"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(9, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Nombre"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1200
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ok)
        Me.GroupBox1.Controls.Add(Me.textcompro2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.textcompro)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(963, 355)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(207, 153)
        Me.GroupBox1.TabIndex = 107
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Comprobacion de Huellas"
        Me.GroupBox1.Visible = False
        '
        'ok
        '
        Me.ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ok.Location = New System.Drawing.Point(109, 120)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(54, 25)
        Me.ok.TabIndex = 17
        Me.ok.Text = "Ok"
        Me.ok.UseVisualStyleBackColor = True
        '
        'textcompro2
        '
        Me.textcompro2.Location = New System.Drawing.Point(20, 95)
        Me.textcompro2.Name = "textcompro2"
        Me.textcompro2.Size = New System.Drawing.Size(171, 20)
        Me.textcompro2.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(57, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Nombre Usuario"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(61, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Codigo Usuario"
        '
        'textcompro
        '
        Me.textcompro.Location = New System.Drawing.Point(51, 45)
        Me.textcompro.Name = "textcompro"
        Me.textcompro.Size = New System.Drawing.Size(112, 20)
        Me.textcompro.TabIndex = 13
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "t-6.gif")
        Me.ImageList1.Images.SetKeyName(1, "t-5.gif")
        Me.ImageList1.Images.SetKeyName(2, "t-4.gif")
        Me.ImageList1.Images.SetKeyName(3, "t-3.gif")
        Me.ImageList1.Images.SetKeyName(4, "t-2.gif")
        Me.ImageList1.Images.SetKeyName(5, "t-1.gif")
        '
        'Timer5
        '
        Me.Timer5.Interval = 200
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'impre
        '
        Me.impre.Location = New System.Drawing.Point(756, 516)
        Me.impre.Name = "impre"
        Me.impre.Size = New System.Drawing.Size(100, 20)
        Me.impre.TabIndex = 108
        Me.impre.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(829, 397)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 110
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'ml
        '
        Me.ml.AutoSize = True
        Me.ml.BackColor = System.Drawing.Color.Green
        Me.ml.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ml.ForeColor = System.Drawing.Color.White
        Me.ml.Location = New System.Drawing.Point(827, 134)
        Me.ml.Name = "ml"
        Me.ml.Size = New System.Drawing.Size(73, 13)
        Me.ml.TabIndex = 111
        Me.ml.Text = "Modo Local"
        Me.ml.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.Button2)
        Me.GroupBox8.Controls.Add(Me.pwu2)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.pwy1)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(545, 90)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(181, 126)
        Me.GroupBox8.TabIndex = 112
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Codigo de Usuario"
        Me.GroupBox8.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(18, 97)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(152, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Guardar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(8, 28)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 310
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(8, 28)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 309
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'iadok
        '
        Me.iadok.AutoSize = True
        Me.iadok.BackColor = System.Drawing.Color.Transparent
        Me.iadok.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iadok.ForeColor = System.Drawing.Color.White
        Me.iadok.Location = New System.Drawing.Point(41, 30)
        Me.iadok.Name = "iadok"
        Me.iadok.Size = New System.Drawing.Size(155, 12)
        Me.iadok.TabIndex = 308
        Me.iadok.Text = "I.A.D.: Sistema Comprobado."
        Me.iadok.Visible = False
        '
        'iad
        '
        Me.iad.AutoSize = True
        Me.iad.BackColor = System.Drawing.Color.Transparent
        Me.iad.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iad.ForeColor = System.Drawing.Color.White
        Me.iad.Location = New System.Drawing.Point(41, 30)
        Me.iad.Name = "iad"
        Me.iad.Size = New System.Drawing.Size(184, 12)
        Me.iad.TabIndex = 307
        Me.iad.Text = "I.A.D.: Comprobando el Sistema ..."
        Me.iad.Visible = False
        '
        'cmt
        '
        Me.cmt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmt.AutoSize = True
        Me.cmt.BackColor = System.Drawing.Color.Transparent
        Me.cmt.Location = New System.Drawing.Point(13, 28)
        Me.cmt.Name = "cmt"
        Me.cmt.Size = New System.Drawing.Size(10, 13)
        Me.cmt.TabIndex = 306
        Me.cmt.Text = "-"
        '
        'aviso
        '
        Me.aviso.AutoSize = True
        Me.aviso.BackColor = System.Drawing.Color.Transparent
        Me.aviso.ForeColor = System.Drawing.Color.White
        Me.aviso.Location = New System.Drawing.Point(42, 45)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(39, 13)
        Me.aviso.TabIndex = 305
        Me.aviso.Text = "Label3"
        Me.aviso.Visible = False
        '
        'msgIAD
        '
        Me.msgIAD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.msgIAD.BackColor = System.Drawing.Color.Transparent
        Me.msgIAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msgIAD.ForeColor = System.Drawing.Color.White
        Me.msgIAD.Location = New System.Drawing.Point(229, 30)
        Me.msgIAD.Name = "msgIAD"
        Me.msgIAD.Size = New System.Drawing.Size(440, 44)
        Me.msgIAD.TabIndex = 312
        Me.msgIAD.Text = "Mensaje IAD"
        Me.msgIAD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.msgIAD.Visible = False
        '
        'Timer4
        '
        Me.Timer4.Interval = 500
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.en_dk)
        Me.Panel1.Controls.Add(Me.P_Act)
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.ultima_version_Autorizada)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.comen_asis)
        Me.Panel1.Controls.Add(Me.f_hasta_Asis)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.est_Asis)
        Me.Panel1.Controls.Add(Me.asis_cuidado)
        Me.Panel1.Controls.Add(Me.asis_no)
        Me.Panel1.Controls.Add(Me.asis_si)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.asis_nose)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(7, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(205, 255)
        Me.Panel1.TabIndex = 314
        '
        'en_dk
        '
        Me.en_dk.AutoSize = True
        Me.en_dk.BackColor = System.Drawing.Color.Transparent
        Me.en_dk.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.en_dk.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.en_dk.Location = New System.Drawing.Point(58, 147)
        Me.en_dk.Name = "en_dk"
        Me.en_dk.Size = New System.Drawing.Size(107, 9)
        Me.en_dk.TabIndex = 393
        Me.en_dk.Text = "Enlazado con NorroDex"
        Me.en_dk.Visible = False
        '
        'P_Act
        '
        Me.P_Act.BackColor = System.Drawing.Color.LightGreen
        Me.P_Act.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Act.Controls.Add(Me.Label22)
        Me.P_Act.Controls.Add(Me.Label23)
        Me.P_Act.Controls.Add(Me.PictureBox13)
        Me.P_Act.Location = New System.Drawing.Point(2, 215)
        Me.P_Act.Name = "P_Act"
        Me.P_Act.Size = New System.Drawing.Size(198, 35)
        Me.P_Act.TabIndex = 315
        Me.P_Act.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(39, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(147, 11)
        Me.Label22.TabIndex = 314
        Me.Label22.Text = "Clic aqui para mas información"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(48, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 12)
        Me.Label23.TabIndex = 303
        Me.Label23.Text = "Actualización disponible"
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(4, 3)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(25, 28)
        Me.PictureBox13.TabIndex = 0
        Me.PictureBox13.TabStop = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.LightGray
        Me.Button11.Enabled = False
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(104, 95)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(94, 23)
        Me.Button11.TabIndex = 314
        Me.Button11.Text = "Renovar Online"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'ultima_version_Autorizada
        '
        Me.ultima_version_Autorizada.AutoSize = True
        Me.ultima_version_Autorizada.BackColor = System.Drawing.Color.Transparent
        Me.ultima_version_Autorizada.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultima_version_Autorizada.ForeColor = System.Drawing.Color.White
        Me.ultima_version_Autorizada.Location = New System.Drawing.Point(102, 126)
        Me.ultima_version_Autorizada.Name = "ultima_version_Autorizada"
        Me.ultima_version_Autorizada.Size = New System.Drawing.Size(72, 11)
        Me.ultima_version_Autorizada.TabIndex = 313
        Me.ultima_version_Autorizada.Text = "Sin determinar"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(2, 126)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(99, 12)
        Me.Label28.TabIndex = 312
        Me.Label28.Text = "Version Permitida:"
        '
        'comen_asis
        '
        Me.comen_asis.BackColor = System.Drawing.Color.Transparent
        Me.comen_asis.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comen_asis.ForeColor = System.Drawing.Color.White
        Me.comen_asis.Location = New System.Drawing.Point(0, 162)
        Me.comen_asis.Name = "comen_asis"
        Me.comen_asis.Size = New System.Drawing.Size(199, 52)
        Me.comen_asis.TabIndex = 311
        Me.comen_asis.Text = "Sin Comentarios."
        '
        'f_hasta_Asis
        '
        Me.f_hasta_Asis.AutoSize = True
        Me.f_hasta_Asis.BackColor = System.Drawing.Color.Transparent
        Me.f_hasta_Asis.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.f_hasta_Asis.ForeColor = System.Drawing.Color.White
        Me.f_hasta_Asis.Location = New System.Drawing.Point(102, 75)
        Me.f_hasta_Asis.Name = "f_hasta_Asis"
        Me.f_hasta_Asis.Size = New System.Drawing.Size(72, 11)
        Me.f_hasta_Asis.TabIndex = 310
        Me.f_hasta_Asis.Text = "Sin determinar"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(102, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 12)
        Me.Label24.TabIndex = 307
        Me.Label24.Text = "Estado:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(102, 58)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(74, 12)
        Me.Label25.TabIndex = 309
        Me.Label25.Text = "Valida Hasta:"
        '
        'est_Asis
        '
        Me.est_Asis.AutoSize = True
        Me.est_Asis.BackColor = System.Drawing.Color.Transparent
        Me.est_Asis.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.est_Asis.ForeColor = System.Drawing.Color.White
        Me.est_Asis.Location = New System.Drawing.Point(102, 42)
        Me.est_Asis.Name = "est_Asis"
        Me.est_Asis.Size = New System.Drawing.Size(72, 11)
        Me.est_Asis.TabIndex = 308
        Me.est_Asis.Text = "Sin determinar"
        '
        'asis_cuidado
        '
        Me.asis_cuidado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.asis_cuidado.Image = CType(resources.GetObject("asis_cuidado.Image"), System.Drawing.Image)
        Me.asis_cuidado.Location = New System.Drawing.Point(3, 23)
        Me.asis_cuidado.Name = "asis_cuidado"
        Me.asis_cuidado.Size = New System.Drawing.Size(96, 96)
        Me.asis_cuidado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.asis_cuidado.TabIndex = 304
        Me.asis_cuidado.TabStop = False
        Me.asis_cuidado.Visible = False
        '
        'asis_no
        '
        Me.asis_no.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.asis_no.Image = CType(resources.GetObject("asis_no.Image"), System.Drawing.Image)
        Me.asis_no.Location = New System.Drawing.Point(3, 23)
        Me.asis_no.Name = "asis_no"
        Me.asis_no.Size = New System.Drawing.Size(96, 96)
        Me.asis_no.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.asis_no.TabIndex = 303
        Me.asis_no.TabStop = False
        Me.asis_no.Visible = False
        '
        'asis_si
        '
        Me.asis_si.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.asis_si.Image = CType(resources.GetObject("asis_si.Image"), System.Drawing.Image)
        Me.asis_si.Location = New System.Drawing.Point(3, 23)
        Me.asis_si.Name = "asis_si"
        Me.asis_si.Size = New System.Drawing.Size(96, 96)
        Me.asis_si.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.asis_si.TabIndex = 302
        Me.asis_si.TabStop = False
        Me.asis_si.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(2, 144)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 12)
        Me.Label26.TabIndex = 302
        Me.Label26.Text = "Nota:"
        '
        'asis_nose
        '
        Me.asis_nose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.asis_nose.Image = CType(resources.GetObject("asis_nose.Image"), System.Drawing.Image)
        Me.asis_nose.Location = New System.Drawing.Point(3, 23)
        Me.asis_nose.Name = "asis_nose"
        Me.asis_nose.Size = New System.Drawing.Size(96, 96)
        Me.asis_nose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.asis_nose.TabIndex = 296
        Me.asis_nose.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(2, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(192, 12)
        Me.Label27.TabIndex = 297
        Me.Label27.Text = "Asistencia Tecnica / Actualizaciones"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Button16)
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(7, 473)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(205, 75)
        Me.GroupBox5.TabIndex = 322
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ayuda Online"
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.LightGray
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(8, 18)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(185, 50)
        Me.Button16.TabIndex = 309
        Me.Button16.Text = "Web oficial de Sisfi .NET"
        Me.Button16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button16.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Controls.Add(Me.CheckBox1)
        Me.GroupBox9.Controls.Add(Me.Label38)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Controls.Add(Me.Label31)
        Me.GroupBox9.Controls.Add(Me.Label30)
        Me.GroupBox9.Controls.Add(Me.Label29)
        Me.GroupBox9.Controls.Add(Me.ReaderList)
        Me.GroupBox9.Controls.Add(Me.pass_Ad)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(263, 241)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(497, 339)
        Me.GroupBox9.TabIndex = 323
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Ayuda de puesta en marcha"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(189, 306)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "No mostrar mas"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(14, 253)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(468, 44)
        Me.Label38.TabIndex = 9
        Me.Label38.Text = "Ahora pruebe el programa y el resto de sus caracteristicas. Si tiene alguna consu" & _
            "lta no dude en ponerse en contacto con nosotros: soporte@velnenix.example." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(19, 222)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(269, 26)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Vaya al menu 'Clientes' y rellene los datos que necesite." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(6, 207)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(113, 13)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "4º Cree un cliente."
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(19, 181)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(339, 26)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Vaya al menu 'Configuracion' -> 'Seleccion empresa / establecimiento'." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(6, 159)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(327, 13)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "3º Seleccione a que establecimineto pertenece este PC."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(19, 131)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(430, 26)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "Vaya al menu 'Empresas' -> 'Establecimientos' y cree uno. Rellene los campos nece" & _
            "sarios." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(6, 110)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(167, 13)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "2º Crear un establecimiento."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(19, 83)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(213, 26)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Vaya al menu 'Empresas' y cree una nueva." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 66)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(133, 26)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "1º Crear una empresa." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 39)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(404, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Tras crear la base de datos. ( Base de Datos ) -> ( Tipo de Conexion )"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.White
        Me.CheckBox4.Location = New System.Drawing.Point(60, 434)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox4.TabIndex = 329
        Me.CheckBox4.Text = "No mostrar mas"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'ayu
        '
        Me.ayu.BackColor = System.Drawing.Color.White
        Me.ayu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ayu.ForeColor = System.Drawing.Color.Red
        Me.ayu.Location = New System.Drawing.Point(7, 349)
        Me.ayu.Name = "ayu"
        Me.ayu.Size = New System.Drawing.Size(205, 109)
        Me.ayu.TabIndex = 328
        Me.ayu.Text = "¿ Necesitas ayuda para probar o instalar la aplicación ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Llamanos y te ayudamos sin compromiso" & _
            "." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "soporte@velnenix.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "000 00 00 00" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Lunes a Viernes de 9h a " & _
            "14h."
        Me.ayu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'usuDK
        '
        Me.usuDK.AutoSize = True
        Me.usuDK.BackColor = System.Drawing.Color.Transparent
        Me.usuDK.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usuDK.ForeColor = System.Drawing.Color.White
        Me.usuDK.Location = New System.Drawing.Point(170, 66)
        Me.usuDK.Name = "usuDK"
        Me.usuDK.Size = New System.Drawing.Size(8, 9)
        Me.usuDK.TabIndex = 392
        Me.usuDK.Text = "-"
        Me.usuDK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(126, 67)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 7)
        Me.Label19.TabIndex = 391
        Me.Label19.Text = "Usuario DK:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(54, 67)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(43, 7)
        Me.Label39.TabIndex = 390
        Me.Label39.Text = "ID Licencia:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ID_L
        '
        Me.ID_L.AutoSize = True
        Me.ID_L.BackColor = System.Drawing.Color.Transparent
        Me.ID_L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID_L.ForeColor = System.Drawing.Color.White
        Me.ID_L.Location = New System.Drawing.Point(97, 66)
        Me.ID_L.Name = "ID_L"
        Me.ID_L.Size = New System.Drawing.Size(8, 9)
        Me.ID_L.TabIndex = 389
        Me.ID_L.Text = "-"
        Me.ID_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(6, 67)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(18, 7)
        Me.Label40.TabIndex = 388
        Me.Label40.Text = "IAD:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'la_ID_IAD
        '
        Me.la_ID_IAD.AutoSize = True
        Me.la_ID_IAD.BackColor = System.Drawing.Color.Transparent
        Me.la_ID_IAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.la_ID_IAD.ForeColor = System.Drawing.Color.White
        Me.la_ID_IAD.Location = New System.Drawing.Point(24, 66)
        Me.la_ID_IAD.Name = "la_ID_IAD"
        Me.la_ID_IAD.Size = New System.Drawing.Size(8, 9)
        Me.la_ID_IAD.TabIndex = 387
        Me.la_ID_IAD.Text = "-"
        Me.la_ID_IAD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer6
        '
        Me.Timer6.Interval = 60000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(980, 683)
        Me.Controls.Add(Me.usuDK)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.ID_L)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.la_ID_IAD)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.ayu)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.iadok)
        Me.Controls.Add(Me.iad)
        Me.Controls.Add(Me.cmt)
        Me.Controls.Add(Me.aviso)
        Me.Controls.Add(Me.msgIAD)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.ml)
        Me.Controls.Add(Me.impre)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CardNameText)
        Me.Controls.Add(Me.ATRText)
        Me.Controls.Add(Me.OutPutList)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.pass_usu)
        Me.Controls.Add(Me.ID_USU)
        Me.Controls.Add(Me.checkbd)
        Me.Controls.Add(Me.ver)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.password)
        Me.Controls.Add(Me.server)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  SISFI . NET"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_Act.ResumeLayout(False)
        Me.P_Act.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_cuidado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_no, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_si, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_nose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents USUARIOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AltaDeUsuarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeUSUARIOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents server As System.Windows.Forms.TextBox
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents DepartamentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepartametosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SECCIONESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrarIncidenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FICHAJESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeFichaesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrearBaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElimiarBaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ver As System.Windows.Forms.Label
    Friend WithEvents checkbd As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents MinimizarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents IdiomaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspañolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InglesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsociarABaseDeDatosNETToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ID_USU As System.Windows.Forms.TextBox
    Friend WithEvents est_Sis As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents pass_usu_Ad As System.Windows.Forms.TextBox
    Friend WithEvents Rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents pass_Ad As System.Windows.Forms.TextBox
    Friend WithEvents pass_usu As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents pwy1 As System.Windows.Forms.TextBox
    Friend WithEvents pwu2 As System.Windows.Forms.TextBox
    Friend WithEvents pwa2 As System.Windows.Forms.TextBox
    Friend WithEvents pwa1 As System.Windows.Forms.TextBox
    Friend WithEvents CambiarCodigosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents id As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents ATRText As System.Windows.Forms.TextBox
    Public WithEvents OutPutList As System.Windows.Forms.ListBox
    Public WithEvents ReaderList As System.Windows.Forms.ListBox
    Public WithEvents CardNameText As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Public WithEvents UIDText As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents socio As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents estfich As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents apellidos As System.Windows.Forms.Label
    Friend WithEvents nombre As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents textcompro2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textcompro As System.Windows.Forms.TextBox
    Friend WithEvents ConfiguracionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeleccionEmpresaEstablecimientoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents id_EMPRESA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ID_ESTABLECIMIENTO As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ExP As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents puntos As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tarjeta As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ids As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents EMPRESA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ESTABLECIMIENTO As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ArticulosCatalogoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CategoriasCatalogoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CanjeoDePuntosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiseñoTarjetaClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
