<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class listusu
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
        Me.bus = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.socio = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.n_tarjeta = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nombre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.apellidos = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.telefono = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.fechaalta = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.anacimiento = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cargo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.infoextra = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dni = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.direccion = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Activo = New System.Windows.Forms.CheckBox()
        Me.modi = New System.Windows.Forms.Button()
        Me.guar = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bus
        '
        Me.bus.Location = New System.Drawing.Point(12, 12)
        Me.bus.Name = "bus"
        Me.bus.Size = New System.Drawing.Size(200, 23)
        Me.bus.TabIndex = 0
        Me.bus.Text = ""
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(220, 12)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Buscar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Location = New System.Drawing.Point(12, 43)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(644, 200)
        Me.DataGrid1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 255)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Codigo"
        '
        'socio
        '
        Me.socio.Enabled = False
        Me.socio.Location = New System.Drawing.Point(130, 251)
        Me.socio.Name = "socio"
        Me.socio.Size = New System.Drawing.Size(200, 23)
        Me.socio.TabIndex = 4
        Me.socio.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(338, 255)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 13)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Numero de Tarjeta"
        '
        'n_tarjeta
        '
        Me.n_tarjeta.Enabled = False
        Me.n_tarjeta.Location = New System.Drawing.Point(456, 251)
        Me.n_tarjeta.Name = "n_tarjeta"
        Me.n_tarjeta.Size = New System.Drawing.Size(200, 23)
        Me.n_tarjeta.TabIndex = 6
        Me.n_tarjeta.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 286)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Nombre"
        '
        'nombre
        '
        Me.nombre.Enabled = False
        Me.nombre.Location = New System.Drawing.Point(130, 282)
        Me.nombre.Name = "nombre"
        Me.nombre.Size = New System.Drawing.Size(200, 23)
        Me.nombre.TabIndex = 8
        Me.nombre.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(338, 286)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Apellidos"
        '
        'apellidos
        '
        Me.apellidos.Enabled = False
        Me.apellidos.Location = New System.Drawing.Point(456, 282)
        Me.apellidos.Name = "apellidos"
        Me.apellidos.Size = New System.Drawing.Size(200, 23)
        Me.apellidos.TabIndex = 10
        Me.apellidos.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 317)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Telefono"
        '
        'telefono
        '
        Me.telefono.Enabled = False
        Me.telefono.Location = New System.Drawing.Point(130, 313)
        Me.telefono.Name = "telefono"
        Me.telefono.Size = New System.Drawing.Size(200, 23)
        Me.telefono.TabIndex = 12
        Me.telefono.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(338, 317)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Fecha Alta"
        '
        'fechaalta
        '
        Me.fechaalta.Enabled = False
        Me.fechaalta.Location = New System.Drawing.Point(456, 313)
        Me.fechaalta.Name = "fechaalta"
        Me.fechaalta.Size = New System.Drawing.Size(200, 23)
        Me.fechaalta.TabIndex = 14
        Me.fechaalta.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 348)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Email"
        '
        'email
        '
        Me.email.Enabled = False
        Me.email.Location = New System.Drawing.Point(130, 344)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(200, 23)
        Me.email.TabIndex = 16
        Me.email.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(338, 348)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Fecha nacimiento"
        '
        'anacimiento
        '
        Me.anacimiento.Enabled = False
        Me.anacimiento.Location = New System.Drawing.Point(456, 344)
        Me.anacimiento.Name = "anacimiento"
        Me.anacimiento.Size = New System.Drawing.Size(200, 23)
        Me.anacimiento.TabIndex = 18
        Me.anacimiento.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 379)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Cargo"
        '
        'cargo
        '
        Me.cargo.Enabled = False
        Me.cargo.Location = New System.Drawing.Point(130, 375)
        Me.cargo.Name = "cargo"
        Me.cargo.Size = New System.Drawing.Size(200, 23)
        Me.cargo.TabIndex = 20
        Me.cargo.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(338, 379)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Informacion Extra"
        '
        'infoextra
        '
        Me.infoextra.Enabled = False
        Me.infoextra.Location = New System.Drawing.Point(456, 375)
        Me.infoextra.Name = "infoextra"
        Me.infoextra.Size = New System.Drawing.Size(200, 23)
        Me.infoextra.TabIndex = 22
        Me.infoextra.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 410)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "DNI"
        '
        'dni
        '
        Me.dni.Enabled = False
        Me.dni.Location = New System.Drawing.Point(130, 406)
        Me.dni.Name = "dni"
        Me.dni.Size = New System.Drawing.Size(200, 23)
        Me.dni.TabIndex = 24
        Me.dni.Text = ""
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(338, 410)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 13)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "Dirección"
        '
        'direccion
        '
        Me.direccion.Enabled = False
        Me.direccion.Location = New System.Drawing.Point(456, 406)
        Me.direccion.Name = "direccion"
        Me.direccion.Size = New System.Drawing.Size(200, 23)
        Me.direccion.TabIndex = 26
        Me.direccion.Text = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 441)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Sexo"
        '
        'RadioButton1
        '
        Me.RadioButton1.Enabled = False
        Me.RadioButton1.Location = New System.Drawing.Point(130, 437)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(80, 23)
        Me.RadioButton1.TabIndex = 28
        Me.RadioButton1.Text = "Hombre"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Enabled = False
        Me.RadioButton2.Location = New System.Drawing.Point(218, 437)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(80, 23)
        Me.RadioButton2.TabIndex = 29
        Me.RadioButton2.Text = "Mujer"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Activo
        '
        Me.Activo.Enabled = False
        Me.Activo.Location = New System.Drawing.Point(306, 437)
        Me.Activo.Name = "Activo"
        Me.Activo.Size = New System.Drawing.Size(80, 23)
        Me.Activo.TabIndex = 30
        Me.Activo.Text = "Activo"
        Me.Activo.UseVisualStyleBackColor = True
        '
        'modi
        '
        Me.modi.Enabled = False
        Me.modi.Location = New System.Drawing.Point(12, 468)
        Me.modi.Name = "modi"
        Me.modi.Size = New System.Drawing.Size(100, 23)
        Me.modi.TabIndex = 31
        Me.modi.Text = "Modificar"
        Me.modi.UseVisualStyleBackColor = True
        '
        'guar
        '
        Me.guar.Enabled = False
        Me.guar.Location = New System.Drawing.Point(120, 468)
        Me.guar.Name = "guar"
        Me.guar.Size = New System.Drawing.Size(100, 23)
        Me.guar.TabIndex = 32
        Me.guar.Text = "Guardar"
        Me.guar.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(228, 468)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 23)
        Me.Button2.TabIndex = 33
        Me.Button2.Text = "Borrar Cliente"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(336, 468)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 23)
        Me.Button5.TabIndex = 34
        Me.Button5.Text = "Exportar"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(444, 468)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 23)
        Me.Button3.TabIndex = 35
        Me.Button3.Text = "Imprimir tarjeta"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(552, 468)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.TabIndex = 36
        Me.Button1.Text = "Cerrar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'listusu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(668, 503)
        Me.Controls.Add(Me.bus)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.socio)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.n_tarjeta)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nombre)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.apellidos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.telefono)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.fechaalta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.anacimiento)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cargo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.infoextra)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.dni)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.direccion)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.Activo)
        Me.Controls.Add(Me.modi)
        Me.Controls.Add(Me.guar)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Name = "listusu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Listado de Clientes"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bus As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents socio As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents n_tarjeta As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nombre As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents apellidos As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents telefono As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents fechaalta As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents anacimiento As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cargo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents infoextra As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dni As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents direccion As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Activo As System.Windows.Forms.CheckBox
    Friend WithEvents modi As System.Windows.Forms.Button
    Friend WithEvents guar As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
