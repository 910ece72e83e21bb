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
        Me.coddepartamenton = New System.Windows.Forms.TextBox()
        Me.nempresan = New System.Windows.Forms.TextBox()
        Me.cif_empresan = New System.Windows.Forms.TextBox()
        Me.pwa1_empresan = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'coddepartamenton
        '
        Me.coddepartamenton.Enabled = False
        Me.coddepartamenton.Location = New System.Drawing.Point(12, 12)
        Me.coddepartamenton.Name = "coddepartamenton"
        Me.coddepartamenton.Size = New System.Drawing.Size(60, 23)
        Me.coddepartamenton.TabIndex = 0
        Me.coddepartamenton.Text = ""
        '
        'nempresan
        '
        Me.nempresan.Location = New System.Drawing.Point(80, 12)
        Me.nempresan.Name = "nempresan"
        Me.nempresan.Size = New System.Drawing.Size(200, 23)
        Me.nempresan.TabIndex = 1
        Me.nempresan.Text = ""
        '
        'cif_empresan
        '
        Me.cif_empresan.Location = New System.Drawing.Point(288, 12)
        Me.cif_empresan.Name = "cif_empresan"
        Me.cif_empresan.Size = New System.Drawing.Size(120, 23)
        Me.cif_empresan.TabIndex = 2
        Me.cif_empresan.Text = ""
        '
        'pwa1_empresan
        '
        Me.pwa1_empresan.Location = New System.Drawing.Point(416, 12)
        Me.pwa1_empresan.Name = "pwa1_empresan"
        Me.pwa1_empresan.Size = New System.Drawing.Size(120, 23)
        Me.pwa1_empresan.TabIndex = 3
        Me.pwa1_empresan.Text = ""
        '
        'empresas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(548, 47)
        Me.Controls.Add(Me.coddepartamenton)
        Me.Controls.Add(Me.nempresan)
        Me.Controls.Add(Me.cif_empresan)
        Me.Controls.Add(Me.pwa1_empresan)
        Me.Name = "empresas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Empresas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents coddepartamenton As System.Windows.Forms.TextBox
    Friend WithEvents nempresan As System.Windows.Forms.TextBox
    Friend WithEvents cif_empresan As System.Windows.Forms.TextBox
    Friend WithEvents pwa1_empresan As System.Windows.Forms.TextBox
End Class
