' Holds the main form's menu and tray-icon handlers, plus helpers that build a machine fingerprint
' and export grids to files. VolumeSerialNumber reads the first disk drive's serial and model and
' hands them to PasaANumerosH, which prepends the MAC list from saca_mac, hex-encodes the text and
' fills the registration form's labels. Exportar writes any DataGridView to a semicolon-separated
' file under C:\Informes and opens it. The language, tray and delete handlers share the form-level
' idioma and estado_vent values, and idioma picks the Spanish (0) or English (1) messages.
Imports MySql.Data.MySqlClient
Imports System.Resources
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports Microsoft.Win32
Imports System.Management
Imports System.Diagnostics
Imports System.Net.NetworkInformation

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ElimiarBaseDeDatosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElimiarBaseDeDatosToolStripMenuItem.Click
        Dim pass As String
        ' When idioma is neither 0 nor 1, no prompt is shown and pass stays unset, so the check
        ' below fails.
        Select Case idioma
            Case 0
                pass = InputBox("Por favor introduzca el codigo de confirmacion", "Password", "")
            Case 1
                pass = InputBox("Please enter the confirmation code", "Password", "")
        End Select


        Dim cmd As MySqlCommand
        Dim CMDTEXT As String
        ' The typed code must match the serial shown on the inicio form before anything is
        ' removed.
        If pass = inicio.nserie.Text Then
            ' The connection is closed first so that Open below never runs on an already open
            ' connection.
            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            CMDTEXT = "Drop database velnenix_SISFI_NET;"
            cmd = New MySqlCommand()
            cmd.CommandText = CMDTEXT
            cmd.CommandType = CommandType.Text
            cmd.Connection = DBCon
            cmd.ExecuteNonQuery()
            DBCon.Close()
            ' The fingerprint file is a separate local file, so dropping the MySQL database alone
            ' would leave it behind.
            If File.Exists("c:\infoSISFI_NET\SISFIhubc.fdb") Then Kill("c:\infoSISFI_NET\SISFIhubc.fdb")
            Select Case idioma
                Case 0
                    Call MsgBox("Base de Datos y Huellas Borrada", MsgBoxStyle.OkOnly)
                Case 1
                    Call MsgBox("Database and Fingerprints Deleted", MsgBoxStyle.OkOnly)
            End Select


            End
        Else

            Select Case idioma
                Case 0
                    Call MsgBox("Identificacion Erronea", MsgBoxStyle.Critical)
                Case 1
                    Call MsgBox("Identification Error", MsgBoxStyle.Critical)
            End Select

        End If


    End Sub
    ''' <summary>
    ''' Uses WMI to read disk drives in enumeration order and keeps serial plus model in
    ''' modelo_disco. The loop stops at the first drive whose model is not empty. PasaANumerosH is
    ''' called for the labels it fills; its return value is discarded.
    ''' </summary>
    Public Sub VolumeSerialNumber()

        Dim wmi As New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        Dim solds As ManagementObject
        Dim condisco As discoduro

        For Each solds In wmi.Get()

            condisco = New discoduro

            condisco.Tipo = solds("InterfaceType").ToString
            condisco.Modelo = solds("Model").ToString
            condisco.Serial = solds("SerialNumber").ToString
            modelo_disco = solds("SerialNumber").ToString + condisco.Modelo
            If condisco.Modelo <> "" Then Exit For
        Next
        PasaANumerosH(modelo_disco)

    End Sub


    ''' <summary>
    ''' Walks every network interface and skips empty addresses and those starting with eight zeros.
    ''' Each accepted MAC is appended to tip_cone.mac, separated by " - " unless the label still
    ''' holds its "-" placeholder. The function returns the last accepted MAC. Any exception is
    ''' swallowed, so callers get whatever was set before it.
    ''' </summary>
    Private Function saca_mac() As String
        Try
            Dim nic As Net.NetworkInformation.NetworkInterface = Nothing
            Dim MAC As String = ""
            Dim nics() As Net.NetworkInformation.NetworkInterface = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces

            For Each nic In nics

                MAC = nic.GetPhysicalAddress.ToString

                If MAC <> "" Then

                    If Mid(MAC, 1, 8) <> "00000000" Then
                        saca_mac = MAC
                        If tip_cone.mac.Text <> "-" Then
                            tip_cone.mac.Text = tip_cone.mac.Text + " - "

                        End If
                        tip_cone.mac.Text = saca_mac
                    End If

                End If
            Next
            nic = Nothing

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Builds the machine number and the registration key shown on the registro form from the MAC
    ''' list plus the disk text.
    ''' </summary>
    Public Function PasaANumerosH(ByVal texto As String) As String

        texto = saca_mac() + texto

        Dim conv As String
        conv = ""

        Dim convert As Long
        Dim i As Long
        Dim textoc As String
        Dim num1 As String
        Dim num2 As String
        Dim num3 As String
        Dim num4 As String
        Dim num5 As String
        Dim convini As String

        Dim tlarg As Long

        convert = 1


        tlarg = Len(texto)

        For i = convert To tlarg
            ' Each character becomes its code in hex, left-padded to two digits, so "A" yields
            ' "41" and the string doubles in length.
            convini = Hex(Asc(Mid(texto, i, 1)))
            If Len(convini) = 1 Then
                convini = "0" + convini
            End If
            conv = conv + convini
        Next i

        ' The returned value is only the first 30 hex digits; the label math below uses the full
        ' string.
        textoc = Mid(conv, 1, 30)
        num5 = conv

        Dim tres, uno, cuatro, ocho, once, seis, siete, nueve As Integer

        tres = 999
        uno = 999
        cuatro = 999
        ocho = 999
        once = 999
        seis = 999
        siete = 999
        nueve = 999


        ' Each of the eight values takes one hex digit from a fixed position, read with Val, and
        ' subtracts a multiple of it from 999. A letter digit or a position past the end gives Val
        ' 0 and leaves 999. Example: conv starting "41" gives uno = 999 - 4*72 = 711.
        uno = uno - Val(Mid(num5, 1, 1)) * 72
        tres = tres - Val(Mid(num5, 12, 1)) * 54
        cuatro = cuatro - Val(Mid(num5, 3, 1)) * 5
        ocho = ocho - Val(Mid(num5, 14, 1)) * 85
        once = once - Val(Mid(num5, 25, 1)) * 13
        seis = seis - Val(Mid(num5, 6, 1)) * 69
        siete = siete - Val(Mid(num5, 27, 1)) * 91
        nueve = nueve - Val(Mid(num5, 18, 1)) * 59

        registro.nmaquina.Text = uno & "-" & tres & "-" & cuatro & "-" & ocho & "-" & once & "-" & seis & "-" & siete & "-" & nueve


        ' These fields are Strings, so the numbers are stored as text, and Hex later converts them
        ' back. With uno = 711, num1 holds "724", which Hex renders as "2D4".
        num1 = uno + 13
        num2 = ((tres + 11) + (cuatro + 14)) * 3
        num3 = (ocho + 4) + (seis + 114)
        num4 = (siete - 2) + (nueve * 3)

        registro.Label9.Text = "SISFI_NET-" & Hex(num1) & "-" & Hex(num2) & "-" & Hex(num3) & "-" & Hex(num4)

        registro.Label8.Text = Hex(num1 + num2 + num3 + num4)

        Return textoc
    End Function


    Private Sub AcercaDeDCPRetailToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AcercaDeDCPRetailToolStripMenuItem.Click

    End Sub

    Private Sub MinimizarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinimizarToolStripMenuItem.Click
        Me.Visible = False
        estado_vent = False
        ' estado_vent mirrors the form's visibility, and the balloon tip shows while the form is
        ' hidden to the tray.
        NotifyIcon1.ShowBalloonTip(30)
    End Sub

    Private Sub NotifyIcon1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.Click
        ' With the No_Automatico setting at "1", a tray click opens the entrdat form instead of
        ' toggling the main window.
        If My.Settings.No_Automatico = "1" Then
            entrdat.Opacity = 1
            entrdat.TextBox1.Focus()
            entrdat.Show()
        Else
            If (Me.Visible) Then

                NotifyIcon1.ShowBalloonTip(30)
                Me.Visible = False
                estado_vent = False
            Else
                Me.Visible = True
                estado_vent = True
            End If
        End If

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If (Me.Visible) Then
            NotifyIcon1.ShowBalloonTip(30)
            Me.Visible = False
            estado_vent = False
        Else
            Me.Visible = True
            estado_vent = True
        End If
    End Sub


    ''' <summary>
    ''' This copy has no Handles clause, so no menu item reaches it; AyudaToolStripMenuItem_Click_1
    ''' is the wired one.
    ''' </summary>
    Private Sub AyudaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Help.ShowHelp(Me, AppPath + "\Resources\Ayuda DCP Retail.chm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error al Cargar ayuda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub AcercaDeDCPRetailToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeDCPRetailToolStripMenuItem1.Click
        acercade.ShowDialog()
    End Sub

    Private Sub AyudaToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AyudaToolStripMenuItem.Click
        Try
            Help.ShowHelp(Me, AppPath + "\Resources\Ayuda DCP Retail.chm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error al Cargar ayuda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RegistrarDCPRetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrarDCPRetailToolStripMenuItem.Click
        ' Button3 is turned off before the modal registration dialog opens from this menu.
        registro.Button3.Enabled = False
        registro.ShowDialog()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Writes a header row of column names, then one line per grid row, with cells joined by ";".
    ''' The file name is built from the current time, with "/" and ":" replaced by "-" so the name
    ''' is valid on Windows.
    ''' </summary>
    Public Function Exportar(ByVal datgr As DataGridView)

        Dim i As Object = datgr.RowCount
        Dim a As Object = datgr.ColumnCount
        Dim clave As String
        Dim clave1 As String
        Dim strLinea As Object
        Dim WFila As Object
        Dim WColumna As Object
        Dim celda As String

        clave = Now.ToString

        clave = Replace(clave, "/", "-")
        clave = Replace(clave, ":", "-")
        clave1 = "c:\Informes\Informe - " & clave & ".csv"

        Try

            ' File.OpenWrite does not truncate, so a longer file left at this path would keep its
            ' trailing bytes; deleting first avoids that, and the error when nothing is there is
            ' ignored.
            File.Delete(clave1)
        Catch ex As Exception

        End Try
        Try
            ' MkDir raises an error when the folder already exists, which is expected here and
            ' ignored.
            MkDir("c:\informes")
        Catch ex As Exception

        End Try

        Dim objStream As Stream
        Dim objWriter As StreamWriter
        objStream = File.OpenWrite(clave1)
        objWriter = New StreamWriter(objStream, System.Text.Encoding.UTF8)

        For WColumna = 0 To a - 1
            strLinea = strLinea & datgr.Columns.Item(WColumna).Name & ";"
        Next
        ' Drops the trailing ";" that the loop added after the last column name.
        strLinea = Mid(strLinea, 1, strLinea.ToString.Length - 1)
        objWriter.WriteLine(strLinea)
        strLinea = Nothing


        For WFila = 0 To i - 1

            For WColumna = 0 To a - 1
                ' A value holding ";" or a quote goes between quotes, its quotes doubled.
                celda = datgr.Item(WColumna, WFila).Value & ""
                If celda.Contains(";") Or celda.Contains("""") Then celda = """" & Replace(celda, """", """""") & """"
                strLinea = strLinea & celda & ";"
            Next
            ' Each row's line is trimmed of its last ";" and cleared after writing, so rows do not
            ' carry over into each other.
            strLinea = Mid(strLinea, 1, strLinea.ToString.Length - 1)
            objWriter.WriteLine(strLinea)
            strLinea = Nothing
        Next WFila


        ' Closing the writer flushes it, so the file is complete before Process.Start opens it.
        objWriter.Close()

        Try

            ' Opens the file in the program associated with .csv; the save message appears only if
            ' that launch succeeds.
            System.Diagnostics.Process.Start(clave1)
            Select Case idioma
                Case 0
                    Call MsgBox("El informe se guardo en la carpeta 'C:\Informes'", MsgBoxStyle.OkOnly)
                Case 1
                    Call MsgBox("The report was saved in the folder 'C:\Informes'", MsgBoxStyle.OkOnly)
            End Select


        Catch ex As Exception
            Call MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try

    End Function
    Private Sub BindingSource1_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ReportViewer2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    Private Sub reportDocument1_InitReport(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RestaurarDCPRetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestaurarDCPRetailToolStripMenuItem.Click
        ' The same menu item both hides the form to the tray and restores it, and resets Opacity
        ' to 1 so it is fully visible again.
        If Me.Visible = True Then
            NotifyIcon1.ShowBalloonTip(30)
            Me.Visible = False
            estado_vent = False
        Else
            Me.Opacity = 1.0
            Me.Visible = True
            estado_vent = True
        End If
    End Sub


    Private Sub ArchivoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchivoToolStripMenuItem.Click

    End Sub

    Private Sub InglesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InglesToolStripMenuItem.Click
        'Menu Ingles
        EspañolToolStripMenuItem.CheckState = CheckState.Unchecked
        InglesToolStripMenuItem.CheckState = CheckState.Checked
        FrancesToolStripMenuItem.CheckState = CheckState.Unchecked
        ' The choice is kept in three places: the idioma field, the saved settings, and an
        ' encrypted file read elsewhere.
        idioma = 1
        My.Settings.Idioma = idioma
        Dim encript As New encriptador
        Dim strArchivo As String = "c:\infoSISFI_NET\configuracion\idi.dp" ' Archivo a tratar

        ' File.Open with OpenOrCreate does not truncate, so the old file is deleted first to keep
        ' stale content from trailing the new value.
        If File.Exists(strArchivo) Then
            Try
                ' Eliminamos el archivo 
                File.Delete(strArchivo)
            Catch e1 As Exception
            End Try
        End If

        ' Encriptamos el idioma con el metodo EncriptarCadena
        Dim idiomaEncriptado As String = encript.EncriptarCadena(My.Settings.Idioma)

        ' Creamos un FileStream para almacenar el idioma encriptado
        Dim fs As FileStream = File.Open(strArchivo, FileMode.OpenOrCreate, FileAccess.Write)
        Dim sWriter As New StreamWriter(fs)
        sWriter.Write(idiomaEncriptado)
        sWriter.Close()
        My.Settings.Save()

        ' idioma1 runs after the setting and the file are saved, and receives the newly selected
        ' value.
        Call idioma1()

    End Sub

End Class
