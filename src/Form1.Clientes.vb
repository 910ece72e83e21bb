' Manages clients for this form: builds 200x200 thumbnails from image files, rebuilds and shows
' the upcoming-birthday list, searches members, loads the company and establishment names, and
' reads contactless cards through PC/SC. The birthday path runs cargar_datos_cumples, which calls
' añadir_cumple once per matching member and then llenarclientes_cumpleaños to fill the grid.
' Every database method closes the shared DBCon, reopens it and closes it again when done. The
' birthday scan reads through dbcon4, so the inserts can use DBCon while that reader is open. Card
' reading shares the fields rc, ATR, ATRLen and tarjeta_en_uso, and GetCardName relies on
' leer_tarjeta having filled ATR and ATRLen first.
Option Explicit On
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the image at pImagen and returns a new thumbnail of it. The file stays locked by
    ''' Image.FromFile until img.Dispose runs below.
    ''' </summary>
    Function resizeImage(pImagen As String) As Image

        Dim imagenRedimensionadaAltoMedia, imagenRedimensionadaAnchoMedia, imagenRedimensionadaAncho As Integer
        Dim abortCallback As Image.GetThumbnailImageAbort
        ' GetThumbnailImage requires an abort delegate, and ThumbnailCallback returns False, so
        ' thumbnailing is never aborted.
        abortCallback = New Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)

        Dim img As System.Drawing.Image = System.Drawing.Image.FromFile(pImagen)

        Dim imagenRedimensionadaAlto = img.Height
        imagenRedimensionadaAncho = img.Width


        ' Both branches set the same 200 by 200 bound, so the image's orientation does not change
        ' the target.
        If (img.Height > img.Width) Then
            imagenRedimensionadaAnchoMedia = 200
            imagenRedimensionadaAltoMedia = 200
        Else
            imagenRedimensionadaAnchoMedia = 200
            imagenRedimensionadaAltoMedia = 200
        End If

        If ((img.Height > imagenRedimensionadaAltoMedia) Or (img.Width > imagenRedimensionadaAnchoMedia)) Then

            ' Both sides shrink by 10 per pass until each is 200 or less. For example, 450x300
            ' needs 25 passes and ends at 200x50, so the aspect ratio is not kept.
            Do While ((imagenRedimensionadaAlto > imagenRedimensionadaAltoMedia) Or (imagenRedimensionadaAncho > imagenRedimensionadaAnchoMedia))
                imagenRedimensionadaAlto = imagenRedimensionadaAlto - 10
                imagenRedimensionadaAncho = imagenRedimensionadaAncho - 10
            Loop

        End If


        ' After the steps above both sides are always 200 or less, so this test always passes and
        ' the thumbnail is always 200x200, whatever the source size.
        If ((imagenRedimensionadaAlto <= 200) Or (imagenRedimensionadaAncho <= 200)) Then
            imagenRedimensionadaAncho = 200
            imagenRedimensionadaAlto = 200
        End If

        ' The two half turns leave the picture as it was. Rotating makes GDI+ drop any embedded
        ' thumbnail, so GetThumbnailImage scales the full image rather than returning a stored
        ' preview.
        img.RotateFlip(System.Drawing.RotateFlipType.Rotate180FlipNone)
        img.RotateFlip(System.Drawing.RotateFlipType.Rotate180FlipNone)

        ' The thumbnail is a separate Image, so the source can be disposed, which releases the
        ' file, before it is returned.
        Dim imagenRedimensionada As System.Drawing.Image = img.GetThumbnailImage(imagenRedimensionadaAncho, imagenRedimensionadaAlto, abortCallback, System.IntPtr.Zero)
        img.Dispose()


        Return imagenRedimensionada

    End Function

    ''' <summary>
    ''' Abort callback for GetThumbnailImage. It returns False, meaning never abort.
    ''' </summary>
    Public Function ThumbnailCallback() As Boolean
        Return False

    End Function

    ''' <summary>
    ''' Rebuilds the cumple_dias table for this server suffix. It holds the active members whose
    ''' next birthday falls between today and today plus dias. An empty dias leaves the table
    ''' truncated and the grid is not refreshed. A non-numeric dias throws at AddDays.
    ''' </summary>
    Public Sub cargar_datos_cumples(ByVal dias As String)
        Dim anos As String

        Dim fecha_nacimiento3 As DateTime
        Dim fecha_nacimiento As DateTime
        Dim fecha3 As String
        Dim fecha_hoy As DateTime
        Dim fecha_fin_dia As DateTime
        Dim fecha_fin_texto As String
        Dim fecha_fin As DateTime
        Dim ncod As String
        Dim nnom As String
        Dim cognom As String
        Dim email As String
        Dim fecha_inicio As DateTime
        Dim telefono As String
        Dim CMD As MySqlCommand

        Dim Query As String


        Dim ano_actual As String



        ' Each call reopens DBCon. If Open throws, Conexion() is called and Open is tried once
        ' more; a second failure is not caught here.
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        Try
            DBCon.Open()
        Catch ex As Exception
            Conexion()
            DBCon.Open()
        End Try


        ' The table is emptied before dias is checked, so each call starts from no rows.
        Query = "Truncate Table " & TablaServidor("cumple_dias") & ";"
        CMD = New MySqlCommand()
        CMD.CommandText = Query
        CMD.CommandType = CommandType.Text
        CMD.Connection = DBCon
        CMD.ExecuteNonQuery()
        DBCon.Close()


        If dias = "" Then
            Exit Sub
        End If





        fecha_hoy = Date.Now

        ' The date string converts to today at midnight, so the window's start has no time part.
        fecha_inicio = Now.Year.ToString + "/" + Now.Month.ToString + "/" + Now.Day.ToString

        ' dias, a String, is converted implicitly by AddDays, so a value such as "7" is accepted.
        fecha_fin = fecha_hoy.AddDays(dias)

        fecha_fin_texto = Format(fecha_fin, "yyyy-MM-dd")
        ' Formatting and converting back drops the time part. Called on 10 March at 15:00 with
        ' dias "7", fecha_fin_dia is 17 March 00:00, and birthdays from 10 to 17 March inclusive
        ' qualify.
        fecha_fin_dia = fecha_fin_texto

        If Not dbcon4 Is Nothing Then
            dbcon4.Close()
        End If

        ' The member reader runs on dbcon4 while añadir_cumple uses DBCon. A MySQL connection
        ' cannot run another command while a reader is open on it.
        dbcon4.Open()

        Dim CMD_usuarios As MySqlCommand = New MySqlCommand
        CMD_usuarios.Connection = dbcon4
        CMD_usuarios.CommandText = "SELECT * FROM " & TablaServidor("usuarios") & " where activo = '1';"
        CMD_usuarios.CommandType = CommandType.Text
        Dim Consult_usuarios As IDataReader = CMD_usuarios.ExecuteReader


        While Consult_usuarios.Read
            ncod = Consult_usuarios("id")
            nnom = Consult_usuarios("nombre")
            cognom = Consult_usuarios("apellidos")
            email = Consult_usuarios("email")
            telefono = Consult_usuarios("telefono")

            ' Any conversion error skips only this member. For example, a 29/02 birth date in a
            ' non-leap current year fails to become a date and that member is left out.
            Try
                ' Expects anacimiento as dd/MM/yyyy. For example, 25/12/1980 gives fecha3
                ' 1980/12/25 and ano_actual <current year>/12/25.
                fecha3 = Mid(Consult_usuarios("anacimiento"), 7, 4) + "/" + Mid(Consult_usuarios("anacimiento"), 4, 2) + "/" + Mid(Consult_usuarios("anacimiento"), 1, 2)
                ano_actual = Now.Year.ToString + "/" + Mid(Consult_usuarios("anacimiento"), 4, 2) + "/" + Mid(Consult_usuarios("anacimiento"), 1, 2)
                fecha_nacimiento3 = ano_actual
                ' This year's birthday already past: the next one is next year's.
                If fecha_nacimiento3 < fecha_inicio Then fecha_nacimiento3 = fecha_nacimiento3.AddYears(1)

                ' Both bounds are inclusive and both are at midnight, so a birthday today or on
                ' the last day counts.
                If fecha_nacimiento3 >= fecha_inicio And fecha_nacimiento3 <= fecha_fin_dia Then

                    fecha_nacimiento = fecha3

                    ' Whole years from the birth date to the next birthday, which is the age
                    ' being reached. A birth year of 1980 counted in 2025 gives 45.
                    anos = DateDiff(DateInterval.Year, fecha_nacimiento, fecha_nacimiento3)
                    ' The stored birth date is the yyyy/MM/dd text in fecha3, not the original
                    ' field.
                    añadir_cumple(ncod, nnom & " " & cognom, email, telefono, fecha3, anos)
                End If
            Catch ex As Exception

            End Try
            ' Values are cleared after each row.
            ncod = ""
            nnom = ""
            cognom = ""
            email = ""
            telefono = ""
            fecha3 = ""
            ano_actual = ""
            anos = ""

        End While
        dbcon4.Close()


        ' Reached only when dias is not empty, so only then is the grid refreshed from the rebuilt
        ' table.
        llenarclientes_cumpleaños()


    End Sub

    ''' <summary>
    ''' Inserts one birthday row into cumple_dias on DBCon, opening and closing the connection for
    ''' each call. All values are sent as parameters.
    ''' </summary>
    Public Sub añadir_cumple(ByVal ncod As String, ByVal nombre As String, ByVal email As String, ByVal telefono As String, ByVal f_nacimiento As String, ByVal anos As String) 'AÑADE AL GRID DE CUMPLEAÑOS

        Dim xcad As String

        Dim CMD As MySqlCommand

        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If

        Try
            DBCon.Open()
        Catch ex As Exception
            Conexion()
            DBCon.Open()
        End Try
        ' A failed insert is swallowed, so that member is just missing from the list. The table
        ' name is qualified with a fixed schema name.
        Try
            xcad = "INSERT INTO " & "velnenix_SISFI_NET" & "." & TablaServidor("cumple_dias") & "(Cod_cli,cliente,email,telefono,fecha_nacimiento,anos_cumple) values(@ncod,@nombre,@email,@telefono,@f_nacimiento,@anos)"
            CMD = New MySqlCommand()
            CMD.CommandText = xcad
            CMD.Parameters.AddWithValue("@ncod", ncod)
            CMD.Parameters.AddWithValue("@nombre", nombre)
            CMD.Parameters.AddWithValue("@email", email)
            CMD.Parameters.AddWithValue("@telefono", telefono)
            CMD.Parameters.AddWithValue("@f_nacimiento", f_nacimiento)
            CMD.Parameters.AddWithValue("@anos", anos)
            CMD.CommandType = CommandType.Text
            CMD.Connection = DBCon
            CMD.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        DBCon.Close()

    End Sub

    ''' <summary>
    ''' Fills the birthday grid. The width settings assume at least seven columns, and a width of 5
    ''' (the least Mono takes) nearly hides the first one. Any failure leaves the grid as it was.
    ''' </summary>
    Public Sub llenarclientes_cumpleaños() 'CARGA EL GRID DE CUMPLEAÑOS

        ' Same open-and-retry pattern as in cargar_datos_cumples.
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        Try
            DBCon.Open()
        Catch ex As Exception
            Conexion()
            DBCon.Open()
        End Try
        Dim DBDA As MySqlDataAdapter
        Dim DBDS As DataSet
        Dim DBCMD As New MySqlCommand


        Try
            DBCMD.Connection = DBCon
            DBCMD.CommandText = "SELECT * FROM " & TablaServidor("cumple_dias") & ";"
            DBCMD.CommandType = CommandType.Text
            DBCMD.Connection = DBCon
            DBDA = New MySqlDataAdapter(DBCMD)
            DBDS = New DataSet
            ' Fills the table into a DataSet. The grid is bound to its first table's DefaultView,
            ' so the grid shows whatever cumple_dias currently holds.
            DBDA.Fill(DBDS)
            Cumpleaños.DataGrid4.DataSource = DBDS.Tables(0).DefaultView
            Cumpleaños.DataGrid4.Columns(0).Width = 5
            Cumpleaños.DataGrid4.Columns(1).Width = 40
            Cumpleaños.DataGrid4.Columns(2).Width = 150
            Cumpleaños.DataGrid4.Columns(3).Width = 150
            Cumpleaños.DataGrid4.Columns(4).Width = 80
            Cumpleaños.DataGrid4.Columns(5).Width = 80
            Cumpleaños.DataGrid4.Columns(6).Width = 40

        Catch ex As Exception

        End Try
        DBCon.Close()
    End Sub
    ''' <summary>
    ''' Shows in listusu.DataGrid1 the users whose NOMBRE, APELLIDOS or SOCIO starts with que.
    ''' DBCon.Open has no retry here.
    ''' </summary>
    Sub showgridbus(ByVal que As String)
        Dim CMD As MySqlCommand
        Dim DA As MySqlDataAdapter
        Dim DS As DataSet

        With listusu
            CMD = New MySqlCommand

            If Not DBCon Is Nothing Then
                DBCon.Close()
            End If

            DBCon.Open()
            CMD.Connection = DBCon
            CMD.CommandText = "SELECT * FROM " & TablaServidor("USUARIOS") & " where (NOMBRE like @que) or (APELLIDOS like @que) or (SOCIO like @que);"
            ' One parameter serves all three LIKE tests. The appended % makes it a prefix match,
            ' so an empty que becomes "%" and lists every user.
            CMD.Parameters.AddWithValue("@que", que & "%")
            CMD.CommandType = CommandType.Text
            CMD.Connection = DBCon
            DA = New MySqlDataAdapter(CMD)
            DS = New DataSet

            Try
                DA.Fill(DS)
                .DataGrid1.DataSource = DS.Tables(0).DefaultView
            Catch ex As Exception
                MsgBox("Error" & ex.ToString)
            End Try

            DBCon.Close()
        End With
    End Sub

    ''' <summary>
    ''' Copies the company and establishment numbers from settings into the text boxes, then looks
    ''' up each one's name by ID, each with its own open and close of DBCon.
    ''' </summary>
    Public Sub cargar_datos_establecimiento()
        id_EMPRESA.Text = My.Settings.numero_empresa
        ID_ESTABLECIMIENTO.Text = My.Settings.numero_establecimiento

        Dim Consult As IDataReader
        Dim CMD As MySqlCommand


        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If

        DBCon.Open()


        Try


            CMD = New MySqlCommand()
            CMD.Connection = DBCon
            CMD.CommandText = "SELECT * FROM " & TablaServidor("EMPRESAS") & " WHERE ID= @id;"
            CMD.Parameters.AddWithValue("@id", id_EMPRESA.Text)

            CMD.CommandType = CommandType.Text
            Try
                ' If the query fails, a message is shown and the method returns, so the
                ' establishment lookup below is skipped.
                Consult = CMD.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try


            ' If several rows match, the last one read sets the text.
            Do While Consult.Read
                EMPRESA.Text = Consult("NOMBRE")

            Loop
            Consult = Nothing

        Catch ex As Exception

        End Try
        DBCon.Close()

        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If

        DBCon.Open()


        Try


            CMD = New MySqlCommand()
            CMD.Connection = DBCon
            ' Uses the ID taken from settings at the top.
            CMD.CommandText = "SELECT * FROM " & TablaServidor("ESTABLECIMIENTOS") & " WHERE ID= @id;"
            CMD.Parameters.AddWithValue("@id", ID_ESTABLECIMIENTO.Text)

            CMD.CommandType = CommandType.Text
            Try
                Consult = CMD.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try


            Do While Consult.Read
                ESTABLECIMIENTO.Text = Consult("NOMBRE")
                ' ExP receives the IMPORTE_PARA_1_PUNTO column of the matching establishment.
                ExP.Text = Consult("IMPORTE_PARA_1_PUNTO")

            Loop
            Consult = Nothing

        Catch ex As Exception

        End Try
        DBCon.Close()

    End Sub

    'GET THE CARD NAME
    Private Function GetCardName() As String

        ' Stays "UNKNOWN CARD" unless a known length and pattern below match.
        CardNameText.Text = "UNKNOWN CARD"

        ' For a 17-byte ATR with &HF at index 1, the card is chosen by the byte at index 16.
        If ATRLen = 17 Then
            If ATR(1) = &HF Then
                If ATR(16) = &H11 Then CardNameText.Text = "Mifare Standard 1K"
                If ATR(16) = &H21 Then CardNameText.Text = "Mifare Standard 4K"
                If ATR(16) = &H31 Then CardNameText.Text = "Mifare Ultra Light"
                If ATR(16) = &H16 Then CardNameText.Text = "AT88RF020"
                If ATR(16) = &H26 Then CardNameText.Text = "AT88SC6416CRF"
                If ATR(16) = &HE5 Then CardNameText.Text = "STm SR176"
                If ATR(16) = &HF5 Then CardNameText.Text = "STm SRI X4K"
                If ATR(16) = &H18 Then CardNameText.Text = "I.CODE 1"
                If ATR(16) = &H83 Then CardNameText.Text = "iClass"
                If ATR(16) = &HD4 Then CardNameText.Text = "KSW TempSens"
                If ATR(16) = &H14 Then CardNameText.Text = "SRF55V10P"
                If ATR(16) = &HB4 Then CardNameText.Text = "I.CODE SLI"
                If ATR(16) = &H94 Then CardNameText.Text = "Tag It"
                If ATR(16) = &HA4 Then CardNameText.Text = "X-ident STm LRI 512"
                If ATR(16) = &HC3 Then CardNameText.Text = "iCLASS 2K"
                If ATR(16) = &H93 Then CardNameText.Text = "iCLASS 2KS"
                If ATR(16) = &HD3 Then CardNameText.Text = "iCLASS 16K"
                If ATR(16) = &HA3 Then CardNameText.Text = "iCLASS 16KS"
                If ATR(16) = &HE3 Then CardNameText.Text = "iCLASS 8x2K"
                If ATR(16) = &HB3 Then CardNameText.Text = "iCLASS 8x2KS"
            End If
        End If
        ' For a 20-byte ATR with 0 at index 13, the card is chosen by the byte at index 14.
        If ATRLen = 20 Then
            If ATR(13) = 0 Then
                If ATR(14) = &H1S Then CardNameText.Text = "Mifare Standard 1K"
                If ATR(14) = &H2S Then CardNameText.Text = "Mifare Standard 4K"
                If ATR(14) = &H3S Then CardNameText.Text = "Mifare Ultra Light"
                If ATR(14) = &H4S Then CardNameText.Text = "SLE55R_XXXX"
                If ATR(14) = &H6S Then CardNameText.Text = "SR176"
                If ATR(14) = &H7S Then CardNameText.Text = "SRI_X4K"
                If ATR(14) = &H8S Then CardNameText.Text = "AT88RF020"
                If ATR(14) = &H9S Then CardNameText.Text = "AT88SC0204CRF"
                If ATR(14) = &HAS Then CardNameText.Text = "AT88SC0808CRF"
                If ATR(14) = &HBS Then CardNameText.Text = "AT88SC1616RF"
                If ATR(14) = &HCS Then CardNameText.Text = "AT88SC3216CRF"
                If ATR(14) = &HDS Then CardNameText.Text = "AT88SC6416CRF"
                If ATR(14) = &HES Then CardNameText.Text = "SRF55V10P"
                If ATR(14) = &HFS Then CardNameText.Text = "SRF55V02P"
                If ATR(14) = &H10S Then CardNameText.Text = "SRF55V10S"
                If ATR(14) = &H11S Then CardNameText.Text = "SRF55V02S"
                If ATR(14) = &H12S Then CardNameText.Text = "TAG_IT"
                If ATR(14) = &H13S Then CardNameText.Text = "LRI512"
                If ATR(14) = &H14S Then CardNameText.Text = "ICODE.SII"
                If ATR(14) = &H15S Then CardNameText.Text = "TEMPSENS"
                If ATR(14) = &H16S Then CardNameText.Text = "i.CODE1"
                If ATR(14) = &H18S Then CardNameText.Text = "iCLASS2KS"
                If ATR(14) = &H1AS Then CardNameText.Text = "iCLASS16KS"
                If ATR(14) = &H1CS Then CardNameText.Text = "iCLASS8x2KS"
                If ATR(14) = &H1DS Then CardNameText.Text = "iCLASS32KS_16_16"
                If ATR(14) = &H1ES Then CardNameText.Text = "iCLASS32KS_16_8x2"
                If ATR(14) = &H1FS Then CardNameText.Text = "iCLASS32KS_8x2_16"
                If ATR(14) = &H20S Then CardNameText.Text = "iCLASS32KS_8x2_8x2"
            End If
        End If

        ' The result is also left showing in CardNameText.
        GetCardName = CardNameText.Text

    End Function

    'READ A SMART CARD
    Public Sub leer_tarjeta(ByVal caso As String)
        ' en_ello is True while a read is in progress and is set back to False at the end.
        en_ello = True
        Dim dwAP As Integer
        ' UID has 13 elements, and 12 is passed as the buffer size.
        Dim UID(12) As Byte, UIDLen As Integer

        ATRText.Text = ""
        UIDText.Text = ""
        CardNameText.Text = ""

        Dim str As String

        str = ReaderList.Text
        str = "OMNIKEY CardMan 5x21-CL 0"
        ' Connects in shared mode with the T1 protocol. rc holds the result of each step, and the
        ' checks below test it in turn.
        rc = Scard.SCardConnect(hContext, str, SCARD_SHARE_SHARED, SCARD_PROTOCOL_T1, hCard, dwAP)
        If rc = SCARD_S_SUCCESS Then
            OutPutList.Items.Add(" Card has been connected Succesfully")
            fCardConnected = True
            ' ATRLen goes in as the buffer size, 64, and comes back as the ATR's real length,
            ' which GetCardName tests for 17 or 20.
            ATRLen = 64

            'GET ATR STRING
            rc = Scard.SCardGetAttrib(hCard, SCARD_ATTR_ATR_STRING, ATR(LBound(ATR)), ATRLen)
            If rc = SCARD_S_SUCCESS Then
                ATRText.Text = ATRText.Text & HexDump(ATR, ATRLen)

                'GET UID
                UIDLen = 12
                rc = ScardCL.SCardCLGetUID(hCard, UID(LBound(UID)), 12, UIDLen)
                If rc = SCARD_S_SUCCESS Then
                    UIDText.Text = UIDText.Text & HexDump(UID, UIDLen)
                    ' Kept in the form-level tarjeta_en_uso, so the card is still known on a later
                    ' call after it is removed.
                    tarjeta_en_uso = UIDText.Text

                    If tarjeta_en_uso <> "" Then

                        GroupBox6.Visible = True
                        UserIdentifytarjeta(tarjeta_en_uso)
                    Else
                        GroupBox6.Visible = False
                    End If
                    ' Runs only after the ATR has been read, which GetCardName needs.
                    CardNameText.Text = GetCardName
                End If
                If rc <> SCARD_S_SUCCESS Then
                    OutPutList.Items.Add(" Error in SCardCLGetUID")
                    OutPutList.Items.Add(HandleError(rc))
                End If
            End If
            ' Also true when only the UID step failed, so that case logs both error messages.
            If rc <> SCARD_S_SUCCESS Then
                OutPutList.Items.Add("Error in SCardGetAttrib")
                OutPutList.Items.Add(HandleError(rc))
            End If
        End If

        ' Runs when any step failed, not only the connect. With no card present, a UID left from
        ' an earlier successful read is handled here once.
        If rc <> SCARD_S_SUCCESS Then
            GroupBox7.Visible = False
            GroupBox6.Visible = False
            estfich.Text = "Inactivo"
            OutPutList.Items.Add("Error in SCardConnect")
            OutPutList.Items.Add(HandleError(rc))
            fCardConnected = False
            If tarjeta_en_uso <> "" Then
                GroupBox6.Visible = True
                UserIdentifytarjeta(tarjeta_en_uso)


                ' An empty amount becomes "0", so the assignment to IMPORTE_COMPRA gets a number.
                If intro_puntos.TextBox1.Text = "" Then intro_puntos.TextBox1.Text = "0"


                IMPORTE_COMPRA = intro_puntos.TextBox1.Text

                ' The reading is recorded only for an identified card, id_tarj not 0, and when
                ' MODO is not "Canjeo".
                If (id_tarj <> 0) And MODO <> "Canjeo" Then
                    anotar_fichaje(id_tarj)
                End If


                ' Clearing the UID means later failed reads with no card do nothing more.
                tarjeta_en_uso = ""
                intro_puntos.TextBox1.Text = ""
            End If

        End If
        ' Selects the newest message, which scrolls the list to it.
        OutPutList.SelectedIndex = OutPutList.Items.Count - 1
        en_ello = False

    End Sub

End Class
