<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class establecimientos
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nempresa = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.codseccion = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nestablecimiento = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.poblacion_Establecimiento = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.euro_punto = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nempresan = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.codseccionn = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nestablecimienton = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.poblacion_Establecimienton = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.euro_punton = New System.Windows.Forms.TextBox()
        Me.guarsec = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Empresa"
        '
        'nempresa
        '
        Me.nempresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.nempresa.Location = New System.Drawing.Point(200, 12)
        Me.nempresa.Name = "nempresa"
        Me.nempresa.Size = New System.Drawing.Size(200, 23)
        Me.nempresa.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Codigo establecimiento"
        '
        'codseccion
        '
        Me.codseccion.Enabled = False
        Me.codseccion.Location = New System.Drawing.Point(200, 43)
        Me.codseccion.Name = "codseccion"
        Me.codseccion.Size = New System.Drawing.Size(60, 23)
        Me.codseccion.TabIndex = 3
        Me.codseccion.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nombre del establecimiento"
        '
        'nestablecimiento
        '
        Me.nestablecimiento.Location = New System.Drawing.Point(200, 74)
        Me.nestablecimiento.Name = "nestablecimiento"
        Me.nestablecimiento.Size = New System.Drawing.Size(200, 23)
        Me.nestablecimiento.TabIndex = 5
        Me.nestablecimiento.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Poblacion del establecimiento"
        '
        'poblacion_Establecimiento
        '
        Me.poblacion_Establecimiento.Location = New System.Drawing.Point(200, 105)
        Me.poblacion_Establecimiento.Name = "poblacion_Establecimiento"
        Me.poblacion_Establecimiento.Size = New System.Drawing.Size(200, 23)
        Me.poblacion_Establecimiento.TabIndex = 7
        Me.poblacion_Establecimiento.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(280, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Cantidad a consumir / comprar para obtener un punto"
        '
        'euro_punto
        '
        Me.euro_punto.Location = New System.Drawing.Point(300, 136)
        Me.euro_punto.Name = "euro_punto"
        Me.euro_punto.Size = New System.Drawing.Size(60, 23)
        Me.euro_punto.TabIndex = 9
        Me.euro_punto.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 167)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Location = New System.Drawing.Point(12, 198)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(480, 150)
        Me.DataGrid1.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 360)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Empresa"
        '
        'nempresan
        '
        Me.nempresan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.nempresan.Location = New System.Drawing.Point(200, 356)
        Me.nempresan.Name = "nempresan"
        Me.nempresan.Size = New System.Drawing.Size(200, 23)
        Me.nempresan.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 391)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Codigo establecimiento"
        '
        'codseccionn
        '
        Me.codseccionn.Enabled = False
        Me.codseccionn.Location = New System.Drawing.Point(200, 387)
        Me.codseccionn.Name = "codseccionn"
        Me.codseccionn.Size = New System.Drawing.Size(60, 23)
        Me.codseccionn.TabIndex = 15
        Me.codseccionn.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 422)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Nombre del establecimiento"
        '
        'nestablecimienton
        '
        Me.nestablecimienton.Location = New System.Drawing.Point(200, 418)
        Me.nestablecimienton.Name = "nestablecimienton"
        Me.nestablecimienton.Size = New System.Drawing.Size(200, 23)
        Me.nestablecimienton.TabIndex = 17
        Me.nestablecimienton.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 453)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(180, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Poblacion del establecimiento"
        '
        'poblacion_Establecimienton
        '
        Me.poblacion_Establecimienton.Location = New System.Drawing.Point(200, 449)
        Me.poblacion_Establecimienton.Name = "poblacion_Establecimienton"
        Me.poblacion_Establecimienton.Size = New System.Drawing.Size(200, 23)
        Me.poblacion_Establecimienton.TabIndex = 19
        Me.poblacion_Establecimienton.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 484)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(280, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Cantidad a consumir / comprar para obtener un punto"
        '
        'euro_punton
        '
        Me.euro_punton.Location = New System.Drawing.Point(300, 480)
        Me.euro_punton.Name = "euro_punton"
        Me.euro_punton.Size = New System.Drawing.Size(60, 23)
        Me.euro_punton.TabIndex = 21
        Me.euro_punton.Text = ""
        '
        'guarsec
        '
        Me.guarsec.Location = New System.Drawing.Point(12, 511)
        Me.guarsec.Name = "guarsec"
        Me.guarsec.Size = New System.Drawing.Size(115, 23)
        Me.guarsec.TabIndex = 22
        Me.guarsec.Text = "Guardar cambios"
        Me.guarsec.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(135, 511)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 23)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "Cerrar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 542)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 93)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ayuda"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(300, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Cantidad a consumir para obtener un punto."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(460, 30)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Desde aqui se define cuantos euros debe consumir el cliente para obtener 1 punto. Este valor se puede definir por cada establecimiento."
        '
        'establecimientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(504, 647)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nempresa)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.codseccion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nestablecimiento)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.poblacion_Establecimiento)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.euro_punto)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.nempresan)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.codseccionn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nestablecimienton)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.poblacion_Establecimienton)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.euro_punton)
        Me.Controls.Add(Me.guarsec)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "establecimientos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Establecimientos"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nempresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents codseccion As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nestablecimiento As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents poblacion_Establecimiento As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents euro_punto As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nempresan As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents codseccionn As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nestablecimienton As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents poblacion_Establecimienton As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents euro_punton As System.Windows.Forms.TextBox
    Friend WithEvents guarsec As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
