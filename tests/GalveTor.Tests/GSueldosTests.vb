Imports System.Windows.Forms

''' <summary>
''' Administración > Generación de sueldos en el estado Demo: la liquidación se comienza, se ingresan
''' las horas, el cálculo copia la liquidación modelo '1º ENERO 2006', y se cancela o se termina.
''' </summary>
Public Class GSueldosTests
    Implements IDisposable

    ''' <summary>
    ''' These are all the sueldos.mdb tables keyed by NombreSueldo that a liquidation fills.
    ''' Cancelling must empty each of them, and the Demo calculation must copy them.
    ''' </summary>
    Private Shared ReadOnly Tablas() As String = {"Descripcion", "Empleado", "Parcial", "Resultado", "Hijos", "Valores", "EmpleadoCampo", "CampoSIJP"}

    ''' <summary>Datos nuevos y la ventana abierta desde el menú (Ctrl+G).</summary>
    Private Shared Function Abrir() As GSueldos
        ' Programa.Iniciar resets the data, so each test starts from the same model liquidation.
        Programa.Iniciar()
        Ejecutar(Sub() LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(0).PerformClick())
        ' The window loads asynchronously; Esperar runs on the UI thread until that work is done.
        Ejecutar(Sub() Esperar())
        ' Messages from opening are cleared so each test counts only its own.
        Mensajes.Clear()
        Return GSueldos.DefInstance
    End Function

    ''' <summary>
    ''' Al final de cada prueba se cancela la liquidación sin terminar, que impide cerrar la ventana, y
    ''' la ventana se cierra (su pregunta se acepta), para que la prueba siguiente empiece sin mensajes.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' BloqueoTabla is true from the start of a liquidation until it is cancelled or
        ' calculated. While it is set, the window refuses to close, so the liquidation is
        ' cancelled first with Yes to its warning.
        If BloqueoTabla Then
            Responder(DialogResult.Yes)
            Ejecutar(Sub() GSueldos.DefInstance.BotonCancelar.PerformClick())
        End If
        Ejecutar(Sub()
                     For Each Ventana In LanbeRen.DefInstance.MdiChildren.OfType(Of GSueldos)()
                         Ventana.Close()
                     Next
                 End Sub)
    End Sub

    ''' <summary>
    ''' Simulates typing: each character raises KeyPress and is appended only if the handler did not
    ''' mark it Handled. Enter (ChrW(13)) is never appended, only seen by the handler. For example,
    ''' " A#|""b" leaves "Ab" in the name box.
    ''' </summary>
    Private Shared Sub Teclear(ByVal Caja As TextBox, ByVal Texto As String)
        For Each Letra In Texto
            Dim Tecla As New KeyPressEventArgs(Letra)
            Elevar(Caja, "KeyPress", Tecla)
            If Not Tecla.Handled And Letra <> ChrW(13) Then Caja.AppendText(Letra)
        Next
    End Sub

    ''' <summary>Valores de sueldo: fecha, período, nombre y la confirmación.</summary>
    Private Shared Sub Comenzar(ByVal F As GSueldos, ByVal Nombre As String)
        Ejecutar(Sub()
                     ' Index 0 of the period list is 1 January of the current year.
                     F.TextoFecha.Text = "05/02/2024"
                     F.CombinadaFechaPeriodo.SelectedIndex = 0
                     F.TextoNombre.Text = Nombre
                     F.TextoObservacion.Text = "Prueba"
                 End Sub)
        ' Yes answers the "start the liquidation?" confirmation raised by BotonDatos.
        Responder(DialogResult.Yes)
        Ejecutar(Sub() F.BotonDatos.PerformClick())
        Ejecutar(Sub() Esperar())
    End Sub

    Private Shared Sub IngresarHoras(ByVal F As GSueldos)
        ' The trailing Enter commits the value, just as the user would.
        Ejecutar(Sub() Teclear(F.TextoValorMulti, "8" & ChrW(13)))
        Ejecutar(Sub() Esperar())
    End Sub

    Private Shared Function Filas(ByVal Tabla As String, ByVal Nombre As String) As Integer
        ' Counts a liquidation's rows in one table by NombreSueldo.
        Return Consultar("sueldos.mdb", "SELECT * FROM " & Tabla & " WHERE NombreSueldo = '" & Nombre & "'").Rows.Count
    End Function

    Private Shared Function Grilla(ByVal F As GSueldos) As String()
        ' Flattens each grid row to its cells joined by ";", for example " 2 Fernández Jorge
        ' Alberto;;;Sí". The fields are employee, concept, value and Histórico.
        Return F.TablaConcepto.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(";", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ' Abrir: la lista trae los empleados sin Egreso, el período ofrece tres años de quincenas.
    <Fact>
    Public Sub AbrirListaEmpleadosActivosYPeriodos()
        Dim F = Abrir()
        Assert.Equal({"1   Gómez   María Laura", "2   Fernández   Jorge Alberto", "3   Rodríguez   Ana"}, F.ListaEmpleado.Items.Cast(Of String).ToArray())
        ' Three years of fortnights: 3 × 24 = 72 period start dates.
        Assert.Equal(72, F.CombinadaFechaPeriodo.Items.Count)
        Assert.Equal("01/01/" & Today.Year, F.CombinadaFechaPeriodo.Items(0))
        Assert.True(F.OpcionTodosEmpleado.Checked And F.OpcionTodosConcepto.Checked)
        ' The menu item stays disabled while the window is open, so a second copy cannot be
        ' opened.
        Assert.False(LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(0).Enabled)
    End Sub

    ' Valores de sueldo: datos que faltan, filtros de nombre y fecha, nombre repetido y el comienzo con
    ' sólo los empleados seleccionados.
    <Fact>
    Public Sub ValoresDeSueldoComienzaLaLiquidacion()
        Dim F = Abrir()
        ' Pressing Valores de sueldo with empty fields yields "Faltan datos requeridos.".
        Ejecutar(Sub() F.BotonDatos.PerformClick())
        Ejecutar(Sub()
                     Teclear(F.TextoNombre, " A#|""b")
                     F.TextoFecha.Text = "05" : F.TextoFecha.SelectionStart = 2
                     Elevar(F.TextoFecha, "KeyUp", New KeyEventArgs(Keys.D5))
                 End Sub)
        Assert.Equal("Ab", F.TextoNombre.Text)
        Assert.Equal("05/", F.TextoFecha.Text)
        Assert.Equal(5, Mensajes.Count)
        Assert.Equal("Faltan datos requeridos.", Mensajes(0))
        Assert.StartsWith("No está permitido ingresar comillas", Mensajes(1))
        Mensajes.Clear()
        ' The model liquidation's name is already taken, so the start is refused. That refusal is
        ' the second message, and no lock is taken.
        Comenzar(F, "1º ENERO 2006")
        Assert.StartsWith("Los datos no pueden ser registrados.", Mensajes(1))
        Assert.False(BloqueoTabla)
        Mensajes.Clear()
        Ejecutar(Sub()
                     ' In selection mode, only the highlighted employee at index 1 (legajo 2)
                     ' enters the liquidation.
                     F.OpcionSeleccion.Checked = True
                     F.ListaEmpleado.SetSelected(1, True)
                 End Sub)
        Comenzar(F, "Febrero 2024")
        Assert.Equal(1, Mensajes.Count)
        Assert.StartsWith("Recuerde que los Datos de sueldo no pueden ser modificados", Mensajes(0))
        Dim Descripcion = Consultar("sueldos.mdb", "SELECT * FROM Descripcion WHERE NombreSueldo = 'Febrero 2024'").Rows(0)
        ' "05/02/2024" is read day first, as 5 February 2024.
        Assert.Equal({#2/5/2024#, CDate("01/01/" & Today.Year)}, {Descripcion("FechaDerecha"), Descripcion("FechaPeriodoDerecho")})
        Assert.Equal({"Empresa Modelo S.A.", "Prueba", "CUIL"}, {Descripcion("Empleador"), Descripcion("Descripcion"), Descripcion("DocEmpleadoA")})
        Assert.Equal({" 2 Fernández Jorge Alberto;;;Sí"}, Grilla(F))
        ' The first pending entry is shown with its current value in comma-decimal form.
        Assert.Equal({"2   Fernández   Jorge Alberto", "Horas extras 50%", "12,75"}, {F.TextoEmpleadoValor.Text, F.TextoConcepto.Text, F.TextoValor.Text})
        Assert.True(BloqueoTabla And F.TextoValorMulti.Enabled And F.BotonCancelar.Enabled)
        ' While the liquidation is open, the name, start and exit controls are locked.
        Assert.False(F.BotonDatos.Enabled Or F.BotonSalir.Enabled Or F.TextoNombre.Enabled)
    End Sub

    ' Horas: sólo números reales; Enter pasa el valor a la grilla (en Demo no se guarda) y termina el
    ' ingreso; el doble click cambia Histórico o corrige un valor.
    <Fact>
    Public Sub IngresoDeHorasYCorreccion()
        Dim F = Abrir()
        Comenzar(F, "Febrero 2024")
        Mensajes.Clear()
        ' A letter is rejected with a warning and not appended.
        Ejecutar(Sub() Teclear(F.TextoValorMulti, "a"))
        Assert.Equal("Recuerde que los caracteres permitidos son solo numéricos Reales.", Mensajes(0))
        IngresarHoras(F)
        ' Index 1 is used because index 0 holds the warning for the rejected letter.
        Assert.StartsWith("Se terminó de ingresar los valores horarios, puede proceder", Mensajes(1))
        ' With all employees taken, the entered 8 hours become an extra row under legajo 2.
        ' Employee rows keep empty concept and value cells.
        Assert.Equal({" 1 Gómez María Laura;;;Sí", " 2 Fernández Jorge Alberto;;;Sí", " 2 Fernández Jorge Alberto; Horas extras 50%; 8;", " 3 Rodríguez Ana;;;Sí"}, Grilla(F))
        Assert.True(F.BotonCalculo.Enabled)
        Assert.False(F.TextoValorMulti.Enabled)
        ' In Demo mode, entered hours stay in the grid and are not written to Valores.
        Assert.Equal(0, Filas("Valores", "Febrero 2024"))
        Ejecutar(Sub()
                     ' Double-clicking an employee row toggles Histórico. Double-clicking a value
                     ' row reopens that value for correction.
                     F.TablaConcepto.Items(0).Selected = True
                     Elevar(F.TablaConcepto, "DoubleClick", EventArgs.Empty)
                     F.TablaConcepto.Items(2).Selected = True
                     Elevar(F.TablaConcepto, "DoubleClick", EventArgs.Empty)
                 End Sub)
        Assert.Equal("No", F.TablaConcepto.Items(0).SubItems(3).Text)
        Assert.True(F.TextoValorMulti.Enabled And F.EtiquetaCorreccion.Visible)
        Assert.Equal(" Horas extras 50%", F.TextoConcepto.Text)
        Ejecutar(Sub() Teclear(F.TextoValorMulti, "10" & ChrW(13)))
        ' The correction replaces the value in place; it is shown with a leading space, like the
        ' other cells.
        Assert.Equal(" 10", F.TablaConcepto.Items(2).SubItems(2).Text)
        Assert.False(F.TextoValorMulti.Enabled)
    End Sub

    ' Cálculo en Demo: el aviso, la copia de la liquidación modelo con el nombre nuevo, "Nuevo Sueldos",
    ' y la liquidación nueva en Consulta/Impresión con sus empleados, conceptos y totales.
    <Fact>
    Public Sub CalculoDeValoresEnDemoCopiaLaModelo()
        Dim F = Abrir()
        Comenzar(F, "Febrero 2024")
        IngresarHoras(F)
        Mensajes.Clear()
        Ejecutar(Sub() F.BotonCalculo.PerformClick())
        Ejecutar(Sub() Esperar())
        ' Exactly two messages: the Demo notice, then completion.
        Assert.Equal({"Disculpe, en estado Demo se realizará un cálculo de valores simulado con los datos de la liquidación modelo.", "Se terminó de realizar los cálculos de las liquidaciones de sueldos, puede proceder a la consulta e impresión de recibos."}, Mensajes)
        ' Descripcion is skipped; every other table must hold as many rows for the new name as the
        ' model has.
        For Each Tabla In Tablas.Skip(1)
            Assert.Equal(Filas(Tabla, "1º ENERO 2006"), Filas(Tabla, "Febrero 2024"))
        Next
        ' For legajo 1 the copied net is 1414.8. With 1386.34 for legajo 2, this is part of the
        ' 3.807,10 liquidation total checked below.
        Assert.Equal(1414.8, CDbl(Consultar("sueldos.mdb", "SELECT Neto FROM Resultado WHERE NombreSueldo = 'Febrero 2024' AND Legajo = 1").Rows(0)(0)))
        Dim Centros = Function(Nombre As String) Consultar("sueldos.mdb", "SELECT Legajo, CentroCosto FROM Empleado WHERE NombreSueldo = '" & Nombre & "' ORDER BY Legajo").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1))
        Assert.Equal({"1 Administración", "2 Depósito", "3 Ventas"}, Centros("1º ENERO 2006"))
        Assert.Equal(Centros("1º ENERO 2006"), Centros("Febrero 2024"))
        ' The & marks the button's access key.
        Assert.Equal("&Nuevo Sueldos", F.BotonDatos.Text)
        ' Calculating releases the lock, disables calculation again and leaves no Estado window
        ' open.
        Assert.False(BloqueoTabla Or F.BotonCalculo.Enabled Or Application.OpenForms.OfType(Of Estado).Any())
        Assert.True(F.Enabled And F.BotonSalir.Enabled)
        ' Consulta/Impresión asks for a password; the dialog is answered with 1111 typed into
        ' TextoClave.
        Responder(New Action(Of Form)(Sub(d)
                                          CType(d, IClave).TextoClave.Text = "1111"
                                          CType(d, IClave).BotonAceptar.PerformClick()
                                      End Sub))
        Ejecutar(Sub() LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(1).PerformClick())
        Dim I = ISueldos.DefInstance
        Ejecutar(Sub() I.ListaSueldo.SelectedItem = "Febrero 2024")
        Assert.Equal(3, I.ListaEmpleado.Items.Count)
        Assert.Equal("3.807,10", I.TextoLiqNeto.Text)
        Ejecutar(Sub() I.ListaEmpleado.SelectedIndex = 1)
        ' Legajo 2 has six concept lines, and its net is formatted with "." for thousands and ","
        ' for decimals.
        Assert.Equal(6, I.TablaConcepto.Items.Count)
        Assert.Equal("1.386,34", I.TextoNeto.Text)
    End Sub

    ' Cancelar: tras la confirmación se borran las filas de la liquidación de todas sus tablas.
    <Fact>
    Public Sub CancelarBorraLaLiquidacion()
        Dim F = Abrir()
        Comenzar(F, "Febrero 2024")
        IngresarHoras(F)
        Ejecutar(Sub() F.BotonCalculo.PerformClick())
        Ejecutar(Sub() Esperar())
        Mensajes.Clear()
        ' Answering No to the cancel warning keeps every row; the 17 Parcial rows are still there.
        Responder(DialogResult.No)
        Ejecutar(Sub() F.BotonCancelar.PerformClick())
        Assert.Equal(17, Filas("Parcial", "Febrero 2024"))
        Responder(DialogResult.Yes)
        Ejecutar(Sub() F.BotonCancelar.PerformClick())
        ' Each press shows the same warning once, giving two messages and no further notice after
        ' the deletion.
        Assert.Equal(2, Mensajes.Count)
        Assert.StartsWith("Al cancelar perderá todos los datos calculados", Mensajes(1))
        For Each Tabla In Tablas
            Assert.Equal(0, Filas(Tabla, "Febrero 2024"))
        Next
        ' Cancelling deletes only the new liquidation's rows; the model's rows remain.
        Assert.Equal(17, Filas("Parcial", "1º ENERO 2006"))
        Assert.False(BloqueoTabla Or F.BotonCancelar.Enabled)
        Assert.True(F.TextoNombre.Enabled And F.BotonDatos.Enabled)
        Assert.Empty(F.TablaConcepto.Items)
    End Sub

    ' Nuevo Sueldos y Salir: no se sale con la liquidación sin terminar; después se pregunta.
    <Fact>
    Public Sub NuevoSueldosYSalir()
        Dim F = Abrir()
        Comenzar(F, "Febrero 2024")
        Mensajes.Clear()
        ' Closing is refused while the liquidation is in progress.
        Ejecutar(Sub() F.Close())
        Assert.Equal({"Para salir debe cancelar o terminar la operación comenzada."}, Mensajes)
        Assert.False(F.IsDisposed)
        IngresarHoras(F)
        Ejecutar(Sub() F.BotonCalculo.PerformClick())
        ' After the calculation, the same button reads Nuevo Sueldos and clears the form for
        ' another liquidation.
        Ejecutar(Sub() F.BotonDatos.PerformClick())
        Assert.Equal("&Valores de sueldo", F.BotonDatos.Text)
        Assert.True(F.TextoNombre.Enabled And F.TextoNombre.Text = "" And F.TablaConcepto.Items.Count = 0)
        Mensajes.Clear()
        ' The answers are used in order: No to the first exit question, Yes to the second.
        Responder(DialogResult.No, DialogResult.Yes)
        Ejecutar(Sub() F.BotonSalir.PerformClick())
        Assert.False(F.IsDisposed)
        Ejecutar(Sub() F.BotonSalir.PerformClick())
        Assert.Equal({"¿Desea salir de Generación de sueldos?", "¿Desea salir de Generación de sueldos?"}, Mensajes)
        Assert.True(F.IsDisposed)
        Assert.True(LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(0).Enabled)
    End Sub

    ' Con una liquidación en curso las otras ventanas no se abren.
    <Fact>
    Public Sub VentanasRehusadasDuranteLaLiquidacion()
        Dim F = Abrir()
        Comenzar(F, "Febrero 2024")
        Mensajes.Clear()
        Ejecutar(Sub()
                     ' Menu 2 > 4 > 0 opens Consultar categoría, and menu 1 > 1 opens
                     ' Consulta/Impresión. Both are refused while a liquidation is in progress.
                     LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(4).MenuItems(0).PerformClick()
                     LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(1).PerformClick()
                 End Sub)
        Assert.Equal({"Si una liquidación de sueldos está en curso, no es posible ingresar a la ventana Consultar categoría.", "Si una liquidación de sueldos está en curso, no es posible ingresar a la ventana Consulta/Impresión de sueldos."}, Mensajes)
        Assert.DoesNotContain(LanbeRen.DefInstance.MdiChildren, Function(v) TypeOf v Is CCategoria Or TypeOf v Is ISueldos)
    End Sub
End Class
