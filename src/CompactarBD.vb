' Lets the user compact the two Jet databases of each company, director.mdb and sueldos.mdb. On
' activation the list is filled with the Empleador names from the Empresas table. The check box
' picks between every listed company and only the selected ones. For each chosen index,
' SubAperturaEmpresas looks up that company's subfolder under Ruta. SubCompactar then compacts
' each database into a "c" copy, moves the original aside as a "2" backup, puts the compacted copy
' in its place, and reports every outcome in a message box. The form is an MDI child of LanbeRen
' and is reached through a shared default instance.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class CompactarBD
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared default instance; m_InitializingDefInstance is True only while the DefInstance getter
    ''' runs the constructor, so that the new form registers itself.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As CompactarBD
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' When the form is built outside DefInstance, it becomes the default only if
                    ' its type declares the entry point; any exception while checking is ignored.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
        ' Building the form through New or DefInstance always attaches it to the MDI parent and
        ' displays both.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

    Public Shared Property DefInstance() As CompactarBD
        Get
            ' A closed form is disposed, so the next access builds a fresh one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New CompactarBD()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As CompactarBD)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub BotonCompactar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCompactar.Click

        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor

        Dim Ciclo As Integer

        ' CheckState converts to a nonzero Integer for Checked or Indeterminate, which then means
        ' every company, regardless of list selection.
        If CInt(CheckEmpresa.CheckState) Then
            For Ciclo = 0 To ListaEmpresa.Items.Count - 1
                SubCompactar(Ciclo)
            Next
        Else
            For Ciclo = 0 To ListaEmpresa.Items.Count - 1
                If ListaEmpresa.GetSelected(Ciclo) Then
                    SubCompactar(Ciclo)
                End If
            Next
        End If

        LanbeRen.DefInstance.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' ContarLocal is the item index in ListaEmpresa of the company to compact.
    ''' </summary>
    Private Sub SubCompactar(ByRef ContarLocal As Integer)

        Dim EmpresaNueva As String
        Dim Empleador As String
        Dim dbEngine As New JRO.JetEngine

        SubAperturaEmpresas(EmpresaNueva, Empleador, ContarLocal)

        ' From here on errors do not stop the method; each stage is judged by Err.Number instead.
        On Error Resume Next

        ' Leftover backup and temporary files are removed first, because Jet compaction requires a
        ' destination that does not exist and Rename fails on an existing target.
        If Len(Dir(Ruta & EmpresaNueva & "director2.mdb")) Then
            Kill(Ruta & EmpresaNueva & "director2.mdb")
        End If

        If Len(Dir(Ruta & EmpresaNueva & "directorc.mdb")) Then
            Kill(Ruta & EmpresaNueva & "directorc.mdb")
        End If

        ' The source is read with its password and the compacted copy is written with the same
        ' password, so director.mdb opens the same way afterwards.
        dbEngine.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ruta & EmpresaNueva & "director.mdb;Jet OLEDB:Database Password=<DIRECTOR_DB_PASSWORD>", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ruta & EmpresaNueva & "directorc.mdb;Jet OLEDB:Engine Type=4;Jet OLEDB:Database Password=<DIRECTOR_DB_PASSWORD>")

        If Err.Number <> 0 Then

            MsgBox("No fue posible compactar la base de datos director.mdb de la empresa " & Empleador & ".   Error : " & Err.Description, MsgBoxStyle.Critical)

        Else

            ' The original is renamed to director2.mdb before the compacted copy takes its name,
            ' so the previous file is kept as a backup until the next run deletes it.
            Rename((Ruta & EmpresaNueva & "director.mdb"), (Ruta & EmpresaNueva & "director2.mdb"))
            Rename((Ruta & EmpresaNueva & "directorc.mdb"), (Ruta & EmpresaNueva & "director.mdb"))

            If Err.Number <> 0 Then
                MsgBox("No fue posible compactar la base de datos director.mdb de la empresa " & Empleador & ".   Error : " & Err.Description, MsgBoxStyle.Critical)
            Else
                MsgBox("Se compactó con éxito la base de datos director.mdb de la empresa " & Empleador, MsgBoxStyle.Information)
            End If

        End If

        ' Cleared so that a director.mdb failure is not reported again as a sueldos.mdb failure.
        Err.Clear()

        If Len(Dir(Ruta & EmpresaNueva & "sueldos2.mdb")) Then
            Kill(Ruta & EmpresaNueva & "sueldos2.mdb")
        End If

        If Len(Dir(Ruta & EmpresaNueva & "sueldosc.mdb")) Then
            Kill(Ruta & EmpresaNueva & "sueldosc.mdb")
        End If

        dbEngine.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ruta & EmpresaNueva & "sueldos.mdb;Jet OLEDB:Database Password=<SUELDOS_DB_PASSWORD>", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ruta & EmpresaNueva & "sueldosc.mdb;Jet OLEDB:Engine Type=4;Jet OLEDB:Database Password=<SUELDOS_DB_PASSWORD>")

        If Err.Number <> 0 Then

            MsgBox("No fue posible compactar la base de datos sueldos.mdb de la empresa " & Empleador & ".   Error : " & Err.Description, MsgBoxStyle.Critical)

        Else

            Rename((Ruta & EmpresaNueva & "sueldos.mdb"), (Ruta & EmpresaNueva & "sueldos2.mdb"))
            Rename((Ruta & EmpresaNueva & "sueldosc.mdb"), (Ruta & EmpresaNueva & "sueldos.mdb"))

            If Err.Number <> 0 Then
                MsgBox("No fue posible compactar la base de datos sueldos.mdb de la empresa " & Empleador & ".   Error : " & Err.Description, MsgBoxStyle.Critical)
            Else
                MsgBox("Se compactó con éxito la base de datos sueldos.mdb de la empresa " & Empleador, MsgBoxStyle.Information)
            End If

        End If

        ' Normal error handling is restored.
        On Error GoTo 0

        dbEngine = Nothing

    End Sub

    Private Sub SubAperturaEmpresas(ByRef EmpresaLocal As String, ByRef EmpleadorLocal As String, ByRef ContarLocal As Integer)

        On Error Resume Next

        ' Apostrophes are doubled, so O'Brien becomes 'O''Brien' in the SQL literal; the first
        ' returned row supplies the company data.
        SubAbrirEmpresasGral("SELECT * FROM Empresas WHERE Empleador = '" & Replace(VB6.GetItemString(ListaEmpresa, ContarLocal), "'", "''") & "'")

        With TEmpresas.Rows(0)
            ' When FunErrorADONET returns True, both output parameters are left as they came in.
            If FunErrorADONET() Then Exit Sub
            On Error GoTo 0

            EmpleadorLocal = .Item("Empleador").ToString
            ' A Directorio of "0" places the files directly under Ruta, giving Ruta &
            ' "\director.mdb". Any other value, such as "7", gives Ruta & "\7\director.mdb".
            If .Item("Directorio").ToString = "0" Then
                EmpresaLocal = "\"
            Else
                EmpresaLocal = "\" & .Item("Directorio").ToString & "\"
            End If

        End With

    End Sub

    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        ' Re-enables the thirteenth item of the third top-level menu of LanbeRen before the form
        ' closes.
        LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2).MenuItems.Item(12).Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the check box is cleared, the button state is re-derived from the current list
    ''' selection.
    ''' </summary>
    Private Sub CheckEmpresa_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckEmpresa.CheckStateChanged
        If CInt(CheckEmpresa.CheckState) Then
            ListaEmpresa.Enabled = False
            BotonCompactar.Enabled = True
        Else
            ListaEmpresa.Enabled = True
            ListaEmpresa_SelectedIndexChanged(ListaEmpresa, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list on every activation, so changes to Empresas appear and any earlier
    ''' selection is dropped.
    ''' </summary>
    Private Sub CompactarBD_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        Dim RowTemp As DataRow

        SubVerEstadoVentana(Me)

        On Error Resume Next

        SubAbrirEmpresasGral("SELECT * FROM Empresas")

        If FunErrorADONET() Then Exit Sub
        On Error GoTo 0

        ListaEmpresa.Items.Clear()

        For Ciclo = 0 To TEmpresas.Rows.Count - 1
            RowTemp = TEmpresas.Rows(Ciclo)
            ListaEmpresa.Items.Add(RowTemp.Item("Empleador").ToString)
        Next

    End Sub

    Private Sub CompactarBD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SubIconSalir(Image2)
        ' The size is given in twips and converted to pixels.
        Me.Width = CInt(VB6.TwipsToPixelsX(8655))
        Me.Height = CInt(VB6.TwipsToPixelsY(4905))
    End Sub

    Private Sub ListaEmpresa_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaEmpresa.SelectedIndexChanged
        ' With no selection, SelectedIndex is -1 and compacting is disabled.
        If ListaEmpresa.SelectedIndex <> -1 Then
            BotonCompactar.Enabled = True
        Else
            BotonCompactar.Enabled = False
        End If
    End Sub

End Class
