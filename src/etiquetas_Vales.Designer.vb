<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class etiquetas_Vales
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
        Me.nempresa = New System.Windows.Forms.ComboBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.M_sup = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.m_izq = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.seo_entr_eti = New System.Windows.Forms.Label()
        Me.n_impre = New System.Windows.Forms.Label()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.n_Eti = New System.Windows.Forms.Label()
        Me.nestablecimiento = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.n_puntos = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nempresa
        '
        Me.nempresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.nempresa.Location = New System.Drawing.Point(12, 12)
        Me.nempresa.Name = "nempresa"
        Me.nempresa.Size = New System.Drawing.Size(200, 23)
        Me.nempresa.TabIndex = 0
        '
        'TrackBar1
        '
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Location = New System.Drawing.Point(12, 92)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar1.TabIndex = 1
        '
        'M_sup
        '
        Me.M_sup.AutoSize = True
        Me.M_sup.Location = New System.Drawing.Point(220, 96)
        Me.M_sup.Name = "M_sup"
        Me.M_sup.Size = New System.Drawing.Size(40, 13)
        Me.M_sup.TabIndex = 2
        Me.M_sup.Text = "0"
        '
        'TrackBar2
        '
        Me.TrackBar2.Maximum = 100
        Me.TrackBar2.Location = New System.Drawing.Point(12, 151)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar2.TabIndex = 3
        '
        'm_izq
        '
        Me.m_izq.AutoSize = True
        Me.m_izq.Location = New System.Drawing.Point(220, 155)
        Me.m_izq.Name = "m_izq"
        Me.m_izq.Size = New System.Drawing.Size(40, 13)
        Me.m_izq.TabIndex = 4
        Me.m_izq.Text = "0"
        '
        'TrackBar3
        '
        Me.TrackBar3.Maximum = 100
        Me.TrackBar3.Location = New System.Drawing.Point(12, 210)
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar3.TabIndex = 5
        '
        'seo_entr_eti
        '
        Me.seo_entr_eti.AutoSize = True
        Me.seo_entr_eti.Location = New System.Drawing.Point(220, 214)
        Me.seo_entr_eti.Name = "seo_entr_eti"
        Me.seo_entr_eti.Size = New System.Drawing.Size(40, 13)
        Me.seo_entr_eti.TabIndex = 6
        Me.seo_entr_eti.Text = "0"
        '
        'n_impre
        '
        Me.n_impre.AutoSize = True
        Me.n_impre.Location = New System.Drawing.Point(280, 125)
        Me.n_impre.Name = "n_impre"
        Me.n_impre.Size = New System.Drawing.Size(260, 13)
        Me.n_impre.TabIndex = 7
        Me.n_impre.Text = ""
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Location = New System.Drawing.Point(12, 262)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(536, 160)
        Me.DataGrid1.TabIndex = 8
        '
        'n_Eti
        '
        Me.n_Eti.AutoSize = True
        Me.n_Eti.Location = New System.Drawing.Point(12, 432)
        Me.n_Eti.Name = "n_Eti"
        Me.n_Eti.Size = New System.Drawing.Size(60, 13)
        Me.n_Eti.TabIndex = 9
        Me.n_Eti.Text = "0"
        '
        'nestablecimiento
        '
        Me.nestablecimiento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.nestablecimiento.Location = New System.Drawing.Point(12, 41)
        Me.nestablecimiento.Name = "nestablecimiento"
        Me.nestablecimiento.Size = New System.Drawing.Size(200, 23)
        Me.nestablecimiento.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(220, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Puntos"
        '
        'n_puntos
        '
        Me.n_puntos.Location = New System.Drawing.Point(270, 41)
        Me.n_puntos.Name = "n_puntos"
        Me.n_puntos.Size = New System.Drawing.Size(60, 23)
        Me.n_puntos.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(340, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 25)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Añadir a la cola"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Margen superior (mm)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Margen izquierdo (mm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 194)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Separacion entre etiquetas (mm)"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(280, 92)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(150, 25)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Seleccionar impresora"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(448, 428)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 25)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "Imprimir"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(340, 428)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 25)
        Me.Button4.TabIndex = 19
        Me.Button4.Text = "Cerrar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'etiquetas_Vales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(560, 465)
        Me.Controls.Add(Me.nempresa)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.M_sup)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.m_izq)
        Me.Controls.Add(Me.TrackBar3)
        Me.Controls.Add(Me.seo_entr_eti)
        Me.Controls.Add(Me.n_impre)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.n_Eti)
        Me.Controls.Add(Me.nestablecimiento)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.n_puntos)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Name = "etiquetas_Vales"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Etiquetas de Vales"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nempresa As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents M_sup As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents m_izq As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents seo_entr_eti As System.Windows.Forms.Label
    Friend WithEvents n_impre As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents n_Eti As System.Windows.Forms.Label
    Friend WithEvents nestablecimiento As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents n_puntos As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
