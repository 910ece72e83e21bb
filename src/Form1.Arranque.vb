Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            MkDir("c:\infoSISFI_NET")
        Catch ex As Exception

        End Try
        Try
            MkDir("c:\infoSISFI_NET\actualizaciones")
        Catch ex As Exception

        End Try
        Try
            MkDir("c:\infoSISFI_NET\configuracion")
        Catch ex As Exception

        End Try

        Dim encriptar_Des As New encriptador
        Dim strPath, cadena, des As String

        Try
            MkDir("c:\DK")
        Catch ex As Exception

        End Try

        If My.Settings.id_licencia = "" Then My.Settings.id_licencia = "0"

        strPath = "c:\infoSISFI_NET\configuracion\ID_L.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.id_licencia = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.id_licencia)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        Try

            strPath = "c:\DK\sisfi.rut"
            Dim cp As String
            cp = encriptar_Des.EncriptarCadena(Application.StartupPath + "\SISFI .NET.exe")

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cp)
            sw.Close()

        Catch ex As Exception
        End Try


        Try

            strPath = "c:\DK\sisfi.id"
            Dim cp As String
            cp = encriptar_Des.EncriptarCadena(My.Settings.id_licencia)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cp)
            sw.Close()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        'COMPROBAR SI HAY EN EJECUCION un dacticontrol EJECUTANDOSE
        strPath = "c:\DK\mr.rut"
        If System.IO.File.Exists(strPath) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine
            sr.Close()
            des = encriptar_Des.DesEncriptarCadena(cadena)

            Dim bandera As Boolean

            Try
                For Each p As Process In System.Diagnostics.Process.GetProcessesByName("DactilKey")
                    bandera = True
                Next

                If bandera = True Then
                Else
                    Shell(des, AppWinStyle.NormalFocus, True, 2000)
                    System.Threading.Thread.Sleep(5000)
                End If
            Catch ex As Exception

            End Try


        End If

        strPath = "c:\infoSISFI_NET\configuracion\c_a.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.Cod_admin = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.Cod_admin)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        strPath = "c:\infoSISFI_NET\configuracion\c_u.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.Cod_usu = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.Cod_usu)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'NUMEROS CON O SIN REDONDEO
        strPath = "c:\infoSISFI_NET\configuracion\n_r.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.no_redondeo = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.no_redondeo)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        strPath = "c:\infoSISFI_NET\configuracion\e_p.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.e_prueba = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.e_prueba)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'INICIO del dia de prueba
        strPath = "c:\infoSISFI_NET\configuracion\f_p.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.f_prueba = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.f_prueba)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'Lo que fija la fecha hasta donde se permite mostrar las acciones de asistencia 
        strPath = "c:\infoSISFI_NET\configuracion\f_h_a.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.Fecha_hasta_Asistencia = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.Fecha_hasta_Asistencia)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If


        'miramos si tiene la version especial
        strPath = "c:\infoSISFI_NET\configuracion\h2.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.Hamster2 = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.Hamster2)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If


        strPath = "c:\infoSISFI_NET\configuracion\id_iae.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.ID_IAE = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.ID_IAE)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'control de del Idioma
        strPath = "c:\infoSISFI_NET\configuracion\idi.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.Idioma = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.Idioma)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'todo lo refernete a las impresoras
        'impresora facturas
        strPath = "c:\infoSISFI_NET\configuracion\imp_f.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.impresora_facturas = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.impresora_facturas)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'impresora tcikets
        strPath = "c:\infoSISFI_NET\configuracion\imp_t.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.impresora_ticket = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.impresora_ticket)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If


        'impresora para ticket
        strPath = "c:\infoSISFI_NET\configuracion\imp_t_s_n.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.imprimir_ticket = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.imprimir_ticket)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If


        'Nombre de la empresa
        strPath = "c:\infoSISFI_NET\configuracion\n_emp.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.n_empresa = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.n_empresa)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'Codigo de la tabla de maquina
        strPath = "c:\infoSISFI_NET\configuracion\n_maq.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.n_maquina = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.n_maquina)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'Codigo de la tabla de la serie
        strPath = "c:\infoSISFI_NET\configuracion\n_s.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.N_serie = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.N_serie)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If



        'control de la no necesidad de Seleccionar imprimir
        strPath = "c:\infoSISFI_NET\configuracion\n_auto.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.No_Automatico = des

        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.No_Automatico)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If


        'Password de servidor
        strPath = "c:\infoSISFI_NET\configuracion\pass.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.pass = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.pass)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'registrado
        strPath = "c:\infoSISFI_NET\configuracion\reg.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.registrado = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.registrado)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'email del que envia correo
        strPath = "c:\infoSISFI_NET\configuracion\ema.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.email = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.email)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'SERVIDOR
        strPath = "c:\infoSISFI_NET\configuracion\serv.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.server = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.server)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'configuracion de tickets de PEDIDOS
        'password del servidor de la impresora 
        strPath = "c:\infoSISFI_NET\configuracion\tp_p_pass.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.tp_p_password = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.tp_p_password)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'nombre del servidor
        strPath = "c:\infoSISFI_NET\configuracion\tp_p_serv.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.tp_p_servidor = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.tp_p_servidor)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'muestra o no el Ticket de las Cestas
        strPath = "c:\infoSISFI_NET\configuracion\tp_p_s_n.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.tp_p_si_o_no = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.tp_p_si_o_no)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If

        'usuario del servidor
        strPath = "c:\infoSISFI_NET\configuracion\tp_p_usu.dp"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            My.Settings.tp_p_usuario = des
        Else
            cadena = encriptar_Des.EncriptarCadena(My.Settings.tp_p_usuario)

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
        End If


        'revisamos el idioma
        If My.Settings.Idioma <> "" Then
            Select Case My.Settings.Idioma
                Case "0"
                    Call idioma0()
                Case "1"
                    idioma = 1
                    Call idioma1()
                Case "2"
                    idioma = 2
                    Call idioma2()
                Case Else
                    idioma = 0
                    My.Settings.Idioma = "0"
                    idioma0()
            End Select
        Else
            idioma = 0
            My.Settings.Idioma = "0"
            idioma0()
        End If

        My.Settings.Save()
        password.Text = My.Settings.pass

        If My.Settings.necesita_SSL = True Then
            configuracion_correo.CheckBox2.Checked = True
        End If
        If My.Settings.no_redondeo = "1" Then
            tip_cone.CheckBox3.Checked = True
        End If

        ID_USU.Text = My.Settings.id_usu
        server.Text = My.Settings.server
        acercade.Label7.Text = server.Text
        tip_cone.impre.Text = My.Settings.impresora_ticket
        pass_usu.Text = My.Settings.Cod_usu
        If My.Settings.imprimir_ticket = True Then
            correo.CheckBox1.Checked = True
            tip_cone.CheckBox2.Checked = True
        Else
            correo.CheckBox1.Checked = False
            tip_cone.CheckBox2.Checked = False

        End If


        ObtenerSerie()

        'lo necesario para la carga del programa 
        versiondcpr = "1.18.40"
        versionbd = "1.33"

        ver.Text = versiondcpr
        inicio.version.Text = ver.Text
        acercade.version.Text = ver.Text
        acercade.versiondb.Text = versionbd

        If My.Settings.no_redondeo = "1" Then
            CheckBox4.Checked = True

        End If


        strPath = "c:\DK\L.IO"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            LDK = des

        End If

        strPath = "c:\DK\U.IO"

        If System.IO.File.Exists(strPath) = True Then

            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            Dim sr As New System.IO.StreamReader(fs)
            cadena = sr.ReadLine

            sr.Close()

            des = encriptar_Des.DesEncriptarCadena(cadena)

            UDK = des

        End If

        If LDK = "1" Then
            My.Settings.Lic_DK = True
        Else
            My.Settings.Lic_DK = False
        End If
        If My.Settings.Lic_DK = True Then
            inicio.en_dk.Visible = True
            Me.en_dk.Visible = True

            Do While UDK = "" And LDK = ""
                strPath = "c:\DK\L.IO"

                If System.IO.File.Exists(strPath) = True Then

                    Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                    Dim sr As New System.IO.StreamReader(fs)
                    cadena = sr.ReadLine

                    sr.Close()

                    des = encriptar_Des.DesEncriptarCadena(cadena)

                    LDK = des

                End If

                strPath = "c:\DK\U.IO"

                If System.IO.File.Exists(strPath) = True Then

                    Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                    Dim sr As New System.IO.StreamReader(fs)
                    cadena = sr.ReadLine

                    sr.Close()

                    des = encriptar_Des.DesEncriptarCadena(cadena)

                    UDK = des

                End If

                If UDK = "" And LDK = "" Then
                    MsgBox("Por favor inicie sesion en DactilKey")
                End If
            Loop

        Else
            inicio.en_dk.Visible = False

        End If
        usuDK.Text = UDK

        'funcion de que compruebe si tenemos registro o no tenemos registro por dias 
        comprobar_registro()
        comprobar_prueba()


        If regi = "1" Then
        Else
            If regipru <> "1" Then GoTo no

            Dim rr As Integer

            rr = DateDiff(DateInterval.Day, regipru2, Now)
            If rr > 30 Or rr < 0 Then
                registro.Button3.Enabled = False
                MsgBox("Fin de periodo de prueba.")
            Else
                Select Case Me.idioma
                    Case 0
                        MsgBox("Lleva " + CStr(rr) + " de prueba de los 30 totales.")
                    Case 1
                        MsgBox("You are in the " + CStr(rr) + "th day of the 30 test")
                End Select

                inicio.Timer1.Enabled = True
                inicio.ShowDialog()

                GoTo ok
            End If
        End If
