<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Canjeo_PUNTOS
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.socio = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ids = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tarjeta = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.puntos = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.nombre = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.apellidos = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nempresa = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.unidades = New System.Windows.Forms.TextBox()
        Me.total = New System.Windows.Forms.Label()
        Me.disponibles = New System.Windows.Forms.Label()
        Me.restantes = New System.Windows.Forms.Label()
        Me.tecla1 = New System.Windows.Forms.Button()
        Me.tecla2 = New System.Windows.Forms.Button()
        Me.tecla3 = New System.Windows.Forms.Button()
        Me.tecla4 = New System.Windows.Forms.Button()
        Me.tecla5 = New System.Windows.Forms.Button()
        Me.tecla6 = New System.Windows.Forms.Button()
        Me.tecla7 = New System.Windows.Forms.Button()
        Me.tecla8 = New System.Windows.Forms.Button()
        Me.tecla9 = New System.Windows.Forms.Button()
        Me.tecla0 = New System.Windows.Forms.Button()
        Me.teclaC = New System.Windows.Forms.Button()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Pase la Tarjeta del Cliente por el Lector y luego retirela ..."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "ID Socio"
        '
        'socio
        '
        Me.socio.AutoSize = True
        Me.socio.Location = New System.Drawing.Point(100, 47)
        Me.socio.Name = "socio"
        Me.socio.Size = New System.Drawing.Size(120, 13)
        Me.socio.TabIndex = 2
        Me.socio.Text = "---"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(228, 47)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "ID Cliente"
        '
        'ids
        '
        Me.ids.AutoSize = True
        Me.ids.Location = New System.Drawing.Point(316, 47)
        Me.ids.Name = "ids"
        Me.ids.Size = New System.Drawing.Size(120, 13)
        Me.ids.TabIndex = 4
        Me.ids.Text = "---"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Nº Tarjeta"
        '
        'tarjeta
        '
        Me.tarjeta.AutoSize = True
        Me.tarjeta.Location = New System.Drawing.Point(100, 78)
        Me.tarjeta.Name = "tarjeta"
        Me.tarjeta.Size = New System.Drawing.Size(120, 13)
        Me.tarjeta.TabIndex = 6
        Me.tarjeta.Text = "---"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(228, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Puntos"
        '
        'puntos
        '
        Me.puntos.AutoSize = True
        Me.puntos.Location = New System.Drawing.Point(316, 78)
        Me.puntos.Name = "puntos"
        Me.puntos.Size = New System.Drawing.Size(120, 13)
        Me.puntos.TabIndex = 8
        Me.puntos.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Nombre"
        '
        'nombre
        '
        Me.nombre.AutoSize = True
        Me.nombre.Location = New System.Drawing.Point(100, 109)
        Me.nombre.Name = "nombre"
        Me.nombre.Size = New System.Drawing.Size(120, 13)
        Me.nombre.TabIndex = 10
        Me.nombre.Text = "---"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(228, 109)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 13)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Apellidos"
        '
        'apellidos
        '
        Me.apellidos.AutoSize = True
        Me.apellidos.Location = New System.Drawing.Point(316, 109)
        Me.apellidos.Name = "apellidos"
        Me.apellidos.Size = New System.Drawing.Size(120, 13)
        Me.apellidos.TabIndex = 12
        Me.apellidos.Text = "---"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 140)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Categoria"
        '
        'nempresa
        '
        Me.nempresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.nempresa.Location = New System.Drawing.Point(100, 136)
        Me.nempresa.Name = "nempresa"
        Me.nempresa.Size = New System.Drawing.Size(200, 23)
        Me.nempresa.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 171)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Articulos"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 330)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Unidades"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(180, 330)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Total coste de puntos"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 360)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Puntos disponibles"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(180, 360)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Puntos restantes"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tecla1)
        Me.GroupBox1.Controls.Add(Me.tecla2)
        Me.GroupBox1.Controls.Add(Me.tecla3)
        Me.GroupBox1.Controls.Add(Me.tecla4)
        Me.GroupBox1.Controls.Add(Me.tecla5)
        Me.GroupBox1.Controls.Add(Me.tecla6)
        Me.GroupBox1.Controls.Add(Me.tecla7)
        Me.GroupBox1.Controls.Add(Me.tecla8)
        Me.GroupBox1.Controls.Add(Me.tecla9)
        Me.GroupBox1.Controls.Add(Me.tecla0)
        Me.GroupBox1.Controls.Add(Me.teclaC)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 385)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 110)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Teclas"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(12, 505)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(115, 23)
        Me.Button16.TabIndex = 21
        Me.Button16.Text = "Realizar cambio"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(135, 505)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Cerrar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.AllowUserToDeleteRows = False
        Me.DataGrid1.Location = New System.Drawing.Point(12, 190)
        Me.DataGrid1.MultiSelect = False
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Size = New System.Drawing.Size(424, 130)
        Me.DataGrid1.TabIndex = 23
        '
        'unidades
        '
        Me.unidades.Location = New System.Drawing.Point(100, 327)
        Me.unidades.Name = "unidades"
        Me.unidades.Size = New System.Drawing.Size(60, 23)
        Me.unidades.TabIndex = 24
        Me.unidades.Text = "1"
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.Location = New System.Drawing.Point(320, 330)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(13, 13)
        Me.total.TabIndex = 25
        Me.total.Text = "0"
        '
        'disponibles
        '
        Me.disponibles.AutoSize = True
        Me.disponibles.Location = New System.Drawing.Point(130, 360)
        Me.disponibles.Name = "disponibles"
        Me.disponibles.Size = New System.Drawing.Size(13, 13)
        Me.disponibles.TabIndex = 26
        Me.disponibles.Text = "0"
        '
        'restantes
        '
        Me.restantes.AutoSize = True
        Me.restantes.Location = New System.Drawing.Point(320, 360)
        Me.restantes.Name = "restantes"
        Me.restantes.Size = New System.Drawing.Size(13, 13)
        Me.restantes.TabIndex = 27
        Me.restantes.Text = "0"
        '
        'tecla1
        '
        Me.tecla1.Location = New System.Drawing.Point(10, 25)
        Me.tecla1.Name = "tecla1"
        Me.tecla1.Size = New System.Drawing.Size(40, 32)
        Me.tecla1.TabIndex = 0
        Me.tecla1.Text = "1"
        Me.tecla1.UseVisualStyleBackColor = True
        '
        'tecla2
        '
        Me.tecla2.Location = New System.Drawing.Point(56, 25)
        Me.tecla2.Name = "tecla2"
        Me.tecla2.Size = New System.Drawing.Size(40, 32)
        Me.tecla2.TabIndex = 1
        Me.tecla2.Text = "2"
        Me.tecla2.UseVisualStyleBackColor = True
        '
        'tecla3
        '
        Me.tecla3.Location = New System.Drawing.Point(102, 25)
        Me.tecla3.Name = "tecla3"
        Me.tecla3.Size = New System.Drawing.Size(40, 32)
        Me.tecla3.TabIndex = 2
        Me.tecla3.Text = "3"
        Me.tecla3.UseVisualStyleBackColor = True
        '
        'tecla4
        '
        Me.tecla4.Location = New System.Drawing.Point(148, 25)
        Me.tecla4.Name = "tecla4"
        Me.tecla4.Size = New System.Drawing.Size(40, 32)
        Me.tecla4.TabIndex = 3
        Me.tecla4.Text = "4"
        Me.tecla4.UseVisualStyleBackColor = True
        '
        'tecla5
        '
        Me.tecla5.Location = New System.Drawing.Point(194, 25)
        Me.tecla5.Name = "tecla5"
        Me.tecla5.Size = New System.Drawing.Size(40, 32)
        Me.tecla5.TabIndex = 4
        Me.tecla5.Text = "5"
        Me.tecla5.UseVisualStyleBackColor = True
        '
        'tecla6
        '
        Me.tecla6.Location = New System.Drawing.Point(240, 25)
        Me.tecla6.Name = "tecla6"
        Me.tecla6.Size = New System.Drawing.Size(40, 32)
        Me.tecla6.TabIndex = 5
        Me.tecla6.Text = "6"
        Me.tecla6.UseVisualStyleBackColor = True
        '
        'tecla7
        '
        Me.tecla7.Location = New System.Drawing.Point(10, 65)
        Me.tecla7.Name = "tecla7"
        Me.tecla7.Size = New System.Drawing.Size(40, 32)
        Me.tecla7.TabIndex = 6
        Me.tecla7.Text = "7"
        Me.tecla7.UseVisualStyleBackColor = True
        '
        'tecla8
        '
        Me.tecla8.Location = New System.Drawing.Point(56, 65)
        Me.tecla8.Name = "tecla8"
        Me.tecla8.Size = New System.Drawing.Size(40, 32)
        Me.tecla8.TabIndex = 7
        Me.tecla8.Text = "8"
        Me.tecla8.UseVisualStyleBackColor = True
        '
        'tecla9
        '
        Me.tecla9.Location = New System.Drawing.Point(102, 65)
        Me.tecla9.Name = "tecla9"
        Me.tecla9.Size = New System.Drawing.Size(40, 32)
        Me.tecla9.TabIndex = 8
        Me.tecla9.Text = "9"
        Me.tecla9.UseVisualStyleBackColor = True
        '
        'tecla0
        '
        Me.tecla0.Location = New System.Drawing.Point(148, 65)
        Me.tecla0.Name = "tecla0"
        Me.tecla0.Size = New System.Drawing.Size(40, 32)
        Me.tecla0.TabIndex = 9
        Me.tecla0.Text = "0"
        Me.tecla0.UseVisualStyleBackColor = True
        '
        'teclaC
        '
        Me.teclaC.Location = New System.Drawing.Point(194, 65)
        Me.teclaC.Name = "teclaC"
        Me.teclaC.Size = New System.Drawing.Size(40, 32)
        Me.teclaC.TabIndex = 10
        Me.teclaC.Text = "C"
        Me.teclaC.UseVisualStyleBackColor = True
        '
        'Canjeo_PUNTOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(448, 540)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.socio)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ids)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.tarjeta)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.puntos)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.nombre)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.apellidos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nempresa)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.unidades)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.disponibles)
        Me.Controls.Add(Me.restantes)
        Me.Name = "Canjeo_PUNTOS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Cambiar puntos"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents socio As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ids As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tarjeta As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents puntos As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents nombre As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents apellidos As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nempresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents unidades As System.Windows.Forms.TextBox
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents disponibles As System.Windows.Forms.Label
    Friend WithEvents restantes As System.Windows.Forms.Label
    Friend WithEvents tecla1 As System.Windows.Forms.Button
    Friend WithEvents tecla2 As System.Windows.Forms.Button
    Friend WithEvents tecla3 As System.Windows.Forms.Button
    Friend WithEvents tecla4 As System.Windows.Forms.Button
    Friend WithEvents tecla5 As System.Windows.Forms.Button
    Friend WithEvents tecla6 As System.Windows.Forms.Button
    Friend WithEvents tecla7 As System.Windows.Forms.Button
    Friend WithEvents tecla8 As System.Windows.Forms.Button
    Friend WithEvents tecla9 As System.Windows.Forms.Button
    Friend WithEvents tecla0 As System.Windows.Forms.Button
    Friend WithEvents teclaC As System.Windows.Forms.Button
End Class
