' A formula editor window: the user types an equation, double-clicks concepts or functions to
' insert them at the caret, and then accepts or cancels. Accept rejects an empty equation and
' passes the text and the concept list to SubComputoFormula. It then stores the text in
' EcuacionModificada and closes the window, unless the shared Cancelar flag is True after that
' call. Cancel sets Cancelar and closes. Mouse-move handlers write hints into the first status-bar
' panel. A shared default instance reproduces VB6 form behaviour.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class EFormula
	Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' When the DefInstance getter is building the instance, it raises this flag so that
            ' the new form registers itself as the default.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the reflection check is ignored, so the form is just not
                ' registered as default.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As EFormula
        Get
            ' A new form is created when none exists or the previous one was disposed after
            ' closing, so callers always get a usable instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New EFormula
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As EFormula)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Private Shared m_vb6FormDefInstance As EFormula
    Private Shared m_InitializingDefInstance As Boolean
	
#Region "Botones de la ventana"
	Private Sub BotonAceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonAceptar.Click
		' An empty equation aborts with a message. The main form's cursor is restored because it
		' may still show the wait cursor from an earlier attempt.
		If TextoExpresionFormula.Text = "" Then
			Call MsgBox("Bebe existir una ecuación.", MsgBoxStyle.Critical)
			CancelarOperacion = True
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		' The wait cursor goes on the LanbeRen default instance, not on this editor, while the
		' formula is computed.
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		Call SubComputoFormula(Me.TextoExpresionFormula.Text, Me.ListaConcepto)
		
		EcuacionModificada = TextoExpresionFormula.Text
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		' When Cancelar is True after the computation, the editor stays open and CancelarOperacion
		' is raised. The flag is cleared so that the next Accept starts fresh.
		If Cancelar = True Then
			CancelarOperacion = True
			Cancelar = False
		Else
			Me.Close()
		End If
	End Sub
	
	Private Sub BotonAceptar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonAceptar.MouseMove
		' MouseButtons.Left is &H100000, so a left-button move gives Button = 1. Keys.Shift is
		' &H10000, so Shift held gives 1, matching VB6 handler arguments.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		BarraEditor.Panels.Item(0).Text = "Presione aquí para salir del Editor de fórmulas salvando los cambios"
	End Sub
	
	Private Sub BotonCancelar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCancelar.Click
		Cancelar = True
		Me.Close()
	End Sub
	
	Private Sub BotonCancelar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonCancelar.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		BarraEditor.Panels.Item(0).Text = "Presione aquí para salir del Editor de fórmulas sin salvar los cambios"
	End Sub
#End Region 
	
#Region "Eventos de la ventana"
	''' <summary>
	''' Loading sets the two button icons and fills the concept list that Accept later passes to the
	''' computation.
	''' </summary>
	Private Sub EFormula_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call SubIconSalir(Me.Image2)
		Call SubIconRegistrar(Me.Image1)
		
		Call SubVariablesFormula(Me.ListaConcepto)
	End Sub
	
	Private Sub EFormula_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		BarraEditor.Panels.Item(0).Text = ""
	End Sub
#End Region 
	
	
#Region "Listas de la ventana"
	Private Sub ListaConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListaConcepto.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		Call SubInsertarEnEcuacion("el concepto seleccionado")
	End Sub
	
	Private Sub ListaFuncion_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListaFuncion.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		Call SubInsertarEnEcuacion("la función seleccionada")
	End Sub
#End Region
	
#Region "Tramo de texto de la ventana"
	Private Sub TextoExpresionFormula_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoExpresionFormula.KeyPress
		' A KeyAscii of 0 after SubCondicionEcuacion marks the key as handled, so the character
		' never reaches the text box. The callee can only change it if it takes the argument by
		' reference.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		Call SubCondicionEcuacion(KeyAscii)
		
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
#End Region
	
#Region "Doble click en la ventana"
	Private Sub ListaConcepto_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaConcepto.DoubleClick
		' When the box holds exactly the quoted ProporcionalSAC template, the concept is spliced
		' in bare so that it lands inside the existing quotes. Otherwise it is wrapped in its own
		' quotes. Example: text A+ with the caret at 2 and concept X gives Left = "A+" and Right =
		' "", so the result is A+"X".
		If Me.TextoExpresionFormula.Text = """ProporcionalSAC[   ]""" Then
			Me.TextoExpresionFormula.Text = VB.Left(Me.TextoExpresionFormula.Text, Me.TextoExpresionFormula.SelectionStart) & Me.ListaConcepto.Text & VB.Right(Me.TextoExpresionFormula.Text, Len(Me.TextoExpresionFormula.Text) - Me.TextoExpresionFormula.SelectionStart)
		Else
			Me.TextoExpresionFormula.Text = VB.Left(Me.TextoExpresionFormula.Text, Me.TextoExpresionFormula.SelectionStart) & """" & Me.ListaConcepto.Text & """" & VB.Right(Me.TextoExpresionFormula.Text, Len(Me.TextoExpresionFormula.Text) - Me.TextoExpresionFormula.SelectionStart)
		End If
	End Sub
	
	Private Sub ListaFuncion_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaFuncion.DoubleClick
		' Inserting a function is delegated entirely to SubSeleccionFuncion, which receives both
		' the list and the text box.
		Call SubSeleccionFuncion(Me.ListaFuncion, Me.TextoExpresionFormula)
	End Sub
#End Region
	
	''' <summary>
	''' Only builds the hint text; the caller supplies the noun phrase that names the kind of list
	''' item.
	''' </summary>
	Private Sub SubInsertarEnEcuacion(ByRef TipoVariable As String)
		BarraEditor.Panels.Item(0).Text = "Realice doble click aquí, para insertar en la ecuación " & TipoVariable & " de la lista"
		
	End Sub

    ''' <summary>
    ''' Leaving the insert area clears the hint, as the form-level MouseMove does.
    ''' </summary>
    Private Sub DisenoInsertar_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisenoInsertar.MouseMove
        BarraEditor.Panels.Item(0).Text = ""
    End Sub
End Class
