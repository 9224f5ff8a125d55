Imports System.Windows.Forms

''' <summary>Los menús Programa y Ventana y el Maestro de ventanas, desde la ventana principal.</summary>
Public Class MenuProgramaTests
    Private ReadOnly Property Menu As Menu.MenuItemCollection
        Get
            Return LanbeRen.DefInstance.MainMenu1.MenuItems
        End Get
    End Property

    ' Cada botón abre su ventana como el elemento del menú (Consulta/Impresión y Listados tras la
    ' clave de acceso) y deshabilita el mismo elemento; el correo pasa por ShellExecuteA sin error;
    ' cerrar el Maestro vuelve a habilitar su elemento.
    <Fact>
    Public Sub MaestroDeVentanas()
        Programa.Iniciar()
        Ejecutar(Sub() Maestro.DefInstance.BotonSalir.PerformClick())
        Assert.True(Menu(0).MenuItems(0).Enabled)
        Ejecutar(Sub() Menu(0).MenuItems(0).PerformClick())
        Assert.False(Menu(0).MenuItems(0).Enabled)
        Dim M = Hija(Of Maestro)()
        Assert.True(M.EtiquetaNota.Visible And M.EtiquetaEmail.Visible)
        Assert.StartsWith("Registre gratis", M.EtiquetaDiasPrueba.Text)
        Ejecutar(Sub() Elevar(M.EtiquetaEmail, "Click", EventArgs.Empty))
        Assert.Empty(Mensajes)
        Dim Clave = New Action(Of Form)(Sub(f)
                                            CType(f, IClave).TextoClave.Text = "1111"
                                            CType(f, IClave).BotonAceptar.PerformClick()
                                        End Sub)
        Responder(Clave, Clave)
        Dim Casos = {
            Tuple.Create(M.BotonGSueldo, GetType(GSueldos), Menu(1).MenuItems(0)),
            Tuple.Create(M.BotonISueldo, GetType(ISueldos), Menu(1).MenuItems(1)),
            Tuple.Create(M.BotonLSueldo, GetType(LSueldos), Menu(1).MenuItems(2)),
            Tuple.Create(M.BotonMEmpleado, GetType(MEmpleado), Menu(2).MenuItems(0).MenuItems(2)),
            Tuple.Create(M.BotonMAConcepto, GetType(MAConcepto), Menu(2).MenuItems(0).MenuItems(4)),
            Tuple.Create(M.BotonNConcepto, GetType(NConcepto), Menu(2).MenuItems(5).MenuItems(1)),
            Tuple.Create(M.BotonMConcepto, GetType(MConcepto), Menu(2).MenuItems(5).MenuItems(2)),
            Tuple.Create(M.BotonNCategoria, GetType(NCategoria), Menu(2).MenuItems(4).MenuItems(1)),
            Tuple.Create(M.BotonCamposSIJP, GetType(MACampoSIJP), Menu(2).MenuItems(9).MenuItems(1)),
            Tuple.Create(M.BotonEstructuraSIJP, GetType(EDatosSIJP), Menu(2).MenuItems(9).MenuItems(3))}
        For Each Caso In Casos
            Ejecutar(Sub() Caso.Item1.PerformClick())
            Assert.Contains(LanbeRen.DefInstance.MdiChildren, Function(f) f.GetType() Is Caso.Item2)
            Assert.False(Caso.Item3.Enabled, Caso.Item3.Text)
        Next
        Ejecutar(Sub() M.BotonAcerca.PerformClick())
        Assert.Equal({"Ingresar clave", "Ingresar clave", "Acerca de TelteRix LanbeRen.."}, Mensajes)
        Ejecutar(Sub() M.BotonSalir.PerformClick())
        Assert.True(Menu(0).MenuItems(0).Enabled)
        Assert.False(MaestroVentana)
        ' Generación de sueldos pregunta al cerrarse: se cierra aquí y no al iniciar la próxima prueba.
        Ejecutar(Sub() Hija(Of GSueldos)().Close())
    End Sub

    ' Cada casilla muestra la fila 0 de Configuracion, se guarda al marcarla junto con la variable
    ' que gobierna, y al reabrir se ve lo guardado.
    <Fact>
    Public Sub ConfiguracionGeneral()
        Programa.Iniciar()
        Const Columnas = "SELECT BorrarDatosIngresadosGSueldo, RedondeoTotalNeto, BorrarDatosIngresados, MaestroVentana, MayusculaApellido, CambiarPunto FROM Configuracion"
        Dim Casillas = Function() {Configuracion.DefInstance.CheckIngresarSueldo, Configuracion.DefInstance.CheckRedondeo, Configuracion.DefInstance.CheckBorrarDatoRegistro,
                                   Configuracion.DefInstance.CheckMaestro, Configuracion.DefInstance.CheckDatosMayuscula, Configuracion.DefInstance.CheckCambiarPunto}
        Dim Antes = Consultar("director.mdb", Columnas).Rows(0).ItemArray.Select(Function(v) CBool(v)).ToArray()
        Ejecutar(Sub() Menu(0).MenuItems(1).PerformClick())
        Assert.False(Menu(0).MenuItems(1).Enabled)
        Assert.Equal(Antes, Casillas().Select(Function(c) c.Checked))
        Ejecutar(Sub() Array.ForEach(Casillas(), Sub(c) Elevar(c, "Click", EventArgs.Empty)))
        Dim Despues = Antes.Select(Function(v) Not v).ToArray()
        Assert.Equal(Despues, Consultar("director.mdb", Columnas).Rows(0).ItemArray.Select(Function(v) CBool(v)))
        Assert.Equal({Despues(2), Despues(4), Despues(5)}, {BorrarDatoNuevoRegistro, Mayuscula, CambiarPunto})
        Ejecutar(Sub() Configuracion.DefInstance.BotonSalir.PerformClick())
        Assert.True(Menu(0).MenuItems(1).Enabled)
        Ejecutar(Sub() Menu(0).MenuItems(1).PerformClick())
        Assert.Equal(Despues, Casillas().Select(Function(c) c.Checked))
        Assert.Empty(Mensajes)
    End Sub

    ' Acerca de muestra programa, estado y versión; sus enlaces, Sitio web y Actualizaciones no
    ' terminan en error.
    <Fact>
    Public Sub AcercaDeYEnlacesWeb()
        Programa.Iniciar()
        Dim Etiquetas As String() = Nothing
        Responder(New Action(Of Form)(Sub(f)
                                          Dim V = CType(f, version)
                                          Etiquetas = {V.EtiquetaPrograma.Text, V.EtiquetaEstado.Text, V.EtiquetaVersion.Text}
                                          Array.ForEach({V._EtiquetaEmail_0, V._EtiquetaEmail_1, V.EtiquetaURL, V.EtiquetaURLVentaTec}, Sub(c) Elevar(c, "Click", EventArgs.Empty))
                                          V.aceptar.PerformClick()
                                      End Sub))
        Ejecutar(Sub() Menu(0).MenuItems(6).PerformClick())
        Assert.NotEmpty(Etiquetas(0))
        Assert.Equal("Estado actual : Demo", Etiquetas(1))
        Assert.StartsWith(" Versión ", Etiquetas(2))
        Ejecutar(Sub()
                     Menu(0).MenuItems(3).PerformClick()
                     Menu(0).MenuItems(4).PerformClick()
                 End Sub)
        Assert.Equal({"Acerca de TelteRix LanbeRen.."}, Mensajes)
    End Sub

    ' Con una segunda empresa creada en Empresa, Transferir avisa los datos faltantes y el origen
    ' igual al destino, y copia las filas elegidas a la base de la empresa destino, a su nombre.
    <Fact>
    Public Sub TransferirDatosEntreEmpresas()
        Programa.Iniciar()
        Ejecutar(Sub()
                     Menu(2).MenuItems(6).PerformClick()
                     Empresa.DefInstance.TextoEmpleador.Text = "Segunda S.R.L."
                     Empresa.DefInstance.TextoCUIT.Text = "20-12345678-6"
                     Empresa.DefInstance.BotonCrear.PerformClick()
                     Empresa.DefInstance.BotonSalir.PerformClick()
                     Menu(0).MenuItems(5).PerformClick()
                 End Sub)
        Assert.False(Menu(0).MenuItems(5).Enabled)
        Dim T = Hija(Of TDEmpresa)()
        Mensajes.Clear()
        Ejecutar(Sub()
                     T.BotonTransferir.PerformClick()
                     T.CombinadaEmpleadorOrigen.Text = "Empresa Modelo S.A."
                     T.CombinadaEmpleadorDestino.Text = "Empresa Modelo S.A."
                     For i = 0 To 3 : T.ListaTabla.SetSelected(i, True) : Next
                     T.BotonTransferir.PerformClick()
                     T.CombinadaEmpleadorDestino.Text = "Segunda S.R.L."
                     T.BotonTransferir.PerformClick()
                 End Sub)
        ' La plantilla de la empresa nueva ya trae la categoría "Sin Categoría" y su sueldo básico:
        ' esas dos filas se rechazan y las demás se copian.
        Assert.Equal(4, Mensajes.Count)
        Assert.Equal({"Faltan datos requeridos.", "Las empresas origen y destino no pueden ser iguales."}, Mensajes.Take(2))
        Assert.StartsWith("La categoría SIN CATEGORÍA no pudo ser transferido.", Mensajes(2))
        Assert.StartsWith("El concepto SUELDO BÁSICO con categoría SIN CATEGORÍA no pudo ser transferido.", Mensajes(3))
        For Each Tabla In {"SCategoria", "SConceptos", "SEmpleados"}
            Dim Origen = Consultar("director.mdb", "SELECT COUNT(*) FROM " & Tabla).Rows(0)(0)
            Dim Copiadas = Consultar("1\director.mdb", "SELECT COUNT(*) FROM " & Tabla & " WHERE Empleador = 'Segunda S.R.L.'").Rows(0)(0)
            Assert.Equal(CLng(Origen) - If(Tabla = "SEmpleados", 0, 1), CLng(Copiadas))
        Next
        Ejecutar(Sub() T.BotonSalir.PerformClick())
        Assert.True(Menu(0).MenuItems(5).Enabled)
    End Sub

    ' Salir (el menú o cerrar la ventana principal) pregunta; con No el programa sigue abierto.
    ' (Con Sí termina el proceso con End, que aquí no se prueba.)
    <Fact>
    Public Sub SalirConNoSigueAbierto()
        Programa.Iniciar()
        ' Antes de la pregunta puede salir, al azar, el aviso de copias de seguridad.
        ' El botón No del mensaje de Mono lleva DialogResult.Cancel: se lo busca por su texto.
        Dim No = New Action(Of Form)(Sub(f) f.Controls.OfType(Of Button)().OrderBy(Function(b) b.Text <> "No").First().PerformClick())
        Responder(No, No, No, No)
        Ejecutar(Sub() Menu(0).MenuItems(7).PerformClick())
        Ejecutar(Sub() LanbeRen.DefInstance.Close())
        Dim Pregunta = "Gracias por usar LanbeRen 2010." & vbCrLf & "¿Desea salir del programa?"
        Assert.Equal(2, Mensajes.Where(Function(m) m = Pregunta).Count())
        Assert.True(LanbeRen.DefInstance.Visible)
    End Sub

    ' Mosaico y Cascada ordenan las ventanas hijas, Listado de ventanas las nombra; Ayuda y
    ' Calculadora, que aquí no existen, no terminan en error.
    <Fact>
    Public Sub MenuVentana()
        Programa.Iniciar()
        Ejecutar(Sub() Menu(0).MenuItems(1).PerformClick())
        Dim Hijas = LanbeRen.DefInstance.MdiChildren
        Ejecutar(Sub() Menu(3).MenuItems(0).PerformClick())
        Assert.Equal(Hijas.Length, Hijas.Select(Function(f) f.Top).Distinct().Count())
        Assert.All(Hijas, Sub(f) Assert.Equal(0, f.Left))
        Ejecutar(Sub() Menu(3).MenuItems(1).PerformClick())
        Assert.Equal(Hijas.Length, Hijas.Select(Function(f) f.Left).Distinct().Count())
        Ejecutar(Sub()
                     Menu(3).MenuItems(6).PerformClick()
                     Menu(3).MenuItems(3).PerformClick()
                     Menu(3).MenuItems(5).PerformClick()
                 End Sub)
        ' Mono llena la lista cuando dibuja el elemento.
        Dim Lista = Menu(3).MenuItems(7)
        Ejecutar(Sub() GetType(MenuItem).GetMethod("PopulateWindowMenu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Lista, Nothing))
        Assert.Equal(Hijas.Select(Function(f) f.Text).OrderBy(Function(s) s), Lista.MenuItems.Cast(Of MenuItem).Select(Function(i) i.Text.Substring(3)).OrderBy(Function(s) s))
    End Sub

    ' Cada ventana que excluye a Generación de sueldos se reconoce por su propio elemento de Datos
    ' y el mensaje la nombra, también desde el Maestro; con Cambiar clave abierta, Generación de
    ' sueldos se abre.
    <Fact>
    Public Sub GuardasDeGeneracionDeSueldos()
        Programa.Iniciar()
        Dim Casos = {Tuple.Create(6, "Empresa"), Tuple.Create(12, "Compactar bases de datos"), Tuple.Create(13, "Estado")}
        For Each Caso In Casos
            Mensajes.Clear()
            Ejecutar(Sub()
                         Menu(2).MenuItems(Caso.Item1).PerformClick()
                         Menu(1).MenuItems(0).PerformClick()
                         If Caso.Item1 <> 12 Then Maestro.DefInstance.BotonGSueldo.PerformClick()
                     End Sub)
            Dim Aviso = "Si la ventana " & Caso.Item2 & " está abierta, no es posible ingresar a la ventana Generación de sueldos."
            Assert.Equal(If(Caso.Item1 = 12, {Aviso}, {Aviso, Aviso}), Mensajes)
            ' Compactar sólo rehabilita su elemento con su botón Salir.
            Ejecutar(Sub() If Caso.Item1 = 12 Then CompactarBD.DefInstance.BotonSalir.PerformClick() Else LanbeRen.DefInstance.ActiveMdiChild.Close())
        Next
        Mensajes.Clear()
        Ejecutar(Sub()
                     Menu(2).MenuItems(11).PerformClick()
                     Menu(1).MenuItems(0).PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        Assert.IsType(Of GSueldos)(LanbeRen.DefInstance.ActiveMdiChild)
        Ejecutar(Sub() Hija(Of GSueldos)().Close())
    End Sub

    ' Ctrl+M, Ctrl+O, Ctrl+C y Ctrl+L abren el elemento que los muestra (el primero del menú), no
    ' los de Ventana: Maestro de ventanas, Configuración general, Cambiar clave y la clave de Listado.
    <Fact>
    Public Sub AtajosDelMenu()
        Programa.Iniciar()
        Ejecutar(Sub() Maestro.DefInstance.BotonSalir.PerformClick())
        Responder(DialogResult.Cancel)
        For Each Letra In {Keys.M, Keys.O, Keys.C, Keys.L}
            Ejecutar(Sub() GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(LanbeRen.DefInstance, {New Message(), Keys.Control Or Letra}))
        Next
        Assert.Equal({GetType(Maestro), GetType(Configuracion), GetType(Clave)}, LanbeRen.DefInstance.MdiChildren.Select(Function(f) f.GetType()))
        Assert.Equal({"Ingresar clave"}, Mensajes)
    End Sub
End Class
