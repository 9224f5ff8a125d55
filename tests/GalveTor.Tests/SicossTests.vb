Imports System.Windows.Forms

''' <summary>
''' Tests that drive the SICOSS field windows from the main menu: creating a field, editing it in
''' the master, adjusting the file structure and building a numeric value in the formula editor.
''' Each test calls Programa.Iniciar, then presses menu items, fills controls and clicks buttons
''' inside Ejecutar. It then checks the collected Mensajes and the rows read back from director.mdb.
''' Mensajes is shared across phases, so it is cleared before each phase whose messages are
''' compared. Dialog answers and editor actions are queued with Responder and EnEditor before the
''' click that raises them.
''' </summary>
Public Class SicossTests
    ''' <summary>
    ''' Resolves item i on every call by the path main menu index 2, then submenu 9. These tests use
    ''' 0 for the new-field window, 1 for the master and 3 for the structure.
    ''' </summary>
    Private Shared ReadOnly Menu As Func(Of Integer, MenuItem) = Function(i) LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(9).MenuItems(i)

    ''' <summary>
    ''' Acción sobre el editor de fórmulas ya abierto, fuera del turno que lo encontró (así se
    ''' responden sus mensajes). EFormula.DefInstance sigue vivo al cerrarse: se le quita la marca
    ''' de respondido para la próxima vez.
    ''' </summary>
    Private Shared Sub EnEditor(ByVal Accion As Action(Of EFormula))
        ' The action is registered before the click that opens the editor and runs only after the
        ' handler that met the form has returned. The cast assumes the next form answered is the
        ' EFormula editor.
        Responder(New Action(Of Form)(Sub(f) f.BeginInvoke(New Action(Sub()
                                                                            Accion(CType(f, EFormula))
                                                                            f.Tag = Nothing
                                                                        End Sub))))
    End Sub

    ''' <summary>
    ''' Flattens all rows into one array, row after row, so expected values are listed row-major.
    ''' For example, three rows of three columns give the nine items checked in NuevoCampoYMaestro.
    ''' No rows gives an empty array, which Assert.Empty relies on.
    ''' </summary>
    Private Shared Function Filas(ByVal Sql As String) As Object()
        Return Consultar("director.mdb", Sql).Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray).ToArray()
    End Function

    ' Campo alfanumérico nuevo (enlazado a los tres empleados) y, en el Maestro, el valor de un
    ' empleado y el nombre del campo cambiados, el listado y el campo eliminado.
    <Fact>
    Public Sub NuevoCampoYMaestro()
        Programa.Iniciar()
        Ejecutar(Sub()
                     Menu(0).PerformClick()
                     Dim N = NCampoSIJP.DefInstance
                     N.TextoNombre.Text = "Convenio"
                     N.OpcionAlfanumerico.Checked = True
                     N.TextoValorAlfanumerico.Text = "130/75"
                     N.BotonRegistrar.PerformClick()
                 End Sub)
        ' Registering a field produces two messages: one for the registration and one for linking
        ' it to the employees.
        Assert.Equal({"El campo ha sido registrado con éxito.", "El campo fue enlazado a todos los empleados."}, Mensajes)
        ' Tipo V marks a variable field and Expresion A marks an alphanumeric one. The generic
        ' value is stored with the field itself.
        Assert.Equal({"Empresa Modelo S.A.", "V", "A", "130/75"}, Filas("SELECT Empleador, Tipo, Expresion, Valor FROM SCampoSIJP WHERE NombreCampo = 'Convenio'"))
        ' One link row for each of legajos 1, 2 and 3, each carrying the generic value. Integer
        ' columns come back as Long, hence 1L.
        Assert.Equal({1L, "A", "130/75", 2L, "A", "130/75", 3L, "A", "130/75"}, Filas("SELECT Legajo, Expresion, Valor FROM SEmpleadosCampoSIJP WHERE NombreCampo = 'Convenio' ORDER BY Legajo"))

        Mensajes.Clear()
        ' Declared outside the lambda so the form stays reachable for the listing and deletion
        ' phases.
        Dim M As MACampoSIJP = Nothing
        Ejecutar(Sub()
                     Menu(1).PerformClick()
                     M = MACampoSIJP.DefInstance
                     M.CombinadaCampo.SelectedItem = "Convenio"
                     Assert.Equal({" 1  Gómez María Laura", " 2  Fernández Jorge Alberto", " 3  Rodríguez Ana"}, M.TablaCampo.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                     ' Selecting row 1 (legajo 2) loads its value into the text box. Modificar
                     ' then changes only that employee and renames the field, so the combo must be
                     ' reselected under the new name.
                     M.TablaCampo.Items(1).Selected = True
                     Assert.Equal("130/75", M.TextoValorAlfanumerico.Text)
                     M.TextoValorAlfanumerico.Text = "244/75"
                     M.TextoNombreCampo.Text = "Convenio colectivo"
                     M.BotonModificar.PerformClick()
                     M.CombinadaCampo.SelectedItem = "Convenio colectivo"
                     Assert.Equal({"130/75", "244/75", "130/75"}, M.TablaCampo.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
                     ' Ordenada por valor, la lista se rehace al volver a la ventana con cada valor en su fila.
                     Elevar(M.TablaCampo, "ColumnClick", New ColumnClickEventArgs(1))
                     ' After sorting by value, the rows read 130/75, 130/75, 244/75. Fernández
                     ' must be last, which shows each value stayed with its own employee when the
                     ' list was rebuilt.
                     Elevar(M, "Activated", EventArgs.Empty)
                     Assert.Equal({"130/75", "130/75", "244/75"}, M.TablaCampo.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
                     Assert.Equal(" 2  Fernández Jorge Alberto", M.TablaCampo.Items(2).Text)
                     M.CheckPrevisualizar.Checked = True
                 End Sub)
        Assert.Equal({"Los datos se modificaron con éxito."}, Mensajes)
        ' VerPaginas receives the print document and the click that starts the listing; preview
        ' was enabled just before.
        VerPaginas(M.PrintDocumento, Sub() M.BotonListado.PerformClick())
        Ejecutar(Sub()
                     ' Yes is queued ahead of Eliminar to answer the confirmation, which shows the
                     ' field name in upper case.
                     Responder(DialogResult.Yes)
                     M.BotonEliminar.PerformClick()
                 End Sub)
        Assert.Contains("¿Desea eliminar el campo CONVENIO COLECTIVO en forma permanente?", Mensajes)
        ' Convenio colectivo was the only variable field, so deleting it leaves no Tipo V rows and
        ' no employee links.
        Assert.Empty(Filas("SELECT * FROM SCampoSIJP WHERE Tipo = 'V'"))
        Assert.Empty(Filas("SELECT * FROM SEmpleadosCampoSIJP"))
    End Sub
    ' Estructura: la grilla por Inicio; Inicio, Largo y valor genérico de un campo variable,
    ' trasladado a los empleados; el listado; y "Verificar y Salir" con sus tres controles.
    <Fact>
    Public Sub EstructuraDelArchivo()
        Programa.Iniciar()
        Dim E As EDatosSIJP = Nothing
        ' Finds the row by column 2, the field name. First throws if no row matches.
        Dim Elegir = Sub(Campo As String) E.TablaDato.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(2).Text = Campo).Selected = True
        Dim Cambiar = Sub(Campo As String, Largo As String)
                          Elegir(Campo)
                          E.TextoLargo.Text = Largo
                          E.BotonModificar.PerformClick()
                      End Sub
        Ejecutar(Sub()
                     Menu(0).PerformClick()
                     NCampoSIJP.DefInstance.TextoNombre.Text = "Convenio"
                     NCampoSIJP.DefInstance.TextoValorAlfanumerico.Text = "130/75"
                     NCampoSIJP.DefInstance.BotonRegistrar.PerformClick()
                     Menu(3).PerformClick()
                     E = EDatosSIJP.DefInstance
                     ' Sorted by Inicio, the new variable field comes first with empty Inicio and
                     ' Largo. After it come CUIL at 1–11 and Apellido y Nombre at 12–30. The
                     ' columns are type, kind, name, Inicio, Largo and value.
                     Assert.Equal({"Variable|Alfa numérico|Convenio|||130/75", "Fijo|Alfa numérico|CUIL|1|11|No aplicable", "Fijo|Alfa numérico|Apellido y Nombre|12|30|No aplicable"},
                                  E.TablaDato.Items.Cast(Of ListViewItem).Take(3).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
                     Elegir("Convenio")
                     Assert.Equal("130/75", E.TextoValorAlfanumerico.Text)
                     E.TextoInicio.Text = "63"
                     E.TextoLargo.Text = "5"
                     E.TextoValorAlfanumerico.Text = "244/75"
                     Mensajes.Clear()
                     ' OK acknowledges the success message. Yes accepts copying the generic value
                     ' to all employees, which is checked below.
                     Responder(DialogResult.OK, DialogResult.Yes)
                     E.BotonModificar.PerformClick()
                     E.CheckPrevisualizar.Checked = True
                 End Sub)
        Assert.Equal({"El campo se modificó con éxito.", "El campo se modificó con éxito. ¿Desea trasladar el valor de Expresión genérica a todos los empleados?"}, Mensajes)
        Assert.Equal({63L, 5L, "244/75"}, Filas("SELECT Inicio, Largo, Valor FROM SCampoSIJP WHERE NombreCampo = 'Convenio'"))
        Assert.Equal({"244/75", "244/75", "244/75"}, Filas("SELECT Valor FROM SEmpleadosCampoSIJP ORDER BY Legajo"))
        VerPaginas(E.PrintDocumento, Sub() E.BotonListado.PerformClick())

        Mensajes.Clear()
        Ejecutar(Sub()
                     ' A CUIL length of 10 breaks two checks: CUIL must be 11, and 1 + 10 ends at
                     ' 11 while the next field starts at 12. A Cónyuge length of 2 breaks a third
                     ' check.
                     Cambiar("CUIL", "10")
                     Cambiar("Cónyuge", "2")
                     ' No to the first two questions lets the checks continue. Yes to the third
                     ' cancels the exit, so the window must stay open.
                     Responder(DialogResult.No, DialogResult.No, DialogResult.Yes)
                     E.BotonSalir.PerformClick()
                     Assert.False(E.IsDisposed)
                     ' Restoring the lengths 11 and 1 passes every check, so the second Salir asks
                     ' nothing and closes the window.
                     Cambiar("CUIL", "11")
                     Cambiar("Cónyuge", "1")
                     E.BotonSalir.PerformClick()
                     Assert.True(E.IsDisposed)
                 End Sub)
        Assert.Equal({"El campo se modificó con éxito.", "El campo se modificó con éxito.",
                      "En el campo CUIL el largo es necesario que sea 11 en vez de 10. En esta situación no será posible realizar la exportación. ¿Desea anular la salida de la ventana para solucionar el problema?",
                      "Entre los campos CUIL y APELLIDO Y NOMBRE existe un error de datos entre Largo e Inicio. En esta situación no será posible realizar la exportación. ¿Desea anular la salida de la ventana para solucionar el problema?",
                      "En el campo CONYUGE el largo es necesario que sea 1 en vez de 2. En esta situación no será posible realizar la exportación. ¿Desea anular la salida de la ventana para solucionar el problema?",
                      "El campo se modificó con éxito.", "El campo se modificó con éxito."}, Mensajes)
    End Sub

    ' Al volver a la ventana Estructura, la grilla ordenada por una columna se rehace con cada
    ' campo en su fila, y lo tecleado sin registrar sigue en los cuadros y se registra al salir.
    <Fact>
    Public Sub EstructuraAlVolverALaVentana()
        Programa.Iniciar()
        Dim E As EDatosSIJP = Nothing
        Ejecutar(Sub()
                     Menu(3).PerformClick()
                     E = EDatosSIJP.DefInstance
                     ' Column 2 sorts by name, and Activated must rebuild the grid.
                     Elevar(E.TablaDato, "ColumnClick", New ColumnClickEventArgs(2))
                     Elevar(E, "Activated", EventArgs.Empty)
                 End Sub)
        Dim Grilla = E.TablaDato.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
        ' Apellido y Nombre sorts first by name.
        Assert.Equal("Fijo|Alfa numérico|Apellido y Nombre|12|30|No aplicable", Grilla(0))
        Assert.Contains("Fijo|Alfa numérico|CUIL|1|11|No aplicable", Grilla)
        ' The rebuilt grid holds exactly one row per SCampoSIJP record, so no field is lost or
        ' duplicated.
        Assert.Equal(Consultar("director.mdb", "SELECT * FROM SCampoSIJP").Rows.Count, Grilla.Count)
        Ejecutar(Sub()
                     E.TablaDato.Items(0).Selected = True
                     ' Clearing the text and sending the keystroke before setting 31 imitates
                     ' typing. Activated must not overwrite the unsaved text.
                     E.TextoLargo.Text = ""
                     Elevar(E.TextoLargo, "KeyPress", New KeyPressEventArgs("3"c))
                     E.TextoLargo.Text = "31"
                     Elevar(E, "Activated", EventArgs.Empty)
                 End Sub)
        Assert.Equal("31", E.TextoLargo.Text)
        Mensajes.Clear()
        Responder(DialogResult.Yes)
        Ejecutar(Sub() E.BotonSalir.PerformClick())
        ' Salir registers the pending Largo; the success message is the second one collected.
        Assert.Equal("El campo se modificó con éxito.", Mensajes(1))
        Assert.Equal({31L}, Filas("SELECT Largo FROM SCampoSIJP WHERE NombreCampo = 'Apellido y Nombre'"))
    End Sub

    ' Campo numérico: su valor solo entra por el editor de fórmulas, que lista los conceptos por
    ' tipo, inserta #SI y un concepto con doble clic, filtra lo tecleado, valida al Aceptar y
    ' devuelve la fórmula; una fórmula inválida lo deja abierto y Cancelar no cambia nada.
    <Fact>
    Public Sub CampoNumericoConEditorDeFormulas()
        Programa.Iniciar()
        Dim N As NCampoSIJP = Nothing
        Ejecutar(Sub()
                     Menu(0).PerformClick()
                     N = NCampoSIJP.DefInstance
                     N.TextoNombre.Text = "Adicional"
                     N.OpcionNumerico.Checked = True
                     ' A keystroke in the numeric value box is refused with a message pointing to
                     ' the formula button.
                     Elevar(N.TextoValorNumerico, "KeyPress", New KeyPressEventArgs("5"c))
                 End Sub)
        Assert.Equal({"Para modificar este valor, presione el botón correspondiente para editar la ecuación."}, Mensajes)

        Dim Lista As String() = Nothing, Insertado As String = Nothing
        ' Queued now, this runs when BotonFormula opens the editor further down.
        EnEditor(Sub(E)
                     Lista = E.ListaConcepto.Items.Cast(Of String).ToArray()
                     E.ListaFuncion.SelectedItem = "#SI[  ;  ;  ]"
                     Elevar(E.ListaFuncion, "DoubleClick", EventArgs.Empty)
                     ' Position 4 sits just after #SI[, where the concept is inserted in quotes.
                     E.TextoExpresionFormula.SelectionStart = 4
                     E.ListaConcepto.SelectedItem = "FFijo:Sueldo básico"
                     Elevar(E.ListaConcepto, "DoubleClick", EventArgs.Empty)
                     Insertado = E.TextoExpresionFormula.Text
                     ' The letter x is filtered out with a reminder about the allowed characters,
                     ' so the formula is completed by setting Text directly.
                     Elevar(E.TextoExpresionFormula, "KeyPress", New KeyPressEventArgs("x"c))
                     E.TextoExpresionFormula.Text &= ">1000;10;5]"
                     E.BotonAceptar.PerformClick()
                 End Sub)
        ' Cleared so the reminders raised by #SI and by x land at indexes 1 and 2.
        Mensajes.Clear()
        Ejecutar(Sub() N.BotonFormula.PerformClick())
        ' The concept list mixes types, each name prefixed by its kind.
        Assert.Contains("FFijo:Sueldo básico", Lista)
        Assert.Contains("FMHorario:MultiJornal", Lista)
        Assert.Contains("FDeductivo:Jubilación", Lista)
        Assert.Equal("#SI[""FFijo:Sueldo básico""", Insertado)
        Assert.StartsWith("Recuerde que al introducir la función #SI", Mensajes(1))
        Assert.StartsWith("Recuerde que los caracteres permitidos son los numéricos", Mensajes(2))
        Assert.Equal("#SI[""FFijo:Sueldo básico"">1000;10;5]", N.TextoValorNumerico.Text)

        EnEditor(Sub(E)
                     ' This condition has no comparison operator, so Aceptar refuses it and keeps
                     ' the editor visible. Insertado is reused to record that visibility.
                     E.TextoExpresionFormula.Text = "#SI[5;1;2]"
                     E.BotonAceptar.PerformClick()
                     Insertado = If(E.Visible, "abierto", "cerrado")
                     ' Cancelar closes the editor without touching the formula already returned.
                     E.BotonCancelar.PerformClick()
                 End Sub)
        Mensajes.Clear()
        Ejecutar(Sub()
                     N.BotonFormula.PerformClick()
                     ' Registering after the cancelled edit stores the earlier valid formula.
                     N.BotonRegistrar.PerformClick()
                 End Sub)
        Assert.Equal("abierto", Insertado)
        ' Reminder messages are dropped so only the editor title, the validation error and the
        ' registration messages are compared.
        Assert.Equal({"Editor de fórmulas", "No existen Operadores de Comparación en la expresión condicional o es nula", "El campo ha sido registrado con éxito.", "El campo fue enlazado a todos los empleados."}, Mensajes.Where(Function(m) Not m.StartsWith("Recuerde")))
        Assert.Equal({"N", "#SI[""FFijo:Sueldo básico"">1000;10;5]"}, Filas("SELECT Expresion, Valor FROM SCampoSIJP WHERE NombreCampo = 'Adicional'"))
        ' Each of the three employees gets a numeric link with Expresion N.
        Assert.Equal(3, Filas("SELECT Legajo FROM SEmpleadosCampoSIJP WHERE NombreCampo = 'Adicional' AND Expresion = 'N'").Length)
    End Sub
End Class
