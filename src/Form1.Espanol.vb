' Sets the Spanish captions for the main window and for the program's other windows in one pass,
' by assigning fixed strings to the Text of menu items, labels, buttons, check boxes, radio
' buttons, group boxes and window titles. The single routine reaches the other windows through
' names such as altausuario, listusu, listfich and CrearBD. Those controls must exist under
' exactly these names whenever it runs. Several windows are visited in more than one With block,
' and the assignments run top to bottom, so the last caption written to a control is the one that
' stays. It reads no state and only overwrites captions, so calling it again gives the same
' result.
Imports System.Management 'para opteber el nº de serie chequeo

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "IDIOMA LABEL"
#Region "menu"
    ''' <summary>
    ''' Writes only the controls listed here. Any control left out of this list keeps whatever text
    ''' it last had, so a new control needs its own line here to appear in Spanish.
    ''' </summary>
    Private Sub idioma0()

        ArchivoToolStripMenuItem.Text = "Archivo"
        MinimizarToolStripMenuItem.Text = "Minimizar a Icono"
        USUARIOSToolStripMenuItem.Text = "Usuarios"
        AltaDeUsuarioToolStripMenuItem.Text = "Nuevo Usuario"
        ListadoDeUSUARIOSToolStripMenuItem.Text = "Lista de USUARIOS"

        RegistrarIncidenciaToolStripMenuItem.Text = "Añadir Incidencia"
        ' DepartamentosToolStripMenuItem and DepartametosToolStripMenuItem are two distinct items,
        ' and both get the caption 'empresas', so both entries read the same in the menu.
        DepartamentosToolStripMenuItem.Text = "empresas"
        DepartametosToolStripMenuItem.Text = "empresas"
        SECCIONESToolStripMenuItem.Text = "Secciones"

        FICHAJESToolStripMenuItem.Text = "Fichajes"
        ListadoDeFichaesToolStripMenuItem.Text = "Listado de Movimientos"

        BaseDeDatosToolStripMenuItem.Text = "Base de Datos"
        CrearBaseDeDatosToolStripMenuItem.Text = "Crear Base de Datos"
        ElimiarBaseDeDatosToolStripMenuItem.Text = "Eliminar Base de Datos"

        AcercaDeDCPRetailToolStripMenuItem1.Text = "Acerca de SISFI"
        AyudaToolStripMenuItem.Text = "Ayuda"
        RegistrarDCPRetailToolStripMenuItem.Text = "Registrar SISFI"

        'menu idioma
        IdiomaToolStripMenuItem.Text = "Idioma"
        ' The language names are themselves given in Spanish, so the language menu is translated
        ' along with everything else.
        EspañolToolStripMenuItem.Text = "Español"
        InglesToolStripMenuItem.Text = "Ingles"

        ' Button5 is a button on the main window rather than a menu item, but its caption is set
        ' here with the menu.
        Button5.Text = "Cambio de Usuario"
        SeleccionEmpresaEstablecimientoToolStripMenuItem.Text = "Seleccion Empresa / Establecimiento"

        CategoriasCatalogoToolStripMenuItem.Text = "Categorias del Catalogo"
        ArticulosCatalogoToolStripMenuItem.Text = "Articulos del Catalogo"
        DiseñoTarjetaClientesToolStripMenuItem.Text = "Diseño de tarjeta de Clientes"

        ' altausuario is visited again further down, where Button2 is overwritten with 'Guardar
        ' Cliente' and CheckBox1 and Button3 are written again. The later block decides what users
        ' see, so change captions there.
        With altausuario
            .Label1.Text = "Codigo"
            .Label2.Text = "Nombre"
            .Label3.Text = "Apellido"
            .Label4.Text = "Telefono"
            .Label5.Text = "Fecha Alta"
            .Label7.Text = "Año de nacimiento"
            .Label8.Text = "Cargo"
            .Label9.Text = "Informacion Extra"
            .CheckBox1.Text = "Activo"
            .Button2.Text = "Guardar Usuario"
            .Button3.Text = "Cancelar"

        End With

        ' listusu is revisited below, and that later block wins. For example, Label3 ends as
        ' 'Apellidos', Label7 as 'Fecha nacimiento' and Button1 as 'Cerrar'.
        With listusu
            .Label1.Text = "Codigo"
            .Label2.Text = "Nombre"
            .Label3.Text = "Apellido"
            .Label4.Text = "Telefono"
            .Label5.Text = "Fecha Alta"
            .Label7.Text = "Año nacimiento"
            .Label8.Text = "Cargo"
            .Label9.Text = "Informacion Extra"
            .Activo.Text = "Activo"
            .modi.Text = "Modificar Usuario"
            .guar.Text = "Guardar Usuario"
            .Button1.Text = "Cancelar"
        End With

        ' listfich is revisited below. Its title ends as '     Listado de Movimientos', and Label1
        ' to Label3 are replaced there too.
        With listfich
            .Text = "Listado de FICHAJES"
            .Label1.Text = "Mostrar FICHAJES de"
            .Label2.Text = "Desde el"
            .Label3.Text = "Hasta el"
            .Button1.Text = "Buscar"
            .Button2.Text = "Exportar a Excel"

        End With

        With fichemp
            .Text = "Listado de FICHAJES Emparejados"
            .Label1.Text = "Mostrar FICHAJES de"
            .Label2.Text = "Desde el"
            .Label3.Text = "Hasta el"
            .Button1.Text = "Buscar"
            .Button2.Text = "Exportar a Excel"
            ' The three total captions end in a colon and read as headings for the totals on that
            ' window.
            .thoras.Text = "Total Horas Trabajadas:"
            .tretraso.Text = "Total Horas perdidas del horario:"
            .tanticipo.Text = "Total Horas Añadidas al Horario:"
        End With


        With empleact
            .Label1.Text = "Empleados Trabajando Actualemente"
            .Label2.Text = "Empleados Ausentes Actualmente"
            .Button1.Text = "Actualizar"
            .Button2.Text = "Cerrar"
        End With

        'CREARBD
        With CrearBD
            ' This title and Button1's 'Crear BD' are overwritten by the second CrearBD block
            ' below.
            .Text = "Crear Base de Datos"
            .Label1.Text = "Control"
            .Button1.Text = "Crear BD"

        End With

        'ACERCA
        With acercade
            ' Label8 heads the serial number shown in the about window.
            .Label8.Text = "Nº de Serie SISFI:"
            .Label6.Text = "Todos los Derechos Registrados por VelneNix Biometria  ©  2009"
            .Button1.Text = "Cerrar"
        End With

        'quitar de la barra y meter en la ventana restaurar y ocultar
        RestaurarDCPRetailToolStripMenuItem.Text = "Restaurar / Ocultar SISFI"

        'icono 
        NotifyIcon1.BalloonTipText = "Haga doble click en el icono para restaurar SISFI"
        ' The balloon title and text are only seen when the tray icon shows its balloon; setting
        ' them here just prepares the wording.
        NotifyIcon1.BalloonTipTitle = "SISFI se minimizo"

        ' ACTUALIZ
        With Actualizacion

            ' The leading spaces are part of the title string and show as indentation in the title
            ' bar. Most titles set below use the same five-space prefix.
            .Text = "     Actualización"
            .Label1.Text = "Detalles de la Actualización disponible:"
            .Label2.Text = "Software:"
            .Label3.Text = "Versión:"
            .Label4.Text = "Fecha de Actualización:"
            .Label5.Text = "Mejoras de la Versión:"
            .Label6.Text = "Le recordamos que si usted no tiene contratada la Asistencia Tecnica y Actualizaciones Online, no debe actualizar su software."
            .Button1.Text = "Descargar Actualizacion e Instalar"
            .Button2.Text = "Cancelar"
            ' vbNewLine splits this message over two lines of the label.
            .Label7.Text = "Descargando, espere por favor " & vbNewLine & "Puede tardar varios minutos ..."
        End With

        'alta pais

        With alta_pais
            .Text = "     Nuevo Pais"
            .label1.Text = "Codigo de Pais:"
            .Label4.Text = "Nombre de Pais:"
            .Button5.Text = "Guardar"
            .Button6.Text = "Cerrar"

        End With
        'alta provincia

        With ALTA_PROVINCIA
            .Text = "     Nueva Provincia"
            .label1.Text = "Codigo de Provincia:"
            .Label4.Text = "Nombre de Provincia:"
            .Label11.Text = "Codigo Pais:"
            .Label10.Text = "Pais:"
            .Button5.Text = "Guardar"
            .Button6.Text = "Cerrar"

        End With


        With altausuario
            .Label20.Text = "Codigo Pais"
            .Label19.Text = "Pais"
            .Label22.Text = "Codigo Provincia"
            .Label21.Text = "Provincia"
            .Label16.Text = "Poblacion"
            .Label17.Text = "Codigo Postal"
            .Label13.Text = "Direccion"
            .Label12.Text = "Sexo"
            ' Tells the user to enter the birth date in year/month/day order.
            .Label23.Text = "Año/Mes/Dia"

            .CheckBox1.Text = "Activo"
            .CheckBox2.Text = "Cliente con puntos previos"
            .RadioButton1.Text = "Hombre"
            .RadioButton2.Text = "Mujer"
            .Button2.Text = "Guardar Cliente"
            .Button1.Text = "Imprimir Tarjeta"
            .Button3.Text = "Cerrar"
            .Label14.Text = "Numero de Tarjeta"
        End With

        With Canjeo_PUNTOS
            .Text = "     Cambiar puntos"
            .Label20.Text = "ID Socio"
            .Label21.Text = "ID Cliente"
            .Label17.Text = "Nº Tarjeta"
            .Label11.Text = "Nombre"
            .Label15.Text = "Apellidos"
            .Label1.Text = "Categoria"
            .Label13.Text = "Articulos"
            ' Instruction shown while waiting for a card read on the points exchange window.
            .Label2.Text = "Pase la Tarjeta del Cliente por el Lector y luego retirela ..."

            .Label12.Text = "Puntos"
            .GroupBox1.Text = "Teclas"
            .Label5.Text = "Unidades"
            .Label6.Text = "Total coste de puntos"
            .Label9.Text = "Puntos disponibles"
            .Label10.Text = "Puntos restantes"
            .Button16.Text = "Realizar cambio"
            .Button1.Text = "Cerrar"

        End With

        With CrearBD
            .Text = "     Crear Base de Datos"
            .Label4.Text = "Password"
            .Label6.Text = "Repetir Password"
            .Button1.Text = "Crear base de datos"
            .GroupBox1.Text = "Ayuda"
            ' Label8 quotes the caption of Button1 set two lines above, 'Crear base de datos'.
            ' Rename them together.
            .Label8.Text = "Introduzca un password dos veces y haga clic en 'Crear base de datos'"
        End With

        'Encontrar usurio con dni
        With DNI_desco
            .Text = "DNI desconocido"
            .Label1.Text = "El DNI que introdujo es desconocido"
            .Label2.Text = "¿ Desea realizar crear un nuevo cliente ?"
            .Button1.Text = "Si"
            .Button2.Text = "No"
        End With


        With establecimientos
            .Text = "     Establecimientos"
            .Label1.Text = "Empresa"
            ' establecimientos carries two label sets with identical captions: Label1, 7, 3, 2 and
            ' 8 here, and Label6, 5, 4, 10 and 9 below. Keep each pair in step.
            .Label7.Text = "Codigo establecimiento"
            .Label3.Text = "Nombre del establecimiento"
            .Label2.Text = "Poblacion del establecimiento"
            .Label8.Text = "Cantidad a consumir / comprar para obtener un punto"
            .Button1.Text = "Añadir"
            .GroupBox1.Text = "Ayuda"
            .Label12.Text = "Cantidad a consumir para obtener un punto."
            ' This help text explains the per-establishment euros-per-point value that Label8 and
            ' Label9 head.
            .Label11.Text = "Desde aqui se define cuantos euros debe consumir el cliente para obtener 1 punto. Este valor se puede definir por cada establecimiento."
            .Label6.Text = "Empresa"
            .Label5.Text = "Codigo establecimiento"
            .Label4.Text = "Nombre del establecimiento"
            .Label10.Text = "Poblacion del establecimiento"
            .Label9.Text = "Cantidad a consumir / comprar para obtener un punto"
            .guarsec.Text = "Guardar cambios"
            .Button2.Text = "Cerrar"

        End With


        With intro_puntos

            .Label14.Text = "Nombre:"
            .Label20.Text = "ID Socio:"
            .Label2.Text = "ID Usuario:"
            .Label4.Text = "ID Tarjeta:"
            .Label15.Text = "Apellidos:"
            .Label3.Text = "Puntos:"

            ' Tells the operator to type the purchase amount and then lift the card.
            .Label5.Text = "Introduzca el importe de la compra y levante la Tarjeta"
            .Button15.Text = "Cambio Puntos"
            .Button16.Text = "Cerrar"

        End With

        With listfich
            .Text = "     Listado de Movimientos"
            .Label1.Text = "Mostrar movimientos de:"
            .Label2.Text = "desde fecha"
            .Label3.Text = "hasta fecha"
            .Label4.Text = "Filtro (nombre o apellido)"
            .Label5.Text = "Filtro (ID empresa)"
            .Label6.Text = "Filtro (ID establecimiento)"
            .Label7.Text = "Dejar en blanco para 'Todos'."

            .Button2.Text = "Exportar a Excel"

            .Button1.Text = "Buscar"

        End With


        With listusu
            .Text = "     Listado de Clientes"
            .Label1.Text = "Codigo"
            .Label2.Text = "Nombre"
            .Label3.Text = "Apellidos"
            .Label4.Text = "Telefono"
            .Label5.Text = "Fecha Alta"
            .Label6.Text = "Email"
            .Label15.Text = "DNI"
            .Label22.Text = "Dirección"
            .Label8.Text = "Cargo"
            .Label13.Text = "ID Tarjeta"
            .Label7.Text = "Fecha nacimiento"
            .Label12.Text = "Sexo"
            .RadioButton1.Text = "Hombre"
            .RadioButton2.Text = "Mujer"
            .Button5.Text = "Exportar"
            .modi.Text = "Modificar"
            .guar.Text = "Guardar"
            .Button2.Text = "Borrar Cliente"
            .Button4.Text = "Buscar"
            .Button1.Text = "Cerrar"
            .Button3.Text = "Imprimir tarjeta"
            ' Label13 is written twice in this block, so 'Numero de Tarjeta' replaces the 'ID
            ' Tarjeta' set above.
            .Label13.Text = "Numero de Tarjeta"
        End With


        With registro
            .Label13.Text = "Velnenix Sistema de Fidelizacion .NET"
            .Label12.Text = "Versión"
            .Label10.Text = "SISFI aun no fue activado"
            ' vbNewLine breaks this notice into two lines.
            .Label3.Text = "Es preciso ponerse en contacto con " & vbNewLine & "VelneNix para obtener el numero de Serie"
            .Label7.Text = "Registrado a: (Obligatorio)"
            .Label5.Text = "Número de Máquina"
            .Label6.Text = "Número de Serie"
            .Label4.Text = "Email (Obligatorio)"

            .Button3.Text = "Versión de Prueba"
            .Button1.Text = "Activar"
            .Button2.Text = "Salir"

            .Label1.Text = "Todos los Derechos Registrados por VelneNix Biometria  ©  2014"

        End With


        With select_establecimiento
            .Text = "     Seleccione Empresa / Establecimiento"
            .Label1.Text = "Empresa"
            .Label3.Text = "Establecimiento"
            .Button3.Text = "Validar password"
            ' Label2 and Label3 both read 'Establecimiento'.
            .Label2.Text = "Establecimiento"
            .Button1.Text = "Seleccionar"
            .Button2.Text = "Cancelar"
        End With


        With TARj_DESCO
            .Text = "   Detectada tarjeta desconocida"
            .Label1.Text = "Se ha detectado una tarjeta desconocida..."
            .Label2.Text = "¿ Desea crear un nuevo cliente ?"
            .Button1.Text = "Si"
            .Button2.Text = "No"
            .Label3.Text = "Levante la tarjeta desconocida por favor ..."
        End With

        With tip_cone
            .Text = "     Tipo de conexión"
            ' Label11 below quotes the captions of both radio buttons as 'Servidor propio o local'
            ' and 'Servidor Velnenix'. Rename them together.
            .RadioButton1.Text = "Servidor Velnenix"
            .RadioButton2.Text = "Servidor propio o local"
            .GroupBox1.Text = "Datos de Conexión"
            .Label2.Text = "Servidor"
            .Label3.Text = "Usuario"
            .Label4.Text = "Password"
            .Button1.Text = "Guardar Cambios"
            .Label5.Text = "Si es un servidor web se debe crear manualmente"
            ' Label5 and Label1 read as one sentence split across two labels. The database name in
            ' Label1 is caption text only.
            .Label1.Text = "una Base de Datos llamada: 'velnenix_SISFI_NET'"
            .Button2.Text = "Crear Base de Datos"
            .CheckBox1.Text = "No Automatico ( Usa lector emulador teclado)"
            .CheckBox2.Text = "Imprimir Ticket"
            .Button3.Text = "Seleccionar impresora"
            .Label6.Text = "Impresora"
            .CheckBox3.Text = "No redondear en la asignacion de puntos"
            .GroupBox2.Text = "Ayuda"
            .Label12.Text = "Servidor"
            .Label11.Text = "Si se va a conectar en modo local ó a un servidor web suyo seleccione 'Servidor propio o local'. Seleccione 'Servidor Velnenix' solo si Velnenix se lo pidió expresamente."
            .Label8.Text = "Datos de conexión"
            ' Label7 quotes 'Guardar cambios' and 'Crear Base de Datos', the captions of Button1
            ' and Button2 above. Button1 reads 'Guardar Cambios' with a capital C. Keep these
            ' names in step when renaming either side.
            .Label7.Text = "Si trabaja con un servidor propio o local introduzca los datos de conexion, si su conexion es local el servidor es 'Localhost' y el usuario 'root', el password es el que usted introdujo dos veces en la instalacion MySql ( paso 1 del instalador )." & vbNewLine &
                " Haga clic en 'Guardar cambios' y luego haga clic en 'Crear Base de Datos'." & vbNewLine &
                "Se abrirá una nueva ventana para crear la base de datos."
            ' Label10, Label14 and Label16 head the help paragraphs and repeat the captions of
            ' CheckBox1 (shortened), CheckBox2 and CheckBox3.
            .Label10.Text = "No Automatico"
            ' Label9 refers to the 'Leer Tarjeta' button whose caption is set on Ventana_emergente
            ' at the end of this routine.
            .Label9.Text = "Si va a usar lectores emulador teclado ( tipo codigo de barras, banda magnetica, proximidad, etc ) active esta opción y le saldrá una ventanita que podrá colocar donde quiera. Haciendo clic en el boton 'Leer Tarjeta' de esa ventanita podra leer una tarjeta de cliente cuando quiera."
            .Label14.Text = "Imprimir Ticket"
            .Label13.Text = "Si desea que se imprima un ticket con los movimientos de puntos con cada operación, seleccione impresora y active la opción."
            .Label16.Text = "No redondear en la asignacion de puntos"
            ' The caption works an example in euros. With 10 euros per point and this option off,
            ' a purchase of 8 or 9 euros would still earn the point by rounding. With the option
            ' on, it would not.
            .Label15.Text = "Si activa esta opcion y por ejemplo usted define que cada 10 euros de compra asigna un punto, no se asignara un punto hasta que se alcancen los 10 € en la compra. Si no lo activa el cliente al realizar una compra de 8 ó 9 euros recibiria el punto por proximidad o rendondeo."
        End With

        With Ventana_emergente
            ' This caption is quoted in tip_cone's Label9 help text, so rename both together.
            .Button1.Text = "Leer Tarjeta"
        End With

    End Sub
#End Region


#End Region

End Class
