' Payroll form where the user picks employees and a liquidation period. On load it sizes itself,
' resets three shared flags, fills the period combo with half-month start dates and builds the
' concept list's columns. Each time it is activated while ValoresRealizado is false, it reloads
' the employees that have no exit date from the database. Enter in the employee list triggers
' BotonDatos_Click. Radio options enable or disable the selection controls, and mouse moves set or
' clear a hint in the main form's status bar.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class GSueldos
    Inherits System.Windows.Forms.Form

    Private Sub GSueldos_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Load sets ValoresRealizado to false, so the list is rebuilt on every activation until
        ' other code sets the flag.
        If ValoresRealizado = False Then
            ' Runtime errors in the query and loop are skipped. FunErrorADONET is checked right
            ' after opening the table, and on error the handler exits before the old list is
            ' cleared.
            On Error Resume Next
            ' Not (Egreso Is Not Null) keeps only rows whose Egreso is null, ordered by Legajo.
            Call SubAbrirTablaBD("SELECT * FROM SEmpleados WHERE Not (Egreso) Is Not Null ORDER BY Legajo")
            If FunErrorADONET() Then Exit Sub
            ListaEmpleado.Items.Clear()
            For Ciclo = 0 To TTabla.Rows.Count - 1
                With TTabla.Rows(Ciclo)
                    ' Each entry joins Legajo, Apellido and Nombre with three spaces between them.
                    ListaEmpleado.Items.Add(.Item("Legajo").ToString & "   " & .Item("Apellido").ToString & "   " & .Item("Nombre").ToString)
                End With
            Next
            On Error GoTo 0
        End If
    End Sub

    Private Sub SubInicioGrillaConcepto()
        Dim TablaAdd As System.Windows.Forms.ListView.ColumnHeaderCollection
        With TablaConcepto
            .FullRowSelect = True
            ' TablaAdd is the ListView's own column collection, so adding to it adds the grid
            ' columns; setting it to Nothing only drops the local reference.
            TablaAdd = .Columns
            TablaAdd.Add("Nombre", 140, System.Windows.Forms.HorizontalAlignment.Left)
            TablaAdd.Add("Concepto", 140, System.Windows.Forms.HorizontalAlignment.Left)
            TablaAdd.Add("Multiplicador", 80, System.Windows.Forms.HorizontalAlignment.Right)
            TablaAdd.Add("Histórico", 70, System.Windows.Forms.HorizontalAlignment.Right)
            TablaAdd = Nothing
        End With
    End Sub

    Private Sub GSueldos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call SubIconSalir(Image2)
        Call SubIconRegistrar(Image3)
        With Me
            If ResolucionMinima = True Then
                .WindowState = System.Windows.Forms.FormWindowState.Maximized
            Else
                .Height = VB6.TwipsToPixelsY(8490)
                .Width = VB6.TwipsToPixelsX(11805)
                .Top = VB6.TwipsToPixelsY(30)
            End If
        End With
        CalculoRealizado = False
        ValoresRealizado = False
        IngresoRealizado = False
        With CombinadaFechaPeriodo
            Dim AnioAnterior As Short
            Dim MesAnio As Short
            Dim AnioSistema As Short
            ' A 10-character date with "/" in position 3 supplies a four-digit year from its right
            ' end. Otherwise a two-digit year is pivoted: below 50 maps to 2000 onward, else to
            ' 1900 onward.
            If Len(Today) = 10 And Mid(Today, 3, 1) = "/" Then
                ' Adds the 1st and 16th of each month for the current and next year, then the
                ' previous year's dates at the end. That makes 72 items, and they are not in
                ' chronological order.
                For AnioAnterior = 0 To 1
                    For MesAnio = 1 To 12
                        ' Str adds a leading space to positive numbers, so its length is 2 for
                        ' months 1–9 and 3 for 10–12. That pads month 3 to "03" and leaves 11 as
                        ' "11", giving for example "16/03/" plus the year.
                        .Items.Add("01/" & New String("0", 3 - Len(Str(MesAnio))) & MesAnio & "/" & Val(VB.Right(Today, 4)) + AnioAnterior)
                        .Items.Add("16/" & New String("0", 3 - Len(Str(MesAnio))) & MesAnio & "/" & Val(VB.Right(Today, 4)) + AnioAnterior)
                    Next
                Next
                For MesAnio = 1 To 12
                    .Items.Add("01/" & New String("0", 3 - Len(Str(MesAnio))) & MesAnio & "/" & Val(VB.Right(Today, 4)) - 1)
                    .Items.Add("16/" & New String("0", 3 - Len(Str(MesAnio))) & MesAnio & "/" & Val(VB.Right(Today, 4)) - 1)
                Next
            Else
                If VB.Right(Today, 2) < 50 Then
                    AnioSistema = 2000 + Val(VB.Right(Today, 2))
                Else
                    AnioSistema = 1900 + Val(VB.Right(Today, 2))
                End If
                For AnioAnterior = 0 To 1
                    For MesAnio = 1 To 12
                        .Items.Add("01/" & New String("0", 3 - Len(Str(MesAnio))) & MesAnio & "/" & AnioSistema + AnioAnterior)
                        .Items.Add("16/" & New String("0", 3 - Len(Str(MesAnio))) & MesAnio & "/" & AnioSistema + AnioAnterior)
                    Next
                Next
                For MesAnio = 1 To 12
                    .Items.Add("01/" & New String("0", 3 - Len(Str(MesAnio))) & MesAnio & "/" & AnioSistema - 1)
                    .Items.Add("16/" & New String("0", 3 - Len(Str(MesAnio))) & MesAnio & "/" & AnioSistema - 1)
                Next
            End If
        End With
        ' Resets the concept grid row counter and the cancel flag before the grid columns are
        ' built.
        FilaGrillaConcepto = 0
        OperacionCancelar = False
        Call SubInicioGrillaConcepto()
    End Sub

    Private Sub GSueldos_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Clears the first status panel on the main form, so the hint set over the employee list
        ' disappears when the pointer returns to the form.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    Private Sub ListaEmpleado_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ListaEmpleado.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter (13) acts like a click on BotonDatos.
        If KeyAscii = 13 Then
            Call BotonDatos_Click(BotonDatos, New System.EventArgs())
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub ListaEmpleado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListaEmpleado.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Con la lista de empleados activa, presione Enter para pasar a Valores de liquidación"
    End Sub

    Private Sub OpcionSeleccion_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionSeleccion.CheckedChanged
        ' Only the radio that becomes checked reacts; the unchecking event of the other option
        ' does nothing.
        If eventSender.Checked Then
            ListaEmpleado.Enabled = True
            OpcionSeleccionEmpleado.Enabled = True
            OpcionNoSeleccionEmpleado.Enabled = True
        End If
    End Sub

    Private Sub OpcionTodosEmpleado_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionTodosEmpleado.CheckedChanged
        If eventSender.Checked Then
            ListaEmpleado.Enabled = False
            OpcionSeleccionEmpleado.Enabled = False
            OpcionNoSeleccionEmpleado.Enabled = False
        End If
    End Sub

    Private Sub TextoNombre_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombre.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' When KeyAscii comes back as 0, the next line marks the keystroke handled so it is not
        ' typed into the box.
        Call SubCondicionNombreConcepto(TextoNombre, KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

End Class
