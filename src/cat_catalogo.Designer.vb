<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cat_catalogo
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
        Me.nempresan.Size = New System.Drawing.Size(250, 23)
        Me.nempresan.TabIndex = 1
        Me.nempresan.Text = ""
        '
        'cat_catalogo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(342, 47)
        Me.Controls.Add(Me.coddepartamenton)
        Me.Controls.Add(Me.nempresan)
        Me.Name = "cat_catalogo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Categorias del Catalogo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents coddepartamenton As System.Windows.Forms.TextBox
    Friend WithEvents nempresan As System.Windows.Forms.TextBox
End Class
