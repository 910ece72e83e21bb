' Partial Form1 code holding option handlers: menu and checkbox events, a pair of helpers that
' store and read single values as files under c:\infosisfi_net\configuracion, and a timer-driven
' license check. insertar_Configuracion and extraer_Configuracion share that folder and the
' encriptador, so a value written encrypted must be read back with decryption on, and one written
' plain must be read plain. The French menu handler writes its language file with the same steps
' inline. Timer6 looks up the ID in ID_L in a MySQL table and closes the application when the
' stored MAC differs from tip_cone.mac.
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Management
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A web address as FileName relies on shell execution, so Windows opens it in the default
    ''' browser.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim x As New Process
        With x
            .StartInfo.FileName = "http://www.vendor.example/foro/index.php?board=12.0"
            .Start()
        End With
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim x As New Process
        With x
            .StartInfo.FileName = "http://www.vendor.example/sistema-de-puntos-sisfi-.net.php"
            .Start()
        End With
    End Sub

    ''' <summary>
    ''' The flag is stored as the string "1" or "0", not a Boolean; GroupBox9 is hidden either way,
    ''' and this handler does not call My.Settings.Save.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            My.Settings.no_mos_ayuda = "1"
        Else
            My.Settings.no_mos_ayuda = "0"
        End If
        GroupBox9.Visible = False
    End Sub

    ''' <summary>
    ''' Acts only when checked; the checkbox then hides itself, so the "1" flag cannot be cleared
    ''' from here, and Save persists it at once.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            ayu.Visible = False
            My.Settings.no_redondeo = "1"
            CheckBox4.Visible = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub CumpleañosDeClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CumpleañosDeClientesToolStripMenuItem.Click
        Cumpleaños.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If EspañolToolStripMenuItem.Checked = True Then
            EspañolToolStripMenuItem.Checked = False
        Else
            EspañolToolStripMenuItem.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Replaces the file's content with one value, encrypted by default. The old file is deleted
    ''' first because OpenOrCreate does not truncate, and a longer earlier value would otherwise
    ''' leave trailing bytes; a failed delete is ignored.
    ''' </summary>
    Public Sub insertar_Configuracion(ByVal archivo As String, ByVal valor As String, Optional ByVal encriptar As Boolean = True)

        Dim enc As New encriptador

        Dim strArchivo As String = "c:\infosisfi_net\configuracion\" & archivo

        If System.IO.File.Exists(strArchivo) = True Then
            Try
                System.IO.File.Delete(strArchivo)
            Catch ex As Exception

            End Try
        End If

        Dim v As String

        Select Case encriptar
            Case False
                v = valor
            Case True
                v = enc.EncriptarCadena(valor)
        End Select

        Dim filestream As System.IO.FileStream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, IO.FileAccess.Write)

        Dim streamwriter As New System.IO.StreamWriter(filestream)

        streamwriter.Write(v)

        ' Closing the writer flushes the text and also closes the underlying FileStream.
        streamwriter.Close()

    End Sub

    ''' <summary>
    ''' Reads back a value written by insertar_Configuracion; descencriptar must match the encriptar
    ''' flag used when writing.
    ''' </summary>
    Public Function extraer_Configuracion(ByVal archivo As String, Optional ByVal descencriptar As Boolean = True) As String
        Dim enc As New encriptador

        Dim strArchivo As String = "c:\infosisfi_net\configuracion\" & archivo

        Dim filestream As System.IO.FileStream = System.IO.File.Open(strArchivo, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)

        Dim streamreader As New IO.StreamReader(filestream)

        Dim lectura As String
        ' Only the first line is read, so a value containing a line break comes back cut at that
        ' break.
        lectura = streamreader.ReadLine

        streamreader.Close()

        Select Case descencriptar
            Case False
                Return lectura
            Case True
                Return enc.DesEncriptarCadena(lectura)
        End Select

    End Function

    Private Sub FrancesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FrancesToolStripMenuItem.Checked = True Then
            FrancesToolStripMenuItem.Checked = False
        Else
            FrancesToolStripMenuItem.Checked = True
        End If
    End Sub
    
    ''' <summary>
    ''' Makes French the only checked language, with idioma = 2. It persists the choice in
    ''' My.Settings and, encrypted, in idi.dp, using the same delete-then-write steps as
    ''' insertar_Configuracion.
    ''' </summary>
    Private Sub FrancesToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrancesToolStripMenuItem.Click
        EspañolToolStripMenuItem.CheckState = CheckState.Unchecked
        InglesToolStripMenuItem.CheckState = CheckState.Unchecked
        FrancesToolStripMenuItem.CheckState = CheckState.Checked
        idioma = 2
        My.Settings.Idioma = idioma

        Dim enc As New encriptador

        Dim strArchivo As String = "c:\infoSISFI_NET\configuracion\idi.dp"

        If System.IO.File.Exists(strArchivo) = True Then
            Try
                System.IO.File.Delete(strArchivo)
            Catch ex As Exception

            End Try
        End If
        Dim v As String

        v = enc.EncriptarCadena(My.Settings.Idioma)

        Dim filestream As System.IO.FileStream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, IO.FileAccess.Write)

        Dim streamwriter As New System.IO.StreamWriter(filestream)

        streamwriter.Write(v)

        streamwriter.Close()

        ' Both the settings and the file are written before idioma2 runs.
        My.Settings.Save()


        Call idioma2()
    End Sub

    ''' <summary>
    ''' Runs on each tick to check that this license ID is still bound to this machine's MAC.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick

        Dim vx As String
        Conexion_ext()

        ' Closing first means Open starts from a closed connection. If dbCon_ext is Nothing, Open
        ' throws, the error is caught, and the tick ends silently.
        If dbCon_ext IsNot Nothing Then dbCon_ext.Close()
        Try
            dbCon_ext.Open()

        Catch myerror As Exception

            Exit Sub
        End Try

        Try
            Dim dbCmd2 As New MySqlCommand

            dbCmd2.Connection = dbCon_ext
            dbCmd2.CommandText = "SELECT * FROM `n_licenciabdc946111b3` where id = @id;"
            ' The ID from ID_L is passed as a parameter instead of being concatenated into the
            ' SQL.
            dbCmd2.Parameters.AddWithValue("@id", ID_L.Text)

            dbCmd2.CommandType = CommandType.Text
            Dim myReader As IDataReader = dbCmd2.ExecuteReader

            ' If several rows match, the MAC from the last row read is kept.
            While myReader.Read()

                vx = myReader("MAC")

            End While

            myReader.Close()
            myReader = Nothing
        Catch
        End Try

        ''se cerrara  la sesion 

        dbCon_ext.Close()

        ' With no matching row or a failed query, vx stays Nothing, and VB's = treats Nothing as
        ' equal to "". So an unreachable server or a missing record never closes the application.
        If vx = "" Then
            Exit Sub
        End If

        ' When the stored MAC differs from the local one, the timer is disabled first so later
        ' ticks cannot raise the message again, then salir and Close run.
        If tip_cone.mac.Text <> vx Then
            Timer6.Enabled = False
            MsgBox("Se inicio esta licencia de software en otro equipo, se cerrará la aplicacion")
            salir()
            Me.Close()
        Else

        End If
    End Sub
End Class