no:

        registro.registradoa.Text = My.Settings.n_empresa
        inicio.REGISTRADOA.Text = registro.registradoa.Text
        'comprobamos la maquina
        VolumeSerialNumber()

        registro.anmaquina.Text = My.Settings.n_maquina
        inicio.nmaquina.Text = registro.anmaquina.Text

        If registro.anmaquina.Text <> registro.nmaquina.Text Then
            If My.Settings.Lic_DK = True Then
                regenerar_DK()
                GoTo no
            Else

                registro.ShowDialog()
                Me.Hide()
            End If

        End If
        registro.nserie.Text = My.Settings.N_serie
        inicio.nserie.Text = registro.nserie.Text
        acercade.nserie.Text = registro.nserie.Text
        If registro.nserie.Text <> registro.Label9.Text Then
            Me.Hide()

        End If
        'comprobamos la serie
        If regi <> "1" Then
            If My.Settings.Lic_DK = True Then
                regenerar_DK()
                GoTo no
            Else
                registro.ShowDialog()
                GoTo ok
            End If


        End If


        inicio.Timer1.Enabled = True
        inicio.ShowDialog()
        RegistrarDCPRetailToolStripMenuItem.Enabled = False
ok:

        Dim resp As String
        Dim s_s As Boolean = False

        Do While My.Settings.n_empresa = ""
            resp = InputBox("Por favor introduzca el Nombre de la Empresa." + vbNewLine + "Nos falta ese dato para continuar." + vbNewLine + vbNewLine + " Gracias por su colaboracion", "     Nombre de su Empresa", "")
            My.Settings.n_empresa = resp
            My.Settings.Save()
            strPath = "c:\infoSISFI_NET\configuracion\n_emp.dp"
            If System.IO.File.Exists(strPath) = True Then
                Try
                    System.IO.File.Delete(strPath)
                Catch ex As Exception

                End Try
            End If
            cadena = encriptar_Des.EncriptarCadena(My.Settings.n_empresa)
            Dim fs As System.IO.FileStream = System.IO.File.Open(strPath, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.Write(cadena)
            sw.Close()
            s_s = True

        Loop
        PictureBox6.Visible = True
        Timer4.Enabled = True
        iad.Text = "I.A.D.: Conectando..."
        Call Conexion_ext()
        Call Conexion()
        id_EMPRESA.Text = My.Settings.numero_empresa
        ID_ESTABLECIMIENTO.Text = My.Settings.numero_establecimiento
        Try

            If Not DBCon Is Nothing Then
                DBCon.Close()

            End If


            DBCon.Open()

            Dim CMD_A As MySql.Data.MySqlClient.MySqlCommand
            Dim DBReader As IDataReader
            CMD_A = New MySql.Data.MySqlClient.MySqlCommand

            CMD_A.Connection = DBCon
            CMD_A.CommandText = "SELECT * FROM EMPRESAS" + server.Text + " WHERE ID= @id;"
            CMD_A.Parameters.AddWithValue("@id", id_EMPRESA.Text)

            CMD_A.CommandType = CommandType.Text
            Try
                DBReader = CMD_A.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try


            Do While DBReader.Read

                EMPRESA.Text = DBReader.Item("NOMBRE")

            Loop
            DBReader = Nothing

            DBCon.Close()
        Catch

        End Try

        Try

            If Not DBCon Is Nothing Then
                DBCon.Close()

            End If


            DBCon.Open()

            Dim CMD_A As MySql.Data.MySqlClient.MySqlCommand
            Dim DBReader As IDataReader
            CMD_A = New MySql.Data.MySqlClient.MySqlCommand

            CMD_A.Connection = DBCon
            CMD_A.CommandText = "SELECT * FROM ESTABLECIMIENTOS" + server.Text + " WHERE ID= @id;"
            CMD_A.Parameters.AddWithValue("@id", ID_ESTABLECIMIENTO.Text)

            CMD_A.CommandType = CommandType.Text
            Try
                DBReader = CMD_A.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try


            Do While DBReader.Read

                ESTABLECIMIENTO.Text = DBReader.Item("NOMBRE")
                ExP.Text = DBReader.Item("IMPORTE_PARA_1_PUNTO")
            Loop
            DBReader = Nothing

            DBCon.Close()
        Catch

        End Try

        Try
            Call recuperar_configuracion(4)
        Catch

        End Try

        If Val(tvalor) < Val(versionbd) Then
            DAT.ListBox1.Items.Add("Por actualizacion de version de D-TPV es preciso actualizar la base de datos. Este proceso se realizará automaticamente.")
            DAT.Show()
            DAT.ListBox1.Refresh()
            DAT.Refresh()

            Timer9.Enabled = True

nop:
            Select Case tvalor
                Case "0"
                    GoTo cargardb
                Case "1.1"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If
                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" + server.Text + "` ADD COLUMN `PASSWORD` varchar(30);"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.2", 4)
                    tvalor = "1.2"
                    GoTo nop
                Case "1.2"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If

                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    SQLADD.CommandText = "drop TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "`;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "CREATE TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'NOMBRE 
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `NOMBRE` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_NOM` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_NOM` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_NOM` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `NOM_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `NOM_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'APELLIDOS
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_APELL` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_APELL` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_APELL` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `APELL_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `APELL_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'ID_CLI
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_ID_CLI` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_ID_CLI` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_ID_CLI` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `ID_CLI_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `ID_CLI_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'N_SOC
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_N_SOC` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_N_SOC` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_N_SOC` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `N_SOC_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `N_SOC_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'F_ALTA
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_F_ALTA` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_F_ALTA` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_F_ALTA` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `F_ALTA_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `F_ALTA_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'EMAIL
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_EMAIL` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_EMAIL` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_EMAIL` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `EMAIL_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `EMAIL_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'TELE
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_TELE` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_TELE` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_TELE` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TELE_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TELE_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'T_CLIENTE

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_T_CLI` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_T_CLI` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_T_CLI` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_CLI_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_CLI_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'EMPRE
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_EMPRE` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_EMPRE` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_EMPRE` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `EMPRE_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `EMPRE_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    'ESTA
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_ESTA` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `T_FUEN_ESTA` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `TAMA_FUEN_ESTA` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `ESTA_X` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `ESTA_Y` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.21", 4)
                    tvalor = "1.21"
                    GoTo nop
                Case "1.21"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If
                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" + server.Text + "` ADD COLUMN `Sexo` varchar(5);"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" + server.Text + "` ADD COLUMN `filename` varchar(40) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" + server.Text + "` ADD COLUMN `IMAGEN` MEDIUMBLOB NULL DEFAULT NULL ;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.22", 4)
                    tvalor = "1.22"
                    GoTo nop
                Case "1.22"

                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If
                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `VISI_C_B_NS` varchar(80) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `C_B_NS_X` varchar(80) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`D_TAR" + server.Text + "` ADD COLUMN `C_B_NS_Y` varchar(80) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.23", 4)
                    tvalor = "1.23"
                    GoTo nop
                Case "1.23"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If
                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" + server.Text + "` ADD COLUMN `dni` varchar(30);"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.24", 4)
                    tvalor = "1.24"
                    GoTo nop
                Case "1.24"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If
                    DBCon.Open()
                    'tenemos que crear todas las tablas de PAISES , PROVINCIAS ,
                    ' e incorporar el pais y la provincia del usuario 
                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" + server.Text + "` ADD COLUMN `pais` varchar(4) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" + server.Text + "` ADD COLUMN `provincia` varchar(4) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`USUARIOS" + server.Text + "` ADD COLUMN `Direccion` varchar(100) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "CREATE TABLE `velnenix_SISFI_NET`.`PAISES" + server.Text + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PAISES" + server.Text + "` ADD COLUMN `Descripcion` varchar(60) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PAISES" + server.Text + "`(descripcion) values('ESPAÑA')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PAISES" + server.Text + "`(descripcion) values('EXTRANJERO')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "CREATE TABLE `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "` ADD COLUMN `Descripcion` varchar(60) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "` ADD COLUMN `cod_pais` varchar(6) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO velnenix_SISFI_NET.PROVINCIAS" + server.Text + "(descripcion,cod_pais) values('ÁLAVA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO velnenix_SISFI_NET.PROVINCIAS" + server.Text + "(descripcion,cod_pais) values('ALBACETE','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('ÁLICANTE','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('ÁLMERIA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('ÁSTURIAS','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('BADAJOZ','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('BARCELONA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('BURGOS','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('CACERES','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('CADIZ','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('CANTABRIA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('CASTELLON','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('CIUDAD REAL','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('ISLAS BALEARES','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('LA CORUÑA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('LAS PALMAS','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('CUENCA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('GERONA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('GRANADA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('GUADALAJARA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('GUIPUZKOA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('HUELVA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('JAEN','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('LEON','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('LERIDA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('LA RIOJA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('LUGO','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('MADRID','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('MALAGA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('NAVARRA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('MURCIA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('ORENSE','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('PALENCIA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('PONTEVEDRA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('SALAMANCA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('ST. CRUZ DE TENERIFE','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('SEGOVIA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('SEVILLA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('SORIA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('TARRAGONA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('TERUEL','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('TOLEDO','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('VALENCIA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('VALLADOLID','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('BIZKAIA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('ZAMORA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('ZARAGOZA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('CEUTA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "INSERT INTO `velnenix_SISFI_NET`.`PROVINCIAS" + server.Text + "`(descripcion,cod_pais) values('MELILLA','1')"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "CREATE TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `ID_EMPRESA` varchar(10) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `ID_LOCAL` varchar(10) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `IMPORTE_PUNTOS` varchar(10) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `NUMERO_VALE` varchar(20) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `VALE_USADO_POR_ID_CLIENTE` varchar(10) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()


                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `VALE_USADO_POR_NOMBRE_APELLIDOS_CLIENTE` varchar(240) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.25", 4)
                    tvalor = "1.25"
                    GoTo nop
                Case "1.25"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If

                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    SQLADD.CommandText = "CREATE TABLE `velnenix_SISFI_NET`.`cola_impresion" + server.Text + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`cola_impresion" + server.Text + "` ADD COLUMN `id_empresa` varchar(10) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`cola_impresion" + server.Text + "` ADD COLUMN `id_establecimiento` varchar(10) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`cola_impresion" + server.Text + "` ADD COLUMN `n_puntos` varchar(10) NULL DEFAULT 0;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.26", 4)
                    tvalor = "1.26"
                    GoTo nop
                Case "1.26"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If

                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `FECHA_CREACION` DATE;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `FECHA_UTILIZACION` Date;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.27", 4)
                    tvalor = "1.27"
                    GoTo nop
                Case "1.27"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If

                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand

                    Try


                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `FECHA_CREACION` DATE;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()

                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`VALES" + server.Text + "` ADD COLUMN `FECHA_UTILIZACION` Date;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch

                    End Try
                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.28", 4)
                    tvalor = "1.28"
                    GoTo nop
                Case "1.28"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If

                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`ARTICULOS" + server.Text + "` ADD COLUMN `DESCRIPCION_EXTENDIDA` varchar(2000) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.29", 4)
                    tvalor = "1.29"
                    GoTo nop
                Case "1.29"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If

                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    SQLADD.CommandText = "CREATE TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" + server.Text + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" + server.Text + "` ADD COLUMN `ID_Pedido` varchar(40) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" + server.Text + "` ADD COLUMN `Referencia` varchar(40) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" + server.Text + "` ADD COLUMN `Descripcion_Articulo` varchar(40) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" + server.Text + "` ADD COLUMN `Cantidad` varchar(40) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" + server.Text + "` ADD COLUMN `Puntos` varchar(40) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`LINEAS_PEDIDO" + server.Text + "` ADD COLUMN `ID_ART` varchar(10) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "CREATE TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `ID_USUARIO` varchar(40) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `USUARIO` varchar(40) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `DIRECCION_ENVIO_CANJEO_USUARIO` varchar(240) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `CP_CANJEO_USUARIO` varchar(8) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `MUNICIPIO_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `PROVINCIA_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `PAIS_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `TELEFONO_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `ESTADO_ENVIO_CANJEO_USUARIO` varchar(80) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `FECHA` date;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `HORA` varchar(40) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()
                    SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`PEDIDOS" + server.Text + "` ADD COLUMN `TIPO_OPERACION` varchar(40) NULL DEFAULT NULL;"
                    SQLADD.CommandType = CommandType.Text
                    SQLADD.Connection = DBCon
                    SQLADD.ExecuteNonQuery()

                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.30", 4)
                    tvalor = "1.30"
                    GoTo nop
                Case "1.30"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If

                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    Try


                        SQLADD.CommandText = "CREATE TABLE `velnenix_SISFI_NET`.`cumple_dias" + server.Text + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch

                    End Try
                    Try


                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`cumple_dias" + server.Text + "` ADD COLUMN `Cod_Cli`  varchar(10) NULL DEFAULT 0;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch

                    End Try
                    Try


                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`cumple_dias" + server.Text + "` ADD COLUMN `Cliente`  varchar(140) NULL DEFAULT 0;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch

                    End Try
                    Try


                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`cumple_dias" + server.Text + "` ADD COLUMN `Email`  varchar(140) NULL DEFAULT 0;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch

                    End Try
                    Try


                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`cumple_dias" + server.Text + "` ADD COLUMN `Telefono`  varchar(140) NULL DEFAULT 0;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch

                    End Try
                    Try


                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`cumple_dias" + server.Text + "` ADD COLUMN `Fecha_Nacimiento`  varchar(40) NULL DEFAULT 0;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch

                    End Try
                    Try


                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`cumple_dias" + server.Text + "` ADD COLUMN `anos_cumple`  varchar(10) NULL DEFAULT 0;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch

                    End Try

                    DBCon.Close()

                    Call UPDATE_CONFIGURACION("1.31", 4)
                    tvalor = "1.31"
                    GoTo nop
                Case "1.31"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If

                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    Try


                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`usuarios" + server.Text + "` modify `EMAIL` varchar(120) NULL DEFAULT 0;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                    Call UPDATE_CONFIGURACION("1.32", 4)
                    tvalor = "1.32"
                    GoTo nop
                Case "1.32"
                    If Not DBCon Is Nothing Then
                        DBCon.Close()

                    End If

                    DBCon.Open()

                    Dim SQLADD As New MySql.Data.MySqlClient.MySqlCommand
                    Try


                        SQLADD.CommandText = "ALTER TABLE `velnenix_SISFI_NET`.`usuarios" + server.Text + "` modify `Telefono` varchar(120) NULL DEFAULT 0;"
                        SQLADD.CommandType = CommandType.Text
                        SQLADD.Connection = DBCon
                        SQLADD.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                    Call UPDATE_CONFIGURACION("1.33", 4)
                    tvalor = "1.33"

            End Select

