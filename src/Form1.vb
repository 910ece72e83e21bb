' Holds the field and control declarations of the main window, along with its construction and
' disposal. The class-level state includes several MySQL connections, Integer handles and flags
' for a reader and card, license and registration strings, fixed file paths and timers, all shared
' across the class's members. The constructor runs the field initializers and then
' InitializeComponent. Dispose releases the components container before passing control to the
' base Form. A kernel32 declaration reads a volume's serial number back through ByRef arguments.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Drawing2D
Imports System.Net.Mail

Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Data.Odbc
Imports System.IO
Imports System.Management


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declare without Ansi, Unicode or Auto marshals strings as ANSI, which matches the
    ''' GetVolumeInformationA export named in Alias. Sizes, flags and the result are 32-bit
    ''' (DWORD, BOOL), and the serial number, length and flags come back through ByRef.
    ''' </summary>
    Private Declare Function GetVolumeSerialNumber Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
    ''' <summary>
    ''' Dim at class level makes a field Private, so UDK and the other Dim fields are reachable only
    ''' from inside Form1. Fields marked Public, such as viene_de_dni, are the ones other forms and
    ''' modules can read or set directly.
    ''' </summary>
    Dim UDK As String
    Dim LDK As String
    Dim LIC_DK As Boolean
    Dim hContext As Integer
    Dim hCard As Integer
    Dim isContext As Boolean
    Dim SelectedReader As String
    Public viene_de_dni As Boolean
    Dim id_usuario_licencia As String
    Dim rc As Integer
    Dim tt As Integer

    Public forma As Windows.Forms.Form
    Public tex As TextBox
    Dim postcarga As Boolean
    Public lab As Label
    ''' <summary>
    ''' ms is typed Object, so where Option Strict is Off every member call on it is resolved at run
    ''' time. A misspelled member fails only when that line executes, not at compile time.
    ''' </summary>
    Dim ms As Object
    Dim mensaje_IAD As String
    Dim minimo_fecha As String

    Dim ATRLen As Integer

    ''' <summary>
    ''' imagenByte, and biFIR further down, stay Nothing until something assigns them, so code
    ''' reading their Length or elements must run after they are filled.
    ''' </summary>
    Dim imagenByte() As Byte
    Dim MifKeyNrToReaderStr As String
    Dim MifKeyToReader As String
    Dim fCardConnected As Boolean
    Dim fLookForCard As Boolean
    Public id_tarj As Integer
    Public estado_vent As Boolean
    Dim img As Integer

    Public MODO As String

    Public IMPORTE_COMPRA As Double

    Dim n As Integer

    Private biFIR As Byte()
    Private CancelCapture As Boolean

    Private szTextEncodeFIR As String
    Private bEspAnsDisOBar As Boolean


    Dim tiempo As Integer

    Dim m_bOpenPort As Boolean
    Dim m_bSetUp As Boolean

    Dim tTimeOut As Integer
    Dim tTOutFinMis As Integer
    Public idioma As Integer
    Public inci As Integer
    ''' <summary>
    ''' retraso and anticipo start at Date.MinValue, the default for Date. Any comparison made
    ''' before they are assigned treats them as earlier than every real time.
    ''' </summary>
    Dim retraso As Date
    Dim anticipo As Date
    ''' <summary>
    ''' These connection fields and dbCon_ext start as Nothing, and being Public they let other
    ''' forms use the same connection objects. Keeping separate connections matters with MySql.Data
    ''' because one connection can hold only one open data reader at a time.
    ''' </summary>
    Public DBCon As MySqlConnection
    Public dbcon2 As MySqlConnection
    Public dbcon3 As MySqlConnection
    Public dbcon4 As MySqlConnection
    Dim dato As String

    Dim constr As String
    Dim constr_ext As String
    Dim bd As String
    Dim versiondcpr As String
    Dim versionbd As String
    Dim enproceso2 As Boolean
    Dim usu As String, tipo As String
    Dim Estado As String
    Dim inciden As String

    Dim tvalor As String
    Dim regi As String
    Dim regipru As String
    Dim regipru2 As Date

    Dim modelo_disco As String

    Public dbCon_ext As MySqlConnection

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning to a WithEvents field detaches the Handles-clause procedures from the previous
    ''' object and attaches them to the new one. Replacing one of these controls therefore keeps its
    ''' event procedures wired.
    ''' </summary>
    Friend WithEvents AcercaDeDCPRetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaDeDCPRetailToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrarDCPRetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestaurarDCPRetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents impre As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TipoDeConexionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ml As System.Windows.Forms.Label
    Friend WithEvents nu As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents estc As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents BuscarPorDNIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents EtiquetasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeValesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatosDeCorreoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents iadok As System.Windows.Forms.Label
    Friend WithEvents iad As System.Windows.Forms.Label
    Friend WithEvents cmt As System.Windows.Forms.Label
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents msgIAD As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents P_Act As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents ultima_version_Autorizada As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents comen_asis As System.Windows.Forms.Label
    Friend WithEvents f_hasta_Asis As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents est_Asis As System.Windows.Forms.Label
    Friend WithEvents asis_cuidado As System.Windows.Forms.PictureBox
    Friend WithEvents asis_no As System.Windows.Forms.PictureBox
    Friend WithEvents asis_si As System.Windows.Forms.PictureBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents asis_nose As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ayu As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CumpleañosDeClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrancesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents usuDK As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ID_L As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents la_ID_IAD As System.Windows.Forms.Label
    Friend WithEvents en_dk As System.Windows.Forms.Label
    Friend WithEvents Timer6 As System.Windows.Forms.Timer

    ''' <summary>
    ''' ATR(0 To 64) creates 65 bytes with indices 0 through 64, because the upper bound in a Visual
    ''' Basic array declaration is inclusive.
    ''' </summary>
    Dim ATR(0 To 64) As Byte
    Dim comando_IAD As String = "--"

    ''' <summary>
    ''' The string literal is turned into a Date by implicit conversion when the field initializer
    ''' runs, and that parse follows the current culture's date rules.
    ''' </summary>
    Dim fecha_fin_Asis As Date = "01/01/2000"
    Dim en_ello As Boolean = False
    Public tarjeta_en_uso As String = ""
    ''' <summary>
    ''' FRUTA and sRUTA are absolute paths on drive C:, so they ignore both the working directory
    ''' and AppPath.
    ''' </summary>
    Dim FRUTA As String = "c:\infoSISFI_NET\pesSISFInet.dp"
    Dim PASS As String = ""
    Dim sRUTA As String = "c:\infoSISFI_NET\hesSISFInet.DP"
    Dim serv As String = ""
    Dim reg As String = ""
    Dim aREG As String = ""
    Dim SREG As String = ""
    Dim MREG As String = ""
    Dim pprue As Integer = 0
    ''' <summary>
    ''' AppPath captures the process's current directory once, when the form is created. It matches
    ''' the executable's folder only if the process was started there, and later changes to the
    ''' current directory do not update it.
    ''' </summary>
    Public AppPath As String = Directory.GetCurrentDirectory()

    ''' <summary>
    ''' Visual Basic runs the field initializers after the base Form constructor and before
    ''' InitializeComponent, so values such as AppPath and fecha_fin_Asis are already set when the
    ''' designer code executes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True on an explicit Dispose call and False during finalization, when other
        ' managed objects may already be collected. components is Nothing when the designer
        ' created no container-owned components, which is why it is checked.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' MyBase.Dispose runs in both cases and runs last, so the Form releases its own handle and
        ' child controls only after the components container has been disposed.
        MyBase.Dispose(disposing)
    End Sub
End Class
