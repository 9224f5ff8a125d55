Imports System.Windows.Forms
Imports System.Reflection

''' <summary>
''' Administración > Consulta/Impresión de sueldos, abierta desde el menú tras la clave, sobre la
''' liquidación modelo y sobre una liquidación de prueba armada en la copia de los datos.
''' </summary>
Public Class ConsultaTests
    ''' <summary>
    ''' The demo payroll present in the data. Deleting it is refused in demo mode.
    ''' </summary>
    Private Const Modelo As String = "1º ENERO 2006"
    ''' <summary>
    ''' The payroll that ArmarPrueba inserts, used by the recalculation and deletion tests.
    ''' </summary>
    Private Const Prueba As String = "PRUEBA MARZO 2024"

    ''' <summary>Acción sobre el diálogo de tipo T que el programa mostró.</summary>
    Private Shared Function Luego(Of T As Form)(ByVal Accion As Action(Of T)) As Action(Of Form)
        ' Wraps a typed action so it can be queued as an Action(Of Form). The cast throws if the
        ' dialog actually shown is of a different type.
        Return Sub(f) Accion(CType(f, T))
    End Function

    ''' <summary>Teclea la clave con los botones de dígitos y acepta; si la ventana sigue abierta, la cancela.</summary>
    Private Shared Function Clave(ByVal Digitos As String) As Action(Of Form)
        Return Luego(Of IClave)(Sub(c)
                                    For Each d In Digitos
                                        ' Each character selects the digit button whose index is
                                        ' its numeric value; Val of a non-digit gives 0.
                                        c.BotonNumero(CShort(Val(d))).PerformClick()
                                    Next
                                    c.BotonAceptar.PerformClick()
                                    ' A rejected key leaves the modal window open, so Cancel is
                                    ' pressed to let the caller's click return.
                                    If Not c.IsDisposed AndAlso c.Visible Then c.BotonCancelar.PerformClick()
                                End Sub)
    End Function

    ''' <summary>Consulta abierta por el menú con la clave inicial, y la liquidación elegida en la lista.</summary>
    Private Shared Function Abrir(Optional ByVal Liquidacion As String = Modelo) As ISueldos
        ' The key dialog opens modally inside the menu click, so its answer has to be queued
        ' beforehand. "1111" is the key these tests treat as correct.
        Responder(Clave("1111"))
        Ejecutar(Sub() LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(1).PerformClick())
        Dim F As ISueldos = Nothing
        Ejecutar(Sub()
                     ' Single requires exactly one open consultation window; a second one would
                     ' fail here.
                     F = LanbeRen.DefInstance.MdiChildren.OfType(Of ISueldos)().Single()
                     F.ListaSueldo.SelectedItem = Liquidacion
                 End Sub)
        Return F
    End Function

    ''' <summary>Una fila nueva en una tabla de sueldos.mdb, escrita con el INSERT parametrizado del adaptador.</summary>
    Private Shared Sub Agregar(ByVal Tabla As String, ByVal ParamArray Valores() As Object)
        ' The "WHERE 0 = 1" filter loads only the schema, so the table starts empty and Update
        ' inserts just the added row. The values must follow the table's column order.
        Dim Adaptador As New OleDb.OleDbDataAdapter("SELECT * FROM " & Tabla & " WHERE 0 = 1", "Data Source=" & IO.Path.Combine(Carpeta, "sueldos.mdb"))
        ' The command builder derives a parameterised INSERT from the SELECT's columns.
        Adaptador.InsertCommand = New OleDb.OleDbCommandBuilder(Adaptador).GetInsertCommand()
        Dim T As New DataTable
        Adaptador.Fill(T)
        T.Rows.Add(Valores)
        Adaptador.Update(T)
    End Sub

    ''' <summary>Liquidación de un empleado de legajo de cinco cifras con un concepto fijo "1000" y un deductivo del 11 % del bruto, sin calcular.</summary>
    Private Shared Sub ArmarPrueba()
        ' Values are positional and must match Descripcion's columns one for one.
        Agregar("Descripcion", Prueba, #3/31/2024#, #3/1/2024#, "Empresa Modelo S.A.", "Calle 1", "Comercio", "Calle 1", "30-12345678-1", "1", "SIJP", "Marzo", Nothing, "Banco", "DNI", "CI", "LC", "LE", "CUIL", "CUIT", "IB", "Caja", "Prueba", False, Nothing)
        Agregar("Empleado", Prueba, 12345, "Pérez Juan", #1/1/2020#, Nothing, "Ventas", "Vendedor", "", "Vendedor", "Soltero/a", "20-12345678-6", "", "", "", "", "", "", "")
        ' Fixed concept "1000" at order 1. The deductive one below computes 11 % of TotalBruto, so
        ' a recalculation should give gross 1000, deduction 110 and net 890.
        Agregar("Parcial", Prueba, 12345, "Pérez", "Juan", 1, "Sueldo", "FF", 0, 0, Nothing, Nothing, Nothing, Nothing, "1000")
        Agregar("Parcial", Prueba, 12345, "Pérez", "Juan", 10, "Jubilación", "FD", 0, Nothing, Nothing, 0, Nothing, Nothing, """TotalBruto""*0,11")
        ' Totals start at zero so the recalculation test can tell that they were written.
        Agregar("Resultado", Prueba, 12345, "Pérez", "Juan", 0, 0, 0, 0, 0, "", False)
        Agregar("Hijos", Prueba, 12345, "Pérez Ana", "DNI", "50123456", #5/5/2015#)
    End Sub

    Private Shared Function Fila(ByVal Sql As String) As DataRow
        ' Returns the first row only; a query that returns no rows makes this throw.
        Return Consultar("sueldos.mdb", Sql).Rows(0)
    End Function

    Private Shared Function Columnas(ByVal Item As ListViewItem) As String()
        ' SubItems includes the item's own text, so index 0 is the first column.
        Return Item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
    End Function

    ' IClave: sin clave pide datos, una clave errada se rechaza y la ventana no se abre; la
    ' correcta abre la consulta y deshabilita su elemento de menú.
    <Fact>
    Public Sub ClaveDeAcceso()
        Programa.Iniciar()
        Dim Menu = LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(1)
        ' Answers in order: an empty key, which raises the missing-data message; Nothing for that
        ' message box; then a wrong key typed directly into the box.
        Responder(Clave(""), Nothing, Luego(Of IClave)(Sub(c)
                                                           c.TextoClave.Text = "1234"
                                                           c.BotonAceptar.PerformClick()
                                                       End Sub))
        Ejecutar(Sub() Menu.PerformClick())
        Ejecutar(Sub() Menu.PerformClick())
        ' Each menu click first shows the key prompt titled "Ingresar clave", then the rejection
        ' message.
        Assert.Equal({"Ingresar clave", "Faltan datos requeridos.", "Ingresar clave", "La clave no es correcta."}, Mensajes)
        Assert.Empty(LanbeRen.DefInstance.MdiChildren.OfType(Of ISueldos))
        Assert.True(Menu.Enabled)
        Dim F = Abrir()
        ' The menu item stays disabled while the window is open, and Salir re-enables it.
        Assert.False(Menu.Enabled)
        Ejecutar(Sub() F.BotonSalir.PerformClick())
        Assert.True(Menu.Enabled)
    End Sub

    ' La liquidación elegida muestra sus empleados, grandes totales, fechas, observación y
    ' confirmación; el empleado, sus totales y cada concepto con su resultado en la columna de su tipo.
    <Fact>
    Public Sub LiquidacionYEmpleado()
        Programa.Iniciar()
        Dim F = Abrir()
        Ejecutar(Sub()
                     Assert.Equal({"1  Gómez   María Laura", "2  Fernández   Jorge Alberto", "3  Rodríguez   Ana"}, F.ListaEmpleado.Items.Cast(Of String))
                     ' Amounts use a dot for thousands and a comma for decimals: 4.370,00 + 180,00
                     ' − 742,90 = 3.807,10.
                     Assert.Equal({"4.370,00", "180,00", "742,90", "0,00", "3.807,10"}, {F.TextoLiqBruto.Text, F.TextoLiqAdicional.Text, F.TextoLiqDeduccion.Text, F.TextoLiqInvisible.Text, F.TextoLiqNeto.Text})
                     Assert.Equal({"03/02/2006", "01/01/2006", "Liquidación modelo de enero de 2006"}, {F.TextoFecha.Text, F.TextoFechaPeriodo.Text, F.TextoObservacion.Text})
                     Assert.False(F.CheckConfirmada.Checked)
                     F.ListaEmpleado.SelectedIndex = 1
                     ' Employee 2: 1.598,00 + 60,00 − 271,66 = 1.386,34.
                     Assert.Equal({"1.598,00", "60,00", "271,66", "0,00", "1.386,34", "Sí"}, {F.TextoBruto.Text, F.TextoAdicional.Text, F.TextoDeduccion.Text, F.TextoInvisible.Text, F.TextoNeto.Text, F.TextoHistorico.Text})
                     ' The row holds order, name and type, then the amounts. For FMHorario the
                     ' multiplier is 22,00 and the result 1.496,00, which is 22 × 68 from Jornal.
                     Assert.Equal({"2", "Jornal", "FMHorario", "22,00", "1.496,00"}, Columnas(F.TablaConcepto.Items(0)))
                     ' The result sits in column 5 for FAdicional and column 6 for FDeductivo,
                     ' with empty cells before it.
                     Assert.Equal({"5", "Asignación por hijo", "FAdicional", "", "", "60,00"}, Columnas(F.TablaConcepto.Items(2)))
                     Assert.Equal({"10", "Jubilación", "FDeductivo", "", "", "", "175,78"}, Columnas(F.TablaConcepto.Items(3)))
                 End Sub)
    End Sub

    ' Recalcular evalúa las fórmulas del empleado (legajo de cinco cifras) y graba los resultados,
    ' los totales, el neto en letras y los grandes totales.
    <Fact>
    Public Sub RecalcularEmpleado()
        Programa.Iniciar()
        ArmarPrueba()
        Dim F = Abrir(Prueba)
        Ejecutar(Sub()
                     F.ListaEmpleado.SelectedIndex = 0
                     ' The test employee shows the two concepts that ArmarPrueba inserted.
                     Assert.Equal(2, F.TablaConcepto.Items.Count)
                     F.BotonCalculo.PerformClick()
                     ' Gross 1000, 11 % of it gives 110, net 890. That is also the payroll net,
                     ' because this is its only employee.
                     Assert.Equal({"1.000,00", "110,00", "890,00", "890,00"}, {F.TextoBruto.Text, F.TextoDeduccion.Text, F.TextoNeto.Text, F.TextoLiqNeto.Text})
                 End Sub)
        ' Skip(1) drops the key prompt's title; the recalculation itself must raise no message.
        Assert.Empty(Mensajes.Skip(1))
        Dim R = Fila("SELECT * FROM Resultado WHERE Legajo = 12345")
        Assert.Equal({1000.0, 0.0, 110.0, 890.0, 0.0}, {R("Bruto"), R("Adicional"), R("Deduccion"), R("Neto"), R("Invisible")})
        ' The net in words is compared after trimming, because the column may hold padding.
        Assert.Equal("ochocientos noventa", R("Letra").ToString.Trim)
        ' The fixed concept's result is also copied into Retencion, and the deductive one's into
        ' Descuento.
        Assert.Equal({1000.0, 1000.0, 110.0, 110.0}, {Fila("SELECT Resultado FROM Parcial WHERE Concepto = 'Sueldo'")(0), Fila("SELECT Retencion FROM Parcial WHERE Concepto = 'Sueldo'")(0),
                                                     Fila("SELECT Resultado FROM Parcial WHERE Legajo = 12345 AND Tipo = 'FD'")(0), Fila("SELECT Descuento FROM Parcial WHERE Legajo = 12345 AND Tipo = 'FD'")(0)})
        ' Una condición anidada en la rama verdadera se toma entera.
        Cambiar("sueldos.mdb", "SELECT * FROM Parcial WHERE Concepto = 'Sueldo'", Sub(t) t.Rows(0)("FormulaValor") = "#SI[1>0;#SI[2>1;2000;5];7]")
        ' The same employee is still selected, so recalculating reads the changed formula.
        Ejecutar(Sub() F.BotonCalculo.PerformClick())
        Assert.Empty(Mensajes.Skip(1))
        Assert.Equal({"2.000,00", "220,00", "1.780,00"}, {F.TextoBruto.Text, F.TextoDeduccion.Text, F.TextoNeto.Text})
    End Sub
    ' Adicionar (IAConcepto), modificar con doble click (IMFConcepto) y eliminar un concepto cambian
    ' Parcial, y Valores en un concepto horario, y recalculan al empleado.
    <Fact>
    Public Sub ConceptosDelEmpleado()
        Programa.Iniciar()
        Dim F = Abrir()
        ' Selects the row whose second column, the concept name, matches.
        Dim Elegir = Sub(Lista As ListView, Concepto As String) Lista.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = Concepto).Selected = True
        ' Answers in order: add Asignación por hijo; pick Jubilación, which the employee already
        ' has, then Cancel; Nothing for the "ya existe" message; value 1300 in the edit dialog;
        ' Yes for the deletion; multiplier 10 for the hourly concept.
        Responder(Luego(Of IAConcepto)(Sub(a)
                                           Elegir(a.TablaConceptoDisponible, "Asignación por hijo")
                                           a.BotonAceptar.PerformClick()
                                       End Sub),
                  Luego(Of IAConcepto)(Sub(a)
                                           Elegir(a.TablaConceptoDisponible, "Jubilación")
                                           a.BotonAceptar.PerformClick()
                                           a.BotonCancelar.PerformClick()
                                       End Sub), Nothing,
                  Luego(Of IMFConcepto)(Sub(m)
                                            m.TextoValor.Text = "1300"
                                            m.BotonAceptar.PerformClick()
                                        End Sub),
                  DialogResult.Yes,
                  Luego(Of IMFConcepto)(Sub(m)
                                            m.TextoMulti.Text = "10"
                                            m.BotonAceptar.PerformClick()
                                        End Sub))
        Ejecutar(Sub()
                     F.ListaEmpleado.SelectedIndex = 2
                     F.BotonAdicion.PerformClick()
                     Assert.Equal("60,00", Columnas(F.TablaConcepto.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "Asignación por hijo"))(5))
                     ' The net after adding the allowance, before the basic salary is edited.
                     Assert.Equal("1.065,96", F.TextoNeto.Text)
                     F.BotonAdicion.PerformClick()
                     Elegir(F.TablaConcepto, "Sueldo básico")
                     Elevar(F.TablaConcepto, "DoubleClick", EventArgs.Empty)
                 End Sub)
        Assert.Equal("El concepto a adicionar ya existe.", Mensajes(3))
        ' Editing Sueldo básico to 1300 rewrites its Parcial result, and the employee's totals are
        ' recomputed to gross 1313, additional 60 and net 1149,79.
        Assert.Equal({1300.0, 60.0, 1313.0, 60.0, 1149.79}, {Fila("SELECT Resultado FROM Parcial WHERE Legajo = 3 AND Concepto = 'Sueldo básico'")(0), Fila("SELECT Exento FROM Parcial WHERE Legajo = 3 AND Concepto = 'Asignación por hijo'")(0),
                                                          Fila("SELECT Bruto FROM Resultado WHERE Legajo = 3")(0), Fila("SELECT Adicional FROM Resultado WHERE Legajo = 3")(0), Fila("SELECT Neto FROM Resultado WHERE Legajo = 3")(0)})
        Ejecutar(Sub()
                     Elegir(F.TablaConcepto, "Asignación por hijo")
                     ' Removing the allowance deletes its Parcial row and drops Adicional to 0:
                     ' 1149,79 − 60 = 1089,79.
                     F.BotonEliminarConcepto.PerformClick()
                     F.ListaEmpleado.SelectedIndex = 1
                     Elegir(F.TablaConcepto, "Horas extras 50%")
                     ' For an hourly concept, Modificar edits the multiplier. The 10 lands in
                     ' Valores.Multiplicador and the FH result becomes 127,5.
                     F.BotonModificar.PerformClick()
                 End Sub)
        Assert.Empty(Consultar("sueldos.mdb", "SELECT * FROM Parcial WHERE Legajo = 3 AND Concepto = 'Asignación por hijo'").Rows)
        Assert.Equal({0.0, 1089.79}, {Fila("SELECT Adicional FROM Resultado WHERE Legajo = 3")(0), Fila("SELECT Neto FROM Resultado WHERE Legajo = 3")(0)})
        Assert.Equal({10.0, 127.5}, {Fila("SELECT Multiplicador FROM Valores WHERE Legajo = 2")(0), Fila("SELECT Resultado FROM Parcial WHERE Legajo = 2 AND Tipo = 'FH'")(0)})
    End Sub
    ' Eliminar sueldo: la liquidación modelo se rechaza en Demo; otra se borra entera tras confirmar.
    <Fact>
    Public Sub EliminarLiquidacion()
        Programa.Iniciar()
        ArmarPrueba()
        Dim F = Abrir()
        ' Nothing answers the demo refusal for the model payroll; Yes confirms deleting the test
        ' payroll.
        Responder(Nothing, DialogResult.Yes)
        Ejecutar(Sub()
                     F.BotonEliminar.PerformClick()
                     F.ListaSueldo.SelectedItem = Prueba
                     F.BotonEliminar.PerformClick()
                     Assert.Equal({Modelo}, F.ListaSueldo.Items.Cast(Of String))
                 End Sub)
        Assert.Equal({"Disculpe, en estado Demo, o prueba, no es posible eliminar la Liquidación de sueldos modelo.", "¿Desea eliminar la Liquidación de sueldos PRUEBA MARZO 2024 en forma permanente?"}, Mensajes.Skip(1))
        For Each Tabla In {"Descripcion", "Empleado", "Parcial", "Resultado", "Hijos"}
            ' Each of these five tables loses every row of the test payroll, while the model's
            ' rows remain.
            Assert.Equal(0L, Fila("SELECT COUNT(*) FROM " & Tabla & " WHERE NombreSueldo = '" & Prueba & "'")(0))
            Assert.NotEqual(0L, Fila("SELECT COUNT(*) FROM " & Tabla & " WHERE NombreSueldo = '" & Modelo & "'")(0))
        Next
    End Sub

    ' Confirmar graba Descripcion.Confirmado y bloquea la edición; desconfirmar pide la clave: una
    ' errada deja la liquidación confirmada, la correcta la libera.
    <Fact>
    Public Sub ConfirmarLiquidacion()
        Programa.Iniciar()
        Dim F = Abrir()
        ' The flag is re-read from the database on each call, so the assertions check what was
        ' saved rather than the checkbox.
        Dim Confirmado = Function() CBool(Fila("SELECT Confirmado FROM Descripcion WHERE NombreSueldo = '" & Modelo & "'")(0))
        Ejecutar(Sub() Elevar(F.CheckConfirmada, "Click", EventArgs.Empty))
        Assert.True(Confirmado())
        ' Once confirmed, all four editing buttons are disabled.
        Assert.False(F.BotonCalculo.Enabled Or F.BotonAdicion.Enabled Or F.BotonEliminar.Enabled Or F.BotonHijoSueldo.Enabled)
        ' The first unconfirm attempt gets a wrong key, with Nothing dismissing the rejection; the
        ' second gets the correct key.
        Responder(Luego(Of IClave)(Sub(c)
                                       c.TextoClave.Text = "1234"
                                       c.BotonAceptar.PerformClick()
                                   End Sub), Nothing, Clave("1111"))
        Ejecutar(Sub() Elevar(F.CheckConfirmada, "Click", EventArgs.Empty))
        ' After the wrong key, both the box and the stored flag stay confirmed.
        Assert.True(F.CheckConfirmada.Checked)
        Assert.True(Confirmado())
        Ejecutar(Sub() Elevar(F.CheckConfirmada, "Click", EventArgs.Empty))
        Assert.False(Confirmado())
        Assert.True(F.BotonCalculo.Enabled And F.BotonAdicion.Enabled And F.BotonEliminar.Enabled And F.BotonHijoSueldo.Enabled)
        ' Unconfirming must leave the window open.
        Assert.Contains(F, LanbeRen.DefInstance.MdiChildren)
    End Sub

    ' Doble click en Histórico alterna Resultado.Historico del empleado.
    <Fact>
    Public Sub HistoricoDelEmpleado()
        Programa.Iniciar()
        Dim F = Abrir()
        Ejecutar(Sub()
                     F.ListaEmpleado.SelectedIndex = 0
                     Elevar(F.TextoHistorico, "DoubleClick", EventArgs.Empty)
                     ' Employee 1 starts as Sí, so one double click toggles it to No.
                     Assert.Equal("No", F.TextoHistorico.Text)
                 End Sub)
        Assert.False(CBool(Fila("SELECT Historico FROM Resultado WHERE Legajo = 1")(0)))
        Ejecutar(Sub() Elevar(F.TextoHistorico, "DoubleClick", EventArgs.Empty))
        Assert.True(CBool(Fila("SELECT Historico FROM Resultado WHERE Legajo = 1")(0)))
        ' Sin la fila (borrada desde otra ventana) avisa, y sigue mostrando lo que mostraba.
        Cambiar("sueldos.mdb", "SELECT * FROM Resultado WHERE Legajo = 1", Sub(t) t.Rows(0).Delete())
        Mensajes.Clear()
        Ejecutar(Sub() Elevar(F.TextoHistorico, "DoubleClick", EventArgs.Empty))
        ' The display keeps its last value, and exactly one message is shown, beginning with the
        ' no-database legend.
        Assert.Equal("Sí", F.TextoHistorico.Text)
        Assert.StartsWith(LeyendaNoBaseDatos, Mensajes.Single())
    End Sub
    ' Hijos sueldo: MHijoS lista, modifica y elimina los hijos del empleado en la liquidación, y NHijoS
    ' agrega uno; la fecha de nacimiento agrega sus barras al teclear y rechaza letras.
    <Fact>
    Public Sub HijosDeLaLiquidacion()
        Programa.Iniciar()
        Dim F = Abrir()
        Dim Hijos As String() = Nothing
        ' Sets the whole text with the caret at the end, then raises KeyUp with the last key,
        ' since the date box reacts on KeyUp.
        Dim Teclear = Sub(Caja As TextBox, Texto As String, Tecla As Keys)
                          Caja.Text = Texto
                          Caja.SelectionStart = Texto.Length
                          Elevar(Caja, "KeyUp", New KeyEventArgs(Tecla))
                      End Sub
        ' In MHijoS: pick the first employee, snapshot the list, change the first child's number,
        ' delete the second, open the new-child form, then exit. Yes confirms the deletion, and
        ' the NHijoS answer fills in the new child.
        Responder(Luego(Of MHijoS)(Sub(m)
                                       m.CombinadaEmpleado.SelectedIndex = 0
                                       Hijos = m.TablaHijo.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", Columnas(i))).ToArray()
                                       m.TablaHijo.Items(0).Selected = True
                                       m.TextoNumeroHijo.Text = "43567899"
                                       m.BotonRegistrarHijo.PerformClick()
                                       m.TablaHijo.Items(0).Selected = False
                                       m.TablaHijo.Items(1).Selected = True
                                       m.BotonEliminar.PerformClick()
                                       m.BotonRegistrarHijoNuevo.PerformClick()
                                       m.BotonSalir.PerformClick()
                                   End Sub), DialogResult.Yes,
                  Luego(Of NHijoS)(Sub(n)
                                       n.TextoNombreHijo.Text = "PÉREZ JUAN"
                                       n.OpcionDNIHijo.Checked = True
                                       n.TextoNumeroHijo.Text = "55123456"
                                       Teclear(n.TextoNacimientoHijo, "0", Keys.D0)
                                       Teclear(n.TextoNacimientoHijo, "01", Keys.D1)
                                       Teclear(n.TextoNacimientoHijo, "01/02", Keys.D2)
                                       ' The trailing letter is removed and triggers the
                                       ' numeric-only warning, leaving "01/02/2020".
                                       Teclear(n.TextoNacimientoHijo, "01/02/2020a", Keys.A)
                                       Assert.Equal("01/02/2020", n.TextoNacimientoHijo.Text)
                                       n.BotonRegistrarHijo.PerformClick()
                                   End Sub))
        Ejecutar(Sub() F.BotonHijoSueldo.PerformClick())
        ' The snapshot was taken before any edits, so it shows both original children.
        Assert.Equal({"Pérez Lucas|DNI|43567890|10/05/2003", "Pérez Sofía|DNI|46789012|22/09/2005"}, Hijos)
        Assert.Contains("Recuerde que los caracteres permitidos son solo numéricos." & vbCr & "La barra se genera automáticamente.", Mensajes)
        Dim Filas = Consultar("sueldos.mdb", "SELECT ApellidoNombreHijo, DocumentoHijo, NumeroHijo, NacimientoHijo FROM Hijos WHERE Legajo = 1 ORDER BY ApellidoNombreHijo").Rows
        ' "01/02/2020" is read day first and stored as 1 February 2020.
        Assert.Equal({"PÉREZ JUAN", "DNI", "55123456", #2/1/2020#}, Filas(0).ItemArray)
        Assert.Equal({"Pérez Lucas", "DNI", "43567899", #5/10/2003#}, Filas(1).ItemArray)
        ' Two rows: the edited child and the new one; the deleted child is gone.
        Assert.Equal(2, Filas.Count)
    End Sub
    ' Recibos en vista previa, dos por hoja y uno por hoja, de la liquidación modelo en Demo: el
    ' texto del recibo y una página por hoja dibujada; Config. Imp. abre la configuración de página.
    <Fact>
    Public Sub RecibosEnVistaPrevia()
        Programa.Iniciar()
        Dim F = Abrir()
        Dim Paginas = 0
        ' Both documents count into one total, because either design may be the one printed.
        AddHandler F.PrintDocumento2R.PrintPage, Sub() Paginas += 1
        AddHandler F.PrintDocumentoR.PrintPage, Sub() Paginas += 1
        ' Nothing answers the demo message, and CerrarLuego answers the preview window.
        Responder(Nothing, CerrarLuego)
        Ejecutar(Sub()
                     F.CheckPrevisualizar.Checked = True
                     F.BotonRecibos.PerformClick()
                 End Sub)
        Assert.Equal({"Disculpe, en estado Demo no se actualizará el reporte. Se visualizarán los recibos de la liquidación Demo.", "TelteRix LanbeRen 2010"}, Mensajes.Skip(1))
        ' Two receipts per sheet, the receipt and the employee's copy, gives one page for each of
        ' the three employees.
        Assert.Equal(3, Paginas)
        Dim Texto = Impreso(F)
        For Each Linea In {"RECIBO DE HABERES - Ley Nº 20.744 - Empresa :  Empresa Modelo S.A.", "Legajo :  1      Nombre :  Gómez María Laura",
                           "Cargo :  Administrativa         Sector :  Administración        Básico :  1.500,00",
                           "Sueldo básico                          1.500,00", "Asignación por hijo                                  120,00",
                           "Jubilación                                                       171,60", "   Total neto $ 1.414,80",
                           "Son pesos :  un mil cuatrocientos catorse con 80/100", "Jornal                       22,00     1.496,00"}
            Assert.Contains(vbTab & Linea & vbCrLf, Texto)
        Next
        ' Every receipt ends in both signature lines, so each appears once per employee.
        Assert.Equal(3, Split(Texto, " Firma empleado" & vbCrLf).Length - 1)
        Assert.Equal(3, Split(Texto, " Firma empleador" & vbCrLf).Length - 1)
        Paginas = 0
        Responder(Nothing, CerrarLuego, CerrarLuego)
        Ejecutar(Sub()
                     F.Check2Recibos.Checked = False
                     F.BotonRecibos.PerformClick()
                     F.BotonCImpresionR.PerformClick()
                 End Sub)
        ' One receipt per sheet puts the receipt and its copy on separate pages: 2 × 3 = 6.
        Assert.Equal(6, Paginas)
        Assert.Equal("Page Setup", Mensajes.Last())
    End Sub
    ' Con más de diez conceptos, el recibo doble de ese empleado ocupa dos hojas. Cada vista previa
    ' empieza por el primer recibo y su copia del empleado, y el rango de páginas elegido vale en
    ' los dos diseños.
    <Fact>
    Public Sub RecibosDeMuchosConceptos()
        Programa.Iniciar()
        ' Six extra fixed concepts, orders 51 to 56, push employees 1 and 3 past ten concepts.
        For Each Legajo In {1, 3}
            For Orden = 1 To 6
                Agregar("Parcial", Modelo, Legajo, "", "", 50 + Orden, "Extra " & Orden, "FF", 10, 0, 0, 0, 0, Nothing, Nothing)
            Next
        Next
        Dim F = Abrir()
        Dim Paginas = Function(Dos As Boolean, Hasta As Integer) As Integer
                          Dim Documento = If(Dos, F.PrintDocumento2R, F.PrintDocumentoR)
                          ' Hasta = 0 means all pages; otherwise pages 1 through Hasta.
                          Documento.PrinterSettings.PrintRange = If(Hasta = 0, Drawing.Printing.PrintRange.AllPages, Drawing.Printing.PrintRange.SomePages)
                          Documento.PrinterSettings.FromPage = 1
                          Documento.PrinterSettings.ToPage = Hasta
                          Dim Cuenta = 0
                          Dim Contar As Drawing.Printing.PrintPageEventHandler = Sub(s, e) Cuenta += 1
                          AddHandler Documento.PrintPage, Contar
                          Responder(Nothing, CerrarLuego)
                          Ejecutar(Sub()
                                       F.Check2Recibos.Checked = Dos
                                       F.CheckPrevisualizar.Checked = True
                                       F.BotonRecibos.PerformClick()
                                   End Sub)
                          ' The handler is removed so each call counts only its own pages.
                          RemoveHandler Documento.PrintPage, Contar
                          Return Cuenta
                      End Function
        ' Two per sheet: employees 1 and 3 take two sheets and employee 2 one, so 5 pages. One per
        ' sheet stays at 6, and a range of 1 prints 1 page. Repeating the calls shows that each
        ' preview starts over.
        Assert.Equal({5, 5, 1, 6, 1, 6}, {Paginas(True, 0), Paginas(True, 0), Paginas(True, 1), Paginas(False, 0), Paginas(False, 1), Paginas(False, 0)})
    End Sub
    ' Libro de sueldos (ILibro) en vista previa con encabezado y numeración, y las hojas de
    ' encabezado en blanco, de la liquidación modelo en Demo.
    <Fact>
    Public Sub LibroDeSueldos()
        Programa.Iniciar()
        Dim F = Abrir()
        Dim Libro As ILibro = Nothing
        Dim Paginas, Hojas As Integer
        ' ILibro previews the book with headers and numbering starting at 7, then three blank
        ' header sheets, then exits. Nothing answers the demo message, and CerrarLuego closes each
        ' of the two previews.
        Responder(Luego(Of ILibro)(Sub(l)
                                       Libro = l
                                       AddHandler l.PrintDocumento.PrintPage, Sub() Paginas += 1
                                       AddHandler l.PrintDocumentoEncabezado.PrintPage, Sub() Hojas += 1
                                       l.CheckPrevisualizarLibro.Checked = True
                                       l.CheckEncabezado.Checked = True
                                       l.CheckNumeracion.Checked = True
                                       l.TextoNumeracion.Text = "7"
                                       l.BotonLibro.PerformClick()
                                       l.CheckPrevisualizarEncabezado.Checked = True
                                       l.TextoHoja.Text = "3"
                                       l.BotonEncabezado.PerformClick()
                                       l.BotonSalir.PerformClick()
                                   End Sub), Nothing, CerrarLuego, CerrarLuego)
        Ejecutar(Sub() F.BotonLibro.PerformClick())
        Assert.Equal({"Impresión Libro de sueldos", "Disculpe, en estado Demo no se actualizará el reporte. Se visualizará el Libro de Sueldos de la liquidación Demo.", "TelteRix LanbeRen 2010", "TelteRix LanbeRen 2010"}, Mensajes.Skip(1))
        ' One book page for the model payroll and the three header sheets requested.
        Assert.Equal({1, 3}, {Paginas, Hojas})
        ' Tras la vista previa, la numeración vuelve a su primer valor para imprimir desde ella.
        Assert.Equal(7L, Libro.GetType().GetField("NumeroHojaLibro", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Libro))
        Dim Texto = Impreso(Libro)
        For Each Linea In {"Legajo : 2 Fernández Jorge Alberto  Estado Civil : Casado/a  Cargo : Operario de depósito",
                           "Sueldo básico                1.500,00                   Pérez Lucas                        10/05/2003 DNI43567890",
                           "Horas extras 50%        8,00   102,00", "Jubilación                                       171,60",
                           "    TOTALES                  1.560,00   120,00   265,20                      TOTAL NETO  1.414,80"}
            Assert.Contains(vbTab & Linea & vbCrLf, Texto)
        Next
    End Sub
    ' Exportación SICOSS de la liquidación modelo en Demo: pide el archivo y escribe una línea de
    ' ancho fijo por empleado; un largo de Cónyuge distinto de 1 detiene la exportación.
    <Fact>
    Public Sub ExportacionSicoss()
        Programa.Iniciar()
        Dim F = Abrir()
        Dim Archivo = IO.Path.Combine(Carpeta, "sicoss.txt")
        Responder(Nothing, Luego(Of Form)(Sub(d)
                                              ' The file-name box is the combo whose type is
                                              ' exactly ComboBox and whose text is empty; the
                                              ' exact type check skips derived combo types.
                                              d.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = Archivo
                                              d.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                          End Sub))
        Ejecutar(Sub() F.BotonExportacionSIJP.PerformClick())
        Assert.Equal("El archivo de exportación ha sido generado con éxito.", Mensajes.Last())
        Dim Lineas = IO.File.ReadAllLines(Archivo)
        Assert.Equal(3, Lineas.Length)
        ' A fixed-width line: an 11-digit identifier, the name padded to 30, then a run of
        ' fixed-length codes.
        Assert.Equal("27251234561" & "Gómez María Laura".PadRight(30) & "T" & "02" & "01" & "01" & "049" & "00" & "008" & "126205", Lineas(0))
        ' Characters 11 to 43 are the padded name followed by "F 0".
        Assert.Equal("Rodríguez Ana".PadRight(30) & "F 0", Lineas(2).Substring(11, 33))
        Dim Adaptador As New OleDb.OleDbDataAdapter("SELECT * FROM CampoSIJP WHERE NombreCampo = 'Cónyuge'", "Data Source=" & IO.Path.Combine(Carpeta, "sueldos.mdb"))
        Adaptador.UpdateCommand = New OleDb.OleDbCommandBuilder(Adaptador).GetUpdateCommand()
        Dim T As New DataTable
        Adaptador.Fill(T)
        ' Setting the Cónyuge length to 2 makes the exporter stop, because it requires exactly 1.
        T.Rows(0)("Largo") = 2
        Adaptador.Update(T)
        Ejecutar(Sub() F.BotonExportacionSIJP.PerformClick())
        Assert.Equal("En el campo CONYUGE el largo es necesario que sea 1 en vez de 2. No es posible realizar la exportación de datos.", Mensajes.Last())
    End Sub
End Class