cargardb:
            Select Case idioma
                Case 0
                    DAT.ListBox1.Items.Add("Base de Datos Actualizada.")
                    DAT.Show()
                    DAT.ListBox1.Refresh()
                    DAT.Refresh()
                    Timer9.Enabled = True
                    checkbd.Text = "Base Datos version " + tvalor + " - Ok"
                Case 1
                    DAT.ListBox1.Items.Add("Database Updated.")
                    DAT.Show()
                    DAT.ListBox1.Refresh()
                    DAT.Refresh()

                    Timer9.Enabled = True
                    checkbd.Text = "Database version " + tvalor + " - Ok"
            End Select


        Else
            Select Case idioma
                Case 0
                    checkbd.Text = "Base Datos version " + tvalor + " - Ok"
                Case 1
                    checkbd.Text = "Database version " + tvalor + " - Ok"
            End Select
        End If

        Try
            Call recuperar_configuracion(6)
            pass_Ad.Text = tvalor
        Catch ex As Exception

        End Try
        iad.Text = "I.A.D.: Revisando Seguridad del Software ..."
        iad.Text = "I.A.D.: Conectando con servidor principal I.A.D. ( Inteligencia Artificial de Velnenix )..."

        Try
            If My.Settings.ID_IAE = "" Or s_s = True Then
                My.Settings.ID_IAE = ""
                Call existo_en_IAD()
            End If
            la_ID_IAD.Text = My.Settings.ID_IAE

            iad.Text = "I.A.D.: Conectado con servidor principal I.A.D. ( Inteligencia Artificial de Velnenix ), esperando instrucciones ..."
            Call IAD_informa_ultima_conexion()

            Call IAD_recibe_intrucciones()

        Catch

        End Try

        Try
            If My.Settings.id_licencia = "" Then
                Call EXISTE_licencia(My.Settings.n_maquina, My.Settings.N_serie, My.Settings.email, My.Settings.n_maquina)
            Else
                ID_L.Text = My.Settings.id_licencia
            End If

        Catch

        End Try

        If pass_Ad.Text = "" Or pass_Ad.Text = "0" Then
            GroupBox3.Visible = True
            MenuStrip1.Enabled = True

        Else
            MenuStrip1.Enabled = False

        End If

        Try


            impre.Text = My.Settings.impresora
        Catch

        End Try
        Timer4.Enabled = False
        PictureBox6.Visible = False
        PictureBox7.Visible = True
        iad.Visible = False
        iadok.Visible = True
        If My.Settings.No_Automatico = "1" Then
            Try
                Ventana_emergente.TopMost = True

                Ventana_emergente.Show()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            Try
                Ventana_emergente.TopMost = False

                Ventana_emergente.Hide()
                If My.Settings.No_Automatico = "0" Then
                    inciar_lectorMifare()
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try


        End If

        If My.Settings.no_mos_ayuda = "1" Then Me.GroupBox9.Visible = False
        'comprobamos si hay actualizacion que hacer 
        Try
            revisar_Actualizacion()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If existo_en_MAC_ANU() = True Then
            mac_anu.ShowDialog()
        End If

        Try
            enviar_mac_uso("1")
        Catch

        End Try

        postcarga = True

        Timer2.Enabled = True


    End Sub

End Class
