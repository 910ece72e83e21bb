Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dise_tarj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates every control declared below, and until it returns those fields
    ''' are Nothing. Code that uses them belongs after this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still releases its window handle if disposing
        ' a component throws.
        Try
            ' disposing is False when this runs from the finalizer, and other managed objects may
            ' already be finalized by then, so components is only touched on an explicit Dispose.
            ' components stays Nothing when the designer created nothing that needs it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents disenos As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CargarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuevoNombreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N_N_DISE As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents GuardarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CodigoDeBarrasDelNºDeSocioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Codigo_barras_n_socio As System.Windows.Forms.PictureBox

#Region " hacer mover controles "
    Dim DX, DY As Integer

#End Region

    Public tomate As String
#Region " control2 "
    ''' <summary>
    ''' These declarations bind to the ANSI entry points of user32 and take handles and results as
    ''' 32-bit Integer. A Control.Handle is an IntPtr, so it has to be converted before it is
    ''' passed.
    ''' </summary>
    Private Declare Function GetWindowLong Lib "user32" Alias _
 "GetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As _
Integer

    ''' <summary>
    ''' SetWindowLong replaces the whole style word, so the current style should be read with
    ''' GetWindowLong and WS_THICKFRAME combined in with Or. Writing WS_THICKFRAME alone would clear
    ''' every other style bit, including the visible and child bits.
    ''' </summary>
    Private Declare Function SetWindowLong Lib "user32" Alias _
    "SetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal _
    dwNewLong As Integer) As Integer

    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As _
        Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As _
        Integer, ByVal cX As Integer, ByVal cY As Integer, ByVal wFlags As _
        Integer) As Integer

    ''' <summary>
    ''' This is the index of the style word for GetWindowLong and SetWindowLong. It is negative by
    ''' definition and is not an offset into any buffer.
    ''' </summary>
    Const GWL_STYLE As Integer = -16
    ''' <summary>
    ''' This style bit gives a window a sizing border, so a control that carries it can be resized
    ''' with the mouse. Clearing the bit with And Not removes the border again.
    ''' </summary>
    Const WS_THICKFRAME As Integer = &H40000

    ''' <summary>
    ''' A style changed with SetWindowLong is not redrawn until SetWindowPos is called with this
    ''' flag. Together with NOMOVE, NOSIZE and NOZORDER the call only refreshes the frame and leaves
    ''' position, size and z-order alone: &amp;H20 Or &amp;H2 Or &amp;H1 Or &amp;H4 = &amp;H27.
    ''' </summary>
    Const SWP_DRAWFRAME As Integer = &H20
    Const SWP_NOMOVE As Integer = &H2
    Const SWP_NOSIZE As Integer = &H1
    Const SWP_NOZORDER As Integer = &H4

    Private n_campos As Integer

#End Region

End Class
