' Drives the second stage of a payroll run on the GSueldos form. The first click of BotonDatos
' only resets the form. The next click first checks that no data-editing window is open on the
' main form. It then saves a header row for the new payroll, copies the field layout rows tagged
' with the payroll name, and walks the active employees until one has a usable "FH" concept, whose
' data goes into the value-entry boxes. Every employee walked is added to the TablaConcepto list,
' and the indices of the chosen employee and concept are left in ListaEmpleadoIndiceGeneral and
' ListaEmpleadoConceptoIndiceGeneral. Errors in the saving stage are trapped with On Error Resume
' Next and read from Err.Number after each group of steps, while the other handlers set status-bar
' hints, close the form, and let Enter in the period box act as the button.
Option Strict Off
Option Explicit On
Imports OleDb
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class GSueldos
    Inherits System.Windows.Forms.Form

    Private Sub BotonDatos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonDatos.Click
        ' Index into the employee-concept rows of TTabla4; it is left on the chosen concept row
        ' and copied to ListaEmpleadoConceptoIndiceGeneral.
        Dim TinCargaEmpleadoConcepto As Short

        Dim TFila As DataRow

        ' Becomes True once an employee with a qualifying FH concept is found; it ends the
        ' employee loop and decides whether SubNoTieneFH runs at the end.
        Dim TBolGeneraValores As Boolean


        ' The button has two roles keyed on its caption: with "&Nuevo Sueldos" it only resets the
        ' form and switches the caption, so the payroll data is entered between the two clicks and
        ' only the second click saves anything.
        If BotonDatos.Text = "&Nuevo Sueldos" Then

            Call SubInicioControl()
            BotonDatos.Text = "&Valores de sueldo"

        Else
            'EXAMINA, SI ESTA ABIERTA O NO LA VENTANA "CONFIGURACION", "EMPRESAS", "FEMPRESAS" Y "DEFINICIONCAMPOS" ASI, IMPEDIRLE  ENTRAR AL GENERACION MIENTRAS ESTE ABIERTA ALGUNO DE ELLOS(GENERALMENTE, CUANDO ESTA ABIERTO, EL LOCK ESTA MANEJADOR PERO EN ESTE CASO, NO PORQUE SE DA EL CASO DE ABRIRLOS AL MISMO TIEMPO DESDE UN MISMO USUARIO, AUNQUE PUEDE DARSE EL CASO DE ABRIRLO DESDE USUARIO DISTINTO)

            If LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(0).MenuItems(0).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(0).MenuItems(1).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(0).MenuItems(2).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(0).MenuItems(4).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(1).MenuItems(0).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(1).MenuItems(1).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(1).MenuItems(2).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(2).MenuItems(0).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(2).MenuItems(1).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(2).MenuItems(2).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(4).MenuItems(0).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(4).MenuItems(1).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(4).MenuItems(2).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(5).MenuItems(0).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(5).MenuItems(1).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(5).MenuItems(2).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(6).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(7).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(9).MenuItems(0).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(9).MenuItems(1).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(9).MenuItems(3).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(11).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(12).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(13).Enabled = False Then
                ' A disabled menu entry on the main form marks its window as open; any one of the
                ' listed entries under the third top menu being disabled blocks the run.
                MsgBox("Si alguna/s de las ventanas que modifican datos está/n abierta/s, no es posible comenzar" & " la liquidación" & " de sueldos.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
            ElseIf LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(1).Enabled = False Or LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(2).Enabled = False Then
                ' Same check for two entries under the second top menu, and in the next branch for
                ' one entry under the first menu; each branch shows the same message and leaves
                ' without changes.
                MsgBox("Si alguna/s de las ventanas que modifican datos está/n abierta/s, no es posible comenzar" & " la liquidación" & " de sueldos.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
            ElseIf LanbeRen.DefInstance.MainMenu1.MenuItems(0).MenuItems(1).Enabled = False Then
                MsgBox("Si alguna/s de las ventanas que modifican datos está/n abierta/s, no es posible comenzar" & " la liquidación" & " de sueldos.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
            ElseIf TextoNombre.Text = "" Or TextoFecha.Text = "" Then
                MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
            Else
                ' The wait cursor is set on the main form, so every exit path below has to restore
                ' it to Default.
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
                'hace la grabacion de la fila de tSueldos
                If MsgBox("Recuerde que los Datos de sueldo no pueden ser modificados luego de pasar a" & " Valores de sueldo." & "¿Desea pasar a Valores de sueldos de todas maneras?", 4 + 32 + 256) = 7 Then
                    ' The prompt uses Yes/No buttons, the question icon and No as the default
                    ' button (4 + 32 + 256); 7 is the No result, which leaves before anything is
                    ' saved.
                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If

                'tabla tDescripcion
                On Error Resume Next
                ' From here errors do not stop the method; each open can leave Err set, and the
                ' grouped Err.Number tests below catch them. Descripcion receives the payroll
                ' header and CampoSIJP the copied field layout.
                Call SubAbrirTablaBDSueldo("SELECT * FROM Descripcion")
                ' The queries that follow keep only employees whose Egreso is null, in Legajo
                ' order, and only their concept rows, ordered by Legajo, Orden and Concepto; the
                ' employee loop relies on that order to stop scanning concepts early.
                Call SubAbrirTablaBDSueldo2("SELECT * FROM CampoSIJP")

                'abre tabla de empresas
                Call SubAbrirTablaBD("SELECT * FROM Empresa")

                'abre tabla de empleados
                Call SubAbrirTablaBD2("SELECT * FROM SEmpleados WHERE Not (Egreso) Is Not Null ORDER BY Legajo")

                'abre la tabla de campos de trabajo
                Call SubAbrirTablaBD3("SELECT NombreCampo, Inicio, Largo, Tipo, Expresion FROM SCampoSIJP WHERE Inicio <> 0")

                'abre la tabla de campos de los empleados
                Call SubAbrirTablaBD4("" & "SELECT SEmpleadosConceptos.Empleador, SEmpleadosConceptos.Legajo," & " SEmpleadosConceptos.Orden, SEmpleadosConceptos.Concepto, SEmpleadosConceptos.Categoria, SEmpleadosConceptos.Tipo," & " SEmpleadosConceptos.Valor, SEmpleadosConceptos.Multiplicador, SEmpleadosConceptos.[Desactivado]," & " SEmpleadosConceptos.Alternativo" & " FROM SEmpleados LEFT JOIN SEmpleadosConceptos ON SEmpleados.Legajo =" & " SEmpleadosConceptos.Legajo" & " WHERE" & "((Not (SEmpleados.Egreso) Is Not Null) AND (SEmpleadosConceptos.Legajo) Is Not Null)" & " ORDER BY SEmpleadosConceptos.Legajo, SEmpleadosConceptos.Orden," & " SEmpleadosConceptos.Concepto")

                'abre la tabla configuracion
                Call SubAbrirConfiguracionGral2("SELECT * FROM Documentacion")
                Call SubAbrirConfiguracionGral("SELECT * FROM Configuracion")

                'traslado la informacion fundamental de la tabla empresa y configuracion
                'a la nueva tabla de sueldos
                Dim CommandConfiguracion1, CommandConfiguracion2, CommandConfiguracion3, CommandConfiguracion4, CommandConfiguracion5, CommandConfiguracion6, CommandConfiguracion7, CommandConfiguracion8 As DataRow

                ' Only the first row of the employer table is used; all employer data in the
                ' header comes from it, and an empty table shows up in the Err check that follows.
                TFila = TTabla.Rows(0)

                ' Single quotes in the employer name are doubled so the literal stays valid inside
                ' the SQL text.
                Call SubAbrirEmpresasGral("SELECT DocEmpleador, Empleador, CUIT FROM Empresas WHERE Empleador = '" & Replace(TFila.Item("Empleador").ToString, "'", "''") & "'")

                ' Err keeps the last error raised since Resume Next, so this one test covers all
                ' the opens above; nothing has been saved yet when it exits.
                If Err.Number Then
                    MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, 16)
                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                    On Error GoTo 0
                    Exit Sub
                End If

                Dim CommandSueldo3 As DataRow

                ' New header row for the Descripcion table; it is filled first and only added to
                ' the table after the next error check passes.
                CommandSueldo3 = TTablaSueldo.NewRow

                CommandSueldo3("NombreSueldo") = TextoNombre.Text
                CommandSueldo3("FechaDerecha") = TextoFecha.Text
                CommandSueldo3("FechaPeriodoDerecho") = CombinadaFechaPeriodo.Text
                CommandSueldo3("Empleador") = TFila.Item("Empleador").ToString
                CommandSueldo3("Domicilio") = TFila.Item("Domicilio").ToString
                CommandSueldo3("Actividad") = TFila.Item("Actividad").ToString
                CommandSueldo3("LugarPago") = TFila.Item("LugarPago").ToString

                CommandConfiguracion1 = TConfiguracion.Rows(0)
                'AGREGO EL CAMPO DE REDONDEO AL NETO
                If CBool(CommandConfiguracion1.Item("RedondeoTotalNeto").ToString) = True Then
                    ConRedondeoNeto = True
                Else
                    ConRedondeoNeto = False
                End If

                ' Document names are taken by row position: rows 0 to 4 go to the employee
                ' document columns 1 to 4 and A, and rows 5 to 7 to the employer document columns
                ' 1 to 3, so the table needs at least eight rows in that order.
                CommandConfiguracion2 = TConfiguracion2.Rows(0)

                CommandSueldo3("DocEmpleado1") = CommandConfiguracion2.Item("NombreDocumento").ToString

                CommandConfiguracion3 = TConfiguracion2.Rows(1)

                CommandSueldo3("DocEmpleado2") = CommandConfiguracion3.Item("NombreDocumento").ToString

                CommandConfiguracion4 = TConfiguracion2.Rows(2)

                CommandSueldo3("DocEmpleado3") = CommandConfiguracion4.Item("NombreDocumento").ToString

                CommandConfiguracion5 = TConfiguracion2.Rows(3)

                CommandSueldo3("DocEmpleado4") = CommandConfiguracion5.Item("NombreDocumento").ToString

                CommandConfiguracion6 = TConfiguracion2.Rows(4)

                CommandSueldo3("DocEmpleadoA") = CommandConfiguracion6.Item("NombreDocumento").ToString

                CommandConfiguracion7 = TConfiguracion2.Rows(5)

                CommandSueldo3("DocEmpleador1") = CommandConfiguracion7.Item("NombreDocumento").ToString
                CommandSueldo3("CUIT") = TFila.Item("CUIT").ToString

                CommandConfiguracion8 = TConfiguracion2.Rows(6)

                CommandSueldo3("DocEmpleador2") = CommandConfiguracion8.Item("NombreDocumento").ToString
                CommandSueldo3("Inscripcion") = "" & TFila.Item("Inscripcion").ToString

                CommandConfiguracion2 = TConfiguracion2.Rows(7)

                CommandSueldo3("DocEmpleador3") = CommandConfiguracion2.Item("NombreDocumento").ToString
                CommandSueldo3("Caja") = "" & TFila.Item("Caja").ToString
                CommandSueldo3("PeriodoDeposito") = TFila.Item("PeriodoDeposito").ToString

                ' The deposit date is written only when present, so an empty value leaves the
                ' column at its default instead of receiving an empty string.
                If TFila.Item("FechaDeposito").ToString <> "" Then
                    CommandSueldo3("FechaDeposito") = TFila.Item("FechaDeposito").ToString
                End If

                CommandSueldo3("BancoDeposito") = TFila.Item("BancoDeposito").ToString
                CommandSueldo3("Descripcion") = TextoObservacion.Text

                ' Catches errors from filling the row, such as a missing configuration row or a
                ' value a column rejects, before anything is written.
                If Err.Number Then
                    MsgBox("Los datos no son correctos.   Error : " & Err.Description, 16)
                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                    On Error GoTo 0
                    Exit Sub
                End If

                ' The header is stored at once, so any later failure leaves a Descripcion row
                ' behind; the no-employee branch below deletes it again, and the other failures
                ' leave BotonCancelar enabled.
                TTablaSueldo.Rows.Add(CommandSueldo3)
                BDTablaSueldo.Update(TTablaSueldo)
                TTablaSueldo.AcceptChanges()

                If Err.Number Then
                    MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                    On Error GoTo 0
                    Exit Sub

                End If

                'copia los campos de la tabla CampoSIJP en la nueva tabla de campo de sueldos
                Dim CommandCampoSIJP1, CommandSueldo2 As DataRow

                ' Layout rows are copied only outside the demo state. In evaluation mode they are
                ' copied only when FnDiasPrueba gives 1 to 32 for both the payment date and the
                ' period date; otherwise the header is kept with no layout rows.
                If EstadoPrograma <> "Demo" Then
                    If Evaluacion = False Then
                        ' Each SCampoSIJP row with a nonzero Inicio becomes one CampoSIJP row
                        ' tagged with the payroll name; rows are saved one by one, so an error
                        ' stops the copy with the earlier rows already stored.
                        For Ciclo = 0 To (TTabla3.Rows.Count - 1) Step 1
                            'crea la fila
                            CommandCampoSIJP1 = TTabla3.Rows(Ciclo)
                            CommandSueldo2 = TTablaSueldo2.NewRow

                            CommandSueldo2("NombreSueldo") = TextoNombre.Text
                            CommandSueldo2("NombreCampo") = CommandCampoSIJP1.Item("NombreCampo").ToString
                            CommandSueldo2("Tipo") = CommandCampoSIJP1.Item("Tipo").ToString
                            CommandSueldo2("Expresion") = CommandCampoSIJP1.Item("Expresion").ToString
                            CommandSueldo2("Inicio") = CommandCampoSIJP1.Item("Inicio").ToString
                            CommandSueldo2("Largo") = CommandCampoSIJP1.Item("Largo").ToString

                            TTablaSueldo2.Rows.Add(CommandSueldo2)
                            BDTablaSueldo2.Update(TTablaSueldo2)
                            TTablaSueldo2.AcceptChanges()

                            If Err.Number Then
                                MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
                                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                                On Error GoTo 0
                                Exit Sub
                            End If
                        Next Ciclo
                    Else
                        If FnDiasPrueba(CDate(TextoFecha.Text)) <= 0 Or FnDiasPrueba(CDate(TextoFecha.Text)) > 32 Or FnDiasPrueba(CDate(CombinadaFechaPeriodo.Text)) <= 0 Or FnDiasPrueba(CDate(CombinadaFechaPeriodo.Text)) > 32 Then

                        Else
                            ' Same copy as the full-version branch, reached only in evaluation
                            ' mode with both dates in range.
                            For Ciclo = 0 To (TTabla3.Rows.Count - 1) Step 1
                                'crea la fila
                                CommandCampoSIJP1 = TTabla3.Rows(Ciclo)
                                CommandSueldo2 = TTablaSueldo2.NewRow

                                CommandSueldo2("NombreSueldo") = TextoNombre.Text
                                CommandSueldo2("NombreCampo") = CommandCampoSIJP1.Item("NombreCampo").ToString
                                CommandSueldo2("Tipo") = CommandCampoSIJP1.Item("Tipo").ToString
                                CommandSueldo2("Expresion") = CommandCampoSIJP1.Item("Expresion").ToString
                                CommandSueldo2("Inicio") = CommandCampoSIJP1.Item("Inicio").ToString
                                CommandSueldo2("Largo") = CommandCampoSIJP1.Item("Largo").ToString

                                TTablaSueldo2.Rows.Add(CommandSueldo2)
                                BDTablaSueldo2.Update(TTablaSueldo2)
                                TTablaSueldo2.AcceptChanges()

                                If Err.Number Then
                                    MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
                                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                                    On Error GoTo 0
                                    Exit Sub
                                End If

                            Next Ciclo
                        End If
                    End If
                End If
                'hace la grabacion de las filas de tSueldos2 por cantidad de empleados

                Dim TotalEmpresa, TodoEmpleado, TinLimpieza, FlagNoEmpleado As Short

                Dim CommandEmpleado1 As DataRow

                'pregunta si tiene el boton opciones_empleado y_concepto todos presionados o no

                TinLimpieza = 0
                ' Counts the employee rows added to TablaConcepto during this run.
                FilaGrillaConcepto = 0
                TBolGeneraValores = False

                Do While TBolGeneraValores = False
                    If TodoEmpleado > (TTabla2.Rows.Count - 1) Then
                        Exit Do
                    End If

                    If OpcionTodosEmpleado.Checked = False Then
                        If OpcionNoSeleccionEmpleado.Checked = True Then
                            For Ciclo = TodoEmpleado To (TTabla2.Rows.Count - 1) Step 1
                                If ListaEmpleado.GetSelected(TodoEmpleado) = True Then
                                    TodoEmpleado = TodoEmpleado + 1
                                Else
                                    ' FlagNoEmpleado is never reset, so once any employee has
                                    ' passed the filter, a later scan that runs off the end is
                                    ' treated as the normal end of the walk.
                                    FlagNoEmpleado = True
                                    Exit For
                                End If
                            Next Ciclo
                        Else
                            For Ciclo = TodoEmpleado To (TTabla2.Rows.Count - 1) Step 1
                                If ListaEmpleado.GetSelected(TodoEmpleado) = True Then
                                    FlagNoEmpleado = True
                                    Exit For
                                Else
                                    TodoEmpleado = TodoEmpleado + 1
                                End If
                            Next Ciclo
                        End If
                    End If

                    ' Reached only when the first scan found no employee at all: the header saved
                    ' above is looked up by payroll name and deleted.
                    If FlagNoEmpleado = False And OpcionTodosEmpleado.Checked = False Then
                        'No selecciono ningun Empleado
                        MsgBox("No informó, al menos, un empleado para liquidar su sueldo. Modifique la" & " selección de ellos, e intente nuevamente.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)

                        'Borrar los datos de sueldos realizado
                        Call SubAbrirTablaBDSueldo("SELECT * FROM Descripcion WHERE NombreSueldo = " & "'" & Replace(TextoNombre.Text, "'", "''") & "'")
                        Dim CommandSueldo As DataRow

                        ' If the lookup returned no row, Rows(0) raises, and the Err test sends
                        ' the user to the cancel button instead.
                        CommandSueldo = TTablaSueldo.Rows(0)

                        If Err.Number Then
                            MsgBox("No es posible cancelar la operación. Tendrá que eliminarla en forma manual con" & " el botón cancelar.", 16)
                            BotonDatos.Enabled = False
                            BotonCancelar.Enabled = True
                        Else
                            ' Delete only marks the row; Update sends the removal to the database
                            ' and AcceptChanges then drops it from the in-memory table.
                            CommandSueldo.Delete()
                            BDTablaSueldo.Update(TTablaSueldo)
                            TTablaSueldo.AcceptChanges()

                            If Err.Number Then
                                MsgBox("No es posible cancelar la operación. Tendrá que eliminarla en forma manual" & " con el botón cancelar." & "   Error : " & Err.Description, 16)
                                BotonCancelar.Enabled = True
                                BotonDatos.Enabled = False
                            End If
                        End If
                        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    Else
                        ' The scan may have passed the last employee without finding another one
                        ' to list; that ends the walk.
                        If TodoEmpleado > (TTabla2.Rows.Count - 1) Then
                            Exit Do
                        End If
                    End If

                    CommandEmpleado1 = TTabla2.Rows(TodoEmpleado)

                    'agrega el posible empleado a la lista
                    TotalEmpresa = TablaConcepto.Items.Count - 1
                    ' TotalEmpresa is the index of the current last item, so TotalEmpresa + 1
                    ' addresses the item just appended; it is also passed as the image index
                    ' argument of Items.Add.
                    TablaConcepto.Items.Add(" " & CommandEmpleado1.Item("Legajo").ToString & " " & CommandEmpleado1.Item("Apellido").ToString & " " & CommandEmpleado1.Item("Nombre").ToString, TotalEmpresa)
                    TablaConcepto.Items(TotalEmpresa + 1).SubItems.Add("")
                    TablaConcepto.Items(TotalEmpresa + 1).SubItems.Add("")
                    ' Each listed employee gets two empty subitems and "Sí" in the third column.
                    TablaConcepto.Items(TotalEmpresa + 1).SubItems.Add("Sí")

                    FilaGrillaConcepto = FilaGrillaConcepto + 1

                    'CICLO QUE DEFINE, CUALES DE LOS CONCEPTOS DE ESTE EMPLEADO, ES FH
                    For TinCargaEmpleadoConcepto = 0 To (TTabla4.Rows.Count - 1) Step 1

                        Dim CommandEmpleadoConcepto1 As DataRow

                        ' The concept scan restarts at row 0 for every employee.
                        CommandEmpleadoConcepto1 = TTabla4.Rows(TinCargaEmpleadoConcepto)
                        ' The Legajo texts are subtracted as numbers under Option Strict Off;
                        ' since concept rows are ordered by Legajo, lower ones are skipped and the
                        ' first higher one stops the scan. For example, employee 7 against concept
                        ' rows for 5 and 12 gives -2, which continues, and then 5, which stops.
                        Select Case CommandEmpleadoConcepto1.Item("Legajo").ToString - CommandEmpleado1.Item("Legajo").ToString
                            Case Is < 0
                            Case Is > 0
                                Exit For
                            Case 0

                                'verificar si es NO-ALTERNATIVO y TIPO="FH", sino saltear
                                If ((CBool(CommandEmpleadoConcepto1.Item("Alternativo").ToString) = True) And (OpcionNoAlternativo.Checked = True)) Or (CBool(CommandEmpleadoConcepto1.Item("Desactivado").ToString) = True) Or (CommandEmpleadoConcepto1.Item("Tipo").ToString <> "FH") Then
                                Else
                                    ' A concept qualifies when it is active, has type FH, and is
                                    ' not alternative while the "not alternative" option is
                                    ' checked; the first qualifying row fills the entry boxes and
                                    ' its employee and row indices are stored.
                                    TBolGeneraValores = True
                                    TextoEmpleadoValor.Text = CommandEmpleado1.Item("Legajo").ToString & "   " & CommandEmpleado1.Item("Apellido").ToString & "   " & CommandEmpleado1.Item("Nombre").ToString
                                    ListaEmpleadoIndiceGeneral = TodoEmpleado
                                    ListaEmpleadoConceptoIndiceGeneral = TinCargaEmpleadoConcepto
                                    TextoConcepto.Text = CommandEmpleadoConcepto1.Item("Concepto").ToString
                                    TextoValor.Text = CommandEmpleadoConcepto1.Item("Valor").ToString
                                    Exit For
                                End If
                        End Select

                    Next TinCargaEmpleadoConcepto

                    ' The index moves past the employee just handled, whether or not it had an FH
                    ' concept.
                    TodoEmpleado = TodoEmpleado + 1

                Loop

                'abre la tabla valores
                Call SubAbrirTablaBDSueldo3("SELECT * FROM Valores")

                ' Opening Valores is the last step under Resume Next; on failure the header stays
                ' saved, so only the cancel button is left enabled to remove it.
                If Err.Number Then
                    MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, 16)
                    BotonCancelar.Enabled = True
                    BotonSalir.Enabled = False
                    BotonDatos.Enabled = False
                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                    On Error GoTo 0
                    Exit Sub
                End If
                ' Normal error handling resumes for the control changes below.
                On Error GoTo 0

                'ACTIVA LOS CONTROLES REFERENTE AL INGRESO DE VALORES
                EtiquetaIngresado.Enabled = True
                EtiquetaEmpleadoValor.Enabled = True
                TextoEmpleadoValor.Enabled = True
                EtiquetaConcepto.Enabled = True
                TextoConcepto.Enabled = True
                TextoValor.Enabled = True
                EtiquetaValor.Enabled = True
                TextoValorMulti.Enabled = True
                EtiquetaValorMulti.Enabled = True
                BotonCancelar.Enabled = True

                'DESACTIVA LOS CONTROL DE LAS DATOS DEL SUELDO
                TextoFecha.Enabled = False
                ' The payroll data controls and selection options are locked because the header
                ' built from them is already saved.
                CombinadaFechaPeriodo.Enabled = False
                EtiquetaFecha.Enabled = False
                EtiquetaFechaPeriodo.Enabled = False
                EtiquetaFormatoFecha.Enabled = False
                EtiquetaNombre.Enabled = False
                TextoNombre.Enabled = False
                EtiquetaObservacion.Enabled = False
                TextoObservacion.Enabled = False
                OpcionTodosConcepto.Enabled = False
                OpcionNoAlternativo.Enabled = False
                OpcionTodosEmpleado.Enabled = False
                OpcionSeleccion.Enabled = False
                OpcionSeleccionEmpleado.Enabled = False
                OpcionNoSeleccionEmpleado.Enabled = False
                ListaEmpleado.Enabled = False
                EtiquetaEmpleado.Enabled = False

                'DESACTIVA EL CONTROL BOTONDATOS DE LA VENTANA DEL SUELDO
                BotonDatos.Enabled = False
                ' With Salir and Datos disabled, BotonCancelar is the only one of the three
                ' buttons left enabled.
                BotonSalir.Enabled = False
                TextoValorMulti.Focus()

                'DETERMINA, QUE NO SE HA PRESENTADO LA CANCELACION DE LA GENERACION DE LOS VALORES
                ValoresRealizado = True

                ' These form-level flags record that values were generated and that no cancel,
                ' entry or calculation has happened yet in this run.
                OperacionCancelar = False
                IngresoRealizado = False
                CalculoRealizado = False
                TablaConcepto.Enabled = True


                ' When no employee had a usable FH concept, SubNoTieneFH receives the message and
                ' the entry label stays disabled.
                If TBolGeneraValores = False Then
                    SubNoTieneFH("No existen valores horarios")
                    EtiquetaIngresado.Enabled = False
                End If

                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                ' BloqueoTabla is set only on the path that reaches the value-entry state.
                BloqueoTabla = True
            End If
        End If

    End Sub

    Private Sub BotonDatos_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonDatos.MouseMove
        ' Button and Shift are taken from the packed .NET enum values and X and Y converted to
        ' twips; the hint below depends only on the button caption.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        With LanbeRen.DefInstance.BarraEstado
            ' Uses the same caption test as the click handler, so the hint describes the stage the
            ' next click will run.
            If BotonDatos.Text = "&Nuevo Sueldos" Then
                .Panels(0).Text = "Presione aquí para poder generar una nueva liquidación"
            Else
                .Panels(0).Text = "Luego de ingresar los datos de liquidación, presione aquí para" & " ingresar los valores"
            End If
        End With
    End Sub

    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        ' Closing is only possible while BotonSalir is enabled, which the click handler turns off
        ' once value entry starts.
        Me.Close()
    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub

    Private Sub CombinadaFechaPeriodo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CombinadaFechaPeriodo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter in the period box runs the same handler as clicking the button, with all of its
        ' checks.
        If KeyAscii = 13 Then BotonDatos_Click(BotonDatos, New System.EventArgs())
        ' KeyAscii comes straight from KeyChar, so it is 0 only for a NUL character, which is then
        ' marked handled.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
