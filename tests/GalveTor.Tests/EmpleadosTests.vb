Imports System.Windows.Forms
Imports System.Drawing.Printing

Public Class EmpleadosTests
    ''' <summary>
    ''' A function rather than a stored menu item, so each call reaches menu group 2 on the current
    ''' main window instance.
    ''' </summary>
    Private Shared ReadOnly Datos As Func(Of MenuItem) = Function() LanbeRen.DefInstance.MainMenu1.MenuItems(2)

    ' Escribe en la caja tecla por tecla: cada carácter entra al texto y se suelta la tecla (KeyUp).
    Private Shared Sub Teclear(ByVal Caja As TextBox, ByVal Texto As String)
        ' Appending each character and moving the caret to the end before KeyUp reproduces real
        ' typing. For the key code, the uppercased character code is used, so '0' gives 48
        ' (Keys.D0) and 'a' gives 65 (Keys.A).
        For Each Letra In Texto
            Caja.Text &= Letra
            Caja.SelectionStart = Caja.Text.Length
            Elevar(Caja, "KeyUp", New KeyEventArgs(CType(AscW(Char.ToUpper(Letra)), Keys)))
        Next
    End Sub

    ''' <summary>
    ''' Selection is cleared first so that only the matching row ends up selected. The match may be
    ''' in any cell, including the first, and First throws when no row has that text.
    ''' </summary>
    Private Shared Sub Elegir(ByVal Lista As ListView, ByVal Texto As String)
        Lista.SelectedItems.Clear()
        Lista.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(s) s.Text = Texto)).Selected = True
    End Sub

    Private Shared Function Celdas(ByVal Lista As ListView, ByVal Columna As Integer) As String()
        ' Reads one column from every row; a row with fewer cells than Columna + 1 throws.
        Return Lista.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(Columna).Text).ToArray()
    End Function

    ' Cada fila de la lista tiene una celda por columna, y la columna dada está en orden ascendente.
    Private Shared Sub Ordenada(ByVal Lista As ListView, ByVal Columna As Integer)
        Assert.All(Lista.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal(Lista.Columns.Count, i.SubItems.Count))
        ' Compares the shown column with a case-insensitive sort in the current culture of the
        ' same values. Any row out of place or any lost cell makes the sequences differ.
        Assert.Equal(Celdas(Lista, Columna).OrderBy(Function(c) c, StringComparer.CurrentCultureIgnoreCase), Celdas(Lista, Columna))
    End Sub

    ' Pulsa el botón que abre la vista previa y la cierra cuando se generó. Sin impresora instalada,
    ' Mono no genera la vista previa y lo avisa.
    Private Shared Sub Previsualizar(ByVal Documento As PrintDocument, ByVal Boton As Button)
        ' The page count that VerPaginas returns is ignored here; ListadosConSuHoja uses it.
        VerPaginas(Documento, Sub() Boton.PerformClick())
    End Sub

    ' Escribe la ecuación en el editor de fórmulas y la acepta. El editor es una sola ventana que se
    ' oculta al cerrarse: se borra su marca de respondido para la próxima vez que se muestre.
    Private Shared Function Formula(ByVal Ecuacion As String) As Action(Of Form)
        Return Sub(d)
                   CType(d, EFormula).TextoExpresionFormula.Text = Ecuacion
                   CType(d, EFormula).BotonAceptar.PerformClick()
                   d.Tag = Nothing
               End Sub
    End Function

    ''' <summary>
    ''' Loads the first employee in the read-only form and checks the personal data, children and
    ''' concept tabs. It then runs the three listings with preview and the print-setup and email
    ''' buttons.
    ''' </summary>
    <Fact>
    Public Sub ConsultarEmpleado()
        Programa.Iniciar()
        Ejecutar(Sub() Datos().MenuItems(0).MenuItems(0).PerformClick())
        Dim F = CEmpleado.DefInstance
        Ejecutar(Sub()
                     ' Selecting index 0 loads Gómez; every field below depends on that selection
                     ' event filling the form.
                     F.CombinadaEmpleado.SelectedIndex = 0
                     Assert.Equal({"Gómez", "15/07/1976", "01/03/2001", "27-25123456-1", "Capital Federal - 00", "03/02/1975", "Mensualizado"},
                                  {F.TextoApellido.Text, F.TextoNacimiento.Text, F.TextoIngreso.Text, F.TextoCUIL.Text, F.TextoZona.Text, F.TextoNacimientoConyuge.Text, F.TextoContratacion.Text})
                     ' Tab 2 holds the children and tab 3 the current concepts; each list fills
                     ' from the selected employee.
                     F.OrejaEmpleado.SelectedIndex = 2
                     Elegir(F.TablaHijos, "Pérez Sofía")
                     Assert.Equal("22/09/2005", F.TextoNacimientoHijo.Text)
                     F.OrejaEmpleado.SelectedIndex = 3
                     Assert.Equal(6, F.TablaConceptoActual.Items.Count)
                     Elegir(F.TablaConceptoActual, "Sueldo básico")
                     Assert.Equal("1500", F.TextoValorActual.Text)
                     ' Preview is turned on for each of the three listings so that every list
                     ' button below goes through VerPaginas.
                     F.CheckPrevisualizarP.Checked = True
                     F.CheckPrevisualizarF.Checked = True
                     F.CheckPrevisualizarE.Checked = True
                 End Sub)
        Previsualizar(F.PrintDocumento, F.BotonListadoP)
        Previsualizar(F.PrintDocumentoF, F.BotonListadoF)
        Previsualizar(F.PrintDocumentoE, F.BotonListadoE)
        Ejecutar(Sub() F.BotonCImpresion.PerformClick())
        ' The last message depends on whether a printer is installed, so both outcomes are
        ' accepted.
        Assert.Equal(If(SinImpresora(), "No printers are installed.", "Page Setup"), Mensajes.Last())
        ' La etiqueta del correo llama a ShellExecuteA (el stand-in solo informa), sin mensaje de error.
        Mensajes.Clear()
        Ejecutar(Sub() Elevar(F.EtiquetaEmailURL, "Click", EventArgs.Empty))
        Assert.Empty(Mensajes)
    End Sub

    ' Los listados de familiares y de empleados se arman con la hoja que eligió su propio Config.
    ' Imp.: un sobre apaisado da más de una página.
    <Fact>
    Public Sub ListadosConSuHoja()
        Programa.Iniciar()
        Ejecutar(Sub() Datos().MenuItems(0).MenuItems(0).PerformClick())
        Dim F = CEmpleado.DefInstance
        ' Each tuple is, in order: the setup button, its document, its list button and its preview
        ' checkbox, for the family listing and the employee listing.
        For Each Listado In {(F.BotonConfigF, F.PrintDocumentoF, F.BotonListadoF, F.CheckPrevisualizarF), (F.BotonConfigE, F.PrintDocumentoE, F.BotonListadoE, F.CheckPrevisualizarE)}
            Responder(New Action(Of Form)(Sub(d)
                                              ' The page-setup dialog's controls are looked up by
                                              ' their internal names, searching all child
                                              ' controls. The handler chooses the first paper size
                                              ' whose text contains "Monarch", turns on landscape,
                                              ' and accepts.
                                              Dim Tamano = CType(d.Controls.Find("combobox_size", True)(0), ComboBox)
                                              Tamano.SelectedItem = Tamano.Items.Cast(Of Object).First(Function(i) i.ToString().Contains("Monarch"))
                                              CType(d.Controls.Find("radio_landscape", True)(0), RadioButton).Checked = True
                                              CType(d.Controls.Find("button_ok", True)(0), Button).PerformClick()
                                          End Sub))
            Ejecutar(Sub() Listado.Item1.PerformClick())
            ' More than one page shows that the listing was laid out on the small landscape sheet
            ' chosen through its own setup, not on a default sheet.
            Assert.True(VerPaginas(Listado.Item2, Sub()
                                                      Listado.Item4.Checked = True
                                                      Listado.Item3.PerformClick()
                                                  End Sub) > 1)
        Next
    End Sub

    ' Con una lista ordenada por su segunda columna, al elegir otro empleado cada fila llega entera y
    ' en ese orden: conceptos en Consultar y Modificar empleado, hijos en Consultar hijos.
    <Fact>
    Public Sub ListasOrdenadasAlCambiarDeEmpleado()
        Programa.Iniciar()
        ' Ver selects the second employee, sorts by column 1, and switches back to the first. The
        ' reload after the switch must keep that sort and fill every cell.
        Dim Ver = Sub(Lista As ListView, Combinada As ComboBox)
                      Combinada.SelectedIndex = 1
                      Elevar(Lista, "ColumnClick", New ColumnClickEventArgs(1))
                      Combinada.SelectedIndex = 0
                      Ordenada(Lista, 1)
                  End Sub
        Ejecutar(Sub()
                     Datos().MenuItems(0).MenuItems(0).PerformClick()
                     CEmpleado.DefInstance.OrejaEmpleado.SelectedIndex = 3
                     Ver(CEmpleado.DefInstance.TablaConceptoActual, CEmpleado.DefInstance.CombinadaEmpleado)
                     ' The same check runs on three different windows: the read-only employee
                     ' form, the children list and the employee edit form.
                     Datos().MenuItems(1).MenuItems(0).PerformClick()
                     Ver(CHijos.DefInstance.TablaHijo, CHijos.DefInstance.CombinadaEmpleado)
                     Datos().MenuItems(0).MenuItems(2).PerformClick()
                     MEmpleado.DefInstance.OrejaEmpleado.SelectedIndex = 3
                     Ver(MEmpleado.DefInstance.TablaConceptoActual, MEmpleado.DefInstance.CombinadaEmpleado)
                 End Sub)
        ' No window may raise a message while its lists reload.
        Assert.Empty(Mensajes)
    End Sub

    ''' <summary>
    ''' Shows the new-employee form's lists and rules in Demo state: nothing is saved, CUIL
    ''' validation works, the quick buttons open their windows, and leaving asks to save.
    ''' </summary>
    <Fact>
    Public Sub NuevoEmpleado()
        Programa.Iniciar()
        Ejecutar(Sub() Datos().MenuItems(0).MenuItems(1).PerformClick())
        Dim F = NEmpleado.DefInstance
        Ejecutar(Sub()
                     ' The first four document options reuse the stored documentation names, and
                     ' the CUIL label shows its stored name.
                     Assert.Equal({"DNI", "CI", "LC", "LE", "CUIL"}, {F.OpcionEmpleado(0).Text, F.OpcionEmpleado(1).Text, F.OpcionEmpleado(2).Text, F.OpcionEmpleado(3).Text, F.EtiquetaCUIL.Text})
                     Assert.Equal({"Administrativo", "Operario", "Vendedor"}, F.CombinadaCategoria.Items.Cast(Of String))
                     Assert.Equal(4, F.CombinadaCentroCosto.Items.Count)
                     Assert.Equal(8, F.TablaConceptoDisponible.Items.Count)
                     Assert.All({F.CombinadaZona, F.CombinadaCondicion, F.CombinadaActividad, F.CombinadaSituacion, F.CombinadaContratacion, F.CombinadaOSocial, F.CombinadaProvincia}, Sub(c) Assert.NotEmpty(c.Items))
                     F.TextoApellido.Text = "Pérez"
                     F.TextoNombre.Text = "Juan"
                     F.TextoLegajo.Text = "4"
                     ' With only a name and file number filled in, registering in Demo state only
                     ' warns. The query below shows that no row with file number 4 was written.
                     F.BotonRegistrar.PerformClick()
                     F.OrejaEmpleado.SelectedIndex = 1
                     ' Las fechas se escriben solo con números: la barra se agrega sola.
                     Teclear(F.TextoIngreso, "01012006")
                     Assert.Equal("01/01/2006", F.TextoIngreso.Text)
                     ' Both CUILs differ only in the last digit: the one ending in 6 passes and
                     ' the one ending in 5 fails, giving the second and third messages.
                     F.TextoCUIL.Text = "20-12345678-6"
                     F.BotonValidar.PerformClick()
                     F.TextoCUIL.Text = "20-12345678-5"
                     F.BotonValidar.PerformClick()
                     ' The two quick buttons open the category and cost-centre creation windows as
                     ' children of the main window, as checked below.
                     F.BotonCategoriaRapido.PerformClick()
                     F.BotonCentroCostoRapido.PerformClick()
                     ' Los datos del cónyuge y la AFJP habilitados se ven blancos, deshabilitados grises.
                     F.CombinadaCivil.SelectedItem = "Casado/a"
                     Assert.Equal(Drawing.SystemColors.Window, F.TextoNacionalidadConyuge.BackColor)
                     F.CombinadaCivil.SelectedItem = "Soltero/a"
                     Assert.Equal(Drawing.SystemColors.Control, F.TextoNacionalidadConyuge.BackColor)
                     F.OpcionEstado.Checked = True
                     Assert.Equal(Drawing.SystemColors.Control, F.TextoAFJP.BackColor)
                     F.OpcionPrivada.Checked = True
                     Assert.Equal(Drawing.SystemColors.Window, F.TextoAFJP.BackColor)
                 End Sub)
        Assert.Equal({"Disculpe, en estado Demo no está permitida esta operación.", "El C.U.I.L es correcto.", "El C.U.I.L no es correcto."}, Mensajes)
        Assert.Empty(Consultar("director.mdb", "SELECT Legajo FROM SEmpleados WHERE Legajo = 4").Rows)
        Assert.Contains(LanbeRen.DefInstance.MdiChildren, Function(h) TypeOf h Is NCategoria)
        Assert.Contains(LanbeRen.DefInstance.MdiChildren, Function(h) TypeOf h Is NCentroCosto)
        ' Answers No to the unsaved-data question raised by BotonSalir, so the form closes without
        ' writing.
        Responder(DialogResult.No)
        Ejecutar(Sub() F.BotonSalir.PerformClick())
        Assert.Equal("No guardó los datos de Nuevo empleado. ¿Desea guardar los datos?", Mensajes.Last())
        Assert.True(F.IsDisposed)
    End Sub
    <Fact>
    Public Sub ModificarEmpleado()
        Programa.Iniciar()
        ' Un campo SICOSS variable nuevo queda enlazado a cada empleado.
        Ejecutar(Sub()
                     ' Creates an alphanumeric SICOSS field before opening the edit form, so the
                     ' first employee shows one entry in its field list.
                     Datos().MenuItems(9).MenuItems(0).PerformClick()
                     With NCampoSIJP.DefInstance
                         .TextoNombre.Text = "Adicional"
                         .OpcionAlfanumerico.Checked = True
                         .TextoValorAlfanumerico.Text = "A1"
                         .BotonRegistrar.PerformClick()
                         .Close()
                     End With
                     Datos().MenuItems(0).MenuItems(2).PerformClick()
                 End Sub)
        Dim F = MEmpleado.DefInstance
        Mensajes.Clear()
        ' Answers the dialogs raised in the next block: OK for the Demo warning and then Yes to
        ' the delete question.
        Responder(DialogResult.OK, DialogResult.Yes)
        Ejecutar(Sub()
                     F.CombinadaEmpleado.SelectedIndex = 0
                     Assert.Equal({"Gómez", "15/07/1976", "27-25123456-1", "Administrativo", "Sueldo básico"}, {F.TextoApellido.Text, F.TextoNacimiento.Text, F.TextoCUIL.Text, F.CombinadaCategoria.Text, F.CombinadaRemuneracionAsignada.Text})
                     ' Gómez has six linked concepts, two children and the one field just created.
                     Assert.Equal({6, 2, 1}, {F.TablaConceptoActual.Items.Count, F.TablaHijo.Items.Count, F.TablaCampo.Items.Count})
                     Assert.Equal(Drawing.SystemColors.Window, F.TextoNombreConyuge.BackColor)
                     F.BotonRegistrar.PerformClick()
                     ' The delete is confirmed but still refused, because the employee keeps
                     ' concepts and children; the check on Mensajes(2) expects exactly this.
                     F.BotonEliminar.PerformClick()
                     F.OrejaEmpleado.SelectedIndex = 5
                     ' Tab 5 lists the SICOSS fields; changing the value to "B2" is stored for
                     ' file number 1.
                     Elegir(F.TablaCampo, "Adicional")
                     F.TextoValorAlfanumerico.Text = "B2"
                     F.BotonRegistrarCampo.PerformClick()
                     F.OrejaEmpleado.SelectedIndex = 2
                     ' The new child number is written to the database; only one child remains
                     ' after the deletion below, which shows it.
                     Elegir(F.TablaHijo, "Pérez Lucas")
                     F.TextoNumeroHijo.Text = "43567891"
                     F.BotonRegistrarHijo.PerformClick()
                 End Sub)
        Assert.Equal({"Disculpe, en estado Demo no está permitida esta operación.", "¿Desea eliminar el Empleado activo en forma permanente?"}, Mensajes.Take(2))
        Assert.StartsWith("No es posible eliminar el Empleado. Recuerde que antes de eliminar al Empleado, debe desenlazar los Conceptos y eliminar los Hijos", Mensajes(2))
        Assert.Equal("B2", Consultar("director.mdb", "SELECT Valor FROM SEmpleadosCampoSIJP WHERE Legajo = 1").Rows(0)(0))
        Responder(DialogResult.Yes)
        Ejecutar(Sub()
                     Elegir(F.TablaHijo, "Pérez Sofía")
                     F.BotonElimnarHijo.PerformClick()
                     Assert.Equal({"Pérez Lucas"}, Celdas(F.TablaHijo, 0))
                 End Sub)
        ' After deleting Sofía, only Lucas remains, with the number set earlier.
        Assert.Equal({"43567891"}, Consultar("director.mdb", "SELECT NumeroHijo FROM SHijos WHERE Legajo = 1").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' Fernández (Operario): orden, valor y multiplicador por el editor de fórmulas, y Alternativo.
        Responder(Formula("24"))
        Ejecutar(Sub()
                     ' The second employee is Fernández. Order and value are saved with
                     ' BotonRegistrarActual, and the formula button at index 2 opens the editor,
                     ' which the handler answers with "24".
                     F.CombinadaEmpleado.SelectedIndex = 1
                     F.OrejaEmpleado.SelectedIndex = 3
                     Elegir(F.TablaConceptoActual, "Jornal")
                     F.TextoOrdenConceptoActual.Text = "7"
                     F.TextoValorActual.Text = "70"
                     F.BotonRegistrarActual.PerformClick()
                     F.BotonFormula(2).PerformClick()
                     F.CheckAlternativoActual.CheckState = CheckState.Checked
                 End Sub)
        ' The stored row mixes types: Orden comes back as a Long, Valor and Multiplicador as
        ' strings, and Alternativo as a Boolean.
        Assert.Equal({7L, "70", "24", True}, Consultar("director.mdb", "SELECT Orden, Valor, Multiplicador, Alternativo FROM SEmpleadosConceptos WHERE Legajo = 2 AND Concepto = 'Jornal'").Rows(0).ItemArray)
        ' Rodríguez (Vendedor): el Jornal de Operario no se enlaza; Asignación por hijo sí.
        Mensajes.Clear()
        Ejecutar(Sub()
                     ' The third employee is Rodríguez, whose spouse fields are disabled and shown
                     ' grey.
                     F.CombinadaEmpleado.SelectedIndex = 2
                     Assert.Equal(Drawing.SystemColors.Control, F.TextoNombreConyuge.BackColor)
                     F.OrejaEmpleado.SelectedIndex = 4
                     ' Jornal is refused because its category does not match the employee, while
                     ' Asignación por hijo is linked; these are the two messages checked below.
                     Elegir(F.TablaConceptoDisponible, "Jornal")
                     F.BotonRegistrarConcepto.PerformClick()
                     Elegir(F.TablaConceptoDisponible, "Asignación por hijo")
                     F.BotonRegistrarConcepto.PerformClick()
                     F.OrejaEmpleado.SelectedIndex = 3
                     F.TablaConceptoActual.SelectedItems.Clear()
                     ' Selects the first two rows of the current list; the Yes answer lets
                     ' BotonEliminarConcepto unlink both at once.
                     F.TablaConceptoActual.Items(0).Selected = True
                     F.TablaConceptoActual.Items(1).Selected = True
                 End Sub)
        Responder(DialogResult.Yes)
        Ejecutar(Sub() F.BotonEliminarConcepto.PerformClick())
        Assert.Equal({"La categoría seleccionada no corresponde con el empleado activo.", "El concepto de liquidación fue enlazado."}, Mensajes.Take(2))
        ' After linking one concept and unlinking two, these four remain for file number 3.
        Assert.Equal({"Asignación por hijo", "Jubilación", "Ley 19032", "Obra social"}, Consultar("director.mdb", "SELECT Concepto FROM SEmpleadosConceptos WHERE Legajo = 3 ORDER BY Concepto").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Sub

    ''' <summary>
    ''' Covers the concept master: changing the order of one row, a bulk value change through the
    ''' formula editor, deleting every "Obra social" row, the listing, and re-sorting on return.
    ''' </summary>
    <Fact>
    Public Sub MaestroDeConceptosDeEmpleados()
        Programa.Iniciar()
        Ejecutar(Sub() Datos().MenuItems(0).MenuItems(4).PerformClick())
        Dim F = MAConcepto.DefInstance
        ' The formula editor, opened by the button at index 1, receives "65"; the bulk change then
        ' writes it as the value.
        Responder(Formula("65"))
        Ejecutar(Sub()
                     Assert.Equal(17, F.TablaConcepto.Items.Count)
                     Elegir(F.TablaConcepto, "Horas extras 50%")
                     F.TextoOrden.Text = "6"
                     F.BotonRegistrar.PerformClick()
                     ' The change target is written straight into the combo text, in the form that
                     ' the bulk change reads.
                     F.CombinadaCambioConcepto.Text = "FAdicional:Asignación por hijo"
                     F.BotonFormula(1).PerformClick()
                     F.CheckModificarValor.CheckState = CheckState.Checked
                     F.BotonMacroModificar.PerformClick()
                     F.TablaConcepto.SelectedItems.Clear()
                     ' Selects every row whose fourth column is "Obra social". Deleting them
                     ' brings the count from 17 down to 14, checked below.
                     F.TablaConcepto.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems(3).Text = "Obra social").ToList().ForEach(Sub(i) i.Selected = True)
                 End Sub)
        Responder(DialogResult.Yes)
        Ejecutar(Sub() F.BotonEliminar.PerformClick())
        Assert.Contains("La Macro-Modificación ha sido finalizada con éxito.", Mensajes)
        Assert.Equal(6L, Consultar("director.mdb", "SELECT Orden FROM SEmpleadosConceptos WHERE Concepto = 'Horas extras 50%'").Rows(0)(0))
        ' Both linked "Asignación por hijo" rows now hold the value from the formula editor.
        Assert.Equal({"65", "65"}, Consultar("director.mdb", "SELECT Valor FROM SEmpleadosConceptos WHERE Concepto = 'Asignación por hijo'").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Empty(Consultar("director.mdb", "SELECT Legajo FROM SEmpleadosConceptos WHERE Concepto = 'Obra social'").Rows)
        Ejecutar(Sub() Assert.Equal(14, F.TablaConcepto.Items.Count))
        Previsualizar(F.PrintDocumento, F.BotonListado)
        ' Ordenada por concepto, la lista se rehace al volver a la ventana con cada fila entera.
        Ejecutar(Sub()
                     Elevar(F.TablaConcepto, "ColumnClick", New ColumnClickEventArgs(3))
                     ' Raising Activated makes the form rebuild its list. The sort from the column
                     ' click must survive that rebuild, and every cell must be filled.
                     Elevar(F, "Activated", EventArgs.Empty)
                     Ordenada(F.TablaConcepto, 3)
                 End Sub)
    End Sub

    ''' <summary>
    ''' Runs the full cycle for children: validation errors, creating one with a typed date,
    ''' listing, editing the observation, deleting, and creating two in an empty table.
    ''' </summary>
    <Fact>
    Public Sub Hijos()
        Programa.Iniciar()
        Dim Menu = Datos().MenuItems(1)
        Ejecutar(Sub() Menu.MenuItems(1).PerformClick())
        Dim N = NHijo.DefInstance
        Ejecutar(Sub()
                     ' The first attempt lacks data. The second has a name but no employee, which
                     ' gives the second message.
                     N.BotonRegistrarHijo.PerformClick()
                     N.TextoNombreHijo.Text = "Rodríguez Pablo"
                     N.BotonRegistrarHijo.PerformClick()
                     N.CombinadaEmpleado.SelectedIndex = 2
                     N.OpcionHijo(0).Checked = True
                     N.TextoNumeroHijo.Text = "50111222"
                     Teclear(N.TextoNacimientoHijo, "01012006")
                     N.BotonRegistrarHijo.PerformClick()
                     ' The row cells are name, document type, number, typed date and an empty
                     ' observation.
                     Assert.Equal({"Rodríguez Pablo", "DNI", "50111222", "01/01/2006", ""}, N.TablaHijo.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))
                     N.BotonSalir.PerformClick()
                 End Sub)
        Assert.Equal({"Faltan datos requeridos.", "El empleado seleccionado no puede ser encontrado, o no ha sido seleccionado."}, Mensajes)
        Assert.Equal({"DNI", "50111222", New Date(2006, 1, 1)}, Consultar("director.mdb", "SELECT DocumentoHijo, NumeroHijo, NacimientoHijo FROM SHijos WHERE Legajo = 3").Rows(0).ItemArray)
        Ejecutar(Sub()
                     Menu.MenuItems(0).PerformClick()
                     CHijos.DefInstance.CombinadaEmpleado.SelectedIndex = 0
                     Assert.Equal({"Pérez Lucas", "Pérez Sofía"}, Celdas(CHijos.DefInstance.TablaHijo, 0))
                     ' Opens the children edit window; MHijo.DefInstance is read only after this
                     ' click has created it.
                     Menu.MenuItems(2).PerformClick()
                 End Sub)
        Dim M = MHijo.DefInstance
        Ejecutar(Sub()
                     M.CombinadaEmpleado.SelectedIndex = 2
                     Elegir(M.TablaHijo, "Rodríguez Pablo")
                     M.TextoObservacionHijo.Text = "Jardín"
                     M.BotonRegistrarHijo.PerformClick()
                 End Sub)
        Assert.Equal("Jardín", Consultar("director.mdb", "SELECT ObservacionHijo FROM SHijos WHERE Legajo = 3").Rows(0)(0))
        Responder(DialogResult.Yes)
        Ejecutar(Sub() M.BotonEliminar.PerformClick())
        Assert.Empty(Consultar("director.mdb", "SELECT Legajo FROM SHijos WHERE Legajo = 3").Rows)
        ' El primer hijo de una tabla vacía se registra, y cada hijo nuevo queda con sus datos en su
        ' propia fila de la lista ordenada.
        Cambiar("director.mdb", "SELECT * FROM SHijos", Sub(t) t.Select().ToList().ForEach(Sub(h) h.Delete()))
        Mensajes.Clear()
        Ejecutar(Sub()
                     Menu.MenuItems(1).PerformClick()
                     ' NHijo is read again because the earlier instance was closed with
                     ' BotonSalir.
                     N = NHijo.DefInstance
                     N.CombinadaEmpleado.SelectedIndex = 2
                     N.TextoNombreHijo.Text = "Rodríguez Pablo"
                     N.TextoNumeroHijo.Text = "501"
                     N.BotonRegistrarHijo.PerformClick()
                     N.TextoNombreHijo.Text = "Rodríguez Ana"
                     N.TextoNumeroHijo.Text = "502"
                     N.BotonRegistrarHijo.PerformClick()
                 End Sub)
        Assert.Empty(Mensajes)
        ' Each row is joined with spaces; an empty date and observation leave two trailing spaces,
        ' as in "Rodríguez Ana DNI 502  ". The rows are sorted before comparing, so their display
        ' order is not tested.
        Assert.Equal({"Rodríguez Ana DNI 502  ", "Rodríguez Pablo DNI 501  "}, N.TablaHijo.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))).OrderBy(Function(s) s))
    End Sub

    ' Un hijo registrado sin fecha de nacimiento queda con NULL; las ventanas que listan los hijos
    ' de ese empleado lo muestran con la fecha vacía y se puede seleccionar. Un tipo de documento que
    ' ninguna opción nombra ya se muestra como quedó guardado, en su columna.
    <Fact>
    Public Sub HijoSinFechaDeNacimiento()
        Programa.Iniciar()
        Ejecutar(Sub()
                     Datos().MenuItems(1).MenuItems(1).PerformClick()
                     NHijo.DefInstance.CombinadaEmpleado.SelectedIndex = 2
                     NHijo.DefInstance.TextoNombreHijo.Text = "Rodríguez Pablo"
                     ' Only a name is given, so the date reaches the database as DBNull.
                     NHijo.DefInstance.BotonRegistrarHijo.PerformClick()
                 End Sub)
        Assert.IsType(Of DBNull)(Consultar("director.mdb", "SELECT NacimientoHijo FROM SHijos WHERE Legajo = 3").Rows(0)(0))
        ' Sets a document type that no option names, to see it shown as stored.
        Cambiar("director.mdb", "SELECT * FROM SHijos WHERE Legajo = 3", Sub(t) t.Rows(0)("DocumentoHijo") = "Pasaporte")
        Ejecutar(Sub()
                     Datos().MenuItems(1).MenuItems(0).PerformClick()
                     CHijos.DefInstance.CombinadaEmpleado.SelectedIndex = 2
                     CHijos.DefInstance.TablaHijo.Items(0).Selected = True
                     ' Selecting the child leaves the date and the observation empty, with no
                     ' error.
                     Assert.Equal({"", ""}, {CHijos.DefInstance.TextoNacimientoHijo.Text, CHijos.DefInstance.TextoObservacionHijo.Text})
                     Datos().MenuItems(1).MenuItems(2).PerformClick()
                     MHijo.DefInstance.CombinadaEmpleado.SelectedIndex = 2
                     MHijo.DefInstance.TablaHijo.Items(0).Selected = True
                     Assert.Equal("Rodríguez Pablo", MHijo.DefInstance.TextoNombreHijo.Text)
                     Datos().MenuItems(0).MenuItems(0).PerformClick()
                     CEmpleado.DefInstance.CombinadaEmpleado.SelectedIndex = 2
                     ' The fourth column of the read-only employee form's children list holds the
                     ' date, which is empty here.
                     Assert.Equal("", CEmpleado.DefInstance.TablaHijos.Items(0).SubItems(3).Text)
                     Datos().MenuItems(0).MenuItems(2).PerformClick()
                     MEmpleado.DefInstance.CombinadaEmpleado.SelectedIndex = 2
                     ' The edit form shows the stored "Pasaporte" in the type column, and empty
                     ' number, date and observation.
                     Assert.Equal({"Rodríguez Pablo", "Pasaporte", "", "", ""}, MEmpleado.DefInstance.TablaHijo.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))
                 End Sub)
        Assert.Empty(Mensajes)
    End Sub
End Class
