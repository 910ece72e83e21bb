<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class empresas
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.coddepartamento = New System.Windows.Forms.TextBox()
        Me.nempresa = New System.Windows.Forms.TextBox()
        Me.cif_empresa = New System.Windows.Forms.TextBox()
        Me.pwa1_empresa = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.coddepartamenton = New System.Windows.Forms.TextBox()
        Me.nempresan = New System.Windows.Forms.TextBox()
        Me.cif_empresan = New System.Windows.Forms.TextBox()
        Me.pwa1_empresan = New System.Windows.Forms.TextBox()
        Me.guarsec = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codigo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(80, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nombre de la empresa"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(288, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "CIF"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(416, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Password"
        '
        'coddepartamento
        '
        Me.coddepartamento.Enabled = False
        Me.coddepartamento.Location = New System.Drawing.Point(12, 43)
        Me.coddepartamento.Name = "coddepartamento"
        Me.coddepartamento.Size = New System.Drawing.Size(60, 23)
        Me.coddepartamento.TabIndex = 4
        Me.coddepartamento.Text = ""
        '
        'nempresa
        '
        Me.nempresa.Location = New System.Drawing.Point(80, 43)
        Me.nempresa.Name = "nempresa"
        Me.nempresa.Size = New System.Drawing.Size(200, 23)
        Me.nempresa.TabIndex = 5
        Me.nempresa.Text = ""
        '
        'cif_empresa
        '
        Me.cif_empresa.Location = New System.Drawing.Point(288, 43)
        Me.cif_empresa.Name = "cif_empresa"
        Me.cif_empresa.Size = New System.Drawing.Size(120, 23)
        Me.cif_empresa.TabIndex = 6
        Me.cif_empresa.Text = ""
        '
        'pwa1_empresa
        '
        Me.pwa1_empresa.Location = New System.Drawing.Point(416, 43)
        Me.pwa1_empresa.Name = "pwa1_empresa"
        Me.pwa1_empresa.Size = New System.Drawing.Size(120, 23)
        Me.pwa1_empresa.TabIndex = 7
        Me.pwa1_empresa.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 74)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Location = New System.Drawing.Point(12, 105)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(528, 200)
        Me.DataGrid1.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 317)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Codigo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(80, 317)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Nombre de la empresa"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(288, 317)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "CIF"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(416, 317)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Password"
        '
        'coddepartamenton
        '
        Me.coddepartamenton.Enabled = False
        Me.coddepartamenton.Location = New System.Drawing.Point(12, 344)
        Me.coddepartamenton.Name = "coddepartamenton"
        Me.coddepartamenton.Size = New System.Drawing.Size(60, 23)
        Me.coddepartamenton.TabIndex = 14
        Me.coddepartamenton.Text = ""
        '
        'nempresan
        '
        Me.nempresan.Location = New System.Drawing.Point(80, 344)
        Me.nempresan.Name = "nempresan"
        Me.nempresan.Size = New System.Drawing.Size(200, 23)
        Me.nempresan.TabIndex = 15
        Me.nempresan.Text = ""
        '
        'cif_empresan
        '
        Me.cif_empresan.Location = New System.Drawing.Point(288, 344)
        Me.cif_empresan.Name = "cif_empresan"
        Me.cif_empresan.Size = New System.Drawing.Size(120, 23)
        Me.cif_empresan.TabIndex = 16
        Me.cif_empresan.Text = ""
        '
        'pwa1_empresan
        '
        Me.pwa1_empresan.Location = New System.Drawing.Point(416, 344)
        Me.pwa1_empresan.Name = "pwa1_empresan"
        Me.pwa1_empresan.Size = New System.Drawing.Size(120, 23)
        Me.pwa1_empresan.TabIndex = 17
        Me.pwa1_empresan.Text = ""
        '
        'guarsec
        '
        Me.guarsec.Location = New System.Drawing.Point(12, 375)
        Me.guarsec.Name = "guarsec"
        Me.guarsec.Size = New System.Drawing.Size(115, 23)
        Me.guarsec.TabIndex = 18
        Me.guarsec.Text = "Guardar cambios"
        Me.guarsec.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(135, 375)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 23)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Cerrar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'empresas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(552, 410)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.coddepartamento)
        Me.Controls.Add(Me.nempresa)
        Me.Controls.Add(Me.cif_empresa)
        Me.Controls.Add(Me.pwa1_empresa)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.coddepartamenton)
        Me.Controls.Add(Me.nempresan)
        Me.Controls.Add(Me.cif_empresan)
        Me.Controls.Add(Me.pwa1_empresan)
        Me.Controls.Add(Me.guarsec)
        Me.Controls.Add(Me.Button2)
        Me.Name = "empresas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Empresas"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents coddepartamento As System.Windows.Forms.TextBox
    Friend WithEvents nempresa As System.Windows.Forms.TextBox
    Friend WithEvents cif_empresa As System.Windows.Forms.TextBox
    Friend WithEvents pwa1_empresa As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents coddepartamenton As System.Windows.Forms.TextBox
    Friend WithEvents nempresan As System.Windows.Forms.TextBox
    Friend WithEvents cif_empresan As System.Windows.Forms.TextBox
    Friend WithEvents pwa1_empresan As System.Windows.Forms.TextBox
    Friend WithEvents guarsec As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
