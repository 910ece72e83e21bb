<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class altausuario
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
        Me.socio = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ntarj_mifare = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nombre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.apellidos = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.telefono = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.falta = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dni = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.anacimiento = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cargo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.infoextra = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.direccion = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cod_pais = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pais = New System.Windows.Forms.ComboBox()
        Me.N_PAIS = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cod_prov = New System.Windows.Forms.TextBox()
        Me.BUS_PRO = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.prov = New System.Windows.Forms.ComboBox()
        Me.N_PROV = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.puntos = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codigo"
        '
        'socio
        '
        Me.socio.Location = New System.Drawing.Point(130, 12)
        Me.socio.Name = "socio"
        Me.socio.Size = New System.Drawing.Size(200, 23)
        Me.socio.TabIndex = 1
        Me.socio.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(338, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Numero de Tarjeta"
        '
        'ntarj_mifare
        '
        Me.ntarj_mifare.Location = New System.Drawing.Point(456, 12)
        Me.ntarj_mifare.Name = "ntarj_mifare"
        Me.ntarj_mifare.Size = New System.Drawing.Size(200, 23)
        Me.ntarj_mifare.TabIndex = 3
        Me.ntarj_mifare.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Nombre"
        '
        'nombre
        '
        Me.nombre.Location = New System.Drawing.Point(130, 43)
        Me.nombre.Name = "nombre"
        Me.nombre.Size = New System.Drawing.Size(200, 23)
        Me.nombre.TabIndex = 5
        Me.nombre.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(338, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Apellidos"
        '
        'apellidos
        '
        Me.apellidos.Location = New System.Drawing.Point(456, 43)
        Me.apellidos.Name = "apellidos"
        Me.apellidos.Size = New System.Drawing.Size(200, 23)
        Me.apellidos.TabIndex = 7
        Me.apellidos.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Telefono"
        '
        'telefono
        '
        Me.telefono.Location = New System.Drawing.Point(130, 74)
        Me.telefono.Name = "telefono"
        Me.telefono.Size = New System.Drawing.Size(200, 23)
        Me.telefono.TabIndex = 9
        Me.telefono.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(338, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Fecha Alta"
        '
        'falta
        '
        Me.falta.Location = New System.Drawing.Point(456, 74)
        Me.falta.Name = "falta"
        Me.falta.Size = New System.Drawing.Size(200, 23)
        Me.falta.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Email"
        '
        'email
        '
        Me.email.Location = New System.Drawing.Point(130, 105)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(200, 23)
        Me.email.TabIndex = 13
        Me.email.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(338, 109)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "DNI"
        '
        'dni
        '
        Me.dni.Location = New System.Drawing.Point(456, 105)
        Me.dni.Name = "dni"
        Me.dni.Size = New System.Drawing.Size(200, 23)
        Me.dni.TabIndex = 15
        Me.dni.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Año de nacimiento"
        '
        'anacimiento
        '
        Me.anacimiento.Location = New System.Drawing.Point(130, 136)
        Me.anacimiento.Name = "anacimiento"
        Me.anacimiento.Size = New System.Drawing.Size(96, 23)
        Me.anacimiento.TabIndex = 17
        Me.anacimiento.Text = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(234, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 13)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "Año/Mes/Dia"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(338, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Cargo"
        '
        'cargo
        '
        Me.cargo.Location = New System.Drawing.Point(456, 136)
        Me.cargo.Name = "cargo"
        Me.cargo.Size = New System.Drawing.Size(200, 23)
        Me.cargo.TabIndex = 20
        Me.cargo.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 171)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Informacion Extra"
        '
        'infoextra
        '
        Me.infoextra.Location = New System.Drawing.Point(130, 167)
        Me.infoextra.Name = "infoextra"
        Me.infoextra.Size = New System.Drawing.Size(200, 23)
        Me.infoextra.TabIndex = 22
        Me.infoextra.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(338, 171)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Direccion"
        '
        'direccion
        '
        Me.direccion.Location = New System.Drawing.Point(456, 167)
        Me.direccion.Name = "direccion"
        Me.direccion.Size = New System.Drawing.Size(200, 23)
        Me.direccion.TabIndex = 24
        Me.direccion.Text = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 202)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 13)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Codigo Pais"
        '
        'cod_pais
        '
        Me.cod_pais.MaxLength = 4
        Me.cod_pais.Location = New System.Drawing.Point(130, 198)
        Me.cod_pais.Name = "cod_pais"
        Me.cod_pais.Size = New System.Drawing.Size(60, 23)
        Me.cod_pais.TabIndex = 26
        Me.cod_pais.Text = "0000"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Visible = False
        Me.Label19.Location = New System.Drawing.Point(198, 202)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(138, 13)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "Pais"
        '
        'pais
        '
        Me.pais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pais.Location = New System.Drawing.Point(344, 198)
        Me.pais.Name = "pais"
        Me.pais.Size = New System.Drawing.Size(200, 23)
        Me.pais.TabIndex = 28
        '
        'N_PAIS
        '
        Me.N_PAIS.Location = New System.Drawing.Point(552, 198)
        Me.N_PAIS.Name = "N_PAIS"
        Me.N_PAIS.Size = New System.Drawing.Size(60, 23)
        Me.N_PAIS.TabIndex = 29
        Me.N_PAIS.Text = "Nuevo"
        Me.N_PAIS.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 233)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 13)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "Codigo Provincia"
        '
        'cod_prov
        '
        Me.cod_prov.Enabled = False
        Me.cod_prov.MaxLength = 4
        Me.cod_prov.Location = New System.Drawing.Point(130, 229)
        Me.cod_prov.Name = "cod_prov"
        Me.cod_prov.Size = New System.Drawing.Size(60, 23)
        Me.cod_prov.TabIndex = 31
        Me.cod_prov.Text = "0000"
        '
        'BUS_PRO
        '
        Me.BUS_PRO.Enabled = False
        Me.BUS_PRO.Location = New System.Drawing.Point(198, 229)
        Me.BUS_PRO.Name = "BUS_PRO"
        Me.BUS_PRO.Size = New System.Drawing.Size(60, 23)
        Me.BUS_PRO.TabIndex = 32
        Me.BUS_PRO.Text = "Buscar"
        Me.BUS_PRO.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(266, 233)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 13)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "Provincia"
        '
        'prov
        '
        Me.prov.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prov.Enabled = False
        Me.prov.Location = New System.Drawing.Point(344, 229)
        Me.prov.Name = "prov"
        Me.prov.Size = New System.Drawing.Size(200, 23)
        Me.prov.TabIndex = 34
        '
        'N_PROV
        '
        Me.N_PROV.Location = New System.Drawing.Point(552, 229)
        Me.N_PROV.Name = "N_PROV"
        Me.N_PROV.Size = New System.Drawing.Size(60, 23)
        Me.N_PROV.TabIndex = 35
        Me.N_PROV.Text = "Nuevo"
        Me.N_PROV.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 264)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 13)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Sexo"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(130, 260)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(80, 23)
        Me.RadioButton1.TabIndex = 37
        Me.RadioButton1.Text = "Hombre"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(218, 260)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(80, 23)
        Me.RadioButton2.TabIndex = 38
        Me.RadioButton2.Text = "Mujer"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Checked = True
        Me.CheckBox1.Location = New System.Drawing.Point(306, 260)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(80, 23)
        Me.CheckBox1.TabIndex = 39
        Me.CheckBox1.Text = "Activo"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Visible = False
        Me.Label16.Location = New System.Drawing.Point(394, 264)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 13)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Poblacion"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Visible = False
        Me.Label17.Location = New System.Drawing.Point(394, 264)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 13)
        Me.Label17.Text = "Codigo Postal"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(12, 291)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(180, 23)
        Me.CheckBox2.TabIndex = 41
        Me.CheckBox2.Text = "Cliente con puntos previos"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'puntos
        '
        Me.puntos.Enabled = False
        Me.puntos.Location = New System.Drawing.Point(200, 291)
        Me.puntos.Name = "puntos"
        Me.puntos.Size = New System.Drawing.Size(60, 23)
        Me.puntos.TabIndex = 42
        Me.puntos.Text = "0"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 322)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 43
        Me.Button1.Text = "Imprimir Tarjeta"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(135, 322)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 23)
        Me.Button2.TabIndex = 44
        Me.Button2.Text = "Guardar Cliente"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(258, 322)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(115, 23)
        Me.Button3.TabIndex = 45
        Me.Button3.Text = "Cerrar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'altausuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(668, 357)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.socio)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ntarj_mifare)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nombre)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.apellidos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.telefono)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.falta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.dni)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.anacimiento)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cargo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.infoextra)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.direccion)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cod_pais)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.pais)
        Me.Controls.Add(Me.N_PAIS)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cod_prov)
        Me.Controls.Add(Me.BUS_PRO)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.prov)
        Me.Controls.Add(Me.N_PROV)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.puntos)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Name = "altausuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Alta de Cliente"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents socio As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ntarj_mifare As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nombre As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents apellidos As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents telefono As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents falta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dni As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents anacimiento As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cargo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents infoextra As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents direccion As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cod_pais As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents pais As System.Windows.Forms.ComboBox
    Friend WithEvents N_PAIS As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cod_prov As System.Windows.Forms.TextBox
    Friend WithEvents BUS_PRO As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents prov As System.Windows.Forms.ComboBox
    Friend WithEvents N_PROV As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents puntos As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
