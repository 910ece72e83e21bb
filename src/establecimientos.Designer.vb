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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Poblacion del establecimiento"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Nombre del establecimiento"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 109)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(280, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Cantidad a consumir / comprar para obtener un punto"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 136)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Empresa"
        '
        'nempresan
        '
        Me.nempresan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.nempresan.Location = New System.Drawing.Point(200, 167)
        Me.nempresan.Name = "nempresan"
        Me.nempresan.Size = New System.Drawing.Size(200, 23)
        Me.nempresan.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 202)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Codigo establecimiento"
        '
        'codseccionn
        '
        Me.codseccionn.Enabled = False
        Me.codseccionn.Location = New System.Drawing.Point(200, 198)
        Me.codseccionn.Name = "codseccionn"
        Me.codseccionn.Size = New System.Drawing.Size(60, 23)
        Me.codseccionn.TabIndex = 9
        Me.codseccionn.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 233)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Nombre del establecimiento"
        '
        'nestablecimienton
        '
        Me.nestablecimienton.Location = New System.Drawing.Point(200, 229)
        Me.nestablecimienton.Name = "nestablecimienton"
        Me.nestablecimienton.Size = New System.Drawing.Size(200, 23)
        Me.nestablecimienton.TabIndex = 11
        Me.nestablecimienton.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(180, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Poblacion del establecimiento"
        '
        'poblacion_Establecimienton
        '
        Me.poblacion_Establecimienton.Location = New System.Drawing.Point(200, 260)
        Me.poblacion_Establecimienton.Name = "poblacion_Establecimienton"
        Me.poblacion_Establecimienton.Size = New System.Drawing.Size(200, 23)
        Me.poblacion_Establecimienton.TabIndex = 13
        Me.poblacion_Establecimienton.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 295)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(280, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Cantidad a consumir / comprar para obtener un punto"
        '
        'euro_punton
        '
        Me.euro_punton.Location = New System.Drawing.Point(300, 291)
        Me.euro_punton.Name = "euro_punton"
        Me.euro_punton.Size = New System.Drawing.Size(60, 23)
        Me.euro_punton.TabIndex = 15
        Me.euro_punton.Text = ""
        '
        'guarsec
        '
        Me.guarsec.Location = New System.Drawing.Point(12, 322)
        Me.guarsec.Name = "guarsec"
        Me.guarsec.Size = New System.Drawing.Size(115, 23)
        Me.guarsec.TabIndex = 16
        Me.guarsec.Text = "Guardar cambios"
        Me.guarsec.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(135, 322)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 23)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Cerrar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 353)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 93)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ayuda"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(300, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Cantidad a consumir para obtener un punto."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(460, 30)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Desde aqui se define cuantos euros debe consumir el cliente para obtener 1 punto. Este valor se puede definir por cada establecimiento."
        '
        'establecimientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(504, 458)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nempresa)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button1)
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
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nempresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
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
