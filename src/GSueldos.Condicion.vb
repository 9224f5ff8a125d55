' Partial code for the payroll form that evaluates conditional formulas, guards closing of the
' form, clears the main window's status-bar hint and lets the user adjust rows of the concept
' list. Shared flags drive the behaviour: ValoresRealizado, CalculoRealizado and OperacionCancelar
' decide whether closing is allowed, and IngresoRealizado decides whether the concept list can be
' edited. A double-click on a row either toggles its yes/no column or opens the correction fields.
' Leaving the list closes those fields again only while IngresoRealizado is true.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class GSueldos
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The check only looks for a "&lt;", "&gt;" or "=" character anywhere in the text. For
	''' example, "A&gt;=B" goes on to variable replacement and evaluation, while "A+B" shows the
	''' error and sets Variable.Cancelar so callers can stop. The result is left in
	''' ResultadoFormulaCondicional by Operacion.
	''' </summary>
	Private Sub InterpretacionFormulaCondicional(ByVal Formula As String)
		'--------------------------------------------------------------------------------------------------------*
		'Esta Funcion sirve para el analisis de una variable, formula o expresion.
		'--------------------------------------------------------------------------------------------------------*
		
		If InStr(Formula, "<") <> 0 Or InStr(Formula, ">") <> 0 Or InStr(Formula, "=") <> 0 Then
			SubReemplazoVariableFuncion(Formula)
			' Replacement can itself set the cancel flag, and in that case evaluation is skipped.
			If Variable.Cancelar Then Exit Sub
			Call Operacion.SubCalculoEcuacionCondicional(Formula, ResultadoFormulaCondicional)
		Else
			MsgBox("No existen Operadores de Comparación  o es nula la expresión condicional : " & Formula, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
			Variable.Cancelar = True
		End If
	End Sub
	
	''' <summary>
	''' Closing is refused while values have been loaded but the calculation is neither finished nor
	''' cancelled. Otherwise the user must confirm, and No is the default button.
	''' </summary>
	Private Sub GSueldos_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		'--------------------------------------------------------------------------------------------------------*
		'Esta Funcion sirve para confirmar el cierre del formulario para el Calculo de Sueldos.
		'--------------------------------------------------------------------------------------------------------*
		
		If ValoresRealizado And (Not CalculoRealizado) And (Not OperacionCancelar) Then
			MsgBox("Para salir debe cancelar o terminar la operación comenzada.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly)
			eventArgs.Cancel = True
		Else
			If MsgBox("¿Desea salir de Generación de sueldos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
				eventArgs.Cancel = True
			Else
				On Error Resume Next
				On Error GoTo 0
				' After a confirmed exit, this re-enables the first entry of the second top-level
				' menu of the main window. The master window is brought back to the front only
				' when Variable.MaestroVentana is set.
				LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(0).Enabled = True
				If Variable.MaestroVentana Then
					Maestro.DefInstance.Activate()
				End If
			End If
		End If
	End Sub
	
	''' <summary>
	''' Clears the hint that TablaConcepto_MouseMove writes to the status bar, so it only shows
	''' while the pointer is over the list.
	''' </summary>
	Private Sub DiseñoDatos_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DiseñoDatos.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
	End Sub
	
	Private Sub DiseñoNombre_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DiseñoNombre.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
	End Sub
	
	Private Sub DiseñoSeleccion_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DiseñoSeleccion.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
	End Sub
	
	''' <summary>
	''' Only TextBox controls placed directly in the two containers are cleared, because Controls
	''' does not include controls nested in inner containers.
	''' </summary>
	Private Sub SubLimpiarTexto()
		'--------------------------------------------------------------------------------------------------------*
		'Esta Funcion sirve para
		'* inicializar el texto dentro del formulario para el Calculo de Sueldos
		'--------------------------------------------------------------------------------------------------------*
		
		Dim V As System.Windows.Forms.Control
		For	Each V In DiseñoNombre.Controls
			If TypeOf V Is System.Windows.Forms.TextBox Then
				V.Text = ""
			End If
		Next V
		For	Each V In DiseñoDatos.Controls
			If TypeOf V Is System.Windows.Forms.TextBox Then
				V.Text = ""
			End If
		Next V
	End Sub
	
	''' <summary>
	''' Rows with a value in column 3 just flip between "Sí" and "No". Rows with an empty column 3
	''' but a concept in column 1 open the correction fields, which are filled from columns 1 and 0.
	''' </summary>
	Private Sub TablaConcepto_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TablaConcepto.DoubleClick
		'--------------------------------------------------------------------------------------------------------*
		'Esta Funcion sirve para poder cambiar los datos cargardos en la parte de
		'generación de sueldos.
		'--------------------------------------------------------------------------------------------------------*
		
		If IngresoRealizado = False Or CalculoRealizado = True Then
			MsgBox("No es posible cambiar los valores.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
		Else
			With Me.TablaConcepto
				If .SelectedItems.Count > 0 Then
					If .SelectedItems.Item(0).SubItems(3).Text <> "" Then
						TextoConcepto.Text = ""
						If .SelectedItems.Item(0).SubItems(3).Text = "Sí" Then
							.SelectedItems.Item(0).SubItems(3).Text = "No"
						Else
							.SelectedItems.Item(0).SubItems(3).Text = "Sí"
						End If
					Else
						If .SelectedItems.Item(0).SubItems(1).Text <> "" Then
							EtiquetaCorreccion.Visible = True
							TextoValorMulti.Enabled = True
							TextoEmpleadoValor.Enabled = True
							EtiquetaEmpleadoValor.Enabled = True
							EtiquetaValorMulti.Enabled = True
							TextoConcepto.Enabled = True
							EtiquetaConcepto.Enabled = True
							' This must be cleared before Focus moves the cursor out of the list.
							' The move fires TablaConcepto_Leave, and with the flag false that
							' handler leaves the correction fields enabled; a further double-click
							' is rejected until the flag is set again.
							IngresoRealizado = False
							TextoConcepto.Text = .SelectedItems.Item(0).SubItems(1).Text
							TextoEmpleadoValor.Text = .SelectedItems.Item(0).SubItems(0).Text
							TextoValorMulti.Focus()
						End If
					End If
				End If
			End With
		End If
	End Sub
	
	Private Sub TablaConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TablaConcepto.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Realice doble click para modificar la fila seleccionada"
	End Sub
	
	''' <summary>
	''' The correction fields are hidden and emptied only when no correction is pending.
	''' </summary>
	Private Sub TablaConcepto_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TablaConcepto.Leave
		'--------------------------------------------------------------------------------------------------------*
		'Esta Funcion sirve para
		'* actualizar cada vez que se pierde la seleccion en TablaConcepto.
		'--------------------------------------------------------------------------------------------------------*
		If IngresoRealizado Then
			EtiquetaCorreccion.Visible = False
			TextoValorMulti.Enabled = False
			TextoConcepto.Enabled = False
			EtiquetaConcepto.Enabled = False
			TextoEmpleadoValor.Enabled = False
			EtiquetaEmpleadoValor.Enabled = False
			EtiquetaValorMulti.Enabled = False
			TextoEmpleadoValor.Text = ""
			TextoConcepto.Text = ""
		End If
	End Sub
	
	''' <summary>
	''' Clicking a column header only shows a notice; the row order is never changed.
	''' </summary>
	Private Sub TablaConcepto_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles TablaConcepto.ColumnClick
		MsgBox("No es posible ordenar de diferente manera los datos", MsgBoxStyle.Information + MsgBoxStyle.OKOnly)
	End Sub
End Class
