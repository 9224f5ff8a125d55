Imports System.Windows.Forms

''' <summary>
''' Exercises the query, new and modify/delete forms for payroll concepts, including keystroke
''' filtering, formula validation and the assignment of a general concept to each employee.
''' </summary>
Public Class ConceptosTests
    ''' <summary>Datos > Conceptos de liquidación: 0 Consultar, 1 Nuevo, 2 Modificar/Eliminar.</summary>
    Private Shared Function Conceptos() As Menu.MenuItemCollection
        Return LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(5).MenuItems
    End Function

    ' La combinada lista cada concepto como Tipo:Categoría:Concepto (FH, FM) o Tipo:Concepto;
    ' elegir uno muestra sus datos; el listado se previsualiza y Config. Imp. abre la página.
    <Fact>
    Public Sub ConsultarConcepto()
        Programa.Iniciar()
        Dim C As CConcepto = Nothing
        Ejecutar(Sub()
                     Conceptos()(0).PerformClick()
                     ' DefInstance is read right after the menu click, so this is the instance the
                     ' click just opened.
                     C = CConcepto.DefInstance
                     ' Entries compare as plain text, so the type prefix orders them first:
                     ' FAdicional, FDeductivo, FFijo, FHorario, FMHorario.
                     Assert.Equal({"FAdicional:Asignación por hijo", "FDeductivo:Jubilación", "FDeductivo:Ley 19032", "FDeductivo:Obra social", "FFijo:Antigüedad", "FFijo:Sueldo básico", "FHorario:Operario:Horas extras 50%", "FMHorario:Operario:Jornal"}, C.CombinadaConcepto.Items.Cast(Of String))
                     C.CombinadaConcepto.SelectedItem = "FMHorario:Operario:Jornal"
                     ' This FMHorario concept carries multiplier 22 and category Operario.
                     ' Jubilación, checked below, has an empty multiplier instead.
                     Assert.Equal({"Jornal", "68", "22", "Operario", "2", "Días trabajados por jornal diario"}, {C.TextoNombreFormula.Text, C.TextoExpresionFormula.Text, C.TextoMultiFormula.Text, C.TextoCategoriaHorario.Text, C.TextoOrden.Text, C.TextoFormulaObservacion.Text})
                     Assert.True(C.OpcionFMHorario.Checked)
                     C.CombinadaConcepto.SelectedItem = "FDeductivo:Jubilación"
                     ' The formula comes back as stored, with the quoted function name and a comma
                     ' as the decimal separator.
                     Assert.Equal({"""TotalBruto""*0,11", "", "10"}, {C.TextoExpresionFormula.Text, C.TextoMultiFormula.Text, C.TextoOrden.Text})
                     Assert.True(C.OpcionFDeduccion.Checked And Not C.OpcionFMHorario.Checked)
                     Assert.Equal({CheckState.Checked, CheckState.Unchecked}, {C.CheckGeneralFormula.CheckState, C.CheckAlternativo.CheckState})
                     C.BotonCImpresion.PerformClick()
                 End Sub)
        ' The last message is either the title of the window that the page-setup button opened or
        ' the no-printer error, depending on whether the machine has printers.
        Assert.Equal(If(SinImpresora(), "No printers are installed.", "Page Setup"), Mensajes.Last())
        VerPaginas(C.PrintDocumento, Sub()
                                         C.CheckPrevisualizar.Checked = True
                                         C.BotonListado.PerformClick()
                                     End Sub)
    End Sub

    ' Nombre y orden requeridos, el filtro del nombre, la fórmula armada tecleando y con doble clic
    ' en conceptos y funciones, el paréntesis sin cerrar que el validador rechaza, el concepto
    ' General FD enlazado a cada empleado con la ventana Estado, "Ajuste redondeo", el FMHorario
    ' sin multiplicador y el nombre repetido.
    <Fact>
    Public Sub NuevoConcepto()
        Programa.Iniciar()
        Dim Progreso As New List(Of String)
        Ejecutar(Sub()
                     ' Each time the Estado window's name label changes, this records the state
                     ' text plus the name. That traces which employees the general concept is
                     ' assigned to, and in what order.
                     AddHandler Estado.DefInstance.EtiquetaNombre.TextChanged, Sub(s, e) Progreso.Add(Estado.DefInstance.EtiquetaEstado.Text & " " & Estado.DefInstance.EtiquetaNombre.Text)
                     Conceptos()(1).PerformClick()
                     Dim N = NConcepto.DefInstance
                     N.BotonRegistrar.PerformClick()
                     ' The double quote is refused in KeyPress, so the name is stored as Cuota
                     ' sindical and the second expected message is the forbidden-characters
                     ' warning.
                     Teclear(N.TextoNombreFormula, "Cuota ""sindical")
                     Teclear(N.TextoOrden, "13")
                     N.OpcionFDeduccion.Checked = True
                     N.CheckGeneralFormula.Checked = True
                     N.TextoFormulaObservacion.Text = "Aporte 2%"
                     Teclear(N.TextoExpresionFormula, "(")
                     ' The double click inserts the quoted item at the caret. The caret is then
                     ' moved to the end so the following keystrokes are appended after it.
                     DobleClic(N.ListaFuncion, "TotalBruto")
                     N.TextoExpresionFormula.SelectionStart = N.TextoExpresionFormula.TextLength
                     Teclear(N.TextoExpresionFormula, "-")
                     DobleClic(N.ListaConcepto, "FAdicional:Asignación por hijo")
                     N.TextoExpresionFormula.SelectionStart = N.TextoExpresionFormula.TextLength
                     ' The operand is typed with a comma, but the validator's message below shows
                     ' the expression after substitution with a dot, as "(32-32*0.02".
                     Teclear(N.TextoExpresionFormula, "*0,02")
                     ' Registering while the parenthesis is still open is rejected. The ")" typed
                     ' next makes the same formula valid.
                     N.BotonRegistrar.PerformClick()
                     Teclear(N.TextoExpresionFormula, ")")
                     N.BotonRegistrar.PerformClick()
                 End Sub)
        Assert.Equal({"Faltan datos requeridos.",
                      "No está permitido ingresar comillas, el simbolo ""|"", numeral, ni espacios iniciales.",
                      "Hay un paréntesis de apertura de mas, o falta uno final en : (32-32*0.02",
                      "El concepto fue registrado."}, Mensajes)
        Dim Fila = Consultar("director.mdb", "SELECT * FROM SConceptos WHERE Concepto = 'Cuota sindical'").Rows(0)
        ' A non-hourly FD concept stores an empty Multiplicador and "Sin Categoría". General =
        ' True is what triggers the per-employee assignment checked next.
        Assert.Equal({"Empresa Modelo S.A.", "13", "FD", "Sin Categoría", "(""TotalBruto""-""FAdicional:Asignación por hijo""*0,02)", "", "False", "True", "Aporte 2%"},
                     {"Empleador", "Orden", "Tipo", "Categoria", "Valor", "Multiplicador", "Alternativo", "General", "Observacion"}.Select(Function(c) Fila(c).ToString()))
        ' One progress line per employee, in legajo order 1, 2, 3.
        Assert.Equal({"Adjudicando conceptos... 1  Gómez María Laura", "Adjudicando conceptos... 2  Fernández Jorge Alberto", "Adjudicando conceptos... 3  Rodríguez Ana"}, Progreso)
        ' The assignment writes exactly three rows, one per employee, each carrying the concept's
        ' type and order.
        Assert.Equal(3, Consultar("director.mdb", "SELECT * FROM SEmpleadosConceptos WHERE Concepto = 'Cuota sindical' AND Tipo = 'FD' AND Orden = 13").Rows.Count)

        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim N = NConcepto.DefInstance
                     ' Even in upper case this matches the reserved name; the message quotes it as
                     ' "Ajuste redondeo".
                     N.TextoNombreFormula.Text = "AJUSTE REDONDEO"
                     N.TextoOrden.Text = "14"
                     N.TextoExpresionFormula.Text = "1"
                     N.BotonRegistrar.PerformClick()
                     N.TextoNombreFormula.Text = "Jornal nocturno"
                     N.OpcionFMHorario.Checked = True
                     N.CombinadaCategoriaHorario.SelectedItem = "Operario"
                     ' No multiplier is given for this FMHorario concept, so registering yields
                     ' "Faltan datos requeridos." instead of saving.
                     N.TextoExpresionFormula.Text = "70,5"
                     N.BotonRegistrar.PerformClick()
                     ' Jornal already exists, so this insert fails with the database error
                     ' message, and the stored Jornal value must remain 68.
                     N.TextoNombreFormula.Text = "Jornal"
                     N.TextoMultiFormula.Text = "22"
                     N.BotonRegistrar.PerformClick()
                 End Sub)
        Assert.Equal(3, Mensajes.Count)
        Assert.Equal("El nombre de concepto ""Ajuste redondeo"" no puede ser usado, ya que lo usa el sistema.", Mensajes(0))
        Assert.Equal("Faltan datos requeridos.", Mensajes(1))
        Assert.StartsWith("Los datos no pueden ser registrados.   Error : ", Mensajes(2))
        Assert.Equal("68", Consultar("director.mdb", "SELECT Valor FROM SConceptos WHERE Concepto = 'Jornal'").Rows(0)(0))
        ' Al cerrar con cambios sin registrar pregunta; No cierra sin guardar.
        Responder(DialogResult.No)
        Ejecutar(Sub() NConcepto.DefInstance.Close())
        Assert.Equal("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", Mensajes.Last())
        ' Closing the new-concept form re-enables its menu item.
        Assert.True(Conceptos()(1).Enabled)
    End Sub

    ' Modificar con la misma validación; eliminar pide confirmación y se niega mientras un
    ' empleado usa el concepto (las claves foráneas de Jet).
    <Fact>
    Public Sub ModificarEliminarConcepto()
        Programa.Iniciar()
        Dim M As MConcepto = Nothing
        Ejecutar(Sub()
                     Conceptos()(1).PerformClick()
                     ' Premio is created only so there is a concept no employee uses, which the
                     ' deletion further down can remove.
                     NConcepto.DefInstance.TextoNombreFormula.Text = "Premio"
                     NConcepto.DefInstance.TextoOrden.Text = "6"
                     NConcepto.DefInstance.TextoExpresionFormula.Text = "100"
                     NConcepto.DefInstance.BotonRegistrar.PerformClick()
                     Conceptos()(2).PerformClick()
                     M = MConcepto.DefInstance
                     M.CombinadaConcepto.SelectedItem = "FFijo:Sueldo básico"
                     Assert.Equal({"Sueldo básico", "0", "1"}, {M.TextoNombreFormula.Text, M.TextoExpresionFormula.Text, M.TextoOrden.Text})
                     ' The extra closing parenthesis is rejected; the message shows the value as
                     ' 1000.5 with a dot.
                     M.TextoExpresionFormula.Text = "1000,5)"
                     M.BotonRegistrar.PerformClick()
                     M.TextoExpresionFormula.Text = "1000,5"
                     M.TextoOrden.Text = "7"
                     M.TextoFormulaObservacion.Text = "Básico de convenio"
                     M.BotonRegistrar.PerformClick()
                 End Sub)
        Assert.Equal({"El concepto fue registrado.", "Hay un paréntesis de cierre de mas, o falta uno inicial en : 1000.5)", "Las modificaciones del concepto fueron registradas."}, Mensajes)
        Dim Fila = Consultar("director.mdb", "SELECT * FROM SConceptos WHERE Concepto = 'Sueldo básico'").Rows(0)
        ' Valor keeps the comma exactly as typed, and Tipo stays FF for an FFijo concept.
        Assert.Equal({"1000,5", "7", "Básico de convenio", "FF"}, {Fila("Valor"), Fila("Orden").ToString(), Fila("Observacion"), Fila("Tipo")})

        Mensajes.Clear()
        ' Answers in order: Yes to deleting Jubilación, OK to the foreign-key refusal, Yes to
        ' deleting Premio.
        Responder(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
        Ejecutar(Sub()
                     M.CombinadaConcepto.SelectedItem = "FDeductivo:Jubilación"
                     M.BotonEliminar.PerformClick()
                     M.CombinadaConcepto.SelectedItem = "FFijo:Premio"
                     M.BotonEliminar.PerformClick()
                     Assert.DoesNotContain("FFijo:Premio", M.CombinadaConcepto.Items.Cast(Of String))
                 End Sub)
        ' The prompt upper-cases only the first letter of the combined entry, which gives
        ' "Fdeductivo" and "Ffijo".
        Assert.Equal("¿Desea eliminar el concepto Fdeductivo:Jubilación en forma permanente?", Mensajes(0))
        Assert.StartsWith("No es posible eliminar el concepto seleccionado. Recuerde que para poder eliminar un Concepto, no debe ser usado por ningún Empleado.   Error : ", Mensajes(1))
        Assert.Equal("¿Desea eliminar el concepto Ffijo:Premio en forma permanente?", Mensajes(2))
        Assert.Equal(3, Mensajes.Count)
        ' Jubilación survives because employees still reference it; Premio, unused, is gone.
        Assert.Equal(1, Consultar("director.mdb", "SELECT * FROM SConceptos WHERE Concepto = 'Jubilación'").Rows.Count)
        Assert.Equal(0, Consultar("director.mdb", "SELECT * FROM SConceptos WHERE Concepto = 'Premio'").Rows.Count)
    End Sub

    ''' <summary>Teclea en la caja como el usuario: cada tecla pasa por KeyPress, que puede rechazarla.</summary>
    Private Shared Sub Teclear(ByVal Caja As TextBox, ByVal Texto As String)
        ' Each character is passed through the box's KeyPress handlers. A character marked Handled
        ' is dropped; any other replaces the selection at the caret, as a real keystroke would.
        For Each Letra In Texto
            Dim Tecla As New KeyPressEventArgs(Letra)
            Elevar(Caja, "KeyPress", Tecla)
            If Not Tecla.Handled Then Caja.SelectedText = Letra
        Next
    End Sub

    ''' <summary>Doble clic sobre un elemento de la lista.</summary>
    Private Shared Sub DobleClic(ByVal Lista As ListBox, ByVal Elemento As String)
        ' The item is selected before DoubleClick is raised because the handler works on the
        ' current selection.
        Lista.SelectedItem = Elemento
        Elevar(Lista, "DoubleClick", EventArgs.Empty)
    End Sub
End Class
