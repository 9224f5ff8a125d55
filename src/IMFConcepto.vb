' Edits one pay concept for the salary and employee picked on the ISueldos form. Load reads the
' matching Parcial row and fills the order, the value formula and, depending on the concept type
' in the selected item's third column, the multiplier field. Accept writes those fields back; for
' FHorario it first updates the Valores row, then reruns the main form's calculation and closes.
' The formula buttons pass the chosen text box to the formula editor. Both Load and Accept read
' ISueldos.TablaConcepto.SelectedItems(0), so an item must stay selected while this form is open.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class IMFConcepto
	Inherits System.Windows.Forms.Form
	
	Dim ResultadoFormulaCondicional As Boolean
	Dim ResultadoFormula As Single
	Dim EcuacionMulti As String
	Dim EcuacionValor As String
	Dim PosicionNumero As Short
	
	Dim EcuacionesFormulaCondicional As String
	Dim LongitudEcuacionesFormulaCondicional As Short
	
	Dim NumeroFormulaMultiplicador As Single
	
	Dim ResultadoFuncion As Single
	
	''' <summary>
	''' When DefInstance is creating the form, the form registers itself as the shared instance.
	''' Otherwise it registers only if it is the type that holds the assembly's entry point; any
	''' exception from that check is ignored.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					' El primer formulario creado como inicio es la instancia predeterminada
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		InitializeComponent()
	End Sub
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As IMFConcepto
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the shared form and creates a new one if none exists or the old one was disposed.
	''' The flag set around the constructor call tells New to store itself.
	''' </summary>
	Public Shared Property DefInstance() As IMFConcepto
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New IMFConcepto()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As IMFConcepto)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private Sub BotonAceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonAceptar.Click
		
		Dim FilaTablaConcepto As DataRow ' Declarar las filas
		Dim FilaConValor As DataRow ' Declarar las filas
		
		' Error handling stays on through both saves. Err keeps the first error raised here, such
		' as a missing row at Rows(0), until the checks below report it.
		With ISueldos.DefInstance
			
			On Error Resume Next ' Activar control de errores.
			
			' Uses the second table and adapter pair, which leaves TTablaSueldo free for the
			' Valores row in the FHorario branch. Legajo is the employee text up to and including
			' the first space ("125 Perez" gives "125 "). Replace doubles single quotes so names
			' with apostrophes stay inside the SQL literal.
			Call SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo, Apellido, Nombre, Orden," & " Concepto, Tipo, Resultado, Retencion, Exento," & " Descuento, Multiplicador, FormulaMulti, FormulaValor" & " FROM Parcial WHERE NombreSueldo = '" & Replace(.ListaSueldo.Text, "'", "''") & "'" & " AND Legajo = " & VB.Left(.ListaEmpleado.Text, InStr(.ListaEmpleado.Text, " ")) & " And Concepto = '" & Replace(.TablaConcepto.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
			
			FilaTablaConcepto = TTablaSueldo2.Rows(0)
			
			FilaTablaConcepto.Item("Orden") = TextoOrden.Text ' Registrar el controlado en el RecorSet
            ' Shows the new order in the list straight away, before the save is confirmed.
            .TablaConcepto.SelectedItems(0).SubItems(0).Text = TextoOrden.Text
            FilaTablaConcepto.Item("FormulaValor") = TextoValor.Text

            If .TablaConcepto.SelectedItems(0).SubItems(2).Text = "FMHorario" Then
                FilaTablaConcepto.Item("FormulaMulti") = TextoMulti.Text
            ElseIf .TablaConcepto.SelectedItems(0).SubItems(2).Text = "FHorario" Then
                ' FHorario keeps its multiplier in Valores, so that row is saved first. On failure
                ' the sub returns before Parcial is written.
                Call SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Valor, Multiplicador" & " FROM Valores WHERE NombreSueldo = '" & Replace(.ListaSueldo.Text, "'", "''") & "'" & " AND Legajo = " & VB.Left(.ListaEmpleado.Text, InStr(.ListaEmpleado.Text, " ")) & " And Concepto = '" & Replace(.TablaConcepto.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
                FilaConValor = TTablaSueldo.Rows(0)
                FilaConValor.Item("Multiplicador") = TextoMulti.Text
                BDTablaSueldo.Update(TTablaSueldo)
                TTablaSueldo.AcceptChanges()

                If Err.Number <> 0 Then
                    MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
                    On Error GoTo 0
                    Exit Sub
                End If

                ' Keeps the Parcial copy of the multiplier equal to the value just stored in
                ' Valores.
                FilaTablaConcepto.Item("Multiplicador") = TextoMulti.Text
            End If
			
			BDTablaSueldo2.Update(TTablaSueldo2)
			TTablaSueldo2.AcceptChanges()
			
			If Err.Number <> 0 Then
				MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
				On Error GoTo 0
				Exit Sub
			End If
			
		End With 
		On Error GoTo 0
		
		' Reruns the main form's calculation so its totals reflect the saved values before this
		' dialog closes.
		ISueldos.DefInstance.BotonCalculo_Click(ISueldos.DefInstance.BotonCalculo, New System.EventArgs())
		
		Close()
		
	End Sub
	
	Private Sub BotonCancelar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCancelar.Click
		Close()
	End Sub
	
	Private Sub BotonFormula_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonFormula.Click
		' Index 0 is the multiplier button, and any other index is the value button. The editor is
		' pre-filled with the current text of the matching box.
		Dim Index As Short = BotonFormula.GetIndex(eventSender)
		
		If Index = 0 Then
			EFormula.DefInstance.TextoExpresionFormula.Text = TextoMulti.Text
			Call SubLlamarEFormula(TextoMulti)
		Else
			EFormula.DefInstance.TextoExpresionFormula.Text = TextoValor.Text
			Call SubLlamarEFormula(TextoValor)
		End If
		
	End Sub
	
	''' <summary>
	''' Shows a hint in the main window's status bar while the pointer is over either formula
	''' button.
	''' </summary>
	Private Sub BotonFormula_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonFormula.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = BotonFormula.GetIndex(eventSender)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para editar la ecuación seleccionada"
		
	End Sub
	
	Private Sub IMFConcepto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim FilaTablaConcepto As DataRow ' Declarar las filas
		
		Call SubIconSalir(Image2)
		Call SubIconRegistrar(Image1)
		
		' *********************************************************
		' Abrir tablas del sistema que se pasan a los controles
		' *********************************************************
		On Error Resume Next
		' Load reads with the first table pair and uses the same concept filter as Accept.
		Call SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Apellido, Nombre, Orden," & " Concepto, Tipo, Resultado, Multiplicador, FormulaMulti," & " FormulaValor" & " FROM Parcial WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "'" & " AND Legajo = " & VB.Left(ISueldos.DefInstance.ListaEmpleado.Text, InStr(ISueldos.DefInstance.ListaEmpleado.Text, " ")) & " And Concepto = '" & Replace(ISueldos.DefInstance.TablaConcepto.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
		
		FilaTablaConcepto = TTablaSueldo.Rows(0)
		
		' If an error is reported, the sub exits before the controls are filled.
		If FunErrorADONET() Then ' Verificar si hubo errores
			Exit Sub
		End If
		On Error GoTo 0 ' Desactiva la acion de errores
		
		' The multiplier starts empty, disabled and read-only. Only the two hourly concept types
		' below turn it back on.
		TextoMulti.Text = ""
		EtiquetaMultiplicador.Enabled = False
		TextoMulti.Enabled = False
		BotonFormula(0).Enabled = False
		TextoMulti.ReadOnly = True
		
		TextoValor.Text = FilaTablaConcepto.Item("FormulaValor").ToString
		TextoOrden.Text = FilaTablaConcepto.Item("Orden").ToString
		
		With ISueldos.DefInstance.TablaConcepto
			' For FMHorario the multiplier is a formula. It stays read-only and can be changed
			' only through formula button 0.
			If .SelectedItems(0).SubItems(2).Text = "FMHorario" Then
				' Broco la funcion actual para cargar FormulaMulti
				TextoMulti.Text = FilaTablaConcepto.Item("FormulaMulti").ToString
				Call SubActivarControlHorario()
				BotonFormula(0).Enabled = True
			' For FHorario the multiplier is a plain stored number. It is typed directly, and its
			' formula button stays disabled.
			ElseIf .SelectedItems(0).SubItems(2).Text = "FHorario" Then
				' Broco la funcion actual para cargar Multiplicador
				TextoMulti.Text = FilaTablaConcepto.Item("Multiplicador").ToString
				Call SubActivarControlHorario()
				TextoMulti.ReadOnly = False
			End If
		End With
		
	End Sub
	
	Private Sub SubActivarControlHorario()
		EtiquetaMultiplicador.Enabled = True
		TextoMulti.Enabled = True
	End Sub
	
	Private Sub TextoMulti_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoMulti.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Call SubCondicionNumeroConDecimal(TextoMulti, KeyAscii)
		' Setting eventArgs.Handled drops the keystroke when the helper has set KeyAscii to zero.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextoValor_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValor.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Call SubCondicionVentanaEcuacion()
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
