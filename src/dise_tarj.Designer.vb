Partial Class dise_tarj
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dise_tarj))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Barra_menu = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FuenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TamañoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox3 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox6 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox7 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox8 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox9 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox10 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox11 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox12 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox13 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox14 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox15 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox16 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox17 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox18 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox19 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox20 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.CargarDiseñoDeTarjetaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CargarDiseñoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.disenos = New System.Windows.Forms.ToolStripComboBox
        Me.CargarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NuevoNombreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.N_N_DISE = New System.Windows.Forms.ToolStripTextBox
        Me.GuardarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.fondo = New System.Windows.Forms.Panel
        Me.Codigo_barras_n_socio = New System.Windows.Forms.PictureBox
        Me.establecimiento = New System.Windows.Forms.Label
        Me.empresa = New System.Windows.Forms.Label
        Me.t_cliente = New System.Windows.Forms.Label
        Me.telefono = New System.Windows.Forms.Label
        Me.email = New System.Windows.Forms.Label
        Me.f_alta = New System.Windows.Forms.Label
        Me.n_socio = New System.Windows.Forms.Label
        Me.id_cliente = New System.Windows.Forms.Label
        Me.Apellidos = New System.Windows.Forms.Label
        Me.Nombre = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Barra_coordenadas = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.coord = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.impre = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.id_d_t = New System.Windows.Forms.ToolStripStatusLabel
        Me.n_d_t = New System.Windows.Forms.ToolStripStatusLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.prtDialog = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Barra_menu.SuspendLayout()
        Me.fondo.SuspendLayout()
        CType(Me.Codigo_barras_n_socio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Barra_coordenadas.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'Barra_menu
        '
        Me.Barra_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton3, Me.ToolStripSeparator6, Me.ToolStripButton4, Me.ToolStripSeparator25, Me.ToolStripSplitButton1, Me.ToolStripSeparator26, Me.ToolStripButton2})
        Me.Barra_menu.Location = New System.Drawing.Point(0, 0)
        Me.Barra_menu.Name = "Barra_menu"
        Me.Barra_menu.Size = New System.Drawing.Size(735, 25)
        Me.Barra_menu.TabIndex = 1
        Me.Barra_menu.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem15, Me.ToolStripMenuItem8, Me.ToolStripMenuItem23, Me.ToolStripMenuItem10, Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(133, 22)
        Me.ToolStripDropDownButton1.Text = "Campos a Mostrar"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FuenteToolStripMenuItem, Me.ToolStripComboBox2, Me.ToolStripSeparator5, Me.TamañoToolStripMenuItem, Me.ToolStripComboBox1, Me.ToolStripSeparator4})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem2.Text = "1 - Nombre"
        '
        'FuenteToolStripMenuItem
        '
        Me.FuenteToolStripMenuItem.Name = "FuenteToolStripMenuItem"
        Me.FuenteToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.FuenteToolStripMenuItem.Text = "Fuente"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox2.Text = "Tahoma"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(178, 6)
        '
        'TamañoToolStripMenuItem
        '
        Me.TamañoToolStripMenuItem.Name = "TamañoToolStripMenuItem"
        Me.TamañoToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.TamañoToolStripMenuItem.Text = "Tamaño"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox1.Text = "1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripComboBox3, Me.ToolStripSeparator7, Me.ToolStripMenuItem13, Me.ToolStripComboBox4, Me.ToolStripSeparator8})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem1.Text = "2.- Apellidos"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem12.Text = "Fuente"
        '
        'ToolStripComboBox3
        '
        Me.ToolStripComboBox3.Name = "ToolStripComboBox3"
        Me.ToolStripComboBox3.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox3.Text = "Tahoma"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem13.Text = "Tamaño"
        '
        'ToolStripComboBox4
        '
        Me.ToolStripComboBox4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox4.Name = "ToolStripComboBox4"
        Me.ToolStripComboBox4.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox4.Text = "1"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16, Me.ToolStripComboBox5, Me.ToolStripSeparator9, Me.ToolStripMenuItem17, Me.ToolStripComboBox6, Me.ToolStripSeparator10})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem3.Text = "3.- ID Cliente"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem16.Text = "Fuente"
        '
        'ToolStripComboBox5
        '
        Me.ToolStripComboBox5.Name = "ToolStripComboBox5"
        Me.ToolStripComboBox5.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox5.Text = "Tahoma"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem17.Text = "Tamaño"
        '
        'ToolStripComboBox6
        '
        Me.ToolStripComboBox6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox6.Name = "ToolStripComboBox6"
        Me.ToolStripComboBox6.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox6.Text = "1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem20, Me.ToolStripComboBox7, Me.ToolStripSeparator11, Me.ToolStripMenuItem21, Me.ToolStripComboBox8, Me.ToolStripSeparator12})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem4.Text = "4.- Nº Socio"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem20.Text = "Fuente"
        '
        'ToolStripComboBox7
        '
        Me.ToolStripComboBox7.Name = "ToolStripComboBox7"
        Me.ToolStripComboBox7.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox7.Text = "Tahoma"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem21.Text = "Tamaño"
        '
        'ToolStripComboBox8
        '
        Me.ToolStripComboBox8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox8.Name = "ToolStripComboBox8"
        Me.ToolStripComboBox8.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox8.Text = "1"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem24, Me.ToolStripComboBox9, Me.ToolStripSeparator13, Me.ToolStripMenuItem25, Me.ToolStripComboBox10, Me.ToolStripSeparator14})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem5.Text = "5.- Fecha de Alta"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem24.Text = "Fuente"
        '
        'ToolStripComboBox9
        '
        Me.ToolStripComboBox9.Name = "ToolStripComboBox9"
        Me.ToolStripComboBox9.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox9.Text = "Tahoma"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem25.Text = "Tamaño"
        '
        'ToolStripComboBox10
        '
        Me.ToolStripComboBox10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox10.Name = "ToolStripComboBox10"
        Me.ToolStripComboBox10.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox10.Text = "1"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripComboBox11, Me.ToolStripSeparator15, Me.ToolStripMenuItem14, Me.ToolStripComboBox12, Me.ToolStripSeparator16})
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem6.Text = "6.- Email"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem7.Text = "Fuente"
        '
        'ToolStripComboBox11
        '
        Me.ToolStripComboBox11.Name = "ToolStripComboBox11"
        Me.ToolStripComboBox11.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox11.Text = "Tahoma"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem14.Text = "Tamaño"
        '
        'ToolStripComboBox12
        '
        Me.ToolStripComboBox12.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox12.Name = "ToolStripComboBox12"
        Me.ToolStripComboBox12.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox12.Text = "1"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18, Me.ToolStripComboBox13, Me.ToolStripSeparator17, Me.ToolStripMenuItem19, Me.ToolStripComboBox14, Me.ToolStripSeparator18})
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem15.Text = "7.- Telefono"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem18.Text = "Fuente"
        '
        'ToolStripComboBox13
        '
        Me.ToolStripComboBox13.Name = "ToolStripComboBox13"
        Me.ToolStripComboBox13.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox13.Text = "Tahoma"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem19.Text = "Tamaño"
        '
        'ToolStripComboBox14
        '
        Me.ToolStripComboBox14.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox14.Name = "ToolStripComboBox14"
        Me.ToolStripComboBox14.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox14.Text = "1"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripComboBox15, Me.ToolStripSeparator19, Me.ToolStripMenuItem22, Me.ToolStripComboBox16, Me.ToolStripSeparator20})
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem8.Text = "8.- Tipo de Cliente"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem9.Text = "Fuente"
        '
        'ToolStripComboBox15
        '
        Me.ToolStripComboBox15.Name = "ToolStripComboBox15"
        Me.ToolStripComboBox15.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox15.Text = "Tahoma"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem22.Text = "Tamaño"
        '
        'ToolStripComboBox16
        '
        Me.ToolStripComboBox16.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox16.Name = "ToolStripComboBox16"
        Me.ToolStripComboBox16.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox16.Text = "1"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem26, Me.ToolStripComboBox17, Me.ToolStripSeparator21, Me.ToolStripMenuItem27, Me.ToolStripComboBox18, Me.ToolStripSeparator22})
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem23.Text = "9.- Empresa"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem26.Text = "Fuente"
        '
        'ToolStripComboBox17
        '
        Me.ToolStripComboBox17.Name = "ToolStripComboBox17"
        Me.ToolStripComboBox17.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox17.Text = "Tahoma"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem27.Text = "Tamaño"
        '
        'ToolStripComboBox18
        '
        Me.ToolStripComboBox18.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox18.Name = "ToolStripComboBox18"
        Me.ToolStripComboBox18.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox18.Text = "1"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem28, Me.ToolStripComboBox19, Me.ToolStripSeparator23, Me.ToolStripMenuItem29, Me.ToolStripComboBox20, Me.ToolStripSeparator24})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem10.Text = "10.- Establecimiento"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem28.Text = "Fuente"
        '
        'ToolStripComboBox19
        '
        Me.ToolStripComboBox19.Name = "ToolStripComboBox19"
        Me.ToolStripComboBox19.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox19.Text = "Tahoma"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem29.Text = "Tamaño"
        '
        'ToolStripComboBox20
        '
        Me.ToolStripComboBox20.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox20.Name = "ToolStripComboBox20"
        Me.ToolStripComboBox20.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox20.Text = "1"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(178, 6)
        '
        'CodigoDeBarrasDelNºDeSocioToolStripMenuItem
        '
        Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Name = "CodigoDeBarrasDelNºDeSocioToolStripMenuItem"
        Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Text = "11.- Codigo de Barras del Nº de Socio"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripButton1.Text = "Guardar Posiciones"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripButton3.Text = "Imprimir Prueba"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripButton4.Text = "Impresora"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CargarDiseñoDeTarjetaToolStripMenuItem, Me.GuardarDiseñoDeTarjetaToolStripMenuItem, Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripSplitButton1.Text = "Diseños de Tarjeta"
        '
        'CargarDiseñoDeTarjetaToolStripMenuItem
        '
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CargarDiseñoToolStripMenuItem, Me.disenos, Me.CargarToolStripMenuItem})
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.Name = "CargarDiseñoDeTarjetaToolStripMenuItem"
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.Size = New System.Drawing.Size(362, 22)
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.Text = "Cargar Diseño de Tarjeta del Servidor"
        '
        'CargarDiseñoToolStripMenuItem
        '
        Me.CargarDiseñoToolStripMenuItem.Name = "CargarDiseñoToolStripMenuItem"
        Me.CargarDiseñoToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CargarDiseñoToolStripMenuItem.Text = "Cargar diseño:"
        '
        'disenos
        '
        Me.disenos.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.disenos.Name = "disenos"
        Me.disenos.Size = New System.Drawing.Size(121, 23)
        '
        'CargarToolStripMenuItem
        '
        Me.CargarToolStripMenuItem.Name = "CargarToolStripMenuItem"
        Me.CargarToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CargarToolStripMenuItem.Text = "Cargar"
        '
        'GuardarDiseñoDeTarjetaToolStripMenuItem
        '
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem.Name = "GuardarDiseñoDeTarjetaToolStripMenuItem"
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem.Size = New System.Drawing.Size(362, 22)
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem.Text = "Guardar Cambios en el Diseño de Tarjeta en el Servidor"
        '
        'GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem
        '
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoNombreToolStripMenuItem, Me.N_N_DISE, Me.GuardarToolStripMenuItem})
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.Name = "GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem"
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.Size = New System.Drawing.Size(362, 22)
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.Text = "Guardar como Nuevo Diseño de Tarjeta en el Servidor"
        '
        'NuevoNombreToolStripMenuItem
        '
        Me.NuevoNombreToolStripMenuItem.Name = "NuevoNombreToolStripMenuItem"
        Me.NuevoNombreToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.NuevoNombreToolStripMenuItem.Text = "Nuevo Nombre"
        '
        'N_N_DISE
        '
        Me.N_N_DISE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.N_N_DISE.Name = "N_N_DISE"
        Me.N_N_DISE.Size = New System.Drawing.Size(100, 23)
        '
        'GuardarToolStripMenuItem
        '
        Me.GuardarToolStripMenuItem.Name = "GuardarToolStripMenuItem"
        Me.GuardarToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.GuardarToolStripMenuItem.Text = "Guardar"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton2.Text = "Salir"
        '
        'fondo
        '
        Me.fondo.BackColor = System.Drawing.Color.CornflowerBlue
        Me.fondo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fondo.Controls.Add(Me.Codigo_barras_n_socio)
        Me.fondo.Controls.Add(Me.establecimiento)
        Me.fondo.Controls.Add(Me.empresa)
        Me.fondo.Controls.Add(Me.t_cliente)
        Me.fondo.Controls.Add(Me.telefono)
        Me.fondo.Controls.Add(Me.email)
        Me.fondo.Controls.Add(Me.f_alta)
        Me.fondo.Controls.Add(Me.n_socio)
        Me.fondo.Controls.Add(Me.id_cliente)
        Me.fondo.Controls.Add(Me.Apellidos)
        Me.fondo.Controls.Add(Me.Nombre)
        Me.fondo.Controls.Add(Me.Label5)
        Me.fondo.Controls.Add(Me.PictureBox1)
        Me.fondo.Location = New System.Drawing.Point(387, 28)
        Me.fondo.Name = "fondo"
        Me.fondo.Size = New System.Drawing.Size(332, 212)
        Me.fondo.TabIndex = 2
        '
        'Codigo_barras_n_socio
        '
        Me.Codigo_barras_n_socio.Image = CType(resources.GetObject("Codigo_barras_n_socio.Image"), System.Drawing.Image)
        Me.Codigo_barras_n_socio.Location = New System.Drawing.Point(6, 163)
        Me.Codigo_barras_n_socio.Name = "Codigo_barras_n_socio"
        Me.Codigo_barras_n_socio.Size = New System.Drawing.Size(134, 32)
        Me.Codigo_barras_n_socio.TabIndex = 22
        Me.Codigo_barras_n_socio.TabStop = False
        Me.Codigo_barras_n_socio.Visible = False
        '
        'establecimiento
        '
        Me.establecimiento.AutoSize = True
        Me.establecimiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.establecimiento.Location = New System.Drawing.Point(3, 144)
        Me.establecimiento.Name = "establecimiento"
        Me.establecimiento.Size = New System.Drawing.Size(104, 16)
        Me.establecimiento.TabIndex = 21
        Me.establecimiento.Text = "Establecimiento"
        '
        'empresa
        '
        Me.empresa.AutoSize = True
        Me.empresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.empresa.Location = New System.Drawing.Point(3, 128)
        Me.empresa.Name = "empresa"
        Me.empresa.Size = New System.Drawing.Size(63, 16)
        Me.empresa.TabIndex = 20
        Me.empresa.Text = "Empresa"
        '
        't_cliente
        '
        Me.t_cliente.AutoSize = True
        Me.t_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_cliente.Location = New System.Drawing.Point(3, 112)
        Me.t_cliente.Name = "t_cliente"
        Me.t_cliente.Size = New System.Drawing.Size(99, 16)
        Me.t_cliente.TabIndex = 19
        Me.t_cliente.Text = "Tipo de Cliente"
        '
        'telefono
        '
        Me.telefono.AutoSize = True
        Me.telefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telefono.Location = New System.Drawing.Point(3, 96)
        Me.telefono.Name = "telefono"
        Me.telefono.Size = New System.Drawing.Size(62, 16)
        Me.telefono.TabIndex = 18
        Me.telefono.Text = "Telefono"
        '
        'email
        '
        Me.email.AutoSize = True
        Me.email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.email.Location = New System.Drawing.Point(3, 80)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(42, 16)
        Me.email.TabIndex = 17
        Me.email.Text = "Email"
        '
        'f_alta
        '
        Me.f_alta.AutoSize = True
        Me.f_alta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.f_alta.Location = New System.Drawing.Point(3, 64)
        Me.f_alta.Name = "f_alta"
        Me.f_alta.Size = New System.Drawing.Size(91, 16)
        Me.f_alta.TabIndex = 16
        Me.f_alta.Text = "Fecha de Alta"
        '
        'n_socio
        '
        Me.n_socio.AutoSize = True
        Me.n_socio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_socio.Location = New System.Drawing.Point(3, 48)
        Me.n_socio.Name = "n_socio"
        Me.n_socio.Size = New System.Drawing.Size(61, 16)
        Me.n_socio.TabIndex = 15
        Me.n_socio.Text = "Nº Socio"
        '
        'id_cliente
        '
        Me.id_cliente.AutoSize = True
        Me.id_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_cliente.Location = New System.Drawing.Point(3, 32)
        Me.id_cliente.Name = "id_cliente"
        Me.id_cliente.Size = New System.Drawing.Size(65, 16)
        Me.id_cliente.TabIndex = 14
        Me.id_cliente.Text = "ID Cliente"
        '
        'Apellidos
        '
        Me.Apellidos.AutoSize = True
        Me.Apellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Apellidos.Location = New System.Drawing.Point(3, 16)
        Me.Apellidos.Name = "Apellidos"
        Me.Apellidos.Size = New System.Drawing.Size(65, 16)
        Me.Apellidos.TabIndex = 12
        Me.Apellidos.Text = "Apellidos"
        '
        'Nombre
        '
        Me.Nombre.AutoSize = True
        Me.Nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre.Location = New System.Drawing.Point(3, 0)
        Me.Nombre.Name = "Nombre"
        Me.Nombre.Size = New System.Drawing.Size(57, 16)
        Me.Nombre.TabIndex = 11
        Me.Nombre.Text = "Nombre"
        Me.Nombre.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(367, 507)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 18)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Version en puebas"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(332, 212)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Barra_coordenadas
        '
        Me.Barra_coordenadas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.coord, Me.ToolStripStatusLabel1, Me.impre, Me.ToolStripStatusLabel2, Me.id_d_t, Me.n_d_t})
        Me.Barra_coordenadas.Location = New System.Drawing.Point(0, 258)
        Me.Barra_coordenadas.Name = "Barra_coordenadas"
        Me.Barra_coordenadas.Size = New System.Drawing.Size(735, 24)
        Me.Barra_coordenadas.TabIndex = 3
        Me.Barra_coordenadas.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(51, 19)
        Me.lblStatus.Text = "Control"
        '
        'coord
        '
        Me.coord.BackColor = System.Drawing.Color.Transparent
        Me.coord.Name = "coord"
        Me.coord.Size = New System.Drawing.Size(29, 19)
        Me.coord.Text = "(x,y)"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(67, 19)
        Me.ToolStripStatusLabel1.Text = "Impresora:"
        '
        'impre
        '
        Me.impre.BackColor = System.Drawing.Color.Transparent
        Me.impre.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.impre.Name = "impre"
        Me.impre.Size = New System.Drawing.Size(57, 19)
        Me.impre.Text = "Ninguna"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(163, 19)
        Me.ToolStripStatusLabel2.Text = "Diseño de Tarjeta de Servidor:"
        '
        'id_d_t
        '
        Me.id_d_t.BackColor = System.Drawing.Color.Transparent
        Me.id_d_t.Name = "id_d_t"
        Me.id_d_t.Size = New System.Drawing.Size(12, 19)
        Me.id_d_t.Text = "-"
        '
        'n_d_t
        '
        Me.n_d_t.BackColor = System.Drawing.Color.Transparent
        Me.n_d_t.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.n_d_t.Name = "n_d_t"
        Me.n_d_t.Size = New System.Drawing.Size(58, 19)
        Me.n_d_t.Text = "Ninguno"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(391, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(295, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nota: Solo se imprimirán los campos, el fondo no se imprimirá."
        '
        'prtDialog
        '
        Me.prtDialog.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'dise_tarj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(735, 282)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Barra_coordenadas)
        Me.Controls.Add(Me.Barra_menu)
        Me.Controls.Add(Me.fondo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dise_tarj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Diseño de la Tarjeta de Cliente"
        Me.Barra_menu.ResumeLayout(False)
        Me.Barra_menu.PerformLayout()
        Me.fondo.ResumeLayout(False)
        Me.fondo.PerformLayout()
        CType(Me.Codigo_barras_n_socio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Barra_coordenadas.ResumeLayout(False)
        Me.Barra_coordenadas.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Barra_menu As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fondo As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Barra_coordenadas As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Nombre As System.Windows.Forms.Label
    Friend WithEvents coord As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Apellidos As System.Windows.Forms.Label
    Friend WithEvents TamañoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FuenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox3 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox4 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox5 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox6 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox7 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox8 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox9 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox10 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox11 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox12 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox13 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox14 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox15 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox16 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox17 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox18 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox19 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox20 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents n_socio As System.Windows.Forms.Label
    Friend WithEvents id_cliente As System.Windows.Forms.Label
    Friend WithEvents establecimiento As System.Windows.Forms.Label
    Friend WithEvents empresa As System.Windows.Forms.Label
    Friend WithEvents t_cliente As System.Windows.Forms.Label
    Friend WithEvents telefono As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.Label
    Friend WithEvents f_alta As System.Windows.Forms.Label
    Friend WithEvents prtDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents impre As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents CargarDiseñoDeTarjetaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuardarDiseñoDeTarjetaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents id_d_t As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents n_d_t As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CargarDiseñoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
