' Shows a form for entering a cost centre with a name, code and remark, and saves it as a new row
' in the SCentroCosto table, tagged with the Empleador value from the first Empresa row. Only one
' window exists at a time, reached through Instance. The text boxes mark the form as having
' unsaved data, and a successful save clears that mark. On closing with unsaved data the user can
' choose to save instead, which keeps the window open.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class NCentroCosto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the three TextChanged handlers, cleared on Load and after a successful save, and read
    ''' in Closing.
    ''' </summary>
    Private DatosNoGuardados As Boolean

    Private Shared frmInstance As NCentroCosto = Nothing
    Private Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Builds a new form only when none exists or the last one was disposed, as happens after
    ''' Close, so callers always get a usable window brought to the front.
    ''' </summary>
    Public Shared Function Instance() As NCentroCosto
        If frmInstance Is Nothing OrElse frmInstance.IsDisposed Then
            frmInstance = New NCentroCosto
        End If
        frmInstance.BringToFront()
        Return frmInstance
    End Function

    Private Sub BotonSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub

    Private Sub NCentroCosto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Icono.SubIconVentana(Me, "GRAPH14")
        Icono.SubIconSalir(Image2)
        Icono.SubIconRegistrar(Image1)

        ' Designer-set text fires the TextChanged handlers before Load, so this reset keeps a
        ' freshly opened form from counting as changed.
        DatosNoGuardados = False

    End Sub

    Private Sub BotonRegistrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonRegistrar.Click
        ' A blank or space-only name stops the save. Style 16 is the critical icon.
        If Trim(TextoNombre.Text) = "" Then
            MsgBox("Faltan datos requeridos.", 16)
        Else
            LanbeRen.DefInstance.Cursor = Cursors.WaitCursor

            ' From here, run-time errors do not stop the method, including Rows(0) when Empresa
            ' has no rows. The Err.Number checks below decide what happens instead.
            On Error Resume Next
            SubAbrirTablaBD("SELECT * FROM SCentroCosto")
            SubAbrirTablaBD2("SELECT * FROM Empresa")
            Dim Fila2 As DataRow = TTabla2.Rows(0)

            If FunErrorADONET() = False Then
                Dim Fila As DataRow = TTabla.NewRow()
                Fila.Item("Empleador") = Fila2.Item("Empleador").ToString()
                Fila.Item("CentroCosto") = Trim(TextoNombre.Text)
                Fila.Item("Codigo") = TextoCodigo.Text
                Fila.Item("Observacion") = TextoObservacion.Text
                ' A nonzero value here means one of the steps since error trapping began failed,
                ' so no row is added.
                If Err.Number = 0 Then
                    TTabla.Rows.Add(Fila)
                    BDTabla.Update(TTabla)
                    TTabla.AcceptChanges()
                    ' Err was zero at the earlier check, so a nonzero value now comes from adding,
                    ' updating or accepting the row.
                    If Err.Number Then
                        MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
                    Else
                        MsgBox("El Centro de costos ha sido registrado con éxito.", 64)
                        DatosNoGuardados = False
                    End If
                Else
                    MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
                End If
            End If
            ' Restores normal error handling and clears Err before the cursor is reset.
            On Error GoTo 0

            LanbeRen.DefInstance.Cursor = Cursors.Default
        End If
    End Sub


    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub

    ''' <summary>
    ''' Moving onto the form body clears the hint that the button handlers put in the status bar.
    ''' </summary>
    Private Sub NCentroCosto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub


    Private Sub TextoCodigo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoCodigo.TextChanged
        DatosNoGuardados = True
    End Sub

    Private Sub TextoNombre_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoNombre.TextChanged
        DatosNoGuardados = True
    End Sub

    Private Sub TextoObservacion_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoObservacion.TextChanged
        DatosNoGuardados = True
    End Sub

    Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
    End Sub

    Private Sub NCentroCosto_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        SubVerEstadoVentana(Me)
    End Sub

    Private Sub NCentroCosto_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If DatosNoGuardados = True Then
            Dim Respuesta As Microsoft.VisualBasic.MsgBoxResult = MessageBox.Show("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", "TelteRix LanbeRen 2010", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Respuesta = MsgBoxResult.Yes Then
                ' Cancelling keeps the window open whether or not the save succeeded. After a
                ' successful save the flag is false, so the next close skips this prompt.
                BotonRegistrar_Click(BotonRegistrar, New EventArgs())
                eventArgs.Cancel = True
                Exit Sub
            End If
        End If
        ' Runs only when the close goes ahead: either there was nothing unsaved or the user chose
        ' not to save.
        LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2).MenuItems.Item(2).MenuItems.Item(1).Enabled = True
    End Sub
End Class
