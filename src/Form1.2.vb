Imports System.Data.Odbc
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim ATR(0 To 64) As Byte
    Dim comando_IAD As String = "--"

    ''' <summary>
    ''' The string is converted to a Date at run time using the current culture; 01/01 reads as
    ''' January 1 in either day or month order.
    ''' </summary>
    Dim fecha_fin_Asis As Date = "01/01/2000"
    Dim en_ello As Boolean = False
    Public tarjeta_en_uso As String = ""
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
    ''' This is the working directory when the form is created, which need not be the executable's
    ''' folder.
    ''' </summary>
    Public AppPath As String = Directory.GetCurrentDirectory()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
