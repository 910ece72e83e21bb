Imports MySql.Data.MySqlClient
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''''''''''''''''''''''''''''''''''''''''''''''''
    ' existo_en_MAC_ANU
    '
    ' Averigua si el PC tiene un plugin ya utilizado 
    ' para esta version
    ''''''''''''''''''''''''''''''''''''''''''''''''
    Function existo_en_MAC_ANU() As Boolean

        'inicio con conexion vacia la externa.
        If dbCon_ext IsNot Nothing Then
            ' Open throws if the connection is already open, and Close on a closed connection does
            ' nothing, so every open is preceded by a close.
            dbCon_ext.Close()
        End If

        Try
            dbCon_ext.Open()
        Catch
            ' An unreachable server returns the default False, so it counts as not listed.
            Exit Function
        End Try

        Dim existo As Boolean = False

        Dim comand As New MySqlCommand

        comand.Connection = dbCon_ext
        'CommandText property of the Command object to the SQL statement.
        comand.CommandText = "select * from mac_anulada where (mac = @mac) "
        comand.Parameters.AddWithValue("@mac", tip_cone.mac.Text)


        'a command can interpret a variety of SQL statements
        'and stored procedures. In this case, we are executing a
        'select command, so we use the ExecuteReader method of the command.
        comand.CommandType = CommandType.Text

        Dim reader As IDataReader
        Try
            reader = comand.ExecuteReader
        Catch
            Exit Function
        End Try

        'Call Read on the reader to retrieve a record.
        'The method returns true if a record could be retrieved
        'or false if no more records are available.

        While (reader.Read() = True)
            existo = True
        End While

        reader.Close()
        reader = Nothing

        dbCon_ext.Close()

        Return existo

    End Function

    ''' <summary>
    ''' Reads this installation's row by ID_IAE and keeps its command, message and support end date.
    ''' Every exit path still calls IAD_Actua, so the panel reflects the cached settings even
    ''' offline.
    ''' </summary>
    Sub IAD_recibe_intrucciones()

        'inicio con conexion vacia la externa.
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If

        Try
            dbCon_ext.Open()
        Catch
            ' Without a connection, the stored support date is shown instead.
            f_hasta_Asis.Text = My.Settings.Fecha_hasta_Asistencia
            IAD_Actua()
            Exit Sub
        End Try

        Dim comand As New MySqlCommand
        comand.Connection = dbCon_ext
        'CommandText property of the Command object to the SQL statement.
        comand.CommandText = "select * from iadbdc946111b3 where id = @id;"
        comand.Parameters.AddWithValue("@id", My.Settings.ID_IAE)
        'a command can interpret a variety of SQL statements
        'and stored procedures. In this case, we are executing a
        'select command, so we use the ExecuteReader method of the command.
        comand.CommandType = CommandType.Text

        Dim reader As IDataReader
        Try
            reader = comand.ExecuteReader()
        Catch
            Try
                IAD_Actua()
            Catch

            End Try
            Exit Sub
        End Try

        'Call Read on the reader to retrieve a record.
        'The method returns true if a record could be retrieved
        'or false if no more records are available.

        While (reader.Read() = True)

            Try

                ' If reading these columns fails, the rest of the loop and the settings save are
                ' skipped. With zero rows, comando_IAD keeps its previous value.
                comando_IAD = reader("comando")
                mensaje_IAD = reader("mensaje")

                Try
                    fecha_fin_Asis = CType(reader("Fecha_hasta_asistencia"), Date)
                    f_hasta_Asis.Text = reader("Fecha_hasta_asistencia")
                    My.Settings.Fecha_hasta_Asistencia = fecha_fin_Asis

                    'Guardo su valor 
                    Dim encripto As New encriptador
                    Dim file_name As String = "c:\infoSISFI_NET\configuracion\f_h_a.dp"

                    ' FileMode.OpenOrCreate does not truncate, so the old file is deleted first;
                    ' otherwise a shorter encrypted string would leave the old file's trailing
                    ' bytes behind.
                    If File.Exists(file_name) Then
                        Try
                            File.Delete(file_name)
                        Catch ex As Exception
                        End Try
                    End If

                    Dim encriptado_es As String

                    encriptado_es = encripto.EncriptarCadena(My.Settings.Fecha_hasta_Asistencia)

                    Dim fs_es As New FileStream(file_name, FileMode.OpenOrCreate, FileAccess.Write)
                    Dim writer_es As New StreamWriter(fs_es)

                    ' Write the encriptadosData to the file.
                    writer_es.Write(encriptado_es)
                    writer_es.Close()

                Catch ex As Exception
                    ' IAD_Actua treats this exact text as unknown support status.
                    f_hasta_Asis.Text = "Sin determinar"
                End Try

            Catch ex As Exception
                Try
                    IAD_Actua()
                Catch

                End Try

                Exit Sub
            End Try

        End While

        reader.Close()

        ' Only a command different from the last stored one is reported back. This must run before
        ' IAD_Actua, which stores the command in ult_com_iad and would make every command look
        ' already seen.
        If My.Settings.ult_com_iad = comando_IAD Then
            'no hago nada ya que si me muestra el comando y querria mostrar mas comando
        Else
            iad.Text = "I.A.D.: Ejecutando Instrucciones ..."
            IAD_informa_comando_recibido()
        End If

        ' Persists Fecha_hasta_Asistencia assigned inside the loop.
        My.Settings.Save()

        IAD_Actua()
        reader = Nothing
        dbCon_ext.Close()
    End Sub


    ''' <summary>
    ''' Sets the support icons from the stored date and applies the current remote command.
    ''' </summary>
    Sub IAD_Actua()

        'si la version es vacia es que es una instalacion limpia
        If My.Settings.ult_version_autorizada = "" Then
            ' An empty setting means a clean install, and the default version is shown.
            ultima_version_Autorizada.Text = "1.16"
        Else
            ultima_version_Autorizada.Text = My.Settings.ult_version_autorizada
        End If

        'si no puedo leer que la fecha es nula ?? choco con procedimiento IAD_recibe_instrucciones
        If fecha_fin_Asis = "01/01/2000" Then
            fecha_fin_Asis = My.Settings.Fecha_hasta_Asistencia
        End If

        ' Only asis_nose is left visible when the date could not be read.
        If f_hasta_Asis.Text = "Sin determinar" Then
            asis_si.Visible = False
            asis_cuidado.Visible = False
            asis_no.Visible = False
            asis_nose.Visible = True
            Limita_por_version(ultima_version_Autorizada.Text)

        Else

            ' The comparison is strict, so support ending today already counts as expired. Only
            ' active support reports the current version as authorised.
            If fecha_fin_Asis > Now.Date Then
                est_Asis.Text = "Activa"
                comen_asis.Text = "Su sistema esta Actualizado y Operativo."

                asis_si.Visible = True
                asis_cuidado.Visible = False
                asis_no.Visible = False
                asis_nose.Visible = False
                IAD_informa_ultima_version_permitida()

            Else
                est_Asis.Text = "Caducada / Inactiva"
                comen_asis.Text = "Su sistema No esta Actualizado y no tiene contratada la Asistencia Tecnica Online. Por favor no actualize su software."

                asis_si.Visible = False
                asis_cuidado.Visible = False
                asis_no.Visible = True
                asis_nose.Visible = False
                'informo que hay que limitarlo
                Limita_por_version(ultima_version_Autorizada.Text)
            End If

        End If


        ' "--" means the server sent no new command, so the last stored command runs again. A
        ' command therefore keeps being applied on every run until the server replaces it.
        If comando_IAD = "--" Then

            comando_IAD = My.Settings.ult_com_iad

        End If

        Select Case comando_IAD

            Case "0"

                'si no estoy registrado.

                Dim encriptado_pr As String

                ' Registration and trial are reset only the first time, while registrado is still
                ' "1". On later runs of the same command only the notifications and the message
                ' repeat.
                If My.Settings.registrado = "1" Then

                    My.Settings.N_serie = "0"
                    My.Settings.registrado = "0"

                    My.Settings.e_prueba = "1"
                    My.Settings.f_prueba = System.DateTime.Now.Date

                    ' Settings are saved before the files are written, so they keep the new values
                    ' even if a file write throws.
                    My.Settings.Save()

                    Dim encripto As New encriptador

                    '000000000000000000000000000000000000000000
                    'Guardo si a sido registrado 
                    Dim file_name As String = "c:\infoSISFI_NET\configuracion\reg.dp"

                    ' The file is deleted first because OpenOrCreate does not truncate.
                    If File.Exists(file_name) Then
                        Try
                            File.Delete(file_name)
                        Catch ex As Exception
                        End Try
                    End If

                    ' reg.dp, f_p.dp and e_p.dp mirror registrado, f_prueba and e_prueba.
                    encriptado_pr = encripto.EncriptarCadena(My.Settings.registrado)

                    Dim fs_pr = File.Open(file_name, FileMode.OpenOrCreate, FileAccess.Write)
                    Dim writer_pr As New StreamWriter(fs_pr)

                    ' Write the encriptadosData to the file.
                    writer_pr.Write(encriptado_pr)
                    writer_pr.Close()

                    '111111111111111111111111111111111111111111

                    'Guardo su fecha de previsto de finalizacion.

                    file_name = "c:\infoSISFI_NET\configuracion\f_p.dp"

                    If File.Exists(file_name) Then
                        Try
                            File.Delete(file_name)
                        Catch ex As Exception
                        End Try
                    End If

                    encriptado_pr = encripto.EncriptarCadena(My.Settings.f_prueba)

                    Dim fs_p = File.Open(file_name, FileMode.OpenOrCreate, FileAccess.Write)
                    Dim writer_p As New StreamWriter(fs_p)

                    ' Write the encriptadosData to the file.
                    writer_p.Write(encriptado_pr)
                    writer_p.Close()

                    '2222222222222222222222222222222222222222222

                    'Guardo su valor 
                    file_name = "c:\infoSISFI_NET\configuracion\e_p.dp"

                    If File.Exists(file_name) Then
                        Try
                            File.Delete(file_name)
                        Catch ex As Exception
                        End Try
                    End If

                    encriptado_pr = encripto.EncriptarCadena(My.Settings.e_prueba)

                    Dim fs_pm = File.Open(file_name, FileMode.OpenOrCreate, FileAccess.Write)
                    Dim writer_pm As New StreamWriter(fs_pm)

                    ' Write the encriptadosData to the file.
                    writer_pm.Write(encriptado_pr)
                    writer_pm.Close()

                End If

                'informo del problema.

                Try

                    ' Each notification has its own Try so that a failure does not stop the
                    ' message box.
                    gestion_de_error("Notificado-Licencia Anulada-" & Label1.Text & "-" & inicio.REGISTRADOA.Text & "-" & inicio.nmaquina.Text & "-" & inicio.nserie.Text)

                Catch

                End Try

                Try
                    registro.enviar_Email("Notificado-Licencia Anulada-" & Label1.Text & "-" & inicio.REGISTRADOA.Text & "-" & inicio.nmaquina.Text & "-" & inicio.nserie.Text, inicio.REGISTRADOA.Text & "-" & inicio.nmaquina.Text & "-" & inicio.nserie.Text)
                Catch

                End Try

                MsgBox("I.A.D. detecto una anomalia en este producto." & vbNewLine & "Su licencia fue temporalmente suspendida.." & vbNewLine & "Solo dispone de unos dias hasta el BLOQUEO TOTAL del equipo.", MsgBoxStyle.Critical, "I.A.D.")

                ' Stored so the next comparison in IAD_recibe_intrucciones sees this command as
                ' already reported.
                My.Settings.ult_com_iad = comando_IAD
                My.Settings.Save()


            Case "1"
                'bloqueo por impagos o perdida de licencia

                msgIAD.Text = mensaje_IAD
                msgIAD.Visible = True
                My.Settings.ult_com_iad = comando_IAD
                My.Settings.Save()

            Case "2"

                'borrado de archivos y registro de informacion.

                serv = ""
                PASS = ""
                server.Text = ""
                password.Text = ""

                My.Settings.ult_com_iad = comando_IAD
                My.Settings.Save()

                Conexion()
                Try
                    gestion_de_error("Notificado-Borrado datos-" & Label1.Text & "-" & inicio.REGISTRADOA.Text & "-" & inicio.nmaquina.Text & "-" & inicio.nserie.Text)

                Catch

                End Try


        End Select

    End Sub


    ''' <summary>
    ''' The parameter is ByVal, so replacing an empty value here never changes the caller's value.
    ''' </summary>
    Sub Limita_por_version(ByVal ult_version_Autorizada As String)
        Select Case ult_version_Autorizada
            Case Is = "" ' si es la primera vez Xq no viene con esta version registrada
                ult_version_Autorizada = "1.14"
            Case Is = "1.15"


        End Select


    End Sub


    'Funcion q informa de cualquier error que se produzca
    Sub gestion_de_error(ByVal desc_error As String)
        ' Every report is prefixed "D-TPV - ".
        enviar_error("D-TPV - " & desc_error)
    End Sub

    Sub enviar_error(ByVal desc_error As String)

        'conexion con la central
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        Try
            ' If the connection fails, the method exits without changing aviso, so no success or
            ' failure notice is shown.
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim hora As String
        ' The time parts are not zero-padded: 9 h 5 min 3 s gives "9:5:3". In "yyyy/MM/dd" the "/"
        ' is the current culture's date separator.
        hora = Now.Hour.ToString + ":" + Now.Minute.ToString + ":" + Now.Second.ToString

        Dim fecha As String

        fecha = Format((Now.Date), "yyyy/MM/dd") & " " & hora

        Dim comand As New MySqlCommand
        comand.Connection = dbCon_ext
        'CommandText property of the Command object to the SQL statement.
        comand.CommandText = "INSERT INTO incidencias_licenciabdc946111b3 (id_licencia,id_usuario,descripcion_error,fecha,estado) values(@id_licencia,'" & "Mirar ID IAE" & "',@descripcion_error,@fecha,'" & "0" & "')"
        comand.Parameters.AddWithValue("@id_licencia", My.Settings.ID_IAE)
        comand.Parameters.AddWithValue("@descripcion_error", desc_error)
        comand.Parameters.AddWithValue("@fecha", fecha)

        'a command can interpret a variety of SQL statements
        'and stored procedures. In this case, we are executing a
        'insert command, so we use the ExecuteNonQuery method of the command.
        comand.CommandType = CommandType.Text


        Try
            comand.ExecuteNonQuery()
            aviso.ForeColor = Color.Green
            aviso.Text = "Fue enviado un informe sobre el error o notificacion a Velnenix, puede consultar su estado entrando en el 'Area Privada' de www.velnenix.example."
            aviso.Visible = True
        Catch ex As Exception
            aviso.ForeColor = Color.Red
            aviso.Text = "No pudo ser enviado un informe sobre el error o notificacion a Velnenix, puede deberse a que no tiene conexion libre a internet."
            aviso.Visible = True
        End Try

        dbCon_ext.Close()

    End Sub


    'Funcion que informa a la central del ultimo comando recibido 
    Sub IAD_informa_comando_recibido()


        'conexion con la central
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim comand As New MySqlCommand

        comand.Connection = dbCon_ext
        'CommandText property of the Command object to the SQL statement.
        comand.CommandText = "update iadbdc946111b3 set ult_com_rec = @ult_com_rec where id = @id;"
        comand.Parameters.AddWithValue("@ult_com_rec", comando_IAD)
        comand.Parameters.AddWithValue("@id", My.Settings.ID_IAE)


        'a command can interpret a variety of SQL statements
        'and stored procedures. In this case, we are executing a
        'insert command, so we use the ExecuteNonQuery method of the command.
        comand.CommandType = CommandType.Text

        ' There is no Try here, so a failed update propagates to the caller.
        comand.ExecuteNonQuery()

        dbCon_ext.Close()

    End Sub

    'Funcion que informa de la ultima conexion con la central con de SISFI.
    Sub IAD_informa_ultima_conexion()

        'conexion con la central
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If

        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
            'si no me puedo conectar no actualizo 
        End Try

        Dim fecha As String = ""

        Dim comand As New MySqlCommand

        comand.Connection = dbCon_ext

        ' Only the date is sent, with no time.
        fecha = Format((Now.Date), "yyyy/MM/dd")
        'CommandText property of the Command object to the SQL statement.
        comand.CommandText = "update iadbdc946111b3 set f_ult_cone = @f_ult_cone, version = @version where id = @id;"
        comand.Parameters.AddWithValue("@f_ult_cone", fecha)
        comand.Parameters.AddWithValue("@version", versiondcpr)
        comand.Parameters.AddWithValue("@id", My.Settings.ID_IAE)


        'a command can interpret a variety of SQL statements
        'and stored procedures. In this case, we are executing a
        'insert command, so we use the ExecuteNonQuery method of the command.
        comand.CommandType = CommandType.Text

        comand.ExecuteNonQuery()

        dbCon_ext.Close()

    End Sub

    Sub IAD_informa_ultima_version_permitida()

        'conexion con la central
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If

        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
            'si no me puedo conectar no actualizo
        End Try

        Dim comand As New MySqlCommand

        comand.Connection = dbCon_ext

        'CommandText property of the Command object to the SQL statement.
        comand.CommandText = "update iadbdc946111b3 set ult_version_autorizada = @ult_version_autorizada where id = @id;"
        comand.Parameters.AddWithValue("@ult_version_autorizada", versiondcpr)
        comand.Parameters.AddWithValue("@id", My.Settings.ID_IAE)


        'a command can interpret a variety of SQL statements
        'and stored procedures. In this case, we are executing a
        'insert command, so we use the ExecuteNonQuery method of the command.
        comand.CommandType = CommandType.Text

        ' The local setting is updated only after the server update succeeds.
        comand.ExecuteNonQuery()

        My.Settings.ult_version_autorizada = versiondcpr
        ultima_version_Autorizada.Text = My.Settings.ult_version_autorizada

        My.Settings.Save()

        dbCon_ext.Close()

    End Sub


    'Funcion que me dice si existe mi equipo en la central iad
    Sub existo_en_IAD()

        'conexion con la central
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If

        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try


        ' The ID is cleared before the lookup so that an empty value afterwards means no matching
        ' row. If the connection fails, the cached ID stays.
        My.Settings.ID_IAE = ""

        Dim comand As New MySqlCommand
        comand.Connection = dbCon_ext
        'CommandText property of the Command object to the SQL statement.
        comand.CommandText = "select * from iadbdc946111b3 where (software = 'SISFI .NET') and (n_maquina = @n_maquina) and ( n_serie = @n_serie) and ( empresa = @empresa)"
        comand.Parameters.AddWithValue("@n_maquina", registro.nmaquina.Text)
        comand.Parameters.AddWithValue("@n_serie", My.Settings.N_serie)
        comand.Parameters.AddWithValue("@empresa", My.Settings.n_empresa)

        'a command can interpret a variety of SQL statements
        'and stored procedures. In this case, we are executing a
        'select command, so we use the ExecuteReader method of the command.
        comand.CommandType = CommandType.Text

        Dim reader As IDataReader
        Try
            reader = comand.ExecuteReader
        Catch
            Exit Sub
        End Try
        'Call Read on the reader to retrieve a record.
        'The method returns true if a record could be retrieved
        'or false if no more records are available.

        While (reader.Read() = True)

            Try

                ' If several rows match, the last one wins and the file is rewritten for each row.
                My.Settings.ID_IAE = reader("id")
                My.Settings.Save()

                Dim encripto As New encriptador
                'Guardo el ID 
                Dim file_name As String = "c:\infoSISFI_NET\configuracion\id_iae.dp"

                ' The file is deleted first because OpenOrCreate does not truncate.
                If File.Exists(file_name) Then
                    Try
                        File.Delete(file_name)
                    Catch ex As Exception
                    End Try
                End If

                Dim encriptado_es As String

                encriptado_es = encripto.EncriptarCadena(My.Settings.ID_IAE)

                Dim fs_es As New FileStream(file_name, FileMode.OpenOrCreate, FileAccess.Write)
                Dim writer_es As New StreamWriter(fs_es)

                ' Write the encriptadosData to the file.
                writer_es.Write(encriptado_es)
                writer_es.Close()

            Catch
            End Try

        End While

        reader.Close()
        reader = Nothing
        dbCon_ext.Close()


        ' insertar_ID_en_IAD calls back into this method to read the id the server assigned. The
        ' two methods call each other.
        If My.Settings.ID_IAE = "" Then

            'inserto porque no estoy
            insertar_ID_en_IAD()
        Else
            la_ID_IAD.Text = My.Settings.ID_IAE


        End If

    End Sub

    'Funcion que inserta en la IAD los datos del registro.
    Sub insertar_ID_en_IAD()

        'conexion con la central
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If

        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        'inserto
        Dim comand As New MySqlCommand
        comand.Connection = dbCon_ext

        Dim fecha As String
        fecha = Format((Now.Date), "yyyy/MM/dd")

        Dim Fecha_defecto As Date

        Fecha_defecto = CType("01/01/2009", Date)

        Try

            ' An empty support date is replaced by the default. A date earlier than the default is
            ' replaced by today.
            If My.Settings.Fecha_hasta_Asistencia = "" Then
                My.Settings.Fecha_hasta_Asistencia = Fecha_defecto
            End If

        Catch

        End Try

        Try
            If My.Settings.Fecha_hasta_Asistencia < Fecha_defecto Then
                My.Settings.Fecha_hasta_Asistencia = fecha
            End If
        Catch ex As Exception
        End Try

        Dim fecha_hast_asi As String = Format((My.Settings.Fecha_hasta_Asistencia), "yyyy/MM/dd")

        'aqui para que me recargue error al no estar tan vacio o distinto de vacio analizare el nombre del pc
        If My.Settings.n_maquina = "" Then
            My.Settings.n_maquina = registro.nmaquina.Text
        End If

        'CommandText property of the Command object to the SQL statement.
        comand.CommandText = "INSERT INTO iadbdc946111b3 (version,Software,n_maquina,n_serie,empresa,f_1_conec,fecha_hasta_Asistencia,ult_version_autorizada,f_ult_cone,mac) values(@version,'" & "SISFI .NET" & "',@n_maquina,@n_serie,@empresa,@f_1_conec,@fecha_hasta_Asistencia,@ult_version_autorizada,@f_ult_cone,@mac)"
        comand.Parameters.AddWithValue("@version", versiondcpr)
        comand.Parameters.AddWithValue("@n_maquina", My.Settings.n_maquina)
        comand.Parameters.AddWithValue("@n_serie", My.Settings.N_serie)
        comand.Parameters.AddWithValue("@empresa", My.Settings.n_empresa)
        comand.Parameters.AddWithValue("@f_1_conec", fecha)
        comand.Parameters.AddWithValue("@fecha_hasta_Asistencia", fecha_hast_asi)
        comand.Parameters.AddWithValue("@ult_version_autorizada", My.Settings.ult_version_autorizada)
        comand.Parameters.AddWithValue("@f_ult_cone", fecha)
        comand.Parameters.AddWithValue("@mac", tip_cone.mac.Text)

        'a command can interpret a variety of SQL statements
        'and stored procedures. In this case, we are executing a
        'insert command, so we use the ExecuteNonQuery method of the command.
        comand.CommandType = CommandType.Text
        comand.ExecuteNonQuery()

        dbCon_ext.Close()

        'vuelvo a llamar
        'llamo a ver si me encuentro en la SQL.
        existo_en_IAD()

    End Sub

End Class
