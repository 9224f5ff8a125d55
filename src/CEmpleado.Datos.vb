' Shows one employee's record on a form: personal data, current payroll concepts and children,
' plus a printable listing of all employees. Activated fills the employee combo from SEmpleados.
' Picking an entry runs SelectedIndexChanged, which queries three tables through TTabla, TTabla2
' and TTabla3 and copies the rows into text boxes and two ListViews. The listing button builds one
' long string in InformacionImpresion and hands PrintDocumento to a preview or print dialog.
' PrintPage then draws that string page by page, keeping its position in w and t between calls.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class CEmpleado
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	''' <summary>
	''' Returns one shared form instance and creates a new one when none exists or the previous one
	''' was disposed. m_InitializingDefInstance is True only while the constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As CEmpleado
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New CEmpleado()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	
	Private Sub CombinadaEmpleado_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaEmpleado.SelectedIndexChanged
        ' An empty combo text means nothing is selected, so no queries run and the current display
        ' stays as it is.
        If CombinadaEmpleado.Text = "" Then Exit Sub
        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        ' From here to the On Error GoTo 0 after the field copy, errors are skipped. If Legajo
        ' matches no row, TTabla.Rows(0) fails and Yx stays Nothing, so every later field read is
        ' skipped too and the boxes stay as SubLimpiarTexto left them.
        On Error Resume Next
        'Se abre la tabla
        SubAbrirTablaBD("SELECT * FROM SEmpleados WHERE Legajo = " & Val(CombinadaEmpleado.Text.PadLeft(InStr(2, CombinadaEmpleado.Text, " ")))) 'Resuelve el error de legajos de distinta longitud ej 1 233 - 12 233
        ' Val takes the number from the start of the combo text, where Activated writes the
        ' Legajo. The same number filters the concept rows and the children rows, so all three
        ' tables describe one employee.
        SubAbrirTablaBD2("SELECT Legajo, Orden, Concepto, Tipo, Categoria, Multiplicador, Valor, Alternativo, Desactivado FROM SEmpleadosConceptos WHERE Legajo = " & Val(CombinadaEmpleado.Text.PadLeft(InStr(2, CombinadaEmpleado.Text, " "))) & " ORDER BY Orden, Concepto")
        SubAbrirTablaBD3("SELECT * FROM SHijos WHERE Legajo = " & Val(CombinadaEmpleado.Text.PadLeft(InStr(2, CombinadaEmpleado.Text, " "))) & " ORDER BY ApellidoNombreHijo")
        ' If the database layer reports an error, the handler returns before it clears or fills
        ' anything and before the wait cursor is reset.
        If Comentario.FunErrorADONET() Then Exit Sub
        'Se inicializa todos lo texto de la presentancion
        SubLimpiarTexto()
        'Se cargan los datos al form
        Dim Yx As DataRow = TTabla.Rows(0)
        TextoApellido.Text = Yx("Apellido").ToString
        TextoNombre.Text = Yx("Nombre").ToString
        TextoDomicilio.Text = Yx("Domicilio").ToString
        TextoLocalidad.Text = Yx("Localidad").ToString
        TextoCP.Text = Yx("CP").ToString
        TextoProvincia.Text = Yx("Provincia").ToString
        TextoTelefono.Text = Yx("Telefono").ToString
        EtiquetaEmailURL.Text = Yx("Email").ToString
        TextoNacionalidad.Text = Yx("Nacionalidad").ToString
        TextoNombreConyuge.Text = Yx("NombreConyuge").ToString
        ' FormatDateTime receives the column as text and shows only the date part in short date
        ' format. An empty date column raises an error here, which On Error Resume Next skips, so
        ' the box keeps the text cleared earlier.
        TextoNacimientoConyuge.Text = FormatDateTime(Yx("NacimientoConyuge").ToString, DateFormat.ShortDate)
        TextoNacionalidadConyuge.Text = Yx("NacionalidadConyuge").ToString
        TextoTipoConyuge.Text = Yx("DocumentoConyuge").ToString
        TextoNumeroConyuge.Text = Yx("NumeroConyuge").ToString
        TextoCivil.Text = Yx("EestadoCivil").ToString
        ' The spouse labels and boxes are enabled only when the stored civil status is exactly
        ' "Casado/a". Any other value, including an empty one, greys them out but still shows
        ' whatever spouse data is stored.
        If TextoCivil.Text = "Casado/a" Then
            EtiquetaNombreConyuge.Enabled = True
            EtiquetaNacimientoConyuge.Enabled = True
            EtiquetaFormatoNacimientoConyuge.Enabled = True
            EtiquetaTipoDocumentoConyuge.Enabled = True
            EtiquetaNumeroConyuge.Enabled = True
            EtiquetaNacionalidadConyuge.Enabled = True
            DiseñoDocumentoConyuge.Enabled = True
            TextoTipoConyuge.Enabled = True
            TextoNombreConyuge.Enabled = True
            TextoNacimientoConyuge.Enabled = True
            TextoNumeroConyuge.Enabled = True
            TextoNacionalidadConyuge.Enabled = True
        Else
            EtiquetaNombreConyuge.Enabled = False
            EtiquetaNacimientoConyuge.Enabled = False
            EtiquetaFormatoNacimientoConyuge.Enabled = False
            EtiquetaTipoDocumentoConyuge.Enabled = False
            EtiquetaNumeroConyuge.Enabled = False
            EtiquetaNacionalidadConyuge.Enabled = False
            DiseñoDocumentoConyuge.Enabled = False
            TextoTipoConyuge.Enabled = False
            TextoNombreConyuge.Enabled = False
            TextoNacimientoConyuge.Enabled = False
            TextoNumeroConyuge.Enabled = False
            TextoNacionalidadConyuge.Enabled = False
        End If
        TextoNacimiento.Text = FormatDateTime(Yx("Nacimiento").ToString, DateFormat.ShortDate)
        TextoNumero.Text = Yx("Numero").ToString
        TextoTipo.Text = Yx("Documento").ToString
        TextoIngreso.Text = FormatDateTime(Yx("Ingreso").ToString, DateFormat.ShortDate)
        TextoEgreso.Text = FormatDateTime(Yx("Egreso").ToString, DateFormat.ShortDate)
        TextoCUIL.Text = Yx("CUIL").ToString
        TextoTurno.Text = Yx("Turno").ToString
        TextoCategoria.Text = Yx("Categoria").ToString
        TextoSector.Text = Yx("Sector").ToString
        TextoCargo.Text = Yx("Cargo").ToString
        TextoAFJP.Text = Yx("AFJP").ToString
        TextoObra.Text = Yx("ObraSocial").ToString
        TextoSindicato.Text = Yx("Sindicato").ToString
        TextoOrden.Text = Yx("Orden").ToString
        TextoCentroCosto.Text = Yx("CentroCosto").ToString
        TextoSituacion.Text = Yx("SituacionSIJP").ToString
        TextoCondicion.Text = Yx("CondicionSIJP").ToString
        TextoActividad.Text = Yx("ActividadSIJP").ToString
        TextoZona.Text = Yx("ZonaSIJP").ToString
        TextoContratacionSIJP.Text = Yx("ContratacionSIJP").ToString
        TextoOSocial.Text = Yx("OSocialSIJP").ToString
        TextoObservacion.Text = Yx("Observacion").ToString
        ' Only the code "JOR" shows as Jornalizado. Every other value, including empty, shows as
        ' Mensualizado.
        If Yx("Jornal/Mensual").ToString = "JOR" Then
            TextoContratacion.Text = "Jornalizado"
        Else
            TextoContratacion.Text = "Mensualizado"
        End If
        TextoRemuneracionAsignada.Text = Yx("RemuneracionAsignada").ToString
        ' Only "EST" shows as Estatal. Any other stored value is shown as Privada.
        If Yx("OpcionJubilacion").ToString = "EST" Then
            TextoJubilacion.Text = "Estatal"
        Else
            TextoJubilacion.Text = "Privada"
        End If
        ' Error trapping ends here, so a failure while filling the two ListViews below raises
        ' normally.
        On Error GoTo 0

        'Se cargan los conceptos actuales
        TablaConceptoActual.Items.Clear()
        With TablaConceptoActual
            ' The sorter is detached while rows are added. With a sorter attached, each Add would
            ' insert in sorted position, and Items(Ix + 1) might not be the row just added. It is
            ' reattached after the loop.
            .ListViewItemSorter = Nothing
            Dim y As DataRow
            For Ciclo = 0 To TTabla2.Rows.Count - 1
                y = TTabla2.Rows(Ciclo)

                ' Ix is the last existing index, so the new item lands at Ix + 1. For an empty
                ' list, Ix = -1 and the first item is Items(0). Ix is also passed as the image
                ' index.
                Dim Ix As Integer = .Items.Count - 1

                .Items.Add(y("Orden").ToString, Ix)
                .Items(Ix + 1).SubItems.Add(y("Concepto").ToString)

                ' The two-letter codes are mapped to display names. A code outside these six adds
                ' no Tipo cell, so Multiplicador and the following values move one column to the
                ' left for that row.
                Select Case y("Tipo").ToString
                    Case "FH"
                        .Items(Ix + 1).SubItems.Add("FHorario")
                    Case "FF"
                        .Items(Ix + 1).SubItems.Add("FFijo")
                    Case "FM"
                        .Items(Ix + 1).SubItems.Add("FMHorario")
                    Case "FA"
                        .Items(Ix + 1).SubItems.Add("FAdicional")
                    Case "FI"
                        .Items(Ix + 1).SubItems.Add("FInvisible")
                    Case "FD"
                        .Items(Ix + 1).SubItems.Add("FDeductivo")
                End Select

                .Items(Ix + 1).SubItems.Add("" & y("Multiplicador").ToString)
                .Items(Ix + 1).SubItems.Add(y("Valor").ToString)
                ' With Option Strict Off, the column text such as "True" or "False" is converted
                ' to Boolean for the test. The flag is shown as Sí or No.
                If y("Alternativo").ToString Then
                    .Items(Ix + 1).SubItems.Add("Sí")
                Else
                    .Items(Ix + 1).SubItems.Add("No")
                End If
                If y("Desactivado").ToString Then
                    .Items(Ix + 1).SubItems.Add("Sí")
                Else
                    .Items(Ix + 1).SubItems.Add("No")
                End If
            Next Ciclo
            .ListViewItemSorter = lvwColumnSorter
            ' The multiplier editor for the current concept is disabled after each reload, because
            ' no concept is selected yet.
            TextoMultiActual.Enabled = False
            EtiquetaMultiActual.Enabled = False
        End With
        'Se cargan los hijos
        TablaHijos.Items.Clear()
        With TablaHijos
            TextoNombreHijo.Text = ""
            TextoNacimientoHijo.Text = ""
            TextoNumeroHijo.Text = ""
            TextoObservacionHijo.Text = ""
            For Ciclo = 0 To TTabla3.Rows.Count - 1
                Dim Z As DataRow = TTabla3.Rows(Ciclo)

                Dim Ix As Integer = .Items.Count - 1

                .Items.Add(Z("ApellidoNombreHijo").ToString, Ix)
                .Items(Ix + 1).SubItems.Add("" & Z("DocumentoHijo").ToString)
                .Items(Ix + 1).SubItems.Add("" & Z("NumeroHijo").ToString)
                ' A null birth date gives an empty cell instead of passing DBNull to
                ' FormatDateTime.
                .Items(Ix + 1).SubItems.Add("" & If(IsDBNull(Z("NacimientoHijo")), "", FormatDateTime(Z("NacimientoHijo").ToString, DateFormat.ShortDate)))
                .Items(Ix + 1).SubItems.Add("" & Z("ObservacionHijo").ToString)
            Next Ciclo
        End With
        On Error GoTo 0

        ' The main window's wait cursor is reset only when the handler reaches this line. The
        ' early exits above leave it as WaitCursor.
        LanbeRen.DefInstance.Cursor = Cursors.Default
    End Sub
	
	Private Sub EtiquetaEmailURL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EtiquetaEmailURL.Click
        On Error Resume Next
        ' The shell opens a mailto: link with the shown address. ShellExecute returns a value of
        ' 32 or less on failure, so that case and any trapped exception both produce the message.
        Dim Resultado As Integer = ShellExecute(Me.Handle.ToInt32, "open", "mailto:" & EtiquetaEmailURL.Text, "", "", SW_SHOW)
        If Err.Number <> 0 OrElse Resultado <= 32 Then
            MsgBox("No es posible realizar el enlace con el correo electrónico.   Error : " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End If
        On Error GoTo 0
	End Sub
	
	Private Sub CEmpleado_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Runs every time the form gains focus, so the combo list is rebuilt from SEmpleados after
        ' any change made elsewhere.
        On Error Resume Next
        'Se abre la tabla
        SubAbrirTablaBD("SELECT * FROM SEmpleados ORDER BY Legajo")
        ' The quote characters come from Chr(39), which wraps the literal in single quotes for
        ' SQL. The matching row supplies the caption for the CUIL label.
        SubAbrirTablaBD2("SELECT TipoDocumento, NombreDocumento FROM Documentacion WHERE TipoDocumento = " & Chr(39) & "DocEmpleadoA" & Chr(39))
        If Comentario.FunErrorADONET() Then Exit Sub
        On Error GoTo 0
        ' Error trapping is off here, so if Documentacion has no matching row, Rows(0) raises an
        ' exception.
        Dim x As DataRow = TTabla2.Rows(0)
        EtiquetaCUIL.Text = x("NombreDocumento").ToString

        'Se guarda el indice seleccioNado
        Dim Seleccion As String = CombinadaEmpleado.Text
        'Se limpia la combinada
        CombinadaEmpleado.Items.Clear()
        'Se recorre todos los registros de la tabla Auxiliar
        Dim y As DataRow
        For Ciclo = 0 To TTabla.Rows.Count - 1
            y = TTabla.Rows(Ciclo)
            'Se carga la matriz a la combinada
            CombinadaEmpleado.Items.Add(System.String.Concat(y("Legajo").ToString, "     ", y("Apellido").ToString, " ", y("Nombre").ToString))
        Next Ciclo
        'Se muestra la última activa
        If Seleccion <> "" Then
            On Error Resume Next
            ' Restoring the previous text reselects the same employee when it is still in the
            ' list, which fires SelectedIndexChanged and reloads its details. If setting it raises
            ' an error, the detail boxes and both lists are cleared instead.
            CombinadaEmpleado.Text = Seleccion
            If Err.Number Then
                SubLimpiarTexto()
                TablaHijos.Items.Clear()
                TablaConceptoActual.Items.Clear()
            End If
            On Error GoTo 0
        End If
	End Sub
	
	Private Sub CEmpleado_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
        Icono.SubIconSalir(Image2)
		Icono.SubIconListado(Image1)
        Icono.SubIconListado(Image3)
        Icono.SubIconListado(Image4)
		
		' ResolucionMinima decides between maximizing and a fixed size. Twips are converted at the
		' screen DPI; at 96 DPI, 8190 twips is 546 pixels high and 11610 twips is 774 pixels wide.
		If ResolucionMinima Then
            Me.WindowState = FormWindowState.Maximized
		Else
            Me.Height = VB6.TwipsToPixelsY(8190)
            Me.Width = VB6.TwipsToPixelsX(11610)
            Me.Top = VB6.TwipsToPixelsY(10)
		End If
		
		'Se configura la listview
		With TablaHijos
			.FullRowSelect = True
            With .Columns
                .Add("Nombre", 200, HorizontalAlignment.Left)
                .Add("Tipo", 50, HorizontalAlignment.Left)
                .Add("Documento", 85, HorizontalAlignment.Right)
                .Add("Nacimiento", 85, HorizontalAlignment.Right)
                .Add("Observaciones", 200, HorizontalAlignment.Left)
            End With
		End With
		With TablaConceptoActual
			.FullRowSelect = True
            With .Columns
                .Add("Orden", 50, HorizontalAlignment.Right)
                .Add("Concepto", 200, HorizontalAlignment.Left)
                .Add("Tipo", 85, HorizontalAlignment.Left)
                .Add("Multiplicador", 150, HorizontalAlignment.Left)
                .Add("Valor", 150, HorizontalAlignment.Right)
                .Add("Alter.", 50, HorizontalAlignment.Right)
                .Add("Desac.", 50, HorizontalAlignment.Right)
            End With
		End With
	End Sub
	
	Private Sub CEmpleado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' The integer division turns the MouseButtons flag into the old button number: Left
        ' (&H100000) gives 1 and Right (&H200000) gives 2. Likewise, Shift, Control and Alt key
        ' flags give 1, 2 and 4.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
		'Se limpia la barra de Estado
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	Private Sub CEmpleado_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		' Re-enables the main window's menu entry at position 2, 0, 0 when this form closes, so
		' the entry can be chosen again.
		LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(0).MenuItems(0).Enabled = True
	End Sub
	
	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
		Me.Close()
	End Sub
	
	Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        ' The same button and shift conversion as the form's MouseMove, but the coordinates are
        ' turned into twips.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		'Se selecciONa y se muestra un mensaje en la barra de estado
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
	End Sub
	
	Private Sub OrejaEmpleado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles OrejaEmpleado.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		'Se limpia la barra de Estado
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
    Private Sub BotonListadoP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonListadoP.Click
        Dim Resultado As Boolean = True
        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        On Error Resume Next
        ' No ORDER BY clause is used, so the listing follows whatever row order the query returns.
        ' Every employee is included.
        SubAbrirTablaBD("SELECT * FROM SEmpleados")
        'En este bloque se determina si ocurrió algún error
        If Comentario.FunErrorADONET() Then
            Resultado = False
        Else
            ' The text is rebuilt from empty on each click. Every employee adds a separator line
            ' and five data lines, each ending in CR LF and a tab.
            InformacionImpresion = ""
            'Se recorre todos los registros de la tabla Auxiliar
            Dim Yy As DataRow
            For Ciclo = 0 To TTabla.Rows.Count - 1
                Yy = TTabla.Rows(Ciclo)
                InformacionImpresion = InformacionImpresion & System.String.Concat("_______________________________________________________________________________________________________________", Chr(13) & Chr(10), Chr(9))
                InformacionImpresion = InformacionImpresion & System.String.Concat("Legajo : ", Yy("Legajo").ToString, "  Apellido : ", Yy("Apellido").ToString, "  Nombre : ", Yy("Nombre").ToString, Chr(13) & Chr(10), Chr(9))
                InformacionImpresion = InformacionImpresion & System.String.Concat("Domicilio : ", Yy("Domicilio").ToString, "  Localidad : ", Yy("Localidad").ToString, "  CP : ", Yy("CP").ToString, "  Provincia : ", Yy("Provincia").ToString, Chr(13) & Chr(10), Chr(9))
                InformacionImpresion = InformacionImpresion & System.String.Concat("Nacionalidad : ", Yy("Nacionalidad").ToString, "  Teléfono : ", Yy("Telefono").ToString, "  E. Civil : ", Yy("EestadoCivil").ToString, "  E-mail : ", Yy("Email").ToString, Chr(13) & Chr(10), Chr(9))
                InformacionImpresion = InformacionImpresion & System.String.Concat("Nombre Conyuge : ", Yy("NombreConyuge").ToString, "  Nacimiento Con. : ", Yy("NacimientoConyuge").ToString, Chr(13) & Chr(10), Chr(9))
                InformacionImpresion = InformacionImpresion & System.String.Concat("Observación : ", Yy("Observacion").ToString, Chr(13) & Chr(10), Chr(9))
            Next Ciclo
        End If

        If Resultado Then
            ' When the preview box is checked, the preview dialog triggers PrintPage itself.
            ' Otherwise the print dialog lets the user pick a page range, which PrintPage honours
            ' through FromPage and ToPage.
            If CheckPrevisualizarP.Checked Then 'Se selecciONa previsualizar la impresión
                Dim FormPrevisual As PrintPreviewDialog = New PrintPreviewDialog
                ' The icon is loaded from a file in the startup folder. If the file is missing,
                ' the error is skipped and the preview opens without it, and the message below
                ' reports the error.
                Dim IconoPrevisual As System.Drawing.Icon = New System.Drawing.Icon(System.Windows.Forms.Application.StartupPath & "\TelteRix.ico")
                With FormPrevisual
                    .Document = PrintDocumento
                    .Text = "TelteRix LanbeRen 2010"
                    .Icon = IconoPrevisual
                    .ShowDialog()
                    ' The controller is set after the preview closes, so it only affects later
                    ' printing of this same PrintDocumento.
                    .Document.PrintController = New System.Drawing.Printing.StandardPrintController
                End With
                ' Errors from the preview block are checked only here, because On Error Resume
                ' Next let execution reach this point.
                If Err.Number Then MessageBox.Show(System.String.Concat("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & Chr(13) & Chr(10), "Error : " & Err.Description), "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                FormPrevisual.Dispose()
                If IconoPrevisual IsNot Nothing Then IconoPrevisual.Dispose()
            Else 'SelecciONa mostrar la ventana de configuración de impresión
                Dim VentanaImpresion As PrintDialog = New PrintDialog
                With VentanaImpresion
                    .Document = PrintDocumento
                    .AllowSomePages = True
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        PrintDocumento.Print()
                    End If
                    If Err.Number Then MessageBox.Show(System.String.Concat("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", Err.Description), "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End With
                VentanaImpresion.Dispose()
            End If
        End If
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The same status bar hint is shown for all three listing buttons.
    ''' </summary>
    Private Sub BotonListadoP_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonListadoP.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para previsualizar el listado de empleados"
    End Sub

    Private Sub BotonListadoF_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonListadoF.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para previsualizar el listado de empleados"
    End Sub

    Private Sub BotonListadoE_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonListadoE.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para previsualizar el listado de empleados"
    End Sub

    Private Sub PrintDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage
        Dim FuenteTexto As System.Drawing.Font = New System.Drawing.Font("Courier New", 8)
        Dim FuenteTitulo As System.Drawing.Font = New System.Drawing.Font("Times New Roman", 25, FontStyle.Bold)
        Dim CaracEnPag As Integer, LineasPorPag As Integer, LineasLlenas As Integer
        Dim MargenY As Integer, MargenX As Integer
        Dim C As Integer, F As Integer
        Dim AreaTexto As System.Drawing.RectangleF
        Dim TemporalPag As Integer
        Dim SizfF As System.Drawing.SizeF
        ' Margins are in hundredths of an inch. The printable height and width are what remains of
        ' the paper after the margins; the top margin of 170 leaves room for the header drawn
        ' below.
        With PrintDocumento.DefaultPageSettings
            'Establece los margenes de impresión
            .Margins.Left = 35
            .Margins.Right = 5
            .Margins.Top = 170
            'Calcula el área de impresión de una página.
            MargenY = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            MargenX = .PaperSize.Width - .Margins.Left - .Margins.Right
            C = .Margins.Left
            F = .Margins.Top
        End With
        ' PaperSize keeps portrait dimensions, so in landscape the usable height and width are
        ' swapped.
        If PrintDocumento.DefaultPageSettings.Landscape Then
            TemporalPag = MargenY
            MargenY = MargenX
            MargenX = TemporalPag
        End If
        LineasPorPag = MargenY / Me.Font.Height
        AreaTexto = New System.Drawing.RectangleF(C, F, MargenX, MargenY)
        Dim FormatoTexto As System.Drawing.StringFormat = New System.Drawing.StringFormat(StringFormatFlags.LineLimit)

        'llena cada página con texto
        Do While w < InformacionImpresion.Length
            t = t + 1
            'CALCULA CUANTOS CARACTERES HAY EN CADA PAGINA
            SizfF = New System.Drawing.SizeF(MargenX, MargenY)
            ' MeasureString reports in CaracEnPag how many characters from offset w fit in the
            ' page area. That count is used to advance w, whether the page is drawn or skipped.
            e.Graphics.MeasureString(Mid(InformacionImpresion, w + 1), FuenteTexto, SizfF, FormatoTexto, CaracEnPag, LineasLlenas)
            ' And binds tighter than Or, so a page is drawn when t is inside FromPage through
            ' ToPage, or when all pages were requested.
            If t >= PrintDocumento.PrinterSettings.FromPage And t <= (PrintDocumento.PrinterSettings.ToPage) Or PrintDocumento.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
                On Error Resume Next 'Esto se usa para que cuando no se puede conectar correctamente con la base de datos no falle por el error de ADO.NET
                ' SCategoria is queried again for every printed page to get the Empleador name for
                ' the header. On a database error the header is left out, but the page text is
                ' still drawn.
                SubAbrirTablaBD3("SELECT * FROM SCategoria")
                Dim yy As DataRow = TTabla3.Rows(0)
                If Not Comentario.FunErrorADONET() Then
                    e.Graphics.DrawString("Listado de datos personales de empleados", FuenteTitulo, Brushes.Blue, 100, 60)
                    e.Graphics.DrawLine(Pens.Red, 35, 104, 800, 104)
                    e.Graphics.DrawString(DateString & "  Empleador : " & yy("Empleador").ToString, FuenteTexto, Brushes.Black, 35, 112)
                    e.Graphics.DrawLine(Pens.Red, 35, 130, 800, 130)
                End If
                On Error GoTo 0
                'imprime la página
                e.Graphics.DrawString(Mid(InformacionImpresion, w + 1), FuenteTexto, Brushes.Black, AreaTexto, FormatoTexto)
                w = w + CaracEnPag
                ' Only one page is drawn per call. Leaving the loop here lets the HasMorePages
                ' logic below decide whether PrintPage runs again.
                Exit Do 'Sale porque ya encontró Toda la información a Imprimir.
            End If
            w = w + CaracEnPag
        Loop
        ' When all pages are requested, printing continues while text remains. For a range, it
        ' also stops once t reaches ToPage. On the last page, w and t return to 0 so the next
        ' print or preview starts from the first character.
        If PrintDocumento.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
            If w < InformacionImpresion.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                w = 0
                t = 0
                Cursor = Cursors.Default
            End If
        Else
            If w < InformacionImpresion.Length And t < PrintDocumento.PrinterSettings.ToPage Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                w = 0
                t = 0
                Cursor = Cursors.Default
            End If
        End If
        ' The fonts are created on each call and released here.
        FuenteTexto.Dispose()
        FuenteTitulo.Dispose()
    End Sub

End Class
