' Windows form for creating, editing, recording deposit data for and deleting employer companies.
' Each company has a row in the shared Empresas table and its own copies of director.mdb and
' sueldos.mdb in a numbered folder under Ruta; Directorio "0" marks the root company. Choosing a
' name in the combo loads that row into the fields, sets Directorio and refreshes the labels and
' title bar. The buttons then write the fields back to the Empresas row and to the company's own
' tables. TextChanged handlers raise two pending-change flags; the selection and closing handlers
' warn on them, and a load or a successful save clears them. Most handlers run under On Error
' Resume Next and check Err at fixed points, so a failure shows a message and stops before the
' next write.
Option Strict Off
Option Explicit On 

Imports System.Data
Imports System.Environment
Imports VB = Microsoft.VisualBasic
Imports OleDb
Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Form kept as one default instance in m_vb6FormDefInstance and reached through DefInstance; the
''' constructor always makes it an MDI child of the main form.
''' </summary>
Friend Class Empresa
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the instance DefInstance returns; it is replaced when found Nothing or disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Empresa
    ''' <summary>
    ''' True only while the DefInstance getter runs New, which tells the constructor to store itself
    ''' as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    'SUB CARGA ELEMENTOS
    Public TTablaLocal As DataTable
    ''' <summary>
    ''' BotonCrear_Click fills and saves this pair through SubAbrirTablaBDLocal for the new
    ''' company's director.mdb; each call replaces both.
    ''' </summary>
    Public BDTablaLocal As OleDbDataAdapter
    ''' <summary>
    ''' Same pairing for the Descripcion table of sueldos.mdb, filled by SubAbrirSueldoBDLocal.
    ''' </summary>
    Public TTablaSueldos As DataTable
    Public BDTablaSueldos As OleDbDataAdapter
    'DECLARACIONES OTROS
    Dim CambioCUIT As Boolean
    ''' <summary>
    ''' Set by the TextChanged handlers of the general fields and cleared after a load or a
    ''' successful save. CambioCUIT is set together with it only by the CUIT handler; it makes
    ''' Eliminar refuse and Registrar ask for confirmation.
    ''' </summary>
    Dim DatosNoGuardados As Boolean
    Dim DatosNoGuardadosDeposito As Boolean
    ''' <summary>
    ''' Name of the last company loaded without error; the selection handler writes it back into the
    ''' combo when the user keeps unsaved edits.
    ''' </summary>
    Dim SeleccionEmpleador As String
    ''' <summary>
    ''' Raised just before the combo text is restored in code, so that a SelectedIndexChanged caused
    ''' by the restore returns at once without loading.
    ''' </summary>
    Dim CancelarCombinada As Boolean

    ''' <summary>
    ''' Registers the form as the default instance when DefInstance is creating it, or when this
    ''' form type hosts the entry point; the Try ignores failures in reading the entry point. It
    ''' then sets the MDI parent and shows both the parent and this form, so just reading
    ''' DefInstance displays the form.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
        ' This handler has no Handles clause, so the KeyUp subscription is made here, once per
        ' instance.
        AddHandler TextoFechaDeposito.KeyUp, AddressOf TextoFechaDeposito_KeyUp
    End Sub

    ''' <summary>
    ''' Returns the single instance and creates a new one when none exists or the previous one was
    ''' closed and disposed. The flag around New makes the constructor store itself, and the final
    ''' assignment returns the stored instance.
    ''' </summary>
    Public Shared Property DefInstance() As Empresa
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Empresa()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Empresa)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Creates a company in this order: register it in Empresas with the next folder number from
    ''' Configuracion, make the folder, copy the two template databases into it, then write the form
    ''' fields into each copy. Each Err check stops the chain, so a failure leaves the earlier steps
    ''' in place.
    ''' </summary>
    Private Sub BotonCrear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCrear.Click
        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        On Error Resume Next
        Call Operacion.SubAbrirEmpresasGral("SELECT * FROM Empresas")
        Call Operacion.SubAbrirConfiguracionGral("SELECT * FROM Configuracion")
        If Comentario.FunErrorADONET = True Then Exit Sub
        Dim ConfiguracionFila As DataRow
        ConfiguracionFila = TConfiguracion.Rows(0)
        ' With DirectorioContador at 7 the row now holds 8. That number becomes the folder name
        ' and the Directorio value of the new Empresas row. It reaches the database only at the
        ' Update below.
        ConfiguracionFila("DirectorioContador") = CDbl(ConfiguracionFila("DirectorioContador").ToString) + 1
        Dim EmpresasFilaNueva As DataRow
        EmpresasFilaNueva = TEmpresas.NewRow
        Dim EmpresasFila As DataRow
        EmpresasFila = TEmpresas.Rows(0)
        EmpresasFilaNueva("Empleador") = TextoEmpleador.Text
        EmpresasFilaNueva("Domicilio") = TextoDireccion.Text
        EmpresasFilaNueva("Actividad") = TextoActividad.Text
        EmpresasFilaNueva("LugarPago") = TextoPago.Text
        EmpresasFilaNueva("CUIT") = TextoCUIT.Text
        EmpresasFilaNueva("Inscripcion") = TextoInscripcion.Text
        EmpresasFilaNueva("Caja") = TextoCaja.Text
        EmpresasFilaNueva("PeriodoDeposito") = TextoPeriodoDeposito.Text
        EmpresasFilaNueva("DocEmpleador") = 0
        If TextoFechaDeposito.Text = "" Then
            EmpresasFilaNueva("FechaDeposito") = DBNull.Value
        Else
            EmpresasFilaNueva("FechaDeposito") = CDate(TextoFechaDeposito.Text)
        End If
        EmpresasFilaNueva("BancoDeposito") = TextoBancoDeposito.Text
        ' The folder number is stored as text, e.g. "8"; the selection handler turns it into
        ' Directorio "\8\".
        EmpresasFilaNueva("Directorio") = ConfiguracionFila("DirectorioContador").ToString
        ' Under On Error Resume Next, Err is not reset by later successful statements. This check
        ' therefore catches a failure in any assignment above, such as CDate on an unreadable
        ' date, before anything is written.
        If Err.Number <> 0 Then
            MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Empresas is saved before Configuracion, so the new row and the raised counter are both
        ' stored before the folder exists; the next company then gets the following number.
        TEmpresas.Rows.Add(EmpresasFilaNueva)
        BDEmpresas.Update(TEmpresas)
        TEmpresas.AcceptChanges()
        BDConfiguracion.Update(TConfiguracion)
        TConfiguracion.AcceptChanges()
        If Err.Number <> 0 Then
            MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        ' With counter 8 the folder is Ruta & "\8" and Rutatotal is Ruta & "\8\".
        MkDir(Ruta & "\" & ConfiguracionFila("DirectorioContador").ToString)
        Dim Rutatotal As String
        Rutatotal = Ruta & "\" & ConfiguracionFila("DirectorioContador").ToString & "\"
        ' The copies are named director.mdb and sueldos.mdb because SubAbrirTablaBDLocal,
        ' SubAbrirSueldoBDLocal and the delete code open and remove files by those names.
        FileCopy(Ruta & "\Direct.mdb", Rutatotal & "director.mdb")
        FileCopy(Ruta & "\Sueld.mdb", Rutatotal & "sueldos.mdb")
        If Err.Number <> 0 Then
            MsgBox("La creación de directorios y archivos no es posible.   Error : " & Err.Description, MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Opens the Empresa table of the fresh director.mdb copy, located by the folder number.
        Call SubAbrirTablaBDLocal("SELECT * FROM Empresa", ConfiguracionFila("DirectorioContador").ToString)
        If FunErrorADONET() = True Then Exit Sub
        Dim FilaBD As DataRow
        ' The copied database is expected to bring an Empresa row with it; the code overwrites its
        ' first row instead of adding one.
        FilaBD = TTablaLocal.Rows(0)
        FilaBD("Empleador") = TextoEmpleador.Text
        FilaBD("Domicilio") = TextoDireccion.Text
        FilaBD("Actividad") = TextoActividad.Text
        FilaBD("LugarPago") = TextoPago.Text
        FilaBD("CUIT") = TextoCUIT.Text
        FilaBD("Inscripcion") = TextoInscripcion.Text
        FilaBD("Caja") = TextoCaja.Text
        FilaBD("PeriodoDeposito") = TextoPeriodoDeposito.Text
        If TextoFechaDeposito.Text = "" Then
            FilaBD("FechaDeposito") = DBNull.Value
        Else
            FilaBD("FechaDeposito") = CDate(TextoFechaDeposito.Text)
        End If
        FilaBD("BancoDeposito") = TextoBancoDeposito.Text
        If Err.Number <> 0 Then
            MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        BDTablaLocal.Update(TTablaLocal)
        TTablaLocal.AcceptChanges()
        If Err.Number <> 0 Then
            MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Same pattern for the Descripcion table of sueldos.mdb. Its first row gets the form
        ' fields; Directorio and DocEmpleador are written only to Empresas.
        Call SubAbrirSueldoBDLocal("SELECT * FROM Descripcion", ConfiguracionFila("DirectorioContador").ToString)
        If FunErrorADONET() = True Then Exit Sub
        Dim FilaBDSueldos As DataRow
        FilaBDSueldos = TTablaSueldos.Rows(0)
        FilaBDSueldos("Empleador") = TextoEmpleador.Text
        FilaBDSueldos("Domicilio") = TextoDireccion.Text
        FilaBDSueldos("Actividad") = TextoActividad.Text
        FilaBDSueldos("LugarPago") = TextoPago.Text
        FilaBDSueldos("CUIT") = TextoCUIT.Text
        FilaBDSueldos("Inscripcion") = TextoInscripcion.Text
        FilaBDSueldos("Caja") = TextoCaja.Text
        FilaBDSueldos("PeriodoDeposito") = TextoPeriodoDeposito.Text
        If TextoFechaDeposito.Text = "" Then
            FilaBDSueldos("FechaDeposito") = DBNull.Value
        Else
            FilaBDSueldos("FechaDeposito") = CDate(TextoFechaDeposito.Text)
        End If
        FilaBDSueldos("BancoDeposito") = TextoBancoDeposito.Text
        If Err.Number <> 0 Then
            MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        BDTablaSueldos.Update(TTablaSueldos)
        TTablaSueldos.AcceptChanges()
        If Err.Number <> 0 Then
            MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        MsgBox("La Empresa " & UCase(TextoEmpleador.Text) & " fue creada con éxito.", MsgBoxStyle.Information)
        ' Adds the new name to the combo and shows it. Both flags are cleared because the fields
        ' now match what was stored.
        CombinadaEmpleador.Items.Add((TextoEmpleador.Text))
        DatosNoGuardados = False
        DatosNoGuardadosDeposito = False
        CombinadaEmpleador.Text = TextoEmpleador.Text
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds an adapter for the given SELECT on Ruta\&lt;folder&gt;\director.mdb and fills a new
    ''' TTablaLocal. The command builder derives insert, update and delete commands from the SELECT
    ''' and brackets the names so reserved words work as columns. Update and delete need the SELECT
    ''' to return the table's key column.
    ''' </summary>
    Private Sub SubAbrirTablaBDLocal(ByVal SeleccionSQL As String, ByVal Empresa As String)
        BDTablaLocal = New OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\" & Empresa & "\director.mdb;Jet OLEDB:Database Password=<password>")
        Dim CmdB As New OleDbCommandBuilder(BDTablaLocal)
        CmdB.QuotePrefix = "["
        CmdB.QuoteSuffix = "]"
        BDTablaLocal.UpdateCommand = CmdB.GetUpdateCommand
        BDTablaLocal.InsertCommand = CmdB.GetInsertCommand
        BDTablaLocal.DeleteCommand = CmdB.GetDeleteCommand
        TTablaLocal = New DataTable
        BDTablaLocal.Fill(TTablaLocal)
    End Sub
    ''' <summary>
    ''' Twin of SubAbrirTablaBDLocal for sueldos.mdb; it fills a new TTablaSueldos.
    ''' </summary>
    Private Sub SubAbrirSueldoBDLocal(ByVal SeleccionSQL As String, ByVal Empresa As String)
        BDTablaSueldos = New OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\" & Empresa & "\sueldos.mdb;Jet OLEDB:Database Password=<password>")
        Dim CmdB As New OleDbCommandBuilder(BDTablaSueldos)
        CmdB.QuotePrefix = "["
        CmdB.QuoteSuffix = "]"
        BDTablaSueldos.UpdateCommand = CmdB.GetUpdateCommand
        BDTablaSueldos.InsertCommand = CmdB.GetInsertCommand
        BDTablaSueldos.DeleteCommand = CmdB.GetDeleteCommand
        TTablaSueldos = New DataTable
        BDTablaSueldos.Fill(TTablaSueldos)
    End Sub

	''' <summary>
	''' Shows this button's hint in the first status bar panel of the main form; Empresa_MouseMove
	''' and DiseñoEmpresa_MouseMove clear it when the pointer leaves for the form.
	''' </summary>
	Private Sub BotonCrear_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonCrear.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para crear una nueva empresa"	
	End Sub
	
	''' <summary>
	''' Saves only the deposit period, date and bank: first in the company's Empresas row, then in
	''' TTabla, opened by SubAbrirTablaBD. A failure on the first write leaves the second untouched.
	''' </summary>
	Private Sub BotonDeposito_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonDeposito.Click
		LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        On Error Resume Next
        ' The row is found by the combo text, not TextoEmpleador, so an edited name field does not
        ' change which company is updated. Doubling quotes keeps an apostrophe inside the literal:
        ' A'B becomes 'A''B'.
        Call Operacion.SubAbrirEmpresasGral("SELECT * FROM " & "Empresas" & " WHERE Empleador = '" & Replace(CombinadaEmpleador.Text, "'", "''") & "'")
        Call Operacion.SubAbrirTablaBD("SELECT * FROM Empresa")
        If Comentario.FunErrorADONET = True Then Exit Sub
        Dim EmpresasFila As DataRow
        EmpresasFila = TEmpresas.Rows(0)
        ' Rows(0) raises an error when no Empresas row has that name; this check reports it as a
        ' missing record.
        If Err.Number <> 0 Then
            MsgBox("El registro no puede ser modificado ya que no existe.", MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        EmpresasFila("PeriodoDeposito") = TextoPeriodoDeposito.Text
        If TextoFechaDeposito.Text = "" Then
            EmpresasFila("FechaDeposito") = DBNull.Value
        Else
            EmpresasFila("FechaDeposito") = CDate(TextoFechaDeposito.Text)
        End If
        EmpresasFila("BancoDeposito") = TextoBancoDeposito.Text
        BDEmpresas.Update(TEmpresas)
        TEmpresas.AcceptChanges()
        If Err.Number <> 0 Then
            MsgBox("Los datos no fueron registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim TablaFilaBD As DataRow
        ' The company's own Empresa table is updated in its first row, the one BotonCrear_Click
        ' filled.
        TablaFilaBD = TTabla.Rows(0)
        TablaFilaBD("PeriodoDeposito") = TextoPeriodoDeposito.Text
        If TextoFechaDeposito.Text = "" Then
            TablaFilaBD("FechaDeposito") = DBNull.Value
        Else
            TablaFilaBD("FechaDeposito") = CDate(TextoFechaDeposito.Text)
        End If
        TablaFilaBD("BancoDeposito") = TextoBancoDeposito.Text
        BDTabla.Update(TTabla)
        TTabla.AcceptChanges()
        If Err.Number <> 0 Then
            MsgBox("Los datos no fueron registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        MsgBox("Los datos de depósito fueron registrados con éxito.", MsgBoxStyle.Information)
        DatosNoGuardadosDeposito = False
        On Error GoTo 0
		LanbeRen.DefInstance.Cursor = Cursors.Default
    End Sub
	
	''' <summary>
	''' Deletes the selected company's files, folder and Empresas row. Some partial failures still
	''' unregister the company and leave the folder to be removed by hand, as the messages say.
	''' </summary>
	Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click
        ' The name box must equal the combo, and the CUIT must be unchanged since loading. This
        ' ensures the folder in Directorio belongs to the company about to be deleted.
        If TextoEmpleador.Text <> CombinadaEmpleador.Text Or CambioCUIT = True Then
            MsgBox("Los datos del Empleador y/o CUIT no coinciden con una empresa registrada. La operación no es posible realizar.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' DefaultButton2 makes No the default, so pressing Enter cancels.
        If MsgBox("ATENCION: ¿Desea eliminar en forma permanente la Empresa " & UCase(CombinadaEmpleador.Text) & " y todos sus datos.", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        On Error Resume Next
        Dim EliminacionEmpresa As String
        Call Operacion.SubAbrirEmpresasGral("SELECT Empleador, Domicilio, Actividad, LugarPago, CUIT, Inscripcion, Inscripcion, Caja, PeriodoDeposito, FechaDeposito, BancoDeposito, DocEmpleador, Directorio FROM " & "Empresas" & " WHERE Empleador = '" & Replace(CombinadaEmpleador.Text, "'", "''") & "'")
        Dim EmpresaFila As DataRow
        EmpresaFila = TEmpresas.Rows(0) 'Esta fila se elimina en la SubroutineSubDesregistracion()
        If FunErrorADONET() = True Then Exit Sub
        ' Directorio "0" marks the root company, for which the selection handler sets Directorio
        ' to "\", the application folder itself, so deletion is refused.
        If EmpresaFila("Directorio").ToString = "0" Then
            MsgBox("La Empresa seleccionada es Raiz, por lo tanto no puede ser eliminada. Solo puede ser modificada.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Directorio was set on selection as "\n\", so with folder 8 the file is Ruta &
        ' "\8\director.mdb".
        EliminacionEmpresa = Ruta & Directorio
        ' director.mdb is removed first; if that fails nothing has changed yet, so the operation
        ' stops with the company still registered.
        Kill(EliminacionEmpresa & "director.mdb")
        ' Kill raises an error when the file is open or missing; either way the company stays
        ' registered and nothing has changed.
        If Err.Number <> 0 Then
            MsgBox("No es posible eliminar la base de datos, ya que posiblemente este en uso." & vbCrLf & "Para poder realizar esta operación, cierre LanbeRen 2010, vuelva a ingresar al programa, y en primer lugar ejecute esta operación.", MsgBoxStyle.Critical)
            On Error GoTo 0
            Exit Sub
        End If
        Kill(EliminacionEmpresa & "sueldos.mdb")
        ' Only error 70, permission denied, on sueldos.mdb leads to unregistering here; other
        ' error numbers carry on to the next deletions.
        If Err.Number = 70 Then
            MsgBox("No es posible eliminar la base de datos, ya que posiblemente este en uso." & vbCrLf & "De todas maneras, la empresa será desregistrada, pero debe ser eliminada del disco duro manualmente por el usuario.", MsgBoxStyle.Critical)
            Call SubDesregistracion()
            On Error GoTo 0
            Exit Sub
        End If
        ' director2.mdb and sueldos2.mdb are removed when present; errors from these two calls are
        ' discarded by Err.Clear below.
        Kill(EliminacionEmpresa & "director2.mdb")
        Kill(EliminacionEmpresa & "sueldos2.mdb")
        ' Clears any leftover error, including non-70 errors from sueldos.mdb, so the next check
        ' reflects RmDir alone. RmDir fails on a folder that still holds files.
        Err.Clear()
        RmDir(Ruta & Directorio)
        If Err.Number <> 0 Then
            MsgBox("No es posible eliminar el directorio y/o archivos de la Empresa. De todas maneras, la empresa será desregistrada, pero debe ser eliminada del disco duro manualmente por el usuario.", MsgBoxStyle.Critical)
            Call SubDesregistracion()
            On Error GoTo 0
            Exit Sub
        End If
        ' Reached only when the folder was removed. The row from the lookup above is deleted and
        ' saved; then the combo drops the entry and shows its first item.
        EmpresaFila.Delete()
        BDEmpresas.Update(TEmpresas)
        TEmpresas.AcceptChanges()
        If Err.Number <> 0 Then
            MsgBox("No es posible eliminar el registro de la Empresa.    Error : " & Err.Description, MsgBoxStyle.Critical)
        Else
            MsgBox("La Empresa ha sido eliminada con éxito.", MsgBoxStyle.Information)
            CombinadaEmpleador.Items.RemoveAt(CombinadaEmpleador.SelectedIndex)
            DatosNoGuardados = False
            DatosNoGuardadosDeposito = False
            CombinadaEmpleador.Text = VB6.GetItemString(CombinadaEmpleador, 0)
        End If
        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' Removes only the Empresas registration of the company looked up in BotonEliminar_Click,
    ''' using the row still held in TEmpresas; its files stay on disk.
    ''' </summary>
    Private Sub SubDesregistracion()
        Dim EmpresasFila As DataRow
        EmpresasFila = TEmpresas.Rows(0)
        EmpresasFila.Delete()
        BDEmpresas.Update(TEmpresas)
        TEmpresas.AcceptChanges()
        DatosNoGuardados = False
        DatosNoGuardadosDeposito = False
        CombinadaEmpleador.Items.RemoveAt(CombinadaEmpleador.SelectedIndex)
        CombinadaEmpleador.Text = VB6.GetItemString(CombinadaEmpleador, 0)
    End Sub
	
	Private Sub BotonEliminar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEliminar.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para eliminar la empresa activa en forma permanente"
	End Sub

    ''' <summary>
    ''' Saves all fields to the company's Empresas row and to its own Empresa table. Renaming or
    ''' changing the CUIT is allowed after confirmation, because the lookup uses the old name still
    ''' shown in the combo.
    ''' </summary>
    Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
        If TextoEmpleador.Text <> CombinadaEmpleador.Text Or CambioCUIT = True Then
            If MsgBox("ATENCION: Ha modificado el CUIT y/o el nombre del Empleador. Esto puede modificar el Estado del programa para la empresa. Si no es la Empresa Raiz, aseguresé que lo conveniente no es crear una nueva empresa." & vbCrLf & "¿Desea continuar de todas maneras?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        End If
        ' Informational only: the save continues and also writes the deposit fields.
        If DatosNoGuardadosDeposito = True Then MsgBox("Recuerde que los campos del último depósito deben ser modificados con el botón Registrar depósito.", MsgBoxStyle.Information)
		LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        On Error Resume Next
        ' Looks up by the combo text, the name the company is registered under, because
        ' TextoEmpleador may already hold the new name.
        Call Operacion.SubAbrirEmpresasGral("SELECT * FROM " & "Empresas" & " WHERE Empleador = '" & Replace(CombinadaEmpleador.Text, "'", "''") & "'")
        Call Operacion.SubAbrirTablaBD("SELECT * FROM Empresa")
        If Comentario.FunErrorADONET = True Then Exit Sub
        Dim EmpresasFila As DataRow
        EmpresasFila = TEmpresas.Rows(0)
        If Err.Number <> 0 Then
            MsgBox("El registro no puede ser modificado ya que no existe.", MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        EmpresasFila("Empleador") = TextoEmpleador.Text
        EmpresasFila("Domicilio") = TextoDireccion.Text
        EmpresasFila("Actividad") = TextoActividad.Text
        EmpresasFila("LugarPago") = TextoPago.Text
        EmpresasFila("CUIT") = TextoCUIT.Text
        EmpresasFila("Inscripcion") = TextoInscripcion.Text
        EmpresasFila("Caja") = TextoCaja.Text
        EmpresasFila("PeriodoDeposito") = TextoPeriodoDeposito.Text
        If TextoFechaDeposito.Text = "" Then
            EmpresasFila("FechaDeposito") = DBNull.Value
        Else
            EmpresasFila("FechaDeposito") = CDate(TextoFechaDeposito.Text)
        End If
        EmpresasFila("BancoDeposito") = TextoBancoDeposito.Text
        BDEmpresas.Update(TEmpresas)
        TEmpresas.AcceptChanges()
        If Err.Number <> 0 Then
            MsgBox("Los datos no fueron registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
            On Error GoTo 0
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim TablaFilaBD As DataRow
        TablaFilaBD = TTabla.Rows(0)
        TablaFilaBD("Empleador") = TextoEmpleador.Text
        TablaFilaBD("Domicilio") = TextoDireccion.Text
        TablaFilaBD("Actividad") = TextoActividad.Text
        TablaFilaBD("LugarPago") = TextoPago.Text
        TablaFilaBD("CUIT") = TextoCUIT.Text
        TablaFilaBD("Inscripcion") = TextoInscripcion.Text
        TablaFilaBD("Caja") = TextoCaja.Text
        TablaFilaBD("PeriodoDeposito") = TextoPeriodoDeposito.Text
        If TextoFechaDeposito.Text = "" Then
            TablaFilaBD("FechaDeposito") = DBNull.Value
        Else
            TablaFilaBD("FechaDeposito") = TextoFechaDeposito.Text
        End If
        TablaFilaBD("BancoDeposito") = TextoBancoDeposito.Text
        BDTabla.Update(TTabla)
        TTabla.AcceptChanges()
        If Err.Number <> 0 Then
            MsgBox("Los datos no fueron registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
        Else
            MsgBox("La empresa fue registrada con éxito.", MsgBoxStyle.Information)
            DatosNoGuardados = False
            DatosNoGuardadosDeposito = False
        End If
        On Error GoTo 0
        ' After a rename, the old entry is removed and the new name is appended at the end, then
        ' shown. Renaming the second of three entries, for example, moves it to third place.
        If TextoEmpleador.Text <> CombinadaEmpleador.Text Then
            CombinadaEmpleador.Items.RemoveAt(CombinadaEmpleador.SelectedIndex)
            CombinadaEmpleador.Items.Add((TextoEmpleador.Text))
            CombinadaEmpleador.Text = TextoEmpleador.Text
        End If
		LanbeRen.DefInstance.Cursor = Cursors.Default
	End Sub
	
	Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub
	
	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Call Me.Close()
	End Sub
	
	Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
	End Sub

    ''' <summary>
    ''' Loads the chosen company into the fields, sets Directorio for it and refreshes the document
    ''' labels, title bar and action buttons.
    ''' </summary>
    Private Sub CombinadaEmpleador_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaEmpleador.SelectedIndexChanged
        If CombinadaEmpleador.Text = "" Then Exit Sub
        ' Set by the restore below, this skips the reentrant call that changing the combo text can
        ' raise.
        If CancelarCombinada = True Then
            CancelarCombinada = False
            Exit Sub
        End If
        ' Yes means the user wants to save, so the switch is undone; No discards the edits and
        ' loads the new company.
        If DatosNoGuardados = True Or DatosNoGuardadosDeposito = True Then
            If MsgBox("Existen datos anteriores no guardados. ¿Desea guardarlos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                MsgBox("Se anuló la operación para que pueda presionar el botón correspondiente.", MsgBoxStyle.Information)
                CancelarCombinada = True
                ' Puts back the last loaded name while the guard is up.
                CombinadaEmpleador.Text = SeleccionEmpleador
                CancelarCombinada = False
                Exit Sub
            End If
        End If
        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        On Error Resume Next
        ' Empresas is queried by name and Configuracion is read whole; SubDeterminarEstado below
        ' takes both tables.
        Call Operacion.SubAbrirEmpresasGral("SELECT Empleador, Domicilio, Actividad, LugarPago, CUIT, Inscripcion, Inscripcion, Caja, PeriodoDeposito, FechaDeposito, BancoDeposito, DocEmpleador, Directorio FROM " & "Empresas" & " WHERE Empleador = '" & Replace(CombinadaEmpleador.Text, "'", "''") & "'")
        Call Operacion.SubAbrirConfiguracionGral("SELECT * FROM Configuracion")
        Dim EmpresaFila As DataRow
        EmpresaFila = TEmpresas.Rows(0)
        If FunErrorADONET() = True Then Exit Sub
        ' From here on, errors are no longer ignored, so a failed field conversion stops the
        ' handler with an exception.
        On Error GoTo 0
        TextoEmpleador.Text = EmpresaFila("Empleador").ToString
        TextoDireccion.Text = EmpresaFila("Domicilio").ToString
        TextoActividad.Text = EmpresaFila("Actividad").ToString
        TextoPago.Text = EmpresaFila("LugarPago").ToString
        TextoCUIT.Text = EmpresaFila("CUIT").ToString
        TextoInscripcion.Text = EmpresaFila("Inscripcion").ToString
        TextoCaja.Text = EmpresaFila("Caja").ToString
        TextoPeriodoDeposito.Text = EmpresaFila("PeriodoDeposito").ToString
        ' A null FechaDeposito gives "" through ToString, which leaves the box empty. Otherwise
        ' the date is shown in the current culture's short date format.
        If EmpresaFila("FechaDeposito").ToString <> "" Then
            TextoFechaDeposito.Text = FormatDateTime(CDate(EmpresaFila("FechaDeposito").ToString), DateFormat.ShortDate)
        Else  'Si no hay fecha se deja el campo vacío
            TextoFechaDeposito.Text = ""
        End If
        TextoBancoDeposito.Text = EmpresaFila("BancoDeposito").ToString
        ' Receives the two tables just opened. The title below then shows EstadoPrograma, with "
        ' modo prueba" appended when Variable.Evaluacion is True.
        Call Operacion.SubDeterminarEstado(TEmpresas, TConfiguracion)
        Dim NombreDocumentoFila As DataRow
        If Variable.Evaluacion = True Then
            LanbeRen.DefInstance.Text = "LanbeRen 2010 - Sueldos y jornales" & "   -   " & "Empresa : " & EmpresaFila("Empleador").ToString & "  -  " & "Estado del programa : " & EstadoPrograma & " modo prueba"
        Else
            LanbeRen.DefInstance.Text = "LanbeRen 2010 - Sueldos y jornales" & "   -   " & "Empresa : " & EmpresaFila("Empleador").ToString & "  -  " & "Estado del programa : " & EstadoPrograma
        End If
        ' Directorio becomes "\" for the root and "\n\" otherwise, e.g. "\8\" for folder 8. Ruta &
        ' Directorio therefore ends in a separator in both cases, as BotonEliminar_Click expects
        ' when it appends file names.
        If EmpresaFila("Directorio").ToString = "0" Then  'Esto es el directorio raiz
            Directorio = "\"
            TextoRaiz.Text = "Empresa raíz"
            TextoDirectorio.Text = "Aplicación"
        Else
            Directorio = "\" & EmpresaFila("Directorio").ToString & "\"
            TextoRaiz.Text = "Empresa no raíz"
            TextoDirectorio.Text = EmpresaFila("Directorio").ToString
        End If
        Dim TextoTemp As String
        TextoTemp = EmpresaFila("Empleador").ToString
        ' The assignments above fire the TextChanged handlers, which set these flags, so the flags
        ' are cleared only after every field is filled.
        CambioCUIT = False
        DatosNoGuardados = False
        DatosNoGuardadosDeposito = False
        SeleccionEmpleador = CombinadaEmpleador.Text
        On Error Resume Next
        ' Each lookup replaces TTabla; its first row supplies the label text for one of the three
        ' employer documents, keyed DocEmpleador1 to DocEmpleador3.
        Call Operacion.SubAbrirTablaBD("SELECT TipoDocumento, NombreDocumento FROM Documentacion WHERE TipoDocumento = 'DocEmpleador1'")  'Empleador
        NombreDocumentoFila = TTabla.Rows(0)
        EtiquetaCUIT.Text = NombreDocumentoFila("NombreDocumento").ToString
        Call Operacion.SubAbrirTablaBD("SELECT TipoDocumento, NombreDocumento FROM Documentacion WHERE TipoDocumento = 'DocEmpleador2'")  'Sindicato
        NombreDocumentoFila = TTabla.Rows(0)
        EtiquetaInscripcion.Text = NombreDocumentoFila("NombreDocumento").ToString
        Call Operacion.SubAbrirTablaBD("SELECT TipoDocumento, NombreDocumento FROM Documentacion WHERE TipoDocumento = 'DocEmpleador3'")  'Otra Oblig
        NombreDocumentoFila = TTabla.Rows(0)
        EtiquetaCaja.Text = NombreDocumentoFila("NombreDocumento").ToString
        ' A failure in any of the three lookups above, such as a missing row, is reported once
        ' here.
        If Err.Number <> 0 Then
            MsgBox("Existen errores para acceder a la información de la empresa seleccionada. Evite seleccionarla, y créala nuevamente para solucionar el inconveniente.", MsgBoxStyle.Critical)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            Exit Sub
        End If
        On Error GoTo 0
        ' The three action buttons become usable only after a company has loaded without error.
        BotonRegistrar.Enabled = True
        BotonEliminar.Enabled = True
        BotonDeposito.Enabled = True
        Me.Focus()
        LanbeRen.DefInstance.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sets icons and size, fills the combo with every registered Empleador and sets the three
    ''' document labels; the fields stay empty until a name is chosen.
    ''' </summary>
    Private Sub Empresa_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim EmpresaFila As DataRow
        Dim NombreDocumentoFila As DataRow
        Icono.SubIconSalir(Image2)
        Icono.SubIconRegistrar(Image1)
        Icono.SubIconRegistrar(Image5)
        Icono.SubIconEliminar(Image4)
        With Me
            ' At 96 dpi one pixel is 15 twips, so 7575 by 9930 twips is 505 by 662 pixels.
            .Height = VB6.TwipsToPixelsY(7575)
            .Width = VB6.TwipsToPixelsX(9930)
            .Top = VB6.TwipsToPixelsY(10)
        End With
        On Error Resume Next
        Call Operacion.SubAbrirEmpresasGral("SELECT * FROM " & "Empresas")
        If FunErrorADONET() = True Then Exit Sub
        ' Names are added in the order the Empresas query returns them, which sets the combo
        ' order.
        For Ciclo = 0 To TEmpresas.Rows.Count - 1
            EmpresaFila = TEmpresas.Rows(Ciclo)
            CombinadaEmpleador.Items.Add((EmpresaFila("Empleador").ToString))
        Next Ciclo
        Call Operacion.SubAbrirTablaBD("SELECT TipoDocumento, NombreDocumento FROM Documentacion WHERE TipoDocumento = 'DocEmpleador1'")  'Empleador
        NombreDocumentoFila = TTabla.Rows(0)
        If FunErrorADONET() = True Then Exit Sub
        EtiquetaCUIT.Text = NombreDocumentoFila("NombreDocumento").ToString
        Call Operacion.SubAbrirTablaBD("SELECT TipoDocumento, NombreDocumento FROM Documentacion WHERE TipoDocumento = 'DocEmpleador2'")  'Sindicato
        NombreDocumentoFila = TTabla.Rows(0)
        EtiquetaInscripcion.Text = NombreDocumentoFila("NombreDocumento").ToString
        Call Operacion.SubAbrirTablaBD("SELECT TipoDocumento, NombreDocumento FROM Documentacion WHERE TipoDocumento = 'DocEmpleador3'")  'Otra Oblig
        NombreDocumentoFila = TTabla.Rows(0)
        EtiquetaCaja.Text = NombreDocumentoFila("NombreDocumento").ToString
        On Error GoTo 0
        DatosNoGuardados = False
        DatosNoGuardadosDeposito = False
	End Sub
	
	Private Sub Empresa_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	''' <summary>
	''' Each general field sets DatosNoGuardados on any change, including changes made by code while
	''' a company loads.
	''' </summary>
	Private Sub TextoActividad_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoActividad.TextChanged
		DatosNoGuardados = True
	End Sub
	
	''' <summary>
	''' Deposit fields set only DatosNoGuardadosDeposito, which makes Registrar show its reminder
	''' about the deposit button.
	''' </summary>
	Private Sub TextoBancoDeposito_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoBancoDeposito.TextChanged
		DatosNoGuardadosDeposito = True
	End Sub
	
	Private Sub TextoCaja_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoCaja.TextChanged
		DatosNoGuardados = True
	End Sub
	
	''' <summary>
	''' CUIT edits also set CambioCUIT, which blocks deletion and makes Registrar ask for
	''' confirmation until the next company load resets it.
	''' </summary>
	Private Sub TextoCUIT_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoCUIT.TextChanged
		DatosNoGuardados = True
		CambioCUIT = True
	End Sub
	
	Private Sub TextoDireccion_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoDireccion.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoEmpleador_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoEmpleador.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoInscripcion_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoInscripcion.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoPago_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoPago.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoPeriodoDeposito_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoPeriodoDeposito.TextChanged
		DatosNoGuardadosDeposito = True
	End Sub
	
    ''' <summary>
    ''' Closes at once when nothing is pending. Otherwise Yes cancels the close so a save button can
    ''' be pressed, and No closes with the edits lost. Every path that closes re-enables the same
    ''' item of the main menu.
    ''' </summary>
    Private Sub Empresa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If DatosNoGuardados = False And DatosNoGuardadosDeposito = False Then
            LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(6).Enabled = True
            Exit Sub
        End If
        If MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            MsgBox("Se anuló la operación para que pueda presionar el botón correspondiente.", MsgBoxStyle.Information)
            e.Cancel = True
        Else
            LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(6).Enabled = True
        End If
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        DrawGradient(Color.Cyan, Color.White, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
    End Sub

    ''' <summary>
    ''' Fills three bands 80 pixels wide down the left edge, each a third of Me.Height minus 34:
    ''' Color1 fading to Color2, solid Color2, then Color2 back to Color1. With Height 500 each band
    ''' is 466 / 3 ≈ 155.3 high, and the bands start at 0, 155.3 and 466 / 1.5 ≈ 310.7.
    ''' </summary>
    Private Sub DrawGradient(ByVal Color1 As Color, _
    ByVal Color2 As Color, ByVal mode As System.Drawing.Drawing2D.LinearGradientMode)

        ' Get a Graphics object  
        With CreateGraphics()

            ' Create gradient  
            Dim rect As New RectangleF(0, 0, 80, (Me.Height - 34) / 3)
            ' Each brush rectangle starts at y 0 but is one band high. The brush's default tiling
            ' repeats the gradient every band height, so it lines up with the second and third
            ' bands, which start at whole multiples of that height.
            Dim Brush1 As New System.Drawing.Drawing2D.LinearGradientBrush(rect, Color1, Color2, mode)
            Dim rect2 As New RectangleF(0, 0, 80, (Me.Height - 34) / 3)
            Dim Brush2 As New System.Drawing.Drawing2D.LinearGradientBrush(rect2, Color2, Color2, mode)
            Dim rect3 As New RectangleF(0, 0, 80, (Me.Height - 34) / 3)
            Dim Brush3 As New System.Drawing.Drawing2D.LinearGradientBrush(rect3, Color2, Color1, mode)

            ' Display the gradient  
            .FillRectangle(Brush1, New RectangleF(0, 0, 80, (Me.Height - 34) / 3))
            .FillRectangle(Brush2, New RectangleF(0, (Me.Height - 34) / 3, 80, (Me.Height - 34) / 3))
            .FillRectangle(Brush3, New RectangleF(0, (Me.Height - 34) / 1.5, 80, (Me.Height - 34) / 3))
            ' The brushes and the Graphics from CreateGraphics hold GDI resources and are disposed
            ' on every paint.
            Brush1.Dispose()
            Brush2.Dispose()
            Brush3.Dispose()

            ' Dispose of the Graphic's object  
            .Dispose()
        End With
    End Sub

    Private Sub DiseñoEmpresa_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoEmpresa.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    ''' <summary>
    ''' Runs on every activation and passes this form to SubVerEstadoVentana.
    ''' </summary>
    Private Sub Empresa_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Call Operacion.SubVerEstadoVentana(Me)
    End Sub

    ''' <summary>
    ''' Reports the result of FnCUITValido for the current CUIT text; nothing is saved or changed.
    ''' </summary>
    Private Sub BotonValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonValidar.Click
        If Operacion.FnCUITValido(TextoCUIT.Text) = True Then
            MessageBox.Show("El C.U.I.T es correcto.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("El C.U.I.T no es correcto.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Wired in the constructor; passes the date box and the released key's code to
    ''' SubCondicionFecha.
    ''' </summary>
    Private Sub TextoFechaDeposito_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Call Operacion.SubCondicionFecha(TextoFechaDeposito, e.KeyCode)
    End Sub
End Class
