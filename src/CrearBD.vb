Option Compare Text
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports MySql.Data
Imports System.IO

''' <summary>
''' Setup window. It checks the access code and the repeated password, creates all tables under a
''' suffix built from the current time, and seeds countries, provinces and 51 configuration rows. It
''' then saves the password and suffix in My.Settings and, as EncriptarCadena output, in pass.dp and
''' serv.dp.
''' </summary>
Public Class CrearBD


    ''' <summary>
    ''' Row counter for the CONFIGURACION insert loop in Button1_Click.
    ''' </summary>
    Dim x As Integer
    Dim y As Integer


    ''' <summary>
    ''' Runs the whole setup in one pass on the UI thread: check input, connect, create the database
    ''' in own-server mode, build and seed the tables, then store the password and suffix and close.
    ''' The window does not respond to input until the handler returns.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Option Compare Text makes this <> case-insensitive, so the code is accepted in any
        ' letter case. When tp_p_si_o_no is True, the code field is not checked at all.
        If pass.Text <> "acgw" And My.Settings.tp_p_si_o_no = False Then
            ' Nothing has changed yet when this message shows. The progress bar is still hidden
            ' and no connection exists, so the user can correct the code and click again from a
            ' clean state.
            MsgBox("Codigo Erroneo")
            Exit Sub
        End If
        ' String.Equals compares case by case, whatever Option Compare says, and an empty
        ' password is refused. The text of PassS1 is what gets stored everywhere below.
        If Not String.Equals(PassS2.Text, PassS1.Text) Or PassS1.Text = "" Then
            ' Like the code check, this exit happens before the progress bar appears or any
            ' connection is made, so a retry starts from the same state. Or evaluates both sides,
            ' which does no harm here because neither side changes anything.
            MsgBox("Los passwords no coinciden")
            Exit Sub
        End If

        ' Each step below sets PB.Value to a fixed, higher number. With Minimum 0 and Maximum 100,
        ' a value outside that range throws ArgumentOutOfRangeException, so any new step must use
        ' a value inside it.
        PB.Visible = True
        ' Value is not reset here. After a run that stopped part way, the bar reappears at the
        ' last value it reached and stays there until the first step below sets 10.
        PB.Maximum = 100
        PB.Minimum = 0

        ' The suffix is built from the current time as text, so each run is tied to the second it
        ' starts in. Two runs in the same second produce the same suffix, and the first CREATE
        ' TABLE then fails because that table already exists.
        Dim f As Date = Now
        ' a becomes the table suffix. It is appended to every table name below, shown in ttabla,
        ' stored in My.Settings.server and written to serv.dp after EncriptarCadena.
        Dim a As String
        ' Date.ToString uses the current culture's short date and long time patterns, so which
        ' digits appear, and in what order, depends on the machine's regional settings. Only "/"
        ' and ":" are removed below, and any other separator reaches Val unchanged.
        a = f.ToString
        ' The start position 1 and the omitted count mean every "/" in the string is removed.
        ' CompareMethod.Text has no effect on punctuation characters such as these.
        a = Replace(a, "/", "", 1, , CompareMethod.Text)
        ' Val stops at the first character that is not part of a number or a space. Text such as
        ' an AM/PM designator therefore ends the number there. If the culture separates date parts
        ' with ".", Val reads the first period as a decimal point and stops at the second, so the
        ' suffix comes from fewer digits.
        a = Replace(a, ":", "", 1, , CompareMethod.Text)
        ' Val skips spaces, so the date digits and time digits run together into one number. It
        ' returns a Double, which Hex rounds to a whole number before converting. For example,
        ' Val("123 456") is 123456 and Hex(123456) is "1E240". The result holds only 0-9 and A-F.
        a = Hex(Val(a))
        ' The suffix appears in ttabla as soon as it exists, even if a later step fails.
        ttabla.Text = a

        ' OKDB carries the result of the Open attempt out of the Try block. Only the Catch sets it
        ' to False, and the If after End Try turns that into an exit.
        Dim OKDB As Boolean = True

        ' strconex is filled in one of two ways, chosen by tp_p_si_o_no. The same setting decides
        ' below whether CREATE DATABASE runs.
        Dim strconex As String
        ' The fixed connection string names velnenix_SISFI_NET as its database, so in this mode
        ' that database must already exist, and CREATE DATABASE is skipped below.
        If My.Settings.tp_p_si_o_no = False Then
            ' In this mode the server, user and password come from the literal itself, and none of
            ' the tp_p_ settings are read.
            strconex = "server=fidelidad-db.example;uid=app_owner;password=CHANGE_ME;database=velnenix_SISFI_NET"
        Else
            ' Own-server mode connects with an empty database name, because velnenix_SISFI_NET is
            ' only created below. Every later statement therefore names the database explicitly.
            strconex = "server=" & My.Settings.tp_p_servidor & ";uid=" & My.Settings.tp_p_usuario & ";password=" & My.Settings.tp_p_password & ";database="

        End If

        ' One connection serves the whole setup. Every command below is attached to conexBD, and
        ' the statements run one after another on it.
        Dim conexBD As New MySql.Data.MySqlClient.MySqlConnection(strconex)
        Try

            ' Close on a connection that has not been opened does nothing, so on this new object
            ' the call has no effect before Open.
            conexBD.Close()
            ' Only MySqlException is caught here. An exception of another type from Open leaves
            ' the handler with the progress bar showing.
            conexBD.Open()

        Catch myerror As MySqlException

            ' The driver or server text is shown as it is. No cleanup is needed because the
            ' connection never opened.
            MsgBox(myerror.Message)

            OKDB = False

        End Try
        ' Exiting here leaves the progress bar visible, because PB.Visible is not reset on this
        ' path. ttabla already shows the suffix.
        If OKDB = False Then Exit Sub


        ' 10 marks an open connection. After this the bar only moves forward, through 20, 30, 40,
        ' 55, 70, 80, 85, 90, 95 and 98, to 100.
        PB.Value = 10

        ' CREATE DATABASE runs only in own-server mode. When velnenix_SISFI_NET already exists on
        ' that server, IF NOT EXISTS keeps it, and the new tables join it under their own suffix.
        If My.Settings.tp_p_si_o_no = True Then

            ' consulta is used for this one statement only. The table statements below use
            ' strconsulta.
            Dim consulta As String

            ' The database name is the same for every run. Separate setups on one server are kept
            ' apart only by the table suffix.
            consulta = "CREATE DATABASE IF NOT EXISTS `velnenix_SISFI_NET`;"


            Dim comand As MySqlCommand

            ' A separate command object carries the database statement, tied to the same open
            ' connection as the table commands.
            comand = New MySqlCommand

            comand.CommandText = consulta

            ' CommandType.Text tells the driver to send CommandText as a plain SQL statement, as
            ' every command in this handler does.
            comand.CommandType = CommandType.Text

            comand.Connection = conexBD


            'ejecuta la consult y espera resultado
            Try

                ' With IF NOT EXISTS, an existing database is not an error, so a failure here
                ' comes from the server refusing the statement itself, for example for lack of the
                ' CREATE privilege.
                comand.ExecuteNonQuery()

            Catch ex As Exception

                ' ex.ToString includes the exception type and stack trace as well as the message,
                ' so this box carries more text than the one shown when Open fails.
                MsgBox("Error de Conexion. " & ex.ToString)
                ' The connection is open at this point, unlike on the Open failure path, so it is
                ' closed before leaving.
                conexBD.Close()
                ' After this exit PB stays visible at 10, and ttabla shows a suffix for which no
                ' table was made.
                Exit Sub

            End Try
        Else


        End If

        ' 20 is set once the database is known to exist. It was either created above or, in the
        ' fixed-server mode, named in the connection string that just opened.
        PB.Value = 20

        ' strconsulta is overwritten before each statement, so only the latest text is kept.
        Dim strconsulta As String

        ' Each table is first created with only the id key, then grown one ALTER TABLE at a time,
        ' so the column order of the finished table is the order of these statements. MySQL
        ' commits every CREATE and ALTER on its own, and none of these calls is inside a Try. An
        ' error part way therefore leaves the tables and columns made so far under this suffix,
        ' and the exception leaves the handler.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`cola_impresion" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        ' Before each later statement myComando is replaced by a new MySqlCommand. Nothing set on
        ' one command, such as the @valor parameter further down, carries into the next.
        Dim myComando As New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD


        ' ExecuteNonQuery returns the number of affected rows, and no call in this handler reads
        ' it, so success is judged only by the absence of an exception. On the fixed-server path
        ' this is the first statement after Open, and a suffix that already exists stops the run
        ' here.
        myComando.ExecuteNonQuery()

        ' DEFAULT 0 on a varchar column is stored as the text '0', so rows inserted without these
        ' columns get '0', not NULL.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`cola_impresion" & a & "` ADD COLUMN `id_empresa` varchar(10) NULL DEFAULT 0;"

        ' Every ALTER follows the same pattern: a new command on the same connection, adding one
        ' column. A new column means copying these five lines with a new column clause, placed
        ' where it should fall in the column order.
        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' id_establecimiento has the same type and '0' default as id_empresa, so both keys read
        ' back as text.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`cola_impresion" & a & "` ADD COLUMN `id_establecimiento` varchar(10) NULL DEFAULT 0;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' n_puntos holds at most ten characters of text, so a count written as a longer string
        ' does not fit.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`cola_impresion" & a & "` ADD COLUMN `n_puntos` varchar(10) NULL DEFAULT 0;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' USUARIOS is built the same way. The CREATE gives id as an auto-increment primary key,
        ' and the ALTERs add the other columns in order. No row is inserted into this table during
        ' setup.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' NOMBRE starts as NULL in new rows, because DEFAULT NULL is given explicitly.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `NOMBRE` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `APELLIDOS` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' TELEFONO is text, not a number, so leading zeros and a plus sign are kept as entered.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `TELEFONO` varchar(120) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' With no NULL or DEFAULT clause, MySQL makes a DATE column nullable with a NULL default,
        ' so a new row has no FECHAALTA until one is written.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `FECHAALTA` DATE;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' EMAIL has no DEFAULT clause either, so it starts as NULL. pais, provincia and Direccion
        ' further down start as '0' instead.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `EMAIL` varchar(120);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' Anacimiento is a DATE like FECHAALTA, so a value must be in a form MySQL accepts as a
        ' date.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `Anacimiento` Date;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `Cargo` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `infoextra` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' n_Tarjeta is varchar, so card numbers keep leading zeros and are compared as text.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `n_Tarjeta` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' Activo is free text of up to 30 characters, and the table does not limit it to a set of
        ' values.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `Activo` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `dni` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' pais and provincia are varchar(4) with default '0', which holds ids up to 9999 as text.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `pais` varchar(4) NULL DEFAULT 0;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' provincia has the same size as pais. The 49 province ids seeded below need at most two
        ' characters.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `provincia` varchar(4) NULL DEFAULT 0;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' Direccion defaults to the text '0' like pais and provincia, so an address that is never
        ' written reads back as '0' rather than NULL.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `Direccion` varchar(100) NULL DEFAULT 0;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' Like the other USUARIOS columns, perfil gets no value during setup, because no row is
        ' inserted into this table.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `perfil` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `maquina` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `socio` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' Sexo allows at most five characters.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `Sexo` varchar(5);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' PUNTOS is text, so SQL comparisons and ORDER BY work on characters unless the value is
        ' cast: '9' sorts after '10'. The same holds for the other points and amount columns
        ' below, all of which are varchar.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `PUNTOS` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' PASSWORD holds at most 30 characters. EMPRESAS.PASSWORD and CONFIGURACION.VALOR, where
        ' the setup password goes, allow 40.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" & a & "` ADD COLUMN `PASSWORD` varchar(30);"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' 30 marks USUARIOS complete with all its columns.
        PB.Value = 30

        ' VALES follows the same create-then-alter pattern. Its text columns default to NULL, not
        ' '0'.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`VALES" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' ID_EMPRESA here defaults to NULL, while id_empresa in cola_impresion defaults to '0', so
        ' code that reads both tables meets two different empty values.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" & a & "` ADD COLUMN `ID_EMPRESA` varchar(10) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' ID_LOCAL sits beside ID_EMPRESA as a second ten-character text key.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" & a & "` ADD COLUMN `ID_LOCAL` varchar(10) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" & a & "` ADD COLUMN `IMPORTE_PUNTOS` varchar(10) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' NUMERO_VALE is text of up to 20 characters. No UNIQUE key is declared on it, so
        ' duplicate numbers are accepted.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" & a & "` ADD COLUMN `NUMERO_VALE` varchar(20) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' FECHA_CREACION and FECHA_UTILIZACION are both DATE, so neither keeps a time of day.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" & a & "` ADD COLUMN `FECHA_CREACION` DATE;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" & a & "` ADD COLUMN `FECHA_UTILIZACION` Date;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' VALE_USADO_POR_ID_CLIENTE is text while USUARIOS.id is int, so matching it to a user in
        ' SQL compares a string with a number.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" & a & "` ADD COLUMN `VALE_USADO_POR_ID_CLIENTE` varchar(10) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' At 240 characters this column holds a NOMBRE and APELLIDOS pair from USUARIOS, each at
        ' most 40, with room to spare.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" & a & "` ADD COLUMN `VALE_USADO_POR_NOMBRE_APELLIDOS_CLIENTE` varchar(240) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' 40 marks VALES complete.
        PB.Value = 40

        ' PAISES needs its Descripcion column added before the two INSERTs, which name
        ' descripcion.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`PAISES" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' Descripcion defaults to the text '0'. Both seed inserts below set it, so the seeded rows
        ' never show that default.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PAISES" & a & "` ADD COLUMN `Descripcion` varchar(60) NULL DEFAULT 0;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' Insert order fixes the ids: in the fresh table ESPAÑA gets id 1 and EXTRANJERO gets id
        ' 2.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PAISES" & a & "`(descripcion) values('ESPAÑA')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' EXTRANJERO is inserted second and so gets id 2 in a fresh table. No province row below
        ' points to it, because every province insert uses cod_pais '1'.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PAISES" & a & "`(descripcion) values('EXTRANJERO')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' PROVINCIAS needs both of its columns in place before the 49 inserts, which name
        ' descripcion and cod_pais.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`PROVINCIAS" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PROVINCIAS" & a & "` ADD COLUMN `Descripcion` varchar(60) NULL DEFAULT 0;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' cod_pais is varchar(6) while USUARIOS.pais is varchar(4). Both are text, so a join on
        ' them compares strings.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PROVINCIAS" & a & "` ADD COLUMN `cod_pais` varchar(6) NULL DEFAULT 0;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' cod_pais '1' matches the id that ESPAÑA received above. The 49 province rows get ids 1
        ' to 49 in the order inserted, which is not alphabetical (CUENCA comes after LAS PALMAS).
        ' Moving or adding a line here renumbers every province after it.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ÁLAVA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' ALBACETE is the second insert and gets id 2 in a fresh table.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ALBACETE','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' Accented capitals in names such as this one are sent inside the SQL text, so they are
        ' stored as written only if the connection's character set can carry them.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ÁLICANTE','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ÁLMERIA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ÁSTURIAS','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('BADAJOZ','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' BARCELONA is the seventh insert and gets id 7.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('BARCELONA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('BURGOS','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('CACERES','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('CADIZ','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('CANTABRIA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('CASTELLON','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('CIUDAD REAL','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ISLAS BALEARES','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' LA CORUÑA gets id 15. Its Ñ, like the accented names above, depends on the connection
        ' character set.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('LA CORUÑA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('LAS PALMAS','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' CUENCA gets id 17, between LAS PALMAS at 16 and GERONA at 18, so a lookup that expects
        ' alphabetical ids would be off from here.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('CUENCA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('GERONA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('GRANADA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('GUADALAJARA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('GUIPUZKOA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('HUELVA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('JAEN','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('LEON','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('LERIDA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('LA RIOJA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('LUGO','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' MADRID is the 28th insert and gets id 28.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('MADRID','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('MALAGA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('NAVARRA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' MURCIA gets id 31, after NAVARRA at 30, another place where insert order is not
        ' alphabetical.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('MURCIA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ORENSE','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('PALENCIA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('PONTEVEDRA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('SALAMANCA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' The period in ST. CRUZ DE TENERIFE is plain text inside the quoted literal. None of the
        ' province names contain a single quote, so no literal here needs escaping. This row gets
        ' id 36.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ST. CRUZ DE TENERIFE','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('SEGOVIA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('SEVILLA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('SORIA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('TARRAGONA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('TERUEL','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('TOLEDO','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('VALENCIA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('VALLADOLID','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' BIZKAIA gets id 45, after VALLADOLID, not beside the other B names near the start.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('BIZKAIA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ZAMORA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('ZARAGOZA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' CEUTA gets id 48.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('CEUTA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' MELILLA is the 49th and last province, so the seeded provincia values run from 1 to 49.
        strconsulta = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" & a & "`(descripcion,cod_pais) values('MELILLA','1')"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' 55 marks PAISES and PROVINCIAS built and seeded.
        PB.Value = 55

        ' Every field of this table comes as a set of five columns, the VISI_, T_FUEN_ and
        ' TAMA_FUEN_ prefixes plus the _X and _Y suffixes. The exception is C_B_NS, which has only
        ' VISI_, _X and _Y. All of them are varchar(80), so positions and sizes are kept as text.
        ' A new field follows the same set.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        ' D_TAR receives columns only. No row is inserted into it during setup, so it starts
        ' empty.
        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' NOMBRE stands outside the sets. It is the only D_TAR column other than id with neither a
        ' prefix nor an _X or _Y suffix.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `NOMBRE` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' This is the first of ten full sets. Each set adds its VISI_, T_FUEN_ and TAMA_FUEN_
        ' columns before its _X and _Y pair, and the sets below keep that order.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_NOM` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_NOM` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_NOM` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `NOM_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `NOM_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' The APELL set is the second of the ten and follows the same five-step order.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_APELL` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_APELL` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_APELL` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `APELL_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `APELL_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_ID_CLI` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_ID_CLI` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_ID_CLI` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `ID_CLI_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `ID_CLI_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_N_SOC` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_N_SOC` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_N_SOC` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `N_SOC_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `N_SOC_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_F_ALTA` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_F_ALTA` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_F_ALTA` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `F_ALTA_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `F_ALTA_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_EMAIL` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_EMAIL` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_EMAIL` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `EMAIL_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `EMAIL_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_TELE` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_TELE` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_TELE` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TELE_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TELE_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_T_CLI` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_T_CLI` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_T_CLI` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_CLI_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_CLI_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_EMPRE` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_EMPRE` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_EMPRE` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `EMPRE_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `EMPRE_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_ESTA` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `T_FUEN_ESTA` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `TAMA_FUEN_ESTA` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `ESTA_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `ESTA_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `VISI_C_B_NS` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `C_B_NS_X` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" & a & "` ADD COLUMN `C_B_NS_Y` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        ' After C_B_NS_Y the table has 55 columns: id, NOMBRE, ten sets of five, and the three
        ' C_B_NS columns.
        myComando.ExecuteNonQuery()

        ' 70 marks D_TAR complete.
        PB.Value = 70

        ' CATEGORIAS gets a single DESCRIPCION column and no seed rows.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`CATEGORIAS" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`CATEGORIAS" & a & "` ADD COLUMN `DESCRIPCION` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' ARTICULOS is created after CATEGORIAS, though no constraint in the schema links them.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`ARTICULOS" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' CATEGORIA is varchar(40), the same width as CATEGORIAS.DESCRIPCION, so a full category
        ' description fits here as well as an id.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" & a & "` ADD COLUMN `CATEGORIA` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" & a & "` ADD COLUMN `REFERENCIA` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" & a & "` ADD COLUMN `DESCRIPCION` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' At 2000 characters, DESCRIPCION_EXTENDIDA is the widest varchar in the setup.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" & a & "` ADD COLUMN `DESCRIPCION_EXTENDIDA` varchar(2000) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' COSTE_PUNTOS is text like USUARIOS.PUNTOS, so comparing a cost with a balance in SQL
        ' needs a cast to get numeric order.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" & a & "` ADD COLUMN `COSTE_PUNTOS` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' filename defaults to the text '0', so an article saved without a file name reads back
        ' '0', not NULL. IMAGEN below defaults to NULL.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" & a & "` ADD COLUMN `filename` varchar(40) NULL DEFAULT 0;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' A MEDIUMBLOB holds at most 16,777,215 bytes (2^24 - 1) per row, so a larger image does
        ' not fit in this column.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" & a & "` ADD COLUMN `IMAGEN` MEDIUMBLOB NULL DEFAULT NULL ;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' 80 marks ARTICULOS complete.
        PB.Value = 80

        ' EMPRESAS has three text columns and no seed rows.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`EMPRESAS" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`EMPRESAS" & a & "` ADD COLUMN `NOMBRE` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' CIF is text of up to 40 characters. No UNIQUE key is declared, so two companies may
        ' share one.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`EMPRESAS" & a & "` ADD COLUMN `CIF` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' EMPRESAS.PASSWORD allows 40 characters, ten more than USUARIOS.PASSWORD.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`EMPRESAS" & a & "` ADD COLUMN `PASSWORD` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        PB.Value = 85

        ' ESTABLECIMIENTOS is created after EMPRESAS. Its N_EMPRESA column is the only link
        ' between the two, and it is held as text.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`ESTABLECIMIENTOS" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' N_EMPRESA is text of up to 40 characters, wide enough for either an EMPRESAS id or a
        ' company NOMBRE, which is also at most 40.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ESTABLECIMIENTOS" & a & "` ADD COLUMN `N_EMPRESA` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ESTABLECIMIENTOS" & a & "` ADD COLUMN `NOMBRE` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' POBLACION is a 40-character text column, narrower than the 80 used for
        ' MUNICIPIO_ENVIO_CANJEO_USUARIO in PEDIDOS.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ESTABLECIMIENTOS" & a & "` ADD COLUMN `POBLACION` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' IMPORTE_PARA_1_PUNTO is stored as text, so code that turns a purchase amount into points
        ' has to convert it to a number first.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`ESTABLECIMIENTOS" & a & "` ADD COLUMN `IMPORTE_PARA_1_PUNTO` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' 90 marks ESTABLECIMIENTOS complete.
        PB.Value = 90

        ' CONFIGURACION holds single text values addressed by row id. The loop below creates the
        ' rows, and two of them are then filled by id.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`CONFIGURACION" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' VALOR allows 40 characters, and nothing above checks the length of PassS1. A longer
        ' password reaches this limit in the update of row 5, where it is rejected or cut
        ' depending on the server's SQL mode.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`CONFIGURACION" & a & "` ADD COLUMN `VALOR` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' x is a class field, not a local, so it is reset here. The loop body runs for x = 0
        ' through 50, which inserts 51 rows with ids 1 to 51 in the new table.
        x = 0

        ' Do ... Loop While tests after the body, so the first insert runs before x is compared.
        Do
            ' This table name has no backticks and still parses, because the suffix holds only
            ' digits and the letters A-F.
            strconsulta = "INSERT INTO velnenix_SISFI_NET.CONFIGURACION" & a & " (VALOR) values( '' );"

            ' A fresh command for each insert means 51 command objects are created in the loop.
            myComando = New MySqlCommand
            myComando.CommandText = strconsulta
            myComando.CommandType = CommandType.Text
            myComando.Connection = conexBD
            myComando.ExecuteNonQuery()

            ' The increment follows the insert, so the loop ends at the test made once x has
            ' become 51.
            x = x + 1

        Loop While x <= 50

        ' Rows 4 and 5 exist only because the loop above inserted at least 5 rows. An UPDATE that
        ' matches no row raises no error, so with fewer than 5 rows these values would stay unset
        ' without any message.
        strconsulta = "update velnenix_SISFI_NET.CONFIGURACION" & a & " set valor ='1.30' where id = '4'"

        ' The id is written as the text '4'. MySQL converts it to a number to compare with the int
        ' id, so the row with id 4 is matched and its VALOR becomes '1.30'.
        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' Row 5 receives the same text that is saved below in My.Settings.pass and, as
        ' EncriptarCadena output, in pass.dp.
        strconsulta = "update velnenix_SISFI_NET.CONFIGURACION" & a & " set valor = @valor where id = '5'"

        ' The statement carries the placeholder @valor, which the driver fills from the parameter
        ' added below.
        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        ' The password goes in as a parameter, so quotes or other SQL characters in it are stored
        ' as typed and do not end the statement.
        myComando.Parameters.AddWithValue("@valor", PassS1.Text)
        ' After this call row 5 holds PassS1 exactly as typed.
        myComando.ExecuteNonQuery()

        ' 95 marks CONFIGURACION created and seeded.
        PB.Value = 95

        ' MOVIMIENTOS gets id plus sixteen columns and no seed rows.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' ID_EMPRESA is varchar(40) here but varchar(10) in VALES and cola_impresion, so the same
        ' id has a different maximum length in each table.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `ID_EMPRESA` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' EMPRESA sits next to ID_EMPRESA, so a movement can hold a company's name as text
        ' alongside its id.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `EMPRESA` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' ID_ESTABLECIMIENTO and ESTABLECIMIENTO form the same pairing of id and name as the
        ' company columns above.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `ID_ESTABLECIMIENTO` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `ESTABLECIMIENTO` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `ID_USUARIO` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' USUARIO completes the third pair of id and name. Nothing in the schema updates it when a
        ' name changes in USUARIOS.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `USUARIO` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' FECHA is a DATE while HORA is text, so a movement's date and time are kept in two
        ' columns of different types.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `FECHA` date;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' HORA is free text of up to 40 characters, so the time format is whatever the writing
        ' code supplies.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `HORA` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' TIPO_OPERACION is free text, and the schema does not limit it to a set of operation
        ' types.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `TIPO_OPERACION` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' IMPORTE_COMPRA is text, so a decimal amount keeps whatever separator it was written
        ' with.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `IMPORTE_COMPRA` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `PUNTOS_OBTENIDOS` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' REF_CANJEO, DESCRIPCION_Canjeo and CANTIDAD_Canjeo are 40-character text columns with
        ' NULL defaults, so a movement that writes none of them leaves all three NULL.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `REF_CANJEO` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `DESCRIPCION_Canjeo` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `CANTIDAD_Canjeo` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' PUNTOS_RESTADOS is a column of its own beside PUNTOS_OBTENIDOS, so one row can record
        ' points added, points removed, or both.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `PUNTOS_RESTADOS` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`MOVIMIENTOS" & a & "` ADD COLUMN `SALDO_ACTUAL` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' 98 marks MOVIMIENTOS complete. LINEAS_PEDIDO and PEDIDOS remain.
        PB.Value = 98

        ' No foreign keys are declared on any table, so LINEAS_PEDIDO can be created before
        ' PEDIDOS, and the server does not check ID_Pedido against PEDIDOS.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' ID_Pedido is varchar(40) while PEDIDOS.id is int, so a join compares a string with a
        ' number.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" & a & "` ADD COLUMN `ID_Pedido` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' ID_ART allows ten characters, enough for the decimal text of an int(11) ARTICULOS id up
        ' to 2,147,483,647, which has ten digits.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" & a & "` ADD COLUMN `ID_ART` varchar(10) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' Referencia is varchar(40), the same width as ARTICULOS.REFERENCIA, so a copied reference
        ' fits.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" & a & "` ADD COLUMN `Referencia` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' Descripcion_Articulo holds 40 characters, half the 80 of ARTICULOS.DESCRIPCION, so a
        ' copied description longer than 40 does not fit.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" & a & "` ADD COLUMN `Descripcion_Articulo` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" & a & "` ADD COLUMN `Cantidad` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" & a & "` ADD COLUMN `Puntos` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' PEDIDOS is the last table created. Its columns hold the user and delivery fields for an
        ' order as text.
        strconsulta = "CREATE TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' ID_USUARIO is text while USUARIOS.id is int, so matching an order to its user in SQL
        ' compares a string with a number.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `ID_USUARIO` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `USUARIO` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' At 240 characters the delivery address is the widest column in PEDIDOS.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `DIRECCION_ENVIO_CANJEO_USUARIO` varchar(240) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' CP_CANJEO_USUARIO holds at most eight characters.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `CP_CANJEO_USUARIO` varchar(8) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' MUNICIPIO, PROVINCIA and PAIS for the delivery are 80-character text, wide enough for
        ' names, unlike the four-character pais and provincia in USUARIOS.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `MUNICIPIO_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `PROVINCIA_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `PAIS_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' TELEFONO_ENVIO_CANJEO_USUARIO allows 80 characters, fewer than the 120 of
        ' USUARIOS.TELEFONO, so a longer value copied from there does not fit.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `TELEFONO_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' ESTADO_ENVIO_CANJEO_USUARIO is free text, and the table does not limit it to a list of
        ' states.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `ESTADO_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        ' FECHA is a DATE and HORA below is text, the same split as in MOVIMIENTOS.
        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `FECHA` date;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `HORA` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()

        strconsulta = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" & a & "` ADD COLUMN `TIPO_OPERACION` varchar(40) NULL DEFAULT NULL;"

        myComando = New MySqlCommand
        myComando.CommandText = strconsulta
        myComando.CommandType = CommandType.Text
        myComando.Connection = conexBD
        myComando.ExecuteNonQuery()


        ' 100 equals the Maximum set earlier, so this last step stays inside the bar's range.
        PB.Value = 100

        ' The bar is hidden only on this path. The exits and exceptions above leave it visible.
        PB.Visible = False

        ' All database work ends here, and the settings and local files come after.
        conexBD.Close()

        'guardo el password final

        My.Settings.pass = PassS1.Text

        ' The setting named server holds the table suffix, not a host name. It matches the suffix
        ' on the tables just created and the value written to serv.dp.
        My.Settings.server = a

        ' Settings are saved before the files are written, so a failure in the file steps leaves
        ' My.Settings holding the new password and suffix while the files keep their old content.
        My.Settings.Save()

        'creamos el fichero de configuracion que guardara el 
        'password de la conexion para poder conectar con la BD.NET

        Dim ficheroconeccion As encriptador
        ' encriptador supplies EncriptarCadena, which is used below for both files. The same
        ' instance handles the password and the suffix.
        ficheroconeccion = New encriptador
        ' ruta first holds the pass.dp path and is then reassigned to the serv.dp path.
        Dim ruta As String

        ' M_Pass and M_serv hold the EncriptarCadena results that are written to the two files.
        Dim M_Pass As String
        Dim M_serv As String
        ' fs and fse are the streams for pass.dp and serv.dp. Each is closed through the
        ' StreamWriter wrapped around it.
        Dim fs, fse As FileStream
        Dim buffer, buffer1 As StreamWriter

        ' File.Open does not create folders, so c:\infoSISFI_NET\configuracion must already exist.
        ' If it does not, File.Open throws after the tables and My.Settings have already been
        ' written.
        ruta = "c:\infoSISFI_NET\configuracion\pass.dp"

        'eliminamos el fichero
        If File.Exists(ruta) Then
            ' File.Open with OpenOrCreate does not shorten an existing file, so the old file is
            ' removed first. If the delete fails, the error is dropped, and a new value shorter
            ' than the old one leaves the old tail in place. For example, 16 characters written
            ' over a 24-character file leave the last 8 old characters behind.
            Try
                File.Delete(ruta)
            Catch ioe As Exception
            End Try
        End If
        'escribimos los registros


        M_Pass = ficheroconeccion.EncriptarCadena(My.Settings.pass)

        ' The file receives the string EncriptarCadena returns for the password, not the password
        ' itself, and no line break follows it.
        fs = File.Open(ruta, FileMode.OpenOrCreate, FileAccess.Write)
        ' A StreamWriter built on a stream writes UTF-8 without a byte order mark, so the file
        ' holds only the encoded characters of M_Pass.
        buffer = New StreamWriter(fs)

        'escribimos el password con el que se conecta al servidor, "con una sola linea"
        buffer.Write(M_Pass)
        ' Closing the writer flushes it and also closes fs.
        buffer.Close()


        'creamos el fichero de configuracion que guardara el 
        'nombre de la sutablas de la base de datos.NET

        ruta = "c:\infoSISFI_NET\configuracion\serv.dp"

        'eliminamos el fichero
        If File.Exists(ruta) Then
            Try
                File.Delete(ruta)
            Catch ioe As Exception
            End Try
        End If
        'escribimos los registros


        M_serv = ficheroconeccion.EncriptarCadena(My.Settings.server)

        ' serv.dp receives the string EncriptarCadena returns for the suffix, again with no line
        ' break after it.
        fse = File.Open(ruta, FileMode.OpenOrCreate, FileAccess.Write)
        ' pass.dp is already written and closed at this point, so a failure from here on leaves
        ' pass.dp updated and serv.dp unchanged.
        buffer1 = New StreamWriter(fse)

        'escribimos el nombre de las tablas a las que referenciaremos, "con una sola linea"

        buffer1.Write(M_serv)
        ' Closing the writer flushes it and also closes fse.
        buffer1.Close()


        'saco mensaje y cierro

        Select Case Form1.idioma

            ' Only case 0 shows the suffix. Case 1 shows just the restart message, and any other
            ' idioma value closes the form with no message.
            Case 0

                ' The message shows a, the same suffix that is now in My.Settings.server and,
                ' after EncriptarCadena, in serv.dp.
                MsgBox("La referencia de Base de Datos SISFI .NET para otras conexiones es: " & a)
                ' MsgBox is modal, so the form closes only after the user dismisses these boxes.
                MsgBox("Proceso Finalizado, es preciso reiniciar el programa")

            Case 1

                MsgBox("End Process, it is necessary to restart the program")


        End Select


        ' Me.Close runs only once the files are written and any message boxes are dismissed. An
        ' exception anywhere above leaves the form open.
        Me.Close()

    End Sub

    ''' <summary>
    ''' This handler is attached to the same Button1.Click event as Button1_Click, so both run on
    ''' each click, and anything added here runs together with the setup.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub


    ''' <summary>
    ''' Label3 is hidden in the designer. Reading registro.nmaquina goes through the default
    ''' instance of registro, which is created if none exists yet.
    ''' </summary>
    Private Sub CrearBD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The text is copied once, when the form loads, so a later change to registro.nmaquina
        ' does not reach Label3.
        Label3.Text = registro.nmaquina.Text

    End Sub

    ''' <summary>
    ''' The check box is ticked only when No_Automatico holds the text "1", and any other value,
    ''' including an empty one, clears it. tip_cone is the default instance, and a form closed after
    ''' ShowDialog is not disposed, so the same instance is shown each time.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' No_Automatico is compared as text. Option Compare Text makes no difference here because
        ' "1" has no letter case.
        If My.Settings.No_Automatico = "1" Then
            tip_cone.CheckBox1.Checked = True
        Else
            tip_cone.CheckBox1.Checked = False
        End If


        Try
            ' Any exception from the dialog is dropped here, so this form stays open whatever
            ' happens there.
            tip_cone.ShowDialog()
        Catch

        End Try

    End Sub
End Class
