' Runs as the application's main window. Main starts it, and the constructor and DefInstance keep
' one shared instance that the rest of the program reaches. LanbeRen_Load builds the menu bar at
' run time and wires each submenu's items to one click handler. Each handler picks its action from
' the clicked item's Index, so the handlers and the Add sequence in LanbeRen_Load must change
' together. Before opening a child window a handler usually consults Operacion's restriction
' functions, and for Administración items the IClave dialog, then disables the clicked menu item;
' other handlers read those Enabled flags to keep conflicting windows apart. Closing the form or
' choosing Salir goes through SubSalirSoft, which either ends the process or cancels the close.
Partial Friend Class LanbeRen

	#Region "Objeto LanbeRen"
	''' <summary>
	''' Holds the window returned by DefInstance. The first LanbeRen ever constructed is stored
	''' here, so the form started by Main is the default instance.
	''' </summary>
	Private Shared m_vb6FormDefInstance As LanbeRen
	''' <summary>
	''' Set to True only while the DefInstance getter is constructing a replacement window, and
	''' reset to False as soon as that constructor returns.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	
	''' <summary>
	''' Runs the message loop on a new LanbeRen. Because none exists yet, the constructor stores
	''' that window as DefInstance, so every DefInstance call below refers to the running main
	''' window.
	''' </summary>
	<STAThread()> Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New LanbeRen())
	End Sub
	
	''' <summary>
	''' Only the first instance is recorded, before InitializeComponent runs. A later instance built
	''' by the DefInstance getter after the first was disposed finds the field not Nothing and
	''' leaves it alone here; the getter stores it instead.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			m_vb6FormDefInstance = Me
		End If
		
		'Inicialización de formularios controlada por el diseñador de Windows Forms.
		InitializeComponent()
	End Sub
	
	Public Shared Property DefInstance() As LanbeRen
		Get
			' A disposed form cannot be shown again, so a closed main window is replaced by a new
			' one rather than returned. Either way the caller always receives a non-Nothing
			' LanbeRen.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New LanbeRen()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As LanbeRen)
			' The setter stores the value without checks; assigning Nothing makes the next Get
			' construct a fresh LanbeRen.
			m_vb6FormDefInstance = value
		End Set
	End Property
	#End Region
	
	''' <summary>
	''' Runs every time the main window gains focus and hands Operacion.SubResolucion a new local
	''' False. If that parameter is ByRef, whatever it writes back is dropped, because Ventana is
	''' not read again.
	''' </summary>
	Private Sub LanbeRen_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		Dim Ventana As Boolean = False
		
		Call Operacion.SubResolucion(Ventana)
	End Sub
	
	Private Sub MenuItemProgramaClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		' Index is the item's position among its siblings, and separators count. The numbers in
		' every handler here depend on the Add order in LanbeRen_Load, so inserting, removing or
		' reordering an item there shifts every case that follows. In this menu, index 2 is the
		' separator.
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			' Disabling the item is how this form records that Maestro is open, so neither a click
			' nor Ctrl+M reaches this case again while it stays disabled. The wait cursor covers
			' only the time taken to create and show the window.
			Case 0
				'Programa - Maestro de ventanas
				DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
				MainMenu1.MenuItems(0).MenuItems(0).Enabled = False
				Maestro.DefInstance.Visible = True
				DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				
			' A True result from FnRestriccionVentanaGSueldos is treated as a refusal, and the
			' case then does nothing more. Most cases in the handlers below follow this same
			' guard-then-open pattern.
			Case 1
				'Programa - Configuración general
				If Not Operacion.FnRestriccionVentanaGSueldos("Configuración general") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(0).MenuItems(1).Enabled = False
					Configuracion.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			' Calls the version form's own label click handler directly, passing that label as
			' sender, so the website item behaves exactly like clicking the link in the About
			' window.
			Case 3 'Programa - Sitio web
				version.DefInstance.EtiquetaURL_Click(version.DefInstance.EtiquetaURL, New System.EventArgs())
				
			Case 4 'Programa - Actualizaciones
				' As with Ayuda and Calculadora, a failure to start the browser is ignored (Mono
				' does not hand a URL to xdg-open, so Process.Start raises Win32Exception).
				On Error Resume Next
				System.Diagnostics.Process.Start("http://www.telterix.example/lanberen2actualizacion.htm")
				On Error GoTo 0
				
			' Unlike Maestro, a new TDEmpresa is constructed on each open and made an MDI child of
			' this window. Only the disabled menu item prevents a second copy from being created.
			Case 5
				'Programa - Transferencia entre empresas
				If Not Operacion.FnRestriccionVentanaGSueldos("Transferir datos entre empresas") Then
					
					Dim MDI As TDEmpresa
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(0).MenuItems(5).Enabled = False
					MDI = New TDEmpresa
					MDI.MdiParent = Me
					MDI.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			' ShowDialog is modal, so this handler does not return until the About window closes.
			Case 6 'Programa - Acerca de ...
				version.DefInstance.ShowDialog()
				
			' Called without an argument, so the Cancelar value SubSalirSoft writes is discarded.
			' Answering No leaves the program running and answering Yes ends it.
			Case 7 'Programa - Salir
				Call SubSalirSoft()
				
		End Select
		
	End Sub
	
	Private Sub MenuItemAdministracionClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		' Positions match the Administración submenu built in LanbeRen_Load: 0 generation, 1
		' query/print, 2 listings, 3 certificate.
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			' The checks run in order, FnRestriccionVentana, then FnRestriccionVentanaCompactar,
			' then the Estado flag below. The first one that refuses stops the rest, and only the
			' last one shows its own message here.
			Case 0
				'Administración - Generación de sueldos
				If Not Operacion.FnRestriccionVentana("Generación de sueldos") Then
					If Not Operacion.FnRestriccionVentanaCompactar("Generación de sueldos") Then
						' Reads the enabled state of Datos item 13 by position. A disabled item
						' means its window is open, and in that case Generación de sueldos is
						' refused.
						If Not MainMenu1.MenuItems(2).MenuItems(13).Enabled Then
							MsgBox("Si la ventana Estado está abierta, no es posible ingresar a la ventana Generación de sueldos.", MsgBoxStyle.Critical)
						Else
							DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
							MainMenu1.MenuItems(1).MenuItems(0).Enabled = False
							GSueldos.DefInstance.Visible = True
							DefInstance.Cursor = System.Windows.Forms.Cursors.Default
						End If
					End If
				End If
				
				
			' Needs all three Operacion restrictions to pass and then the password step. IClave is
			' shown modally, the main window is reactivated so focus comes back to it, and only
			' after that is Variable.ClaveAcceso read as the dialog's outcome.
			Case 1
				'Administración - Consulta/Impresión de sueldos
				If Not Operacion.FnRestriccionVentana("Consulta/Impresión de sueldos") Then
					If Not Operacion.FnRestriccionVentanaCompactar("Consulta/Impresión de sueldos") Then
						If Not Operacion.FnRestriccionVentanaGSueldos("Consulta/Impresión de sueldos") Then
							IClave.DefInstance.ShowDialog()
							DefInstance.Activate()
							If Variable.ClaveAcceso Then
								With DefInstance
									
									.Cursor = System.Windows.Forms.Cursors.WaitCursor
									' ISueldos is brought up with Activate rather than by setting
									' Visible as the other cases do, and its menu item is disabled
									' after that call rather than before.
									ISueldos.DefInstance.Activate()
									.MainMenu1.MenuItems(1).MenuItems(1).Enabled = False
									
									
									.Cursor = System.Windows.Forms.Cursors.Default
								End With
							End If
							
						End If
						
					End If
				End If
				
			' Listados here, like Certificado below, checks only the GSueldos restriction before
			' the password dialog, not FnRestriccionVentana or FnRestriccionVentanaCompactar.
			Case 2
				
				'Administración - Listados de sueldos
				If Not Operacion.FnRestriccionVentanaGSueldos("Listados de sueldos") Then
					
					IClave.DefInstance.ShowDialog()
					DefInstance.Activate()
					If Variable.ClaveAcceso Then
						DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
						MainMenu1.MenuItems(1).MenuItems(2).Enabled = False
						LSueldos.DefInstance.Visible = True
						DefInstance.Cursor = System.Windows.Forms.Cursors.Default
					End If
				End If
				
			Case 3
				
				'Administración - Emitir Certificado de trabajo
				If Not Operacion.FnRestriccionVentanaGSueldos("Emitir Certificado de trabajo") Then
					
					IClave.DefInstance.ShowDialog()
					DefInstance.Activate()
					If Variable.ClaveAcceso Then
						Dim MDI As ECertificado
						DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
						MainMenu1.MenuItems(1).MenuItems(3).Enabled = False
						' A new ECertificado is created on each open, as with TDEmpresa, and
						' parented to this window as an MDI child.
						MDI = New ECertificado
						MDI.MdiParent = Me
						MDI.Visible = True
						DefInstance.Cursor = System.Windows.Forms.Cursors.Default
					End If
				End If
				
		End Select
		
	End Sub
	
	Private Sub MenuItemDatosClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		' Positions follow the Datos submenu. Items 0, 1, 2, 4, 5 and 9 carry their own submenus,
		' each handled by its own method below; 3, 8 and 10 are separators. Only 6, 7, 11, 12 and
		' 13 have cases here.
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			
			' Empresa is refused while Generación or Consulta/Impresión is open, which is read
			' from whether Administración items 0 and 1 are disabled. For example, with Generación
			' open, item 0 is disabled, the first operand is True and the message is shown.
			Case 6 'Datos - Entrada datos empresa
				If Not MainMenu1.MenuItems(1).MenuItems(0).Enabled _
				    Or Not MainMenu1.MenuItems(1).MenuItems(1).Enabled Then
					MsgBox("Si la ventana Generación de sueldos y/o Consulta/Impresión de sueldos está abierta, no es posible entrar a Empresa.", MsgBoxStyle.Critical)
				Else
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(6).Enabled = False
					Empresa.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 7 'Datos - Documentación
				If Not Operacion.FnRestriccionVentanaGSueldos("Documentación") Then
					
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(7).Enabled = False
					Documento.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 11 'Datos - Cambiar clave
				If Not Operacion.FnRestriccionVentanaGSueldos("Cambiar clave") Then
					
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(11).Enabled = False
					Clave.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			' Uses the same two Administración flags as Empresa. In the other direction,
			' Generación and Consulta pass through FnRestriccionVentanaCompactar before they open.
			Case 12 'Datos - Compactar base de datos
				If Not MainMenu1.MenuItems(1).MenuItems(0).Enabled _
				    Or Not MainMenu1.MenuItems(1).MenuItems(1).Enabled Then
					MsgBox("Si la ventana Generación de sueldos y/o Consulta/Impresión de sueldos está abierta, no es posible entrar a Compactar bases de datos.", MsgBoxStyle.Critical)
				Else
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(12).Enabled = False
					CompactarBD.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			' Index 13 is the item added as Activación in LanbeRen_Load, and it opens NEstado.
			' Only an open Generación blocks it, and Generación's case 0 checks this item's flag
			' in return, so the two windows exclude each other.
			Case 13 'Datos - Estado del sistema
				If Not MainMenu1.MenuItems(1).MenuItems(0).Enabled Then
					MsgBox("Si la ventana Generación de sueldos está abierta, no es posible entrar a Estado.", MsgBoxStyle.Critical)
				Else
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(13).Enabled = False
					NEstado.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
		End Select
		
	End Sub
	
	Private Sub MenuItemVentanaClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Positions follow the Ventana submenu: 2 and 4 are separators. Item 7, the window list,
		' gets its entries from MdiList in LanbeRen_Load and has no case here.
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			Case 0
				'Ventana - Ordenar cuadrada
				DefInstance.LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)
			Case 1
				'Ventana - Ordenar cascada
				DefInstance.LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
			Case 3
				'Ventana - Ayuda
				On Error Resume Next
				' With Resume Next active, an exception from ShowHelp sets Err instead of leaving
				' the handler. The Err.Number test right after depends on this, and On Error GoTo
				' 0 then restores normal error handling.
				Help.ShowHelp(Me, "file://" & Application.StartupPath & "\Ayuda.chm")
				If Err.Number <> 0 Then
					MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la ayuda." & vbNewLine & _
					                "Error : ", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
				End If
				On Error GoTo 0
			Case 5 'Ventana - Calculadora
				On Error Resume Next
				' Style 1 starts the calculator in a normal window that receives focus. If the
				' program cannot be started, the error is ignored and nothing is shown.
				Shell("calc.exe", 1)
				On Error GoTo 0
			Case 6
				'Ventana - Ordenar iconos
				DefInstance.LayoutMdi(System.Windows.Forms.MdiLayout.ArrangeIcons)
		End Select
	End Sub
	
	Private Sub MenuItemEmpleadosClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		' Positions follow the Empleados submenu, where 3 is a separator. The flags set here sit
		' one level deeper, at MainMenu1.MenuItems(2).MenuItems(0).MenuItems(n).
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			Case 0
				'Datos - Consultar empleado
				If Not Operacion.FnRestriccionVentanaGSueldos("Consultar empleado") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(0).MenuItems(0).Enabled = False
					CEmpleado.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 1
				'Datos - Nuevo empleado
				If Not Operacion.FnRestriccionVentanaGSueldos("Nuevo empleado") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(0).MenuItems(1).Enabled = False
					NEmpleado.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 2
				
				'Datos - Modificar empleado
				If Not Operacion.FnRestriccionVentanaGSueldos("Modificar/Eliminar empleado") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(0).MenuItems(2).Enabled = False
					MEmpleado.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 4
				
				'Datos - Maestro de Conceptos de empleados
				If Not Operacion.FnRestriccionVentanaGSueldos("Maestro de conceptos de empleados") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(0).MenuItems(4).Enabled = False
					MAConcepto.DefInstance.Visible = True
				End If
				
		End Select
		
	End Sub
	
	Private Sub MenuItemHijosClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		' Handles the three items under Datos item 1. There is no separator, so indices 0 to 2 map
		' straight to the Add order, and each flag lives at
		' MenuItems(2).MenuItems(1).MenuItems(n).
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			Case 0
				'Datos - Consultar hijo
				If Not Operacion.FnRestriccionVentanaGSueldos("Consultar hijo") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(1).MenuItems(0).Enabled = False
					CHijos.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 1
				
				'Datos - Nuevo hijo
				If Not Operacion.FnRestriccionVentanaGSueldos("Nuevo hijo") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(1).MenuItems(1).Enabled = False
					NHijo.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 2
				
				'Datos - Modificar hijo
				If Not Operacion.FnRestriccionVentanaGSueldos("Modificar/Eliminar hijo") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(1).MenuItems(2).Enabled = False
					MHijo.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
		End Select
		
	End Sub
	
	Private Sub MenuItemCentroCostoClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		' Windows here are shown with Show after MdiParent is set. Consultar and Modificar
		' construct a new form on every open, while Nuevo takes NCentroCosto.Instance(), so
		' whether that window is reused depends on that method.
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			Case 0
				'Datos - Consultar Centro de Costos
				If Not Operacion.FnRestriccionVentanaGSueldos("Consultar Centro de costos") Then
					Dim MDI As CCentroCosto
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(2).MenuItems(0).Enabled = False
					MDI = New CCentroCosto
					MDI.MdiParent = Me
					MDI.Show()
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
			Case 1
				'Datos - Nuevo Centro de costos
				If Not Operacion.FnRestriccionVentanaGSueldos("Nuevo Centro de costos") Then
					Dim MDI As NCentroCosto
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(2).MenuItems(1).Enabled = False
					MDI = NCentroCosto.Instance()
					MDI.MdiParent = Me
					MDI.Show()
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
			Case 2
				
				'Datos - Modificar Centro de Costo
				If Not Operacion.FnRestriccionVentanaGSueldos("Modificar/Eliminar Centro de costos") Then
					Dim MDI As MCentroCosto
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(2).MenuItems(2).Enabled = False
					MDI = New MCentroCosto
					MDI.MdiParent = Me
					MDI.Show()
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
		End Select
		
	End Sub
	Private Sub MenuItemConceptosClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		' Handles the three items under Datos item 5 (Conceptos de liquidación). Their open flags
		' are MenuItems(2).MenuItems(5).MenuItems(n).
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			Case 0
				'Datos - Consultar concepto
				If Not Operacion.FnRestriccionVentanaGSueldos("Consultar concepto") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(5).MenuItems(0).Enabled = False
					CConcepto.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 1
				'Datos - Nuevo concepto
				If Not Operacion.FnRestriccionVentanaGSueldos("Nuevo concepto") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(5).MenuItems(1).Enabled = False
					NConcepto.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 2
				'Datos - Modificar concepto
				If Not Operacion.FnRestriccionVentanaGSueldos("Modificar/eliminar concepto") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(5).MenuItems(2).Enabled = False
					MConcepto.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
		End Select
		
	End Sub
	
	Private Sub MenuItemSIJPClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		' Index 2 in this submenu is a separator, so the third action is case 3. The flags live
		' under Datos item 9.
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			Case 0
				'Datos - Nuevo campo SICOSS
				If Not Operacion.FnRestriccionVentanaGSueldos("Nuevo campo SIJP") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(9).MenuItems(0).Enabled = False
					NCampoSIJP.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
				
			Case 1
				'Datos - Maestro campos SICOSS
				If Not Operacion.FnRestriccionVentanaGSueldos("Maestro de campos SIJP") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(9).MenuItems(1).Enabled = False
					MACampoSIJP.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
				
			Case 3
				'Datos - Datos archivos SICOSS
				If Not Operacion.FnRestriccionVentanaGSueldos("Estructura de datos de archivos SIJP") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(9).MenuItems(3).Enabled = False
					EDatosSIJP.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
		End Select
		
	End Sub
	
	Private Sub MenuItemCategoriaClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		' Handles the three items under Datos item 4 (Categoría de empleados), with flags at
		' MenuItems(2).MenuItems(4).MenuItems(n).
		Select Case DirectCast(sender, System.Windows.Forms.MenuItem).Index
			Case 0
				'Datos - Consultar categoría
				If Not Operacion.FnRestriccionVentanaGSueldos("Consultar categoría") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(4).MenuItems(0).Enabled = False
					CCategoria.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 1
				
				'Datos - Nueva categoría
				If Not Operacion.FnRestriccionVentanaGSueldos("Nueva categoría") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(4).MenuItems(1).Enabled = False
					NCategoria.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
			Case 2
				
				'Datos - Modificar/Eliminar categoría
				If Not Operacion.FnRestriccionVentanaGSueldos("Modificar/Eliminar categoría") Then
					DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
					MainMenu1.MenuItems(2).MenuItems(4).MenuItems(2).Enabled = False
					MCategoria.DefInstance.Visible = True
					DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				End If
				
		End Select
		
	End Sub
	
	Private Sub LanbeRen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The Portada window is created before the menus are built but is only shown once they
		' exist, after error trapping has been switched off.
		Dim PrgVentana As Portada
		PrgVentana = New Portada
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' Resume Next covers all menu building. If an .ico file under StartupPath is missing or
		' unreadable, New Icon throws and the whole Add on that line is skipped. That item is then
		' absent, and every later sibling's Index drops by one, which shifts which case each click
		' reaches.
		On Error Resume Next
		
		'Creación del menú principal dinámico
		
		Me.MainMenu1.MenuItems.Add("&Programa")
		' MenuItems.Add appends, so as long as MainMenu1 starts empty, Programa lands at position
		' 0, Administración at 1, Datos at 2 and Ventana at 3. These are the top-level numbers the
		' handlers index with.
		With Me.MainMenu1.MenuItems(0)
			.MenuItems.Add(New IconMenuItem("&Maestro de ventanas ", New Icon(System.Windows.Forms.Application.StartupPath & "\vbMDIForm.ico"), AddressOf MenuItemProgramaClick, Shortcut.CtrlM))
			.MenuItems.Add(New IconMenuItem("C&onfiguración general ", Nothing, AddressOf MenuItemProgramaClick, Shortcut.CtrlO))
			.MenuItems.Add("-")
			.MenuItems.Add(New IconMenuItem("TelteRix.example Sitio &web ", Nothing, AddressOf MenuItemProgramaClick, Shortcut.CtrlW))
			.MenuItems.Add(New IconMenuItem("Act&ualizaciones web LanbeRen ", Nothing, AddressOf MenuItemProgramaClick, Shortcut.CtrlZ))
			.MenuItems.Add(New IconMenuItem("&Transferir datos entre empresas", Nothing, AddressOf MenuItemProgramaClick, Nothing))
			.MenuItems.Add(New IconMenuItem("&Acerca de LanbeRen.. ", New Icon(System.Windows.Forms.Application.StartupPath & "\TelteRix.ico"), AddressOf MenuItemProgramaClick, Shortcut.CtrlA))
			.MenuItems.Add(New IconMenuItem("&Salir ", Nothing, AddressOf MenuItemProgramaClick, Shortcut.CtrlS))
		End With
		Me.MainMenu1.MenuItems.Add("&Administración")
		With Me.MainMenu1.MenuItems(1)
			.MenuItems.Add(New IconMenuItem("&Generación de sueldos ", New Icon(System.Windows.Forms.Application.StartupPath & "\money bag.ico"), AddressOf MenuItemAdministracionClick, Shortcut.CtrlG))
			.MenuItems.Add(New IconMenuItem("&Consulta/Impresión de sueldos ", New Icon(System.Windows.Forms.Application.StartupPath & "\consultar.ico"), AddressOf MenuItemAdministracionClick, Shortcut.CtrlI))
			.MenuItems.Add(New IconMenuItem("&Listado de sueldos ", New Icon(System.Windows.Forms.Application.StartupPath & "\lista.ico"), AddressOf MenuItemAdministracionClick, Shortcut.CtrlL))
			.MenuItems.Add(New IconMenuItem("&Emitir Certificado de trabajo", New Icon(System.Windows.Forms.Application.StartupPath & "\concepto.ico"), AddressOf MenuItemAdministracionClick, Nothing))
		End With
		Me.MainMenu1.MenuItems.Add("&Datos")
		With Me.MainMenu1.MenuItems(2)
			.MenuItems.Add(New IconMenuItem("&Empleados", New Icon(System.Windows.Forms.Application.StartupPath & "\empleado.ico"), AddressOf MenuItemDatosClick, Nothing))
			.MenuItems.Add(New IconMenuItem("&Hijos de empleado", Nothing, AddressOf MenuItemDatosClick, Nothing))
			.MenuItems.Add(New IconMenuItem("Ce&ntro de costos", Nothing, AddressOf MenuItemDatosClick, Nothing))
			.MenuItems.Add("-")
			.MenuItems.Add(New IconMenuItem("C&ategoría de empleados", Nothing, AddressOf MenuItemDatosClick, Nothing))
			.MenuItems.Add(New IconMenuItem("Conceptos &de liquidación", New Icon(System.Windows.Forms.Application.StartupPath & "\concepto.ico"), AddressOf MenuItemDatosClick, Nothing))
			.MenuItems.Add(New IconMenuItem("E&mpresa ", New Icon(System.Windows.Forms.Application.StartupPath & "\argentina.ico"), AddressOf MenuItemDatosClick, Shortcut.CtrlE))
			.MenuItems.Add(New IconMenuItem("&Documentación ", Nothing, AddressOf MenuItemDatosClick, Shortcut.CtrlD))
			.MenuItems.Add("-")
			.MenuItems.Add(New IconMenuItem("E&xportación datos SICOSS", Nothing, AddressOf MenuItemDatosClick, Nothing))
			.MenuItems.Add("-")
			.MenuItems.Add(New IconMenuItem("&Cambiar clave de acceso ", New Icon(System.Windows.Forms.Application.StartupPath & "\clave.ico"), AddressOf MenuItemDatosClick, Shortcut.CtrlC))
			.MenuItems.Add(New IconMenuItem("Compactar &base de datos ", New Icon(System.Windows.Forms.Application.StartupPath & "\compactar.ico"), AddressOf MenuItemDatosClick, Shortcut.CtrlB))
			.MenuItems.Add(New IconMenuItem("Ac&tivación ", Nothing, AddressOf MenuItemDatosClick, Shortcut.F4))
		End With
		
		' Submenus are filled only after the Datos list exists and are addressed by their parent's
		' position: 0 Empleados, 1 Hijos, 2 Centro de costos, 4 Categoría, 5 Conceptos and 9
		' SICOSS.
		With Me.MainMenu1.MenuItems(2).MenuItems(0)
			.MenuItems.Add(New IconMenuItem("&Consultar empleado ", Nothing, AddressOf MenuItemEmpleadosClick, Shortcut.F2))
			.MenuItems.Add(New IconMenuItem("&Nuevo empleado ", New Icon(System.Windows.Forms.Application.StartupPath & "\empleado.ico"), AddressOf MenuItemEmpleadosClick, Shortcut.F3))
			.MenuItems.Add(New IconMenuItem("&Modificar/Eliminar empleado ", Nothing, AddressOf MenuItemEmpleadosClick, Shortcut.F4))
			.MenuItems.Add("-")
			.MenuItems.Add(New IconMenuItem("Maestro &de conceptos de empleados ", New Icon(System.Windows.Forms.Application.StartupPath & "\maestro.ico"), AddressOf MenuItemEmpleadosClick, Shortcut.F5))
		End With
		
		With Me.MainMenu1.MenuItems(2).MenuItems(1)
			.MenuItems.Add(New IconMenuItem("&Consultar hijo ", Nothing, AddressOf MenuItemHijosClick, Shortcut.F6))
			.MenuItems.Add(New IconMenuItem("Nuevo hijo ", New Icon(System.Windows.Forms.Application.StartupPath & "\hijo.ico"), AddressOf MenuItemHijosClick, Shortcut.F7))
			.MenuItems.Add(New IconMenuItem("Modificar/Eliminar hijo ", Nothing, AddressOf MenuItemHijosClick, Shortcut.F8))
		End With
		
		With Me.MainMenu1.MenuItems(2).MenuItems(2)
			.MenuItems.Add(New IconMenuItem("&Consultar Centro de costos", Nothing, AddressOf MenuItemCentroCostoClick, Nothing))
			.MenuItems.Add(New IconMenuItem("Nuevo Centro de costos", New Icon(System.Windows.Forms.Application.StartupPath & "\categoria.ico"), AddressOf MenuItemCentroCostoClick, Nothing))
			.MenuItems.Add(New IconMenuItem("Modificar/Eliminar Centro de costos", Nothing, AddressOf MenuItemCentroCostoClick, Nothing))
		End With
		
		With Me.MainMenu1.MenuItems(2).MenuItems(4)
			.MenuItems.Add(New IconMenuItem("&Consultar categoría ", Nothing, AddressOf MenuItemCategoriaClick, Shortcut.F9))
			.MenuItems.Add(New IconMenuItem("Nueva categoría ", New Icon(System.Windows.Forms.Application.StartupPath & "\categoria.ico"), AddressOf MenuItemCategoriaClick, Shortcut.CtrlF10))
			.MenuItems.Add(New IconMenuItem("Modificar/Eliminar categoría ", Nothing, AddressOf MenuItemCategoriaClick, Shortcut.CtrlF11))
		End With
		
		With Me.MainMenu1.MenuItems(2).MenuItems(5)
			.MenuItems.Add(New IconMenuItem("&Consultar concepto ", Nothing, AddressOf MenuItemConceptosClick, Shortcut.CtrlF2))
			.MenuItems.Add(New IconMenuItem("Nuevo concepto ", New Icon(System.Windows.Forms.Application.StartupPath & "\concepto.ico"), AddressOf MenuItemConceptosClick, Shortcut.CtrlF3))
			.MenuItems.Add(New IconMenuItem("Modificar/Eliminar concepto ", Nothing, AddressOf MenuItemConceptosClick, Shortcut.CtrlF4))
		End With
		
		With MainMenu1.MenuItems(2).MenuItems(9)
			.MenuItems.Add(New IconMenuItem("&Nuevo campo de exportación SICOSS ", New Icon(System.Windows.Forms.Application.StartupPath & "\SIJP.ico"), AddressOf MenuItemSIJPClick, Shortcut.CtrlN))
			.MenuItems.Add(New IconMenuItem("Maestro de cam&pos SICOSS ", Nothing, AddressOf MenuItemSIJPClick, Shortcut.CtrlP))
			.MenuItems.Add("-")
			.MenuItems.Add(New IconMenuItem("Estr&uctura de datos en archivo SICOSS ", Nothing, AddressOf MenuItemSIJPClick, Shortcut.CtrlU))
		End With
		
		' Ubica la sección de ventana del menú
		Me.MainMenu1.MenuItems.Add("&Ventana")
		With Me.MainMenu1.MenuItems(3)
			.MenuItems.Add(New IconMenuItem("&Mosaico ", New Icon(System.Windows.Forms.Application.StartupPath & "\mosaico.ico"), AddressOf MenuItemVentanaClick, Shortcut.None))
			.MenuItems.Add(New IconMenuItem("&Cascada ", New Icon(System.Windows.Forms.Application.StartupPath & "\cascada.ico"), AddressOf MenuItemVentanaClick, Shortcut.None))
			.MenuItems.Add("-")
			.MenuItems.Add(New IconMenuItem("&Ayuda ", Nothing, AddressOf MenuItemVentanaClick, Shortcut.F1))
			.MenuItems.Add("-")
			.MenuItems.Add(New IconMenuItem("Calc&uladora de Windows", Nothing, AddressOf MenuItemVentanaClick, Nothing))
			.MenuItems.Add(New IconMenuItem("&Ordenar Iconos ", Nothing, AddressOf MenuItemVentanaClick, Shortcut.None))
			.MenuItems.Add(New IconMenuItem("&Listado de ventanas ", Nothing, AddressOf MenuItemVentanaClick, Shortcut.None))
		End With
		' Error trapping ends here, so a failure while showing Portada or setting up help is
		' raised normally.
		On Error GoTo 0
		Call PrgVentana.Show()
		
		
		' Position 7 of Ventana is Listado de ventanas. With MdiList set, WinForms lists the open
		' MDI child windows under this item.
		Me.MainMenu1.MenuItems(3).MenuItems(7).MdiList = True
		' Points the help provider at the same Ayuda.chm beside the executable that the Ayuda menu
		' item opens, with help requests for this form set to open at the table of contents.
		Ayuda.HelpNamespace = System.Windows.Forms.Application.StartupPath & "\Ayuda.chm"
		Ayuda.SetHelpNavigator(Me, HelpNavigator.TableOfContents)

		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Shows an occasional backup reminder, then asks for confirmation. Yes ends the process with
	''' End; No sets Cancelar to 1 for a caller that passes it.
	''' </summary>
	Private Sub SubSalirSoft(Optional ByRef Cancelar As Short = 0)
		On Error Resume Next
		' Randomize with Timer seeds the generator from the seconds elapsed since midnight, so the
		' reminder's appearance varies from run to run.
		Call Randomize(Microsoft.VisualBasic.DateAndTime.Timer)
		On Error GoTo 0
		' Rnd returns a value in [0, 1), so the reminder appears on about 40% of calls. For
		' example, 0.63 shows it and 0.41 skips it.
		If Microsoft.VisualBasic.VBMath.Rnd() >= 0.6 Then
			MsgBox("Es indispensable realizar copias de seguridad, a cargo del usuario, para evitar pérdidas no deseadas, tanto de la información generada, como en tal caso la licencia adquirida. TelteRix no se responsabiliza por los daños generados en accidentes informáticos o mal manejo informático por parte de los usuarios.", MsgBoxStyle.Exclamation)
		End If

		' DefaultButton2 makes No the default button, so pressing Enter keeps the program open. On
		' Yes, End stops the process immediately and control never returns to the caller.
		If MsgBox("Gracias por usar LanbeRen 2010." & vbCrLf & "¿Desea salir del programa?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
			Cancelar = 1
			End
		Else
			' On No, the value 1 tells LanbeRen_Closing to cancel the close.
			Cancelar = 1
		End If
	End Sub
	
	''' <summary>
	''' Converts e.Cancel to Short (False gives 0), lets SubSalirSoft overwrite it, and converts it
	''' back: 1 becomes True and cancels the close. A Yes answer never comes back here, because End
	''' has already terminated the program.
	''' </summary>
	Private Sub LanbeRen_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		Dim Cancel As Short = e.Cancel
		SubSalirSoft(Cancel)
		e.Cancel = Cancel
	End Sub

	Private Sub LanbeRen_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		' Clears the hint that BarraEstado_MouseMove puts in panel 0 once the pointer moves back
		' over the form itself.
		BarraEstado.Panels.Item(0).Text = ""
	End Sub
	
	Private Sub BarraEstado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarraEstado.Click
		' Clicking anywhere on the status bar brings Maestro to the front, which is the action the
		' hint in panel 0 advertises.
		Maestro.DefInstance.Activate()
	End Sub
	
	Private Sub BarraEstado_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BarraEstado.MouseMove
		' Shows the hint while the pointer is over the status bar; LanbeRen_MouseMove clears it
		' again when the pointer returns to the form.
		BarraEstado.Panels.Item(0).Text = "Haga click aquí para activar Maestro de ventanas"
	End Sub
End Class
