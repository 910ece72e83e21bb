<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class art_catalogo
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(art_catalogo))
        Me.euro_punton = New System.Windows.Forms.TextBox()
        Me.REF_aRTN = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.eur_punt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.REF_aRT = New System.Windows.Forms.TextBox()
        Me.nempresan = New System.Windows.Forms.ComboBox()
        Me.guarsec = New System.Windows.Forms.Button()
        Me.nestablecimienton = New System.Windows.Forms.TextBox()
        Me.codseccionn = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGrid3 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nestablecimiento = New System.Windows.Forms.TextBox()
        Me.codseccion = New System.Windows.Forms.TextBox()
        Me.nempresa = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.nfam = New System.Windows.Forms.Label()
        Me.imagenred = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.nom2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.desc_Ext = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.desc_Extn = New System.Windows.Forms.TextBox()
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'euro_punton
        '
        Me.euro_punton.Location = New System.Drawing.Point(655, 500)
        Me.euro_punton.Name = "euro_punton"
        Me.euro_punton.Size = New System.Drawing.Size(66, 20)
        Me.euro_punton.TabIndex = 47
        '
        'REF_aRTN
        '
        Me.REF_aRTN.Location = New System.Drawing.Point(480, 316)
        Me.REF_aRTN.Name = "REF_aRTN"
        Me.REF_aRTN.Size = New System.Drawing.Size(242, 20)
        Me.REF_aRTN.TabIndex = 45
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 250)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Coste en Puntos"
        '
        'eur_punt
        '
        Me.eur_punt.Location = New System.Drawing.Point(202, 245)
        Me.eur_punt.Name = "eur_punt"
        Me.eur_punt.Size = New System.Drawing.Size(71, 20)
        Me.eur_punt.TabIndex = 43
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(111, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Referencia del Articulo"
        '
        'REF_aRT
        '
        Me.REF_aRT.Location = New System.Drawing.Point(114, 55)
        Me.REF_aRT.Name = "REF_aRT"
        Me.REF_aRT.Size = New System.Drawing.Size(245, 20)
        Me.REF_aRT.TabIndex = 41
        '
        'nempresan
        '
        Me.nempresan.FormattingEnabled = True
        Me.nempresan.Location = New System.Drawing.Point(379, 279)
        Me.nempresan.Name = "nempresan"
        Me.nempresan.Size = New System.Drawing.Size(235, 21)
        Me.nempresan.TabIndex = 38
        '
        'guarsec
        '
        Me.guarsec.Location = New System.Drawing.Point(401, 527)
        Me.guarsec.Name = "guarsec"
        Me.guarsec.Size = New System.Drawing.Size(210, 35)
        Me.guarsec.TabIndex = 37
        Me.guarsec.Text = "Modificar Articulo"
        Me.guarsec.UseVisualStyleBackColor = True
        '
        'nestablecimienton
        '
        Me.nestablecimienton.Location = New System.Drawing.Point(379, 354)
        Me.nestablecimienton.Name = "nestablecimienton"
        Me.nestablecimienton.Size = New System.Drawing.Size(343, 20)
        Me.nestablecimienton.TabIndex = 34
        '
        'codseccionn
        '
        Me.codseccionn.Enabled = False
        Me.codseccionn.Location = New System.Drawing.Point(379, 316)
        Me.codseccionn.Name = "codseccionn"
        Me.codseccionn.Size = New System.Drawing.Size(79, 20)
        Me.codseccionn.TabIndex = 33
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(279, 242)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 25)
        Me.Button1.TabIndex = 32
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGrid3
        '
        Me.DataGrid3.AllowUserToAddRows = False
        Me.DataGrid3.AllowUserToDeleteRows = False
        Me.DataGrid3.AllowUserToOrderColumns = True
        Me.DataGrid3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGrid3.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGrid3.Location = New System.Drawing.Point(12, 271)
        Me.DataGrid3.Name = "DataGrid3"
        Me.DataGrid3.ReadOnly = True
        Me.DataGrid3.Size = New System.Drawing.Size(358, 294)
        Me.DataGrid3.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Descripcion Articulo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Codigo Articulo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Categoria"
        '
        'nestablecimiento
        '
        Me.nestablecimiento.Location = New System.Drawing.Point(12, 96)
        Me.nestablecimiento.Name = "nestablecimiento"
        Me.nestablecimiento.Size = New System.Drawing.Size(346, 20)
        Me.nestablecimiento.TabIndex = 27
        '
        'codseccion
        '
        Me.codseccion.Enabled = False
        Me.codseccion.Location = New System.Drawing.Point(12, 55)
        Me.codseccion.Name = "codseccion"
        Me.codseccion.Size = New System.Drawing.Size(79, 20)
        Me.codseccion.TabIndex = 26
        '
        'nempresa
        '
        Me.nempresa.FormattingEnabled = True
        Me.nempresa.Location = New System.Drawing.Point(12, 17)
        Me.nempresa.Name = "nempresa"
        Me.nempresa.Size = New System.Drawing.Size(235, 21)
        Me.nempresa.TabIndex = 25
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(507, 41)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(205, 202)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(378, 503)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Coste en Puntos"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(479, 300)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Referencia del Articulo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(376, 338)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Descripcion Articulo"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(376, 300)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 13)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Codigo Articulo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(376, 263)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Categoria"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(629, 527)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 35)
        Me.Button2.TabIndex = 53
        Me.Button2.Text = "Cerrar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(374, 17)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(11, 13)
        Me.Label72.TabIndex = 94
        Me.Label72.Text = "-"
        Me.Label72.Visible = False
        '
        'nfam
        '
        Me.nfam.AutoSize = True
        Me.nfam.BackColor = System.Drawing.Color.White
        Me.nfam.Location = New System.Drawing.Point(506, 57)
        Me.nfam.Name = "nfam"
        Me.nfam.Size = New System.Drawing.Size(10, 13)
        Me.nfam.TabIndex = 93
        Me.nfam.Text = "-"
        Me.nfam.Visible = False
        '
        'imagenred
        '
        Me.imagenred.BackColor = System.Drawing.Color.Transparent
        Me.imagenred.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imagenred.Location = New System.Drawing.Point(433, 41)
        Me.imagenred.Name = "imagenred"
        Me.imagenred.Size = New System.Drawing.Size(50, 50)
        Me.imagenred.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagenred.TabIndex = 92
        Me.imagenred.TabStop = False
        Me.imagenred.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(371, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "Ruta Imagen:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(411, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 90
        Me.Label12.Text = "---"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(524, 242)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(192, 29)
        Me.Button3.TabIndex = 88
        Me.Button3.Text = "Seleccionar Imagen"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'nom2
        '
        Me.nom2.AutoSize = True
        Me.nom2.Location = New System.Drawing.Point(374, 26)
        Me.nom2.Name = "nom2"
        Me.nom2.Size = New System.Drawing.Size(16, 13)
        Me.nom2.TabIndex = 95
        Me.nom2.Text = "---"
        Me.nom2.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(522, 36)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 89
        Me.PictureBox2.TabStop = False
        '
        'desc_Ext
        '
        Me.desc_Ext.Location = New System.Drawing.Point(14, 136)
        Me.desc_Ext.MaxLength = 2000
        Me.desc_Ext.Multiline = True
        Me.desc_Ext.Name = "desc_Ext"
        Me.desc_Ext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.desc_Ext.Size = New System.Drawing.Size(344, 100)
        Me.desc_Ext.TabIndex = 96
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(151, 13)
        Me.Label13.TabIndex = 97
        Me.Label13.Text = "Descripcion Extendida Articulo"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(376, 377)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(151, 13)
        Me.Label14.TabIndex = 99
        Me.Label14.Text = "Descripcion Extendida Articulo"
        '
        'desc_Extn
        '
        Me.desc_Extn.Location = New System.Drawing.Point(378, 393)
        Me.desc_Extn.MaxLength = 2000
        Me.desc_Extn.Multiline = True
        Me.desc_Extn.Name = "desc_Extn"
        Me.desc_Extn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.desc_Extn.Size = New System.Drawing.Size(344, 100)
        Me.desc_Extn.TabIndex = 98
        '
        'art_catalogo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(736, 574)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.desc_Extn)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.desc_Ext)
        Me.Controls.Add(Me.nom2)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.nfam)
        Me.Controls.Add(Me.imagenred)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.euro_punton)
        Me.Controls.Add(Me.REF_aRTN)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.eur_punt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.REF_aRT)
        Me.Controls.Add(Me.nempresan)
        Me.Controls.Add(Me.guarsec)
        Me.Controls.Add(Me.nestablecimienton)
        Me.Controls.Add(Me.codseccionn)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGrid3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nestablecimiento)
        Me.Controls.Add(Me.codseccion)
        Me.Controls.Add(Me.nempresa)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "art_catalogo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Articulos del Catalogo"
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents euro_punton As System.Windows.Forms.TextBox
    Friend WithEvents REF_aRTN As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents eur_punt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents REF_aRT As System.Windows.Forms.TextBox
    Friend WithEvents nempresan As System.Windows.Forms.ComboBox
    Friend WithEvents guarsec As System.Windows.Forms.Button
    Friend WithEvents nestablecimienton As System.Windows.Forms.TextBox
    Friend WithEvents codseccionn As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nestablecimiento As System.Windows.Forms.TextBox
    Friend WithEvents codseccion As System.Windows.Forms.TextBox
    Friend WithEvents nempresa As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents nfam As System.Windows.Forms.Label
    Friend WithEvents imagenred As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents nom2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents desc_Ext As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents desc_Extn As System.Windows.Forms.TextBox
End Class
