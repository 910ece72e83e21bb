<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class intro_puntos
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
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tarjeta = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nombre = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.apellidos = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.id = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.socio = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.puntos = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.b_ok_na = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "ID Tarjeta:"
        '
        'tarjeta
        '
        Me.tarjeta.AutoSize = True
        Me.tarjeta.Location = New System.Drawing.Point(100, 72)
        Me.tarjeta.Name = "tarjeta"
        Me.tarjeta.Size = New System.Drawing.Size(200, 13)
        Me.tarjeta.TabIndex = 2
        Me.tarjeta.Text = "---"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Nombre:"
        '
        'nombre
        '
        Me.nombre.AutoSize = True
        Me.nombre.Location = New System.Drawing.Point(100, 103)
        Me.nombre.Name = "nombre"
        Me.nombre.Size = New System.Drawing.Size(200, 13)
        Me.nombre.TabIndex = 4
        Me.nombre.Text = "---"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 134)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Apellidos:"
        '
        'apellidos
        '
        Me.apellidos.AutoSize = True
        Me.apellidos.Location = New System.Drawing.Point(100, 134)
        Me.apellidos.Name = "apellidos"
        Me.apellidos.Size = New System.Drawing.Size(200, 13)
        Me.apellidos.TabIndex = 6
        Me.apellidos.Text = "---"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 165)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "ID Usuario:"
        '
        'id
        '
        Me.id.AutoSize = True
        Me.id.Location = New System.Drawing.Point(100, 165)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(200, 13)
        Me.id.TabIndex = 8
        Me.id.Text = "---"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 196)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 13)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "ID Socio:"
        '
        'socio
        '
        Me.socio.AutoSize = True
        Me.socio.Location = New System.Drawing.Point(100, 196)
        Me.socio.Name = "socio"
        Me.socio.Size = New System.Drawing.Size(200, 13)
        Me.socio.TabIndex = 10
        Me.socio.Text = "---"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Puntos:"
        '
        'puntos
        '
        Me.puntos.AutoSize = True
        Me.puntos.Location = New System.Drawing.Point(100, 227)
        Me.puntos.Name = "puntos"
        Me.puntos.Size = New System.Drawing.Size(200, 13)
        Me.puntos.TabIndex = 12
        Me.puntos.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 258)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(330, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Introduzca el importe de la compra y levante la Tarjeta"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 285)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(120, 23)
        Me.TextBox1.TabIndex = 14
        Me.TextBox1.Text = ""
        '
        'b_ok_na
        '
        Me.b_ok_na.Visible = False
        Me.b_ok_na.Location = New System.Drawing.Point(12, 316)
        Me.b_ok_na.Name = "b_ok_na"
        Me.b_ok_na.Size = New System.Drawing.Size(80, 23)
        Me.b_ok_na.TabIndex = 15
        Me.b_ok_na.Text = "OK"
        Me.b_ok_na.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Visible = False
        Me.Button15.Location = New System.Drawing.Point(100, 316)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(115, 23)
        Me.Button15.TabIndex = 16
        Me.Button15.Text = "Cambio Puntos"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Visible = False
        Me.Button16.Location = New System.Drawing.Point(223, 316)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(80, 23)
        Me.Button16.TabIndex = 17
        Me.Button16.Text = "Cerrar"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'intro_puntos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(354, 351)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tarjeta)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.nombre)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.apellidos)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.id)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.socio)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.puntos)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.b_ok_na)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button16)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.TopMost = True
        Me.Name = "intro_puntos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Puntos"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tarjeta As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents nombre As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents apellidos As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents id As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents socio As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents puntos As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents b_ok_na As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
End Class
