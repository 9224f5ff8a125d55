' Writes a payroll run's per-employee results into the run's storage tables, and stamps every row
' with the payroll name typed in TextoNombre. SubDatoEmpleado takes a snapshot of an employee with
' its children and SIJP field values. SubFinCalculoEmpleado totals the net pay, optionally rounds
' it, and writes the result row, calling SubConceptoFAdicionalRedondeo to record the rounding as
' an additional concept. SubDeshacer deletes what is stored under the current name and resets the
' form through SubInicioControl, while CalculoDemo fills a run by copying rows already stored
' under a fixed reference payroll name. All methods share the Variable.TTablaSueldoN tables and
' their adapters, whose contents depend on which query last opened each slot, and they share the
' form's totals and the grid pointer FilaGrillaConcepto between calls.
Option Strict Off
Option Explicit On
Partial Friend Class GSueldos
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Copies one employee, chosen by its index in Variable.TTabla2, into the run: personal and
	''' SIJP classification data as a new TTablaSueldo5 row, then one TTablaSueldo4 row per child
	''' and one TTablaSueldo8 row per SIJP field value. The index must lie within TTabla2's rows,
	''' and each row gets TextoNombre.Text so later queries by NombreSueldo find it.
	''' </summary>
	Private Sub SubDatoEmpleado(ByVal ListaEmpleadoIndice As Integer)
		
		Dim FTabla2, FTablaSueldo5, FTablaSueldo4, FTablaSueldo8, FTabla6 As DataRow
		FTabla2 = Variable.TTabla2.Rows(ListaEmpleadoIndice)
		
		FTablaSueldo5 = Variable.TTablaSueldo5.NewRow
		FTablaSueldo5("NombreSueldo") = TextoNombre.Text
        FTablaSueldo5("Legajo") = FTabla2("Legajo").ToString
		FTablaSueldo5("Nombre") = FTabla2("Apellido").ToString & " " & FTabla2("Nombre").ToString
		FTablaSueldo5("IngresoDerecho") = CDate(FTabla2("Ingreso").ToString)
		' A blank Egreso leaves the column unset instead of passing an empty string to CDate.
		If FTabla2("Egreso").ToString <> "" Then
			FTablaSueldo5("Egreso") = CDate(FTabla2("Egreso").ToString)
        End If
        FTablaSueldo5("Sector") = FTabla2("Sector").ToString
        FTablaSueldo5("Categoria") = FTabla2("Categoria").ToString
        FTablaSueldo5("RemuneracionAsignada") = "" & FTabla2("RemuneracionAsignada").ToString
        FTablaSueldo5("Cargo") = FTabla2("Cargo").ToString
        FTablaSueldo5("EstadoCivil") = FTabla2("EestadoCivil").ToString
        FTablaSueldo5("CUIL") = FTabla2("CUIL").ToString
        FTablaSueldo5("CentroCosto") = FTabla2("CentroCosto").ToString
        FTablaSueldo5("SituacionSIJP") = "" & FTabla2("SituacionSIJP").ToString
        FTablaSueldo5("CondicionSIJP") = "" & FTabla2("CondicionSIJP").ToString
        FTablaSueldo5("ActividadSIJP") = "" & FTabla2("ActividadSIJP").ToString
        FTablaSueldo5("ZonaSIJP") = "" & FTabla2("ZonaSIJP").ToString
        FTablaSueldo5("ContratacionSIJP") = "" & FTabla2("ContratacionSIJP").ToString
        FTablaSueldo5("OSocialSIJP") = "" & FTabla2("OSocialSIJP").ToString

        ' Each row is sent to the database right after being added; AcceptChanges then marks it
        ' unchanged so the next Update call only carries the newly added row.
        Variable.TTablaSueldo5.Rows.Add(FTablaSueldo5)
        Variable.BDTablaSueldo5.Update(Variable.TTablaSueldo5)
        Variable.TTablaSueldo5.AcceptChanges()

        ' Legajo is concatenated unquoted, so the query treats it as a numeric key; the loop below
        ' reads the rows it puts in Variable.TTabla6.
        Operacion.SubAbrirTablaBD6("SELECT Legajo, ApellidoNombreHijo, DocumentoHijo, NumeroHijo, NacimientoHijo FROM SHijos WHERE Legajo = " & FTabla2("Legajo").ToString)

        ' Variable.Ciclo is a shared counter, so a caller that is itself looping on Variable.Ciclo
        ' would have its position overwritten by this loop.
        For Variable.Ciclo = 0 To Variable.TTabla6.Rows.Count - 1
            FTabla6 = Variable.TTabla6.Rows(Variable.Ciclo)
            FTablaSueldo4 = Variable.TTablaSueldo4.NewRow
            FTablaSueldo4("NombreSueldo") = TextoNombre.Text
            FTablaSueldo4("Legajo") = FTabla6("Legajo").ToString
            FTablaSueldo4("ApellidoNombreHijo") = FTabla6("ApellidoNombreHijo").ToString
            FTablaSueldo4("DocumentoHijo") = FTabla6("DocumentoHijo").ToString
            FTablaSueldo4("NumeroHijo") = FTabla6("NumeroHijo").ToString
            FTablaSueldo4("NacimientoHijo") = FTabla6("NacimientoHijo").ToString

            Variable.TTablaSueldo4.Rows.Add(FTablaSueldo4)
            Variable.BDTablaSueldo4.Update(Variable.TTablaSueldo4)
            Variable.TTablaSueldo4.AcceptChanges()
        Next Variable.Ciclo

        ' The WHERE condition on SEmpleadosCampoSIJP.Legajo discards the null-padded rows of the
        ' LEFT JOIN, so only fields with a stored value for this employee and a nonzero Inicio are
        ' copied. TTabla6 is opened again with this query and read afresh by the loop.
        Operacion.SubAbrirTablaBD6("SELECT SEmpleadosCampoSIJP.Legajo, SEmpleadosCampoSIJP.NombreCampo, SEmpleadosCampoSIJP.Valor FROM SCampoSIJP LEFT JOIN SEmpleadosCampoSIJP ON SCampoSIJP.NombreCampo = SEmpleadosCampoSIJP.NombreCampo WHERE SCampoSIJP.Inicio <> 0 AND SEmpleadosCampoSIJP.Legajo = " & FTabla2("Legajo").ToString)
        For Variable.Ciclo = 0 To Variable.TTabla6.Rows.Count - 1
            FTabla6 = Variable.TTabla6.Rows(Variable.Ciclo)
            FTablaSueldo8 = Variable.TTablaSueldo8.NewRow
            FTablaSueldo8("NombreSueldo") = TextoNombre.Text
            ' Legajo is taken from the employee row rather than from the query.
            FTablaSueldo8("Legajo") = FTabla2("Legajo").ToString
            FTablaSueldo8("NombreCampo") = FTabla6("NombreCampo").ToString
            FTablaSueldo8("Valor") = FTabla6("Valor").ToString

            Variable.TTablaSueldo8.Rows.Add(FTablaSueldo8)
            Variable.BDTablaSueldo8.Update(Variable.TTablaSueldo8)
            Variable.TTablaSueldo8.AcceptChanges()
        Next Variable.Ciclo

    End Sub
	
	''' <summary>
	''' Closes one employee's calculation: finds the employee's header line in the concept grid,
	''' computes the net from the running totals, applies optional net rounding, gets the net in
	''' words and writes a TTablaSueldo7 result row. TotalBruto, TotalAdicional, TotalDeduccion and
	''' TotalInvisible must already hold this employee's sums.
	''' </summary>
	Private Sub SubFinCalculoEmpleado(ByVal ListaEmpleadoIndice As Integer)
		
		Dim FTabla2, FTablaSueldo7 As DataRow
		Dim Valor, AuxiliarValor, AuxiliarValor2 As Single
		FTabla2 = Variable.TTabla2.Rows(ListaEmpleadoIndice)

        ' FilaGrillaConcepto only moves forward and keeps its value between calls, so employees
        ' must be closed in the order their header lines appear in TablaConcepto. A header line
        ' reads a leading space, then legajo, surname and first name separated by single spaces.
        Do Until TablaConcepto.Items(FilaGrillaConcepto).SubItems(0).Text = " " & FTabla2("Legajo").ToString & " " & FTabla2("Apellido").ToString & " " & FTabla2("Nombre").ToString
            FilaGrillaConcepto = FilaGrillaConcepto + 1
        Loop
		
		' Net pay rounded to cents: CInt rounds to the nearest integer, half to even, so 1234.567
		' becomes 123456.7, then 123457, then 1234.57.
		Valor = (CInt((TotalBruto + TotalAdicional - TotalDeduccion) * 100) / 100)

		' With net rounding on, an "Ajuste redondeo" row is written in every branch, with a zero
		' amount when no rounding is needed.
		If ConRedondeoNeto = True Then
			If Valor <> CInt(Valor) Then
				AuxiliarValor = Valor
				
				' The cents are raised to the next half or whole unit. For 1234.57 the fraction
				' minus 0.5 is 0.07, so the net becomes 1235 and the adjustment 0.43; for 1234.30
				' it is negative, so the net becomes 1234.5 and the adjustment 0.20; an exact .50
				' stays with a zero adjustment.
				Select Case Valor - Int(Valor) - 0.5
					Case Is > 0
                        Valor = Int(Valor) + 1
                        AuxiliarValor2 = Valor - AuxiliarValor
                        SubConceptoFAdicionalRedondeo(AuxiliarValor2, FTabla2)
                    Case 0
                        SubConceptoFAdicionalRedondeo(0, FTabla2)
                    Case Is < 0
                        Valor = Int(Valor) + 0.5
                        AuxiliarValor2 = Valor - AuxiliarValor
                        SubConceptoFAdicionalRedondeo(AuxiliarValor2, FTabla2)
                End Select
            Else
                SubConceptoFAdicionalRedondeo(0, FTabla2)
            End If
        End If

        ' The words are produced from the final net, rounding included, and NumeroEscrito is what
        ' gets stored below as Letra.
        IAConcepto.DefInstance.ValorNetoLetras(Valor, NumeroEscrito)

        FTablaSueldo7 = Variable.TTablaSueldo7.NewRow
        FTablaSueldo7("NombreSueldo") = TextoNombre.Text
        FTablaSueldo7("Legajo") = FTabla2("Legajo").ToString
        FTablaSueldo7("Apellido") = FTabla2("Apellido").ToString
        FTablaSueldo7("Nombre") = FTabla2("Nombre").ToString
        ' These amounts are read after the rounding call has already added the adjustment to
        ' TotalAdicional, so the stored Adicional includes the same adjustment that Neto includes.
        FTablaSueldo7("Bruto") = CInt(TotalBruto * 100) / 100
        FTablaSueldo7("Adicional") = CInt(TotalAdicional * 100) / 100
        FTablaSueldo7("Deduccion") = CInt(TotalDeduccion * 100) / 100
        ' Invisible is stored with the result but takes no part in the net computed above.
        FTablaSueldo7("Invisible") = CInt(TotalInvisible * 100) / 100
        FTablaSueldo7("Neto") = Valor

        ' Errors are suppressed only around this assignment; a failure, which the message
        ' attributes to the text in words being longer than the column, is reported and the row is
        ' still saved without Letra.
        On Error Resume Next
        FTablaSueldo7("Letra") = NumeroEscrito
        If Err.Number Then
            MsgBox("La longitud del Total Neto en letras del empleado :   " & UCase(FTabla2("Apellido").ToString) & "   Supera la longitud de la base de datos. Por favor, comuníquese con el proveedor del programa.   Error : " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End If
        On Error GoTo 0

        ' The fourth column of the employee's header line holds "Sí" when the result is to be
        ' marked historical; any other text stores False.
        If TablaConcepto.Items(FilaGrillaConcepto).SubItems(3).Text = "Sí" Then
            FTablaSueldo7("Historico") = True
        Else
            FTablaSueldo7("Historico") = False
        End If
        Variable.TTablaSueldo7.Rows.Add(FTablaSueldo7)
        Variable.BDTablaSueldo7.Update(Variable.TTablaSueldo7)
        Variable.TTablaSueldo7.AcceptChanges()

    End Sub
	
    ''' <summary>
    ''' Records a rounding adjustment of Valor as an additional concept ("FA") row in TTablaSueldo6
    ''' and adds the same amount, rounded to cents, to TotalAdicional, which SubFinCalculoEmpleado
    ''' reads afterwards.
    ''' </summary>
    Private Sub SubConceptoFAdicionalRedondeo(ByVal Valor As Single, ByVal FTabla2 As DataRow)
        Dim FTablaSueldo6 As DataRow

        ' Everything below runs under On Error Resume Next, so a failure anywhere, the database
        ' update included, continues to the end and is reported once by the message;
        ' TotalAdicional is increased before the row is saved, whatever happens to the save.
        On Error Resume Next
        FTablaSueldo6 = Variable.TTablaSueldo6.NewRow
        FTablaSueldo6("NombreSueldo") = TextoNombre.Text
        FTablaSueldo6("Legajo") = FTabla2("Legajo").ToString
        FTablaSueldo6("Apellido") = FTabla2("Apellido").ToString
        FTablaSueldo6("Nombre") = FTabla2("Nombre").ToString
        FTablaSueldo6("Orden") = 1000
        FTablaSueldo6("Concepto") = "Ajuste redondeo"
        FTablaSueldo6("Tipo") = "FA"
        ' The adjustment is stored as result, exempt amount and formula value alike, each rounded
        ' to cents, e.g. 0.43 in all three.
        FTablaSueldo6("Resultado") = CInt(Valor * 100) / 100
        FTablaSueldo6("Exento") = CInt(Valor * 100) / 100
        FTablaSueldo6("FormulaValor") = CInt(Valor * 100) / 100
        TotalAdicional = TotalAdicional + CInt(Valor * 100) / 100

        Variable.TTablaSueldo6.Rows.Add(FTablaSueldo6)
        Variable.BDTablaSueldo6.Update(Variable.TTablaSueldo6)
        Variable.TTablaSueldo6.AcceptChanges()

        If Err.Number Then
            MsgBox("Ocurrio un error con el redondeo del legajo " & FTabla2("Legajo").ToString & ". Verifique los datos." & vbNewLine & "Error : " & Err.Description, MsgBoxStyle.Critical)
        End If
        On Error GoTo 0
    End Sub
	
    ''' <summary>
    ''' Undoes a run: reopens each storage table filtered by the current payroll name, hands each
    ''' table with its adapter to Operacion.SubEliminarSueldo, then resets the form and raises
    ''' OperacionCancelar.
    ''' </summary>
    Private Sub SubDeshacer()
        On Error Resume Next
        ' Single quotes in the name are doubled so a name containing an apostrophe stays inside
        ' the SQL literal. Each open loads a different source table into its numbered slot:
        ' Resultado, Empleado, Parcial, Hijos, Descripcion, Valores, CampoSIJP and EmpleadoCampo.
        Operacion.SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Apellido, Nombre, Bruto, Adicional, Deduccion, Neto, Invisible FROM Resultado WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "'")
        Operacion.SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo, Nombre, Sector, CUIL FROM Empleado WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "'")
        Operacion.SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Concepto, Apellido, Nombre FROM Parcial WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "'")
        Operacion.SubAbrirTablaBDSueldo4("SELECT NombreSueldo, Legajo, ApellidoNombreHijo, NumeroHijo FROM Hijos WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "'")
        Operacion.SubAbrirTablaBDSueldo5("SELECT NombreSueldo, Descripcion, Confirmado FROM Descripcion WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "'")
        Operacion.SubAbrirTablaBDSueldo6("SELECT NombreSueldo, Legajo, Concepto, Apellido, Nombre FROM Valores WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "'")
        Operacion.SubAbrirTablaBDSueldo7("SELECT NombreSueldo, NombreCampo FROM CampoSIJP WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "'")
        Operacion.SubAbrirTablaBDSueldo8("SELECT NombreSueldo, NombreCampo, Legajo FROM EmpleadoCampo WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "'")
        ' Errors from the eight opens are suppressed and checked once here through
        ' Comentario.FunErrorADONET; when it returns True nothing is passed on for deletion.
        If Comentario.FunErrorADONET Then Exit Sub

        ' Order of deletion by source table: Parcial, Resultado, Hijos, EmpleadoCampo, Empleado,
        ' Valores, CampoSIJP and finally Descripcion.
        Operacion.SubEliminarSueldo(Variable.TTablaSueldo3, Variable.BDTablaSueldo3)
        Operacion.SubEliminarSueldo(Variable.TTablaSueldo, Variable.BDTablaSueldo)
        Operacion.SubEliminarSueldo(Variable.TTablaSueldo4, Variable.BDTablaSueldo4)
        Operacion.SubEliminarSueldo(Variable.TTablaSueldo8, Variable.BDTablaSueldo8)
        Operacion.SubEliminarSueldo(Variable.TTablaSueldo2, Variable.BDTablaSueldo2)
        Operacion.SubEliminarSueldo(Variable.TTablaSueldo6, Variable.BDTablaSueldo6)
        Operacion.SubEliminarSueldo(Variable.TTablaSueldo7, Variable.BDTablaSueldo7)
        Operacion.SubEliminarSueldo(Variable.TTablaSueldo5, Variable.BDTablaSueldo5)
        ' Chr(38) is the ampersand, which makes the following letter the button's keyboard access
        ' key.
        BotonDatos.Text = Chr(38) & "Valores de sueldo"

        SubInicioControl()

        OperacionCancelar = True
        ' Clears the same table lock flag that CalculoDemo clears when it finishes.
        Variable.BloqueoTabla = False

    End Sub

    ''' <summary>
    ''' Returns the form to its starting state: texts and the concept grid are cleared, value entry,
    ''' calculation and cancel are disabled, and the header fields for date, name, observation and
    ''' selection options are enabled with all employees selected.
    ''' </summary>
    Private Sub SubInicioControl()
        SubLimpiarTexto()

        TablaConcepto.Items.Clear()
        EtiquetaIngresado.Enabled = False

        EtiquetaEmpleadoValor.Enabled = False
        TextoEmpleadoValor.Enabled = False
        EtiquetaConcepto.Enabled = False
        TextoConcepto.Enabled = False
        TextoValor.Enabled = False
        EtiquetaValor.Enabled = False
        TextoValorMulti.Enabled = False
        EtiquetaValorMulti.Enabled = False
        BotonCancelar.Enabled = False
        BotonCalculo.Enabled = False

        TextoFecha.Enabled = True
        CombinadaFechaPeriodo.Enabled = True
        EtiquetaFecha.Enabled = True
        EtiquetaFechaPeriodo.Enabled = True
        EtiquetaFormatoFecha.Enabled = True
        EtiquetaNombre.Enabled = True
        TextoNombre.Enabled = True
        EtiquetaObservacion.Enabled = True
        TextoObservacion.Enabled = True
        OpcionTodosConcepto.Enabled = True
        OpcionNoAlternativo.Enabled = True
        OpcionTodosEmpleado.Enabled = True
        OpcionTodosEmpleado.Checked = True
        OpcionSeleccion.Enabled = True
        BotonDatos.Enabled = True
        BotonSalir.Enabled = True
        TablaConcepto.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills the current run without calculating: every row stored under a fixed reference payroll
    ''' name is copied under the name in TextoNombre, employee by employee, while a progress window
    ''' is shown and the form is disabled.
    ''' </summary>
    Private Sub CalculoDemo()
        Dim FTablaSueldo9 As DataRow
        Dim FTablaSueldo7 As DataRow
        Dim FTablaSueldo8 As DataRow
        Dim FTablaDemo As DataRow
        Dim FTablaSueldo As DataRow
        Dim FTablaDemo2 As DataRow
        Dim FTablaSueldo2 As DataRow
        Dim FTablaSueldo3 As DataRow
        Dim FTablaDemo3 As DataRow
        Dim FTablaSueldo5 As DataRow
        Dim FTablaDemo5 As DataRow
        Dim FTablaSueldo6 As DataRow
        Dim FTablaDemo4 As DataRow
        Dim FTablaSueldo4 As DataRow
        Dim NumeroVar As Short
        Dim LineaFija, Conta, LineaVariable, LineaCampo As Integer

        On Error Resume Next
        ' The first seven opens load whole tables into the slots that receive the copies, in slot
        ' order: Valores, Empleado, Parcial, Resultado, Hijos, EmpleadoCampo and CampoSIJP. The
        ' last two load the reference run's employees and SIJP field layout, which drive the
        ' loops.
        Operacion.SubAbrirTablaBDSueldo("SELECT * FROM Valores")
        Operacion.SubAbrirTablaBDSueldo2("SELECT * FROM Empleado")
        Operacion.SubAbrirTablaBDSueldo3("SELECT * FROM Parcial")
        Operacion.SubAbrirTablaBDSueldo4("SELECT * FROM Resultado")
        Operacion.SubAbrirTablaBDSueldo5("SELECT * FROM Hijos")
        Operacion.SubAbrirTablaBDSueldo6("SELECT * FROM EmpleadoCampo")
        Operacion.SubAbrirTablaBDSueldo7("SELECT * FROM CampoSIJP")

        Operacion.SubAbrirTablaBDSueldo8("SELECT * FROM Empleado WHERE NombreSueldo = '1º ENERO 2006'")
        Operacion.SubAbrirTablaBDSueldo9("SELECT NombreSueldo, NombreCampo, Tipo, Expresion, Inicio, Largo FROM CampoSIJP WHERE NombreSueldo = '1º ENERO 2006'")

        ' A failure in any open leaves before anything is copied or the form is disabled.
        If Comentario.FunErrorADONET Then Exit Sub
        On Error GoTo 0

        ' The copy loop never checks for cancellation, so the cancel button is hidden; DoEvents
        ' lets the window paint before the long loop starts.
        Estado.DefInstance.BotonCancelar.Visible = False
        Estado.DefInstance.Show()
        System.Windows.Forms.Application.DoEvents()
        Estado.DefInstance.EtiquetaEstado.Text = "Calculando sueldos..."

        Me.Enabled = False
        ' Copies the reference run's SIJP field layout (name, type, expression, start, length)
        ' into CampoSIJP under the new name.
        For Variable.Ciclo = 0 To Variable.TTablaSueldo9.Rows.Count - 1
            FTablaSueldo9 = Variable.TTablaSueldo9.Rows(Variable.Ciclo)
            FTablaSueldo7 = Variable.TTablaSueldo7.NewRow
            FTablaSueldo8 = Variable.TTablaSueldo7.Rows(0)
            FTablaSueldo7("NombreSueldo") = TextoNombre.Text
            FTablaSueldo7("NombreCampo") = FTablaSueldo9("NombreCampo").ToString
            FTablaSueldo7("Tipo") = FTablaSueldo9("Tipo").ToString
            FTablaSueldo7("Expresion") = FTablaSueldo9("Expresion").ToString
            FTablaSueldo7("Inicio") = FTablaSueldo9("Inicio").ToString
            FTablaSueldo7("Largo") = FTablaSueldo9("Largo").ToString

            Variable.TTablaSueldo7.Rows.Add(FTablaSueldo7)
            Variable.BDTablaSueldo7.Update(Variable.TTablaSueldo7)
            Variable.TTablaSueldo7.AcceptChanges()
        Next Variable.Ciclo

        ' One pass per employee of the reference run; the five Demo slots are reopened each time
        ' with that employee's rows only.
        For Variable.Ciclo = 0 To Variable.TTablaSueldo8.Rows.Count - 1
            FTablaSueldo8 = Variable.TTablaSueldo8.Rows(Variable.Ciclo)
            Operacion.SubAbrirTablaBDDemo("SELECT NombreSueldo, Legajo, Apellido, Nombre, Concepto, Categoria, Tipo, Valor, Multiplicador FROM Valores WHERE NombreSueldo = '1º ENERO 2006' AND Legajo = " & FTablaSueldo8("Legajo").ToString)
            Operacion.SubAbrirTablaBDDemo2("SELECT NombreSueldo, Legajo, Apellido, Orden, Nombre, Tipo, Concepto, Multiplicador, Resultado, Retencion, Exento, Descuento, FormulaMulti, FormulaValor FROM Parcial WHERE NombreSueldo = '1º ENERO 2006' AND Legajo = " & FTablaSueldo8("Legajo").ToString)
            Operacion.SubAbrirTablaBDDemo3("SELECT NombreSueldo, Legajo, ApellidoNombreHijo, DocumentoHijo, NumeroHijo, NacimientoHijo FROM Hijos WHERE NombreSueldo = '1º ENERO 2006' AND Legajo = " & FTablaSueldo8("Legajo").ToString)
            Operacion.SubAbrirTablaBDDemo4("SELECT NombreSueldo, Legajo, Apellido, Nombre, Bruto, Adicional, Deduccion, Neto, Letra, Invisible, Historico FROM Resultado WHERE NombreSueldo = '1º ENERO 2006' AND Legajo = " & FTablaSueldo8("Legajo").ToString)
            Operacion.SubAbrirTablaBDDemo5("SELECT NombreSueldo, Legajo, NombreCampo, Valor FROM EmpleadoCampo WHERE NombreSueldo = '1º ENERO 2006' AND Legajo = " & FTablaSueldo8("Legajo").ToString())

            Estado.DefInstance.EtiquetaNombre.Text = FTablaSueldo8("Legajo").ToString & "  " & FTablaSueldo8("Nombre").ToString

            ' Fixed values from Valores go to TTablaSueldo, and each row is saved as soon as it is
            ' added.
            For LineaFija = 0 To Variable.TTablaDemo.Rows.Count - 1
                FTablaDemo = Variable.TTablaDemo.Rows(LineaFija)
                FTablaSueldo = Variable.TTablaSueldo.NewRow
                FTablaSueldo("NombreSueldo") = TextoNombre.Text
                FTablaSueldo("Legajo") = FTablaDemo("Legajo").ToString
                FTablaSueldo("Apellido") = FTablaDemo("Apellido").ToString
                FTablaSueldo("Nombre") = FTablaDemo("Nombre").ToString
                FTablaSueldo("Concepto") = FTablaDemo("Concepto").ToString
                FTablaSueldo("Categoria") = FTablaDemo("Categoria").ToString
                FTablaSueldo("Tipo") = FTablaDemo("Tipo").ToString
                FTablaSueldo("Valor") = FTablaDemo("Valor").ToString
                FTablaSueldo("Multiplicador") = FTablaDemo("Multiplicador").ToString
                Variable.TTablaSueldo.Rows.Add(FTablaSueldo)
                Variable.BDTablaSueldo.Update(Variable.TTablaSueldo)
                Variable.TTablaSueldo.AcceptChanges()
            Next LineaFija

            ' One Empleado row per employee, copied from the reference snapshot; IngresoDerecho
            ' passes through CDate, while Egreso is copied as text and only when not blank.
            FTablaSueldo2 = Variable.TTablaSueldo2.NewRow
            FTablaSueldo2("NombreSueldo") = TextoNombre.Text
            FTablaSueldo2("Legajo") = FTablaSueldo8("Legajo").ToString
            FTablaSueldo2("Nombre") = FTablaSueldo8("Nombre").ToString
            If FTablaSueldo8("Egreso").ToString <> "" Then
                FTablaSueldo2("Egreso") = FTablaSueldo8("Egreso").ToString
            End If
            FTablaSueldo2("IngresoDerecho") = CDate(FTablaSueldo8("IngresoDerecho").ToString)
            FTablaSueldo2("Sector") = FTablaSueldo8("Sector").ToString
            FTablaSueldo2("Categoria") = FTablaSueldo8("Categoria").ToString
            FTablaSueldo2("RemuneracionAsignada") = "" & FTablaSueldo8("RemuneracionAsignada").ToString
            FTablaSueldo2("Cargo") = FTablaSueldo8("Cargo").ToString
            FTablaSueldo2("EstadoCivil") = FTablaSueldo8("EstadoCivil").ToString
            FTablaSueldo2("CUIL") = FTablaSueldo8("CUIL").ToString
            FTablaSueldo2("CentroCosto") = FTablaSueldo8("CentroCosto").ToString
            FTablaSueldo2("SituacionSIJP") = "" & FTablaSueldo8("SituacionSIJP").ToString
            FTablaSueldo2("CondicionSIJP") = "" & FTablaSueldo8("CondicionSIJP").ToString
            FTablaSueldo2("ActividadSIJP") = "" & FTablaSueldo8("ActividadSIJP").ToString
            FTablaSueldo2("ZonaSIJP") = "" & FTablaSueldo8("ZonaSIJP").ToString
            FTablaSueldo2("ContratacionSIJP") = "" & FTablaSueldo8("ContratacionSIJP").ToString
            FTablaSueldo2("OSocialSIJP") = "" & FTablaSueldo8("OSocialSIJP").ToString

            Variable.TTablaSueldo2.Rows.Add(FTablaSueldo2)
            Variable.BDTablaSueldo2.Update(Variable.TTablaSueldo2)
            Variable.TTablaSueldo2.AcceptChanges()

            ' Parcial rows are all added first and saved with a single Update after the loop,
            ' unlike the other tables, which are saved row by row.
            For Conta = 0 To Variable.TTablaDemo2.Rows.Count - 1
                FTablaDemo2 = Variable.TTablaDemo2.Rows(Conta)
                FTablaSueldo3 = Variable.TTablaSueldo3.NewRow
                FTablaSueldo3("NombreSueldo") = TextoNombre.Text
                FTablaSueldo3("Legajo") = FTablaDemo2("Legajo").ToString
                FTablaSueldo3("Apellido") = FTablaDemo2("Apellido").ToString
                FTablaSueldo3("Nombre") = FTablaDemo2("Nombre").ToString
                FTablaSueldo3("Orden") = FTablaDemo2("Orden").ToString
                FTablaSueldo3("Concepto") = FTablaDemo2("Concepto").ToString
                FTablaSueldo3("Tipo") = FTablaDemo2("Tipo").ToString
                ' Optional columns are only assigned when the source has text, so blank sources
                ' leave them unset.
                If FTablaDemo2("Multiplicador").ToString <> "" Then
                    FTablaSueldo3("Multiplicador") = FTablaDemo2("Multiplicador").ToString
                End If
                FTablaSueldo3("Resultado") = FTablaDemo2("Resultado").ToString
                If FTablaDemo2("Retencion").ToString <> "" Then
                    FTablaSueldo3("Retencion") = FTablaDemo2("Retencion").ToString
                End If
                If FTablaDemo2("Exento").ToString <> "" Then
                    FTablaSueldo3("Exento") = FTablaDemo2("Exento").ToString
                End If
                If FTablaDemo2("Descuento").ToString <> "" Then
                    FTablaSueldo3("Descuento") = FTablaDemo2("Descuento").ToString
                End If
                If FTablaDemo2("FormulaMulti").ToString <> "" Then
                    FTablaSueldo3("FormulaMulti") = FTablaDemo2("FormulaMulti").ToString
                End If
                FTablaSueldo3("FormulaValor") = FTablaDemo2("FormulaValor").ToString

                Variable.TTablaSueldo3.Rows.Add(FTablaSueldo3)

            Next Conta
            Variable.BDTablaSueldo3.Update(Variable.TTablaSueldo3)
            Variable.TTablaSueldo3.AcceptChanges()

            ' Children from Hijos go into TTablaSueldo5 here, and SIJP field values from
            ' EmpleadoCampo into TTablaSueldo6 in the next loop.
            For LineaVariable = 0 To Variable.TTablaDemo3.Rows.Count - 1
                FTablaDemo3 = Variable.TTablaDemo3.Rows(LineaVariable)
                FTablaSueldo5 = Variable.TTablaSueldo5.NewRow
                FTablaSueldo5("NombreSueldo") = TextoNombre.Text
                FTablaSueldo5("Legajo") = FTablaDemo3("Legajo").ToString
                FTablaSueldo5("ApellidoNombreHijo") = FTablaDemo3("ApellidoNombreHijo").ToString
                FTablaSueldo5("DocumentoHijo") = FTablaDemo3("DocumentoHijo").ToString
                FTablaSueldo5("NumeroHijo") = FTablaDemo3("NumeroHijo").ToString
                FTablaSueldo5("NacimientoHijo") = FTablaDemo3("NacimientoHijo").ToString

                Variable.TTablaSueldo5.Rows.Add(FTablaSueldo5)
                Variable.BDTablaSueldo5.Update(Variable.TTablaSueldo5)
                Variable.TTablaSueldo5.AcceptChanges()
            Next LineaVariable

            For LineaCampo = 0 To Variable.TTablaDemo5.Rows.Count - 1
                FTablaDemo5 = Variable.TTablaDemo5.Rows(LineaCampo)
                FTablaSueldo6 = Variable.TTablaSueldo6.NewRow
                FTablaSueldo6("NombreSueldo") = TextoNombre.Text
                FTablaSueldo6("Legajo") = FTablaDemo5("Legajo").ToString
                FTablaSueldo6("NombreCampo") = FTablaDemo5("NombreCampo").ToString
                FTablaSueldo6("Valor") = FTablaDemo5("Valor").ToString

                Variable.TTablaSueldo6.Rows.Add(FTablaSueldo6)
                Variable.BDTablaSueldo6.Update(Variable.TTablaSueldo6)
                Variable.TTablaSueldo6.AcceptChanges()
            Next LineaCampo

            ' Only the first Resultado row of the reference employee is copied, so the reference
            ' run needs a result row for each employee in its Empleado table; Historico is passed
            ' as text.
            FTablaSueldo4 = Variable.TTablaSueldo4.NewRow
            FTablaDemo4 = Variable.TTablaDemo4.Rows(0)
            FTablaSueldo4("NombreSueldo") = TextoNombre.Text
            FTablaSueldo4("Legajo") = FTablaDemo4("Legajo").ToString
            FTablaSueldo4("Apellido") = FTablaDemo4("Apellido").ToString
            FTablaSueldo4("Nombre") = FTablaDemo4("Nombre").ToString
            FTablaSueldo4("Bruto") = FTablaDemo4("Bruto").ToString
            FTablaSueldo4("Adicional") = FTablaDemo4("Adicional").ToString
            FTablaSueldo4("Deduccion") = FTablaDemo4("Deduccion").ToString
            FTablaSueldo4("Invisible") = FTablaDemo4("Invisible").ToString
            FTablaSueldo4("Neto") = FTablaDemo4("Neto").ToString
            FTablaSueldo4("Letra") = FTablaDemo4("Letra").ToString
            FTablaSueldo4("Historico") = FTablaDemo4("Historico").ToString

            Variable.TTablaSueldo4.Rows.Add(FTablaSueldo4)
            Variable.BDTablaSueldo4.Update(Variable.TTablaSueldo4)
            Variable.TTablaSueldo4.AcceptChanges()

            ' An empty counting loop that only adds a short pause per employee.
            For NumeroVar = 1 To 8000
            Next NumeroVar

        Next Variable.Ciclo
        ' After the loop the form enters the post-calculation state: exit and new-run buttons
        ' enabled, calculation disabled, CalculoRealizado set and the table lock flag cleared.
        Estado.DefInstance.Close()
        Me.Enabled = True
        BotonSalir.Enabled = True
        BotonCalculo.Enabled = False
        BotonDatos.Enabled = True
        BotonDatos.Text = Chr(38) & "Nuevo Sueldos"
        EtiquetaCorreccion.Visible = False
        TextoValorMulti.Enabled = False
        EtiquetaValorMulti.Enabled = False
        CalculoRealizado = True
        Variable.BloqueoTabla = False
        MsgBox("Se terminó de realizar los cálculos de las liquidaciones de sueldos, puede proceder a la consulta e impresión de recibos.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
    End Sub
End Class
