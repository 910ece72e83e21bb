' Looks up a customer in the MySQL users table, either by card number or by DNI, and fills this
' form's fields and the linked points forms from the row it finds. When no row matches, it opens
' the unknown-card or unknown-DNI window instead. The rest of the file supports the contactless
' reader: it opens a PC/SC context and fills the reader list, turns return codes into text, and
' renders response bytes as hex. Small startup helpers read the language, registration and trial
' settings, and pass a disk model taken through WMI to PasaANumerosH. Both lookups share DBCon,
' closing and reopening it for each query. Both also write shared state such as id_tarj and
' tarjeta_en_uso.
Imports MySql.Data.MySqlClient
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Drawing.Image
Imports System.IO.MemoryStream
Imports System.Management
Imports System.Web

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the users-table id for the card number in sUserFIR, or Nothing when the query fails
    ''' or no row matches. Every matching row overwrites the same fields, so with duplicate card
    ''' numbers the last row read wins.
    ''' </summary>
    Function UserIdentifytarjeta(ByVal sUserFIR As String) As String
        Dim id_guar As String = ""
        ' Reset first, so the labels already show the unknown state if the query fails or finds
        ' nothing.
        textcompro.Text = "----"
        textcompro2.Text = "Desconocido"
        ' Opening a MySqlConnection that is already open throws, so any connection left open by an
        ' earlier call is closed before Open.
        If (DBCon Is Nothing) = False Then
            DBCon.Close()
        End If
        Dim cmd As MySqlCommand
        DBCon.Open()
        cmd = New MySqlCommand
        cmd.Connection = DBCon
        ' A table name cannot be a command parameter, so TablaServidor builds it. Only the card
        ' number goes through @n_tarjeta.
        cmd.CommandText = "SELECT * FROM " & TablaServidor("USUARIOS") & " where n_Tarjeta = @n_tarjeta;"
        ' AddWithValue types the parameter from the String it is given, so the card number is
        ' compared as text.
        cmd.Parameters.AddWithValue("@n_tarjeta", sUserFIR)
        cmd.CommandType = CommandType.Text
        Dim reader As IDataReader
        Try
            ' On failure the error is shown and the function ends without a value, so the caller
            ' receives Nothing.
            reader = cmd.ExecuteReader
        Catch ex As Exception
            MsgBox("Error " & ex.ToString)
            Exit Function
        End Try

        ' Each row copies its values into this form, then either into Canjeo_PUNTOS or into the
        ' visible GroupBox7, depending on MODO.
        While reader.Read
            id_guar = reader("id")
            id_tarj = id_guar
            textcompro.Text = reader("id")
            textcompro2.Text = reader("Nombre") & " " & reader("apellidos")
            nombre.Text = reader("nombre")
            apellidos.Text = reader("apellidos")
            socio.Text = reader("socio")
            ids.Text = reader("id")
            ' The raw column text is set first, so if the CDbl conversion below fails, that text
            ' stays in place.
            puntos.Text = reader("puntos")
            tarjeta.Text = sUserFIR
            Try
                ' Reformats the points through Double, for example stored text "007" becomes "7".
                ' Any conversion error is swallowed.
                puntos.Text = CDbl(reader("puntos"))
            Catch
            End Try
            ' When the window is not in use, it is made visible at opacity 0.01, so its controls
            ' work while it stays practically unseen.
            If estado_vent = False Then
                Me.Opacity = 0.01
                Me.Visible = True
            End If
            ' In "Canjeo" mode the row goes to the Canjeo_PUNTOS form, which also takes the focus.
            ' In every other mode GroupBox7 is shown on this form.
            Select Case MODO
                Case "Canjeo"
                    With Canjeo_PUNTOS
                        .nombre.Text = reader("nombre")
                        .apellidos.Text = reader("apellidos")
                        .socio.Text = reader("socio")
                        .ids.Text = reader("id")
                        .puntos.Text = reader("puntos")
                        .tarjeta.Text = sUserFIR
                        .Focus()
                    End With
                    Exit Select
                Case Else
                    GroupBox7.Visible = True
            End Select

        End While
        reader = Nothing
        ' The connection is closed before any dialog opens, so it is not held open while a modal
        ' window waits.
        DBCon.Close()
        ' An empty id_guar means no row set it. The unknown-card path stores 0 in id_tarj,
        ' pre-fills the card number in altausuario and clears this form's customer fields.
        If id_guar = "" Then
            id_tarj = 0
            textcompro.Text = "----"
            textcompro2.Text = "Desconocido"
            GroupBox6.Visible = True
            altausuario.ntarj_mifare.Text = sUserFIR
            TARj_DESCO.TopMost = True
            ' ShowDialog blocks, so the clearing and UPDATE_CONFIGURACION below only run after
            ' TARj_DESCO is closed.
            TARj_DESCO.ShowDialog()
            tarjeta_en_uso = ""
            Me.nombre.Text = ""
            Me.apellidos.Text = ""
            Me.socio.Text = ""
            Me.ids.Text = ""
            Me.tarjeta.Text = ""
            UPDATE_CONFIGURACION(sUserFIR, 26)

            Me.GroupBox7.Visible = False
        Else
            ' A match copies the displayed customer into intro_puntos, puts the points in that
            ' window's title as well, and returns the id.
            UserIdentifytarjeta = id_guar
            intro_puntos.tarjeta.Text = tarjeta.Text
            intro_puntos.nombre.Text = nombre.Text
            intro_puntos.apellidos.Text = apellidos.Text
            intro_puntos.id.Text = ids.Text
            intro_puntos.socio.Text = socio.Text
            intro_puntos.Text = puntos.Text
            intro_puntos.puntos.Text = puntos.Text
            Return UserIdentifytarjeta
        End If
    End Function
    ''' <summary>
    ''' Same lookup as UserIdentifytarjeta, keyed on the dni column. It returns the id, or Nothing
    ''' on query failure or no match. Unlike the card lookup, it sets viene_de_dni and takes the
    ''' card number from the row.
    ''' </summary>
    Function UserIdentifdni(ByVal sUserFIR As String) As String
        Dim id_guar As String = ""
        textcompro.Text = "----"
        textcompro2.Text = "Desconocido"
        ' Closes a connection left open, since Open on an open connection throws.
        If (DBCon Is Nothing) = False Then
            DBCon.Close()
        End If
        Dim cmd As MySqlCommand
        DBCon.Open()
        cmd = New MySqlCommand
        cmd.Connection = DBCon
        cmd.CommandText = "SELECT * FROM " & TablaServidor("USUARIOS") & " where dni = @dni;"
        ' Only the DNI value is passed as a parameter. The table name still comes from
        ' TablaServidor.
        cmd.Parameters.AddWithValue("@dni", sUserFIR)
        cmd.CommandType = CommandType.Text
        Dim reader As IDataReader
        Try
            ' A failed query shows the exception text and returns Nothing without touching the
            ' form fields.
            reader = cmd.ExecuteReader
        Catch ex As Exception
            MsgBox("Error " & ex.ToString)
            Exit Function
        End Try
        ' With duplicate DNIs, each row overwrites the fields and the last one read is what
        ' remains.
        While reader.Read
            id_guar = reader("id")
            ' Marks that this identification came through the DNI path. It is only set when a row
            ' matches.
            viene_de_dni = True
            id_tarj = id_guar
            textcompro.Text = reader("id")
            textcompro2.Text = reader("Nombre") & " " & reader("apellidos")
            nombre.Text = reader("nombre")
            apellidos.Text = reader("apellidos")
            socio.Text = reader("socio")
            ids.Text = reader("id")
            puntos.Text = reader("puntos")
            ' The card field comes from the row's n_tarjeta column, because sUserFIR holds the DNI
            ' here.
            tarjeta.Text = reader("n_tarjeta")
            Try
                ' Rewrites the points through Double. If the conversion throws, the raw text set
                ' just above is kept.
                puntos.Text = CDbl(reader("puntos"))
            Catch
            End Try
            ' Unlike the card lookup, this path does not change the form's opacity. In "Canjeo"
            ' mode the data goes to Canjeo_PUNTOS, otherwise GroupBox7 is shown.
            Select Case MODO
                Case "Canjeo"
                    With Canjeo_PUNTOS
                        .nombre.Text = reader("nombre")
                        .apellidos.Text = reader("apellidos")
                        .socio.Text = reader("socio")
                        .ids.Text = reader("id")
                        .puntos.Text = reader("puntos")
                        .tarjeta.Text = reader("n_tarjeta")
                        .Focus()
                    End With
                Case Else
                    GroupBox7.Visible = True
            End Select
        End While
        reader = Nothing
        ' Closed before DNI_desco is shown, so no connection stays open while the user deals with
        ' an unknown DNI.
        DBCon.Close()
        ' No match: clears the customer fields, resets id_tarj and tarjeta_en_uso, and pre-fills
        ' the DNI in altausuario for registration.
        If id_guar = "" Then
            id_tarj = 0
            textcompro.Text = "----"
            textcompro2.Text = "Desconocido"
            GroupBox6.Visible = True
            altausuario.dni.Text = sUserFIR
            tarjeta_en_uso = ""
            Me.nombre.Text = ""
            Me.apellidos.Text = ""
            Me.socio.Text = ""
            Me.ids.Text = ""
            Me.tarjeta.Text = ""
            ' DNI_desco is opened with Show, not ShowDialog, so it is modeless.
            ' UPDATE_CONFIGURACION and hiding GroupBox7 run straight away, without waiting for it
            ' to close.
            If DNI_desco.Visible = False Then
                DNI_desco.Visible = True
            End If
            DNI_desco.TopMost = True
            DNI_desco.Opacity = 1
            ' Any exception from Show is ignored, so the rest of the reset still runs.
            Try
                DNI_desco.Show()
            Catch ex As Exception
            End Try
            UPDATE_CONFIGURACION(sUserFIR, 26)
            Me.GroupBox7.Visible = False
        Else
            ' Fills intro_puntos from this form's fields, with the points also in its title, then
            ' returns the id.
            UserIdentifdni = id_guar
            intro_puntos.tarjeta.Text = tarjeta.Text
            intro_puntos.nombre.Text = nombre.Text
            intro_puntos.apellidos.Text = apellidos.Text
            intro_puntos.id.Text = ids.Text
            intro_puntos.socio.Text = socio.Text
            intro_puntos.Text = puntos.Text
            intro_puntos.puntos.Text = puntos.Text
            Return UserIdentifdni
        End If
    End Function

    ''' <summary>
    ''' Formats the first lenr bytes of response as uppercase two-digit hex, each followed by a
    ''' space. For example, bytes 0x3B and 0x8F give "3B 8F ". The caller must keep lenr within the
    ''' array length, and n is a Short, so lenr cannot exceed 32767. With lenr 0 the loop never runs
    ''' and the function returns Nothing.
    ''' </summary>
    Private Function HexDump(ByRef response() As Byte, ByVal lenr As Integer) As String

        Dim n As Short
        Dim mystring As Object
        Dim myval As Short

        Dim strresponse As String

        For n = 0 To (lenr - 1)
            myval = response(n)
            ' The high nibble is the byte divided by 16 and truncated. For 0x3B (59), Fix(59/16)
            ' gives 3, which adds 48 to reach ASCII '3'.
            mystring = Fix(myval / 16)
            ' Values 0 to 9 add 48 to reach '0' to '9'. Values 10 to 15 add 55 to reach 'A' to
            ' 'F'. Either way each nibble yields exactly one character.
            If mystring > -1 And mystring < 10 Then
                strresponse = strresponse & New String(Chr(CInt(mystring + 48)), 1)
            ElseIf mystring > 9 And mystring < 16 Then
                strresponse = strresponse & New String(Chr(CInt(mystring + 55)), 1)
            End If
            ' The low nibble is the remainder. For 59, 59 Mod 16 gives 11, and 11 plus 55 is ASCII
            ' 'B', so the pair reads "3B".
            myval = Fix(myval Mod 16)
            If myval > -1 And myval < 10 Then
                strresponse = strresponse & New String(Chr(myval + 48), 1)
            ElseIf myval > 9 And myval < 16 Then
                strresponse = strresponse & New String(Chr(myval + 55), 1)
            End If
            ' The trailing space follows every byte, including the last one.
            strresponse = strresponse & " "
        Next n
        HexDump = strresponse

    End Function

    ''' <summary>
    ''' Turns a reader return code into readable text. The SCARD_ constants are checked first, then
    ''' literal codes grouped by their leading digits as the messages show: parameter errors,
    ''' password errors, item and configuration errors, general system errors, and device or service
    ''' errors. Any other value returns "Unknown Error".
    ''' </summary>
    Private Function HandleError(ByVal rc As Integer) As String

        Dim myerror As String = "Unknown Error"

        ' A success code is checked first, so "No Error" comes back without testing the remaining
        ' branches.
        If rc = SCARD_S_SUCCESS Then
            myerror = "No Error"
        ElseIf rc = SCARD_E_CANCELLED Then
            myerror = "The action was cancelled by an SCardCancel request"
        ElseIf rc = SCARD_E_INVALID_HANDLE Then
            myerror = "The supplied handle was invalid"
        ElseIf rc = SCARD_E_INVALID_PARAMETER Then
            myerror = "One or more of the supplied parameters could not be properly interpreted"
        ElseIf rc = SCARD_E_INVALID_TARGET Then
            myerror = "Registry startup information is missing or invalid"
        ElseIf rc = SCARD_E_NO_MEMORY Then
            myerror = "Not enough memory available to complete this command"
        ElseIf rc = SCARD_F_WAITED_TOO_LONG Then
            myerror = "An internal consistency timer has expired"
        ElseIf rc = SCARD_E_INSUFFICIENT_BUFFER Then
            myerror = "The data buffer to receive returned data is too small for the returned data"
        ElseIf rc = SCARD_E_UNKNOWN_READER Then
            myerror = "The specified reader name is not recognized"
        ElseIf rc = SCARD_E_TIMEOUT Then
            myerror = "The user-specified timeout value has expired"
        ElseIf rc = SCARD_E_SHARING_VIOLATION Then
            myerror = "The smart card cannot be accessed because of other connections outstanding"
        ElseIf rc = SCARD_E_NO_SMARTCARD Then
            myerror = "The operation requires a Smart Card, but no Smart Card is currently in the device"
        ElseIf rc = SCARD_E_UNKNOWN_CARD Then
            myerror = "The specified smart card name is not recognized"
        ElseIf rc = SCARD_E_CANT_DISPOSE Then
            myerror = "The system could not dispose of the media in the requested manner"
        ElseIf rc = SCARD_E_PROTO_MISMATCH Then
            myerror = "The requested protocols are incompatible with the protocol currently in use with the smart card"
        ElseIf rc = SCARD_E_NOT_READY Then
            myerror = "The reader or smart card is not ready to accept commands"
        ElseIf rc = SCARD_E_INVALID_VALUE Then
            myerror = "One or more of the supplied parameters values could not be properly interpreted"
        ElseIf rc = SCARD_E_SYSTEM_CANCELLED Then
            myerror = "The action was cancelled by the system, presumably to log off or shut down"
        ElseIf rc = SCARD_F_COMM_ERROR Then
            myerror = "An internal communications error has been detected"
        ElseIf rc = SCARD_F_UNKNOWN_ERROR Then
            myerror = "An internal error has been detected, but the source is unknown"
        ElseIf rc = SCARD_E_INVALID_ATR Then
            myerror = "An ATR obtained from the registry is not a valid ATR string"
        ElseIf rc = SCARD_E_NOT_TRANSACTED Then
            myerror = "An attempt was made to end a non-existent transaction"
        ElseIf rc = SCARD_E_READER_UNAVAILABLE Then
            myerror = "The specified reader is not currently available for use"
        ElseIf rc = SCARD_P_SHUTDOWN Then
            myerror = "The operation has been aborted to allow the server application to exit"
        ElseIf rc = SCARD_E_PCI_TOO_SMALL Then
            myerror = "The PCI Receive buffer was too small"
        ElseIf rc = SCARD_E_READER_UNSUPPORTED Then
            myerror = "The reader driver does not meet minimal requirements for support"
        ElseIf rc = SCARD_E_DUPLICATE_READER Then
            myerror = "The reader driver did not produce a unique reader name"
        ElseIf rc = SCARD_E_CARD_UNSUPPORTED Then
            myerror = "The smart card does not meet minimal requirements for support"
        ElseIf rc = SCARD_E_NO_SERVICE Then
            myerror = "The Smart card resource manager is not running"
        ElseIf rc = SCARD_E_SERVICE_STOPPED Then
            myerror = "The Smart card resource manager has shut down"
        ElseIf rc = SCARD_E_UNEXPECTED Then
            myerror = "An unexpected card error has occurred"
        ElseIf rc = SCARD_E_ICC_INSTALLATION Then
            myerror = "No Primary Provider can be found for the smart card"
        ElseIf rc = SCARD_E_ICC_CREATEORDER Then
            myerror = "The requested order of object creation is not supported"
        ElseIf rc = SCARD_E_UNSUPPORTED_FEATURE Then
            myerror = "This smart card does not support the requested feature"
        ElseIf rc = SCARD_E_DIR_NOT_FOUND Then
            myerror = "The identified directory does not exist in the smart card"
        ElseIf rc = SCARD_E_FILE_NOT_FOUND Then
            myerror = "The identified file does not exist in the smart card"
        ElseIf rc = SCARD_E_NO_DIR Then
            myerror = "The supplied path does not represent a smart card directory"
        ElseIf rc = SCARD_E_NO_FILE Then
            myerror = "The supplied path does not represent a smart card file"
        ElseIf rc = SCARD_E_NO_ACCESS Then
            myerror = "Access is denied to this file"
        ElseIf rc = SCARD_E_WRITE_TOO_MANY Then
            myerror = "An attempt was made to write more data than would fit in the target object"
        ElseIf rc = SCARD_E_BAD_SEEK Then
            myerror = "There was an error trying to set the smart card file object pointer"
        ElseIf rc = SCARD_E_INVALID_CHV Then
            myerror = "The supplied PIN is incorrect"
        ElseIf rc = SCARD_E_UNKNOWN_RES_MNG Then
            myerror = "An unrecognized error code was returned from a layered component"
        ElseIf rc = SCARD_E_NO_SUCH_CERTIFICATE Then
            myerror = "The requested certificate does not exist"
        ElseIf rc = SCARD_E_CERTIFICATE_UNAVAILABLE Then
            myerror = "The requested certificate could not be obtained"
        ElseIf rc = SCARD_E_NO_READERS_AVAILABLE Then
            myerror = "Cannot find a smart card reader"
        ElseIf rc = SCARD_E_COMM_DATA_LOST Then
            myerror = "A communications error with the smart card has been detected"
        ElseIf rc = SCARD_W_UNSUPPORTED_CARD Then
            myerror = "The reader cannot communicate with the smart card, due to ATR configuration conflicts"
        ElseIf rc = SCARD_W_UNRESPONSIVE_CARD Then
            myerror = "The smart card is not responding to a reset"
        ElseIf rc = SCARD_W_UNPOWERED_CARD Then
            myerror = "Power has been removed from the smart card, so that further communication is not possible"
        ElseIf rc = SCARD_W_RESET_CARD Then
            myerror = "The smart card has been reset, so any shared state information is invalid"
        ElseIf rc = SCARD_W_REMOVED_CARD Then
            myerror = "The smart card has been removed, so that further communication is not possible"
        ElseIf rc = SCARD_W_SECURITY_VIOLATION Then
            myerror = "Access was denied because of a security violation"
        ElseIf rc = SCARD_W_WRONG_CHV Then
            myerror = "The card cannot be accessed because the wrong PIN was presented"
        ElseIf rc = SCARD_W_CHV_BLOCKED Then
            myerror = "The card cannot be accessed because the maximum number of PIN entry attempts has been reached"
        ElseIf rc = SCARD_W_EOF Then
            myerror = "The end of the smart card file has been reached"
        ElseIf rc = SCARD_W_CANCELLED_BY_USER Then
            myerror = "The action was cancelled by the user"

        ElseIf rc = &H81000000 Then
            ' The parameter errors run in order from this literal: its last digits plus one give
            ' the parameter number in the message, so 0x81000009 reports parameter 10.
            myerror = "Error in parameter 1"
        ElseIf rc = &H81000001 Then
            myerror = "Error in parameter 2"
        ElseIf rc = &H81000002 Then
            myerror = "Error in parameter 3"
        ElseIf rc = &H81000003 Then
            myerror = "Error in parameter 4"
        ElseIf rc = &H81000004 Then
            myerror = "Error in parameter 5"
        ElseIf rc = &H81000005 Then
            myerror = "Error in parameter 6"
        ElseIf rc = &H81000006 Then
            myerror = "Error in parameter 7"
        ElseIf rc = &H81000007 Then
            myerror = "Error in parameter 8"
        ElseIf rc = &H81000008 Then
            myerror = "Error in parameter 9"
        ElseIf rc = &H81000009 Then
            myerror = "Error in parameter 10"
        ElseIf rc = &H8100000A Then
            myerror = "Error in parameter 11"
        ElseIf rc = &H8100000B Then
            myerror = "Error in parameter 12"
        ElseIf rc = &H8100000C Then
            myerror = "Error in parameter 13"
        ElseIf rc = &H8100000D Then
            myerror = "Error in parameter 14"
        ElseIf rc = &H8100000E Then
            myerror = "Error in parameter 15"
        ElseIf rc = &H8100000F Then
            myerror = "Error in parameter 16"
        ElseIf rc = &H81000010 Then
            myerror = "Error in parameter 17"
        ElseIf rc = &H81000011 Then
            myerror = "Error in parameter 18"
        ElseIf rc = &H81000012 Then
            myerror = "Error in parameter 19"

        ElseIf rc = &H81100000 Then
            myerror = "You currently do not have the rights to execute the requested action. Usually a password has to be presented in advance."
        ElseIf rc = &H81100001 Then
            myerror = "The presented password is wrong"
        ElseIf rc = &H81100002 Then
            myerror = "The password has been presented several times wrong and is therefore locked. Usually use some administrator tool to unblock it."
        ElseIf rc = &H81100003 Then
            myerror = "The lenght of the password was too short."
        ElseIf rc = &H81100004 Then
            myerror = "The length of the password was too long."
        ElseIf rc = &H81100005 Then
            myerror = "The password is not locked"
        ElseIf rc = &H81200000 Then
            myerror = "An item (e.g. a key of a specific name) could not be found"
        ElseIf rc = &H81200001 Then
            myerror = "There are still items left, therefore e.g. the directory / structure etc. can't be deleted."
        ElseIf rc = &H81200002 Then
            myerror = "Invalid configuration file"
        ElseIf rc = &H81200003 Then
            myerror = "Section not found"
        ElseIf rc = &H81200004 Then
            myerror = "Entry not found"
        ElseIf rc = &H81200005 Then
            myerror = "No more sections"
        ElseIf rc = &H81200006 Then
            myerror = "The specified item alread exists."
        ElseIf rc = &H81200007 Then
            myerror = "Some item (e.g. a certificate) has expired."

        ElseIf rc = &H81300000 Then
            myerror = "Unexpected return value"
        ElseIf rc = &H81300001 Then
            myerror = "General communication error"
        ElseIf rc = &H81300002 Then
            myerror = "Not enough memory"
        ElseIf rc = &H81300003 Then
            myerror = "Buffer overflow"
        ElseIf rc = &H81300004 Then
            myerror = "A timeout has occurred"
        ElseIf rc = &H81300005 Then
            myerror = "The requested functionality is not supported at this time / under this OS / in this situation etc."
        ElseIf rc = &H81300006 Then
            myerror = "Illegal argument"
        ElseIf rc = &H81300007 Then
            myerror = "File IO read error"
        ElseIf rc = &H81300008 Then
            myerror = "File IO write error"
        ElseIf rc = &H81300009 Then
            myerror = "Invalid handle"
        ElseIf rc = &H8130000A Then
            myerror = "General failure."
        ElseIf rc = &H8130000B Then
            myerror = "File not found"
        ElseIf rc = &H8130000C Then
            myerror = "File opening failed"
        ElseIf rc = &H8130000D Then
            myerror = "The semaphore is currently use by an other process"

        ElseIf rc = &H81F00001 Then
            myerror = "No operation done"
        ElseIf rc = &H81F00002 Then
            myerror = "Function not executed"
        ElseIf rc = &H81F00003 Then
            myerror = "Internal error detected"
        ElseIf rc = &H81F00004 Then
            myerror = "Module not initialized"
        ElseIf rc = &H81F00005 Then
            myerror = "File IO error detected"
        ElseIf rc = &H81F00006 Then
            myerror = "Cannot allocate memory"
        ElseIf rc = &H81F00007 Then
            myerror = "General error"
        ElseIf rc = &H81F00008 Then
            myerror = "Access not allowed"
        ElseIf rc = &H81F00009 Then
            myerror = "An open command was not successful"
        ElseIf rc = &H81F0000A Then
            myerror = "Card is not powered"
        ElseIf rc = &H81F0000B Then
            myerror = "Illegal cardtype"
        ElseIf rc = &H81F0000C Then
            myerror = "Card not inserted"
        ElseIf rc = &H81F0000D Then
            myerror = "No device driver installed"
        ElseIf rc = &H81F0000E Then
            myerror = "The service is currently not available"
        ElseIf rc = &H81F0000F Then
            myerror = "End of file reached"
        ElseIf rc = &H81F00010 Then
            myerror = "The ID is on a blacklist, the requested action is therefore not allowed."
        ElseIf rc = &H81F00011 Then
            myerror = "Error during consistency check"
        ElseIf rc = &H81F00012 Then
            myerror = "The identity does not match a defined cross-check identity"
        ElseIf rc = &H81F00013 Then
            myerror = "Multiple errors have occurred. Use this if there is only the possibility to return one error code, but there happened different errors before (e.g. each thread returned a different error and the controlling thread may only report one)."
        ElseIf rc = &H81F00014 Then
            myerror = "Illegal driver"
        ElseIf rc = &H81F00015 Then
            myerror = "The connected hardware whose firmware is not useable by this software"
        ElseIf rc = &H81F00016 Then
            myerror = "No cardreader attached"
        ElseIf rc = &H81F00017 Then
            myerror = "General failure of inter process communication"
        ElseIf rc = &H81F00018 Then
            myerror = "The service currently does not take calls. The task has to go back to the message loop and try again at a later time (Windows 3.1 only). The code may also be used, in every situation where a ‘  wait and retry ’  action is requested."

        End If

        ' Only one message is ever returned, from the first branch whose code equals rc.
        HandleError = myerror

    End Function



    ''' <summary>
    ''' Opens a PC/SC context, asks for the reader names and fills ReaderList, then fixes the
    ''' selected reader to a constant name and starts Timer2. On Error Resume Next lets every step
    ''' run even if one fails. A missing resource manager therefore just leaves rc holding that
    ''' error code.
    ''' </summary>
    Private Sub inciar_lectorMifare()
        'NOW Lets get the Reader List forthe userselect one to work with
        '----------------------------------------------------------------------------------------------------------    
        On Error Resume Next
        ' The buffer holds NUM_READERS names of READER_NAME_LENGTH characters each. VB arrays
        ' include their upper bound, so it has one extra byte.
        Dim abyReaders(NUM_READERS * READER_NAME_LENGTH) As Byte
        Dim cchReaders As Integer
        Dim pchReader As Short

        ' Clears the card and context handles before a new context is opened, and turns
        ' fLookForCard on.
        hCard = 0
        hContext = 0
        fLookForCard = True

        'Establish Context
        rc = SCardEstablishContext(SCARD_SCOPE_USER, 0, 0, hContext)

        'List readers on the system
        '-------------------------------------------------------------------

        cchReaders = NUM_READERS * READER_NAME_LENGTH

        ' The first two bytes are zeroed, so the buffer reads as an empty double-null-terminated
        ' list if SCardListReaders writes nothing.
        abyReaders(LBound(abyReaders)) = 0
        abyReaders(LBound(abyReaders) + 1) = 0
        ' cchReaders goes in as the buffer size and comes back as the number of characters
        ' written.
        rc = SCardListReaders(hContext, abyReaders(LBound(abyReaders)), abyReaders(LBound(abyReaders)), cchReaders)

        'Populate our list of readers on the system so the user can select
        'the reader to work with.
        '------------------------------------------------------------------------------------------

        ReaderList.Items.Clear()
        ' Stops two short of cchReaders, which leaves out the final list terminator from the scan.
        For pchReader = 0 To cchReaders - 2
            Dim nombre As String = "OMNIKEY CardMan 5x21 0"
            If (abyReaders(pchReader) = 0) And (Not pchReader = 0) Then
                If Not nombre = "OMNIKEY CardMan 5x21 0" Then
                    ReaderList.Items.Add(nombre)
                    nombre = ""
                End If
            End If
        Next pchReader
        ' The fixed reader name is always added, whatever the scan found.
        ReaderList.Items.Add("OMNIKEY CardMan 5x21 0")
        'Select the first one to start with, user can change later using our listbox
        '----------------------------------------------------------
        For rc = 0 To (Me.ReaderList.Items.Count - 1)
            Me.ReaderList.SelectedIndex = rc
            SelectedReader = ReaderList.SelectedItem
        Next

        ' The reader shown in OutPutList is ReaderList's text at this point, before the
        ' assignments below.
        OutPutList.Items.Add("Selected Reader is ")
        OutPutList.Items.Add(ReaderList.Text)

        SelectedReader = ReaderList.Text
        ' SelectedReader ends up as the fixed name, overriding any selection made from the list
        ' above.
        SelectedReader = "OMNIKEY CardMan 5x21 0"
        Me.ReaderList.Text = "OMNIKEY CardMan 5121 0"
        ' The timer only starts once a reader name has been set.
        Timer2.Enabled = True ' iniciamos el timer para mirar el estado de la tagjeta por si s retira
        ' Restores normal error handling, so later code in other methods is not affected by Resume
        ' Next.
        On Error GoTo 0
    End Sub
    Private Sub comprobaridioma()
        ' Val returns 0 for text that does not start with a number. A missing or non-numeric
        ' setting therefore selects language 0.
        idioma = Val(My.Settings.Idioma)
        Select Case idioma
            ' 0 checks the Español menu item and applies idioma0. 1 checks Ingles and applies
            ' idioma1. Any other value leaves both menu items and the texts unchanged.
            Case 0
                EspañolToolStripMenuItem.CheckState = CheckState.Checked
                InglesToolStripMenuItem.CheckState = CheckState.Unchecked
                Call idioma0()
                Exit Select
            Case 1
                EspañolToolStripMenuItem.CheckState = CheckState.Unchecked
                InglesToolStripMenuItem.CheckState = CheckState.Checked
                Call idioma1()
                Exit Select
            Case Else
        End Select
    End Sub
    'se obtiene los datos del disco duro
    Private Sub ObtenerSerie()

        ' creamos un objeto basado en el objeto WMI que queremos consultar  
        ' en este caso, el disco duro  
        Dim objectSearch As New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive"), _
                    objectCollection As ManagementObjectCollection

        ' seleccionamos la colección del origen de datos  
        objectCollection = objectSearch.Get()

        ' creamos una variable tipo ManagementObject  
        ' que contendrá cada uno de los dispositivos físicos encontrados  
        Dim objectdiscoduro As ManagementObject,
            discoduro As SISFI_NET.discoduro
        ' Stops at the first disk that reports a non-empty model. modelo_disco is written on every
        ' pass, so if every model is empty it keeps the last disk's model. With no disks it keeps
        ' its previous value.
        For Each objectdiscoduro In objectCollection
            discoduro = New SISFI_NET.discoduro
            discoduro.Tipo = objectdiscoduro("InterfaceType").ToString()
            discoduro.Modelo = objectdiscoduro("Model").ToString()
            modelo_disco = discoduro.Modelo
            If Not discoduro.Modelo = "" Then
                Exit For
            End If
        Next
        ' PasaANumerosH receives the model string chosen by the loop.
        PasaANumerosH(modelo_disco)

    End Sub
    Private Sub comprobar_registro()
        ' Copies the registrado setting into regi, where other code can test it.
        regi = My.Settings.registrado
    End Sub
    Private Sub comprobar_prueba()
        ' Copies the two trial settings, e_prueba and f_prueba, into regipru and regipru2 without
        ' checking them.
        regipru = My.Settings.e_prueba
        regipru2 = My.Settings.f_prueba

    End Sub

End Class
