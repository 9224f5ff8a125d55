Imports System.Windows.Forms
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Ayudas de las pruebas. El programa corre en un hilo propio, arrancado como lo hace Sub Main
''' (LanbeRen.Main); cada prueba trabaja sobre una copia nueva de los datos, que Portada abre como
''' al iniciar, y los diálogos modales se responden con un temporizador.
''' </summary>
Public Module Programa
    Public Carpeta As String
    ''' <summary>Textos de los mensajes y títulos de los diálogos que aparecieron.</summary>
    Public Mensajes As New List(Of String)
    Public Errores As New List(Of Exception)
    Private Respuestas As New Queue(Of Object)
    Private Hilo As Threading.Thread
    Private WithEvents Reloj As Timer

    ''' <summary>Datos nuevos, el programa iniciado sobre ellos y sin ventanas hijas abiertas.</summary>
    Public Sub Iniciar()
        Dim Salida As String = AppDomain.CurrentDomain.BaseDirectory
        Carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "galvetor-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Carpeta)
        For Each Archivo In {"director.mdb", "sueldos.mdb", "Direct.mdb", "Sueld.mdb"}
            IO.File.Copy(IO.Path.Combine(Salida, Archivo), IO.Path.Combine(Carpeta, Archivo))
        Next
        ' El anfitrión de pruebas es el ejecutable: Application.StartupPath es su carpeta, donde el
        ' programa busca Ruta.txt, los iconos y las listas SICOSS.
        For Each Archivo In IO.Directory.GetFiles(Salida)
            If {".ico", ".jpg", ".txt"}.Contains(IO.Path.GetExtension(Archivo)) Then IO.File.Copy(Archivo, IO.Path.Combine(Application.StartupPath, IO.Path.GetFileName(Archivo)), True)
        Next
        ' Otras corridas de pruebas comparten Ruta.txt: se escribe y se lee bajo un bloqueo.
        Dim Bloqueo As IO.FileStream = Nothing
        Do While Bloqueo Is Nothing
            Try
                Bloqueo = New IO.FileStream(IO.Path.Combine(IO.Path.GetTempPath(), "galvetor-ruta.lock"), IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.None)
            Catch ex As IO.IOException
                Threading.Thread.Sleep(100)
            End Try
        Loop
        IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "Ruta.txt"), """" & Carpeta & """")
        Mensajes.Clear() : Errores.Clear() : Respuestas.Clear()
        Try
            Arrancar()
        Finally
            Bloqueo.Dispose()
        End Try
    End Sub

    Private Sub Arrancar()
        If Hilo Is Nothing Then
            Dim Listo As New Threading.ManualResetEvent(False)
            Hilo = New Threading.Thread(Sub()
                                            AddHandler Application.ThreadException, Sub(s, e) Errores.Add(e.Exception)
                                            AddHandler Application.Idle, Sub(s, e) Listo.Set()
                                            Reloj = New Timer With {.Interval = 100}
                                            Reloj.Start()
                                            LanbeRen.Main()
                                        End Sub)
            Hilo.SetApartmentState(Threading.ApartmentState.STA)
            Hilo.IsBackground = True
            Hilo.Start()
            Listo.WaitOne()
            Ejecutar(Sub() Esperar())
        Else
            Ejecutar(Sub()
                         For Each Hija In LanbeRen.DefInstance.MdiChildren
                             Hija.Close()
                         Next
                         Dim Inicio As New Portada
                         Inicio.Show()
                         Esperar()
                     End Sub)
        End If
    End Sub

    ''' <summary>Corre la acción en el hilo del programa y devuelve su error, si lo hubo.</summary>
    Public Sub Ejecutar(ByVal Accion As Action)
        Dim Fallo As Exception = Nothing
        LanbeRen.DefInstance.Invoke(New Action(Sub()
                                                   Try
                                                       Accion()
                                                   Catch ex As Exception
                                                       Fallo = ex
                                                   End Try
                                               End Sub))
        If Fallo IsNot Nothing Then Throw New Exception(Fallo.Message, Fallo)
        If Errores.Count > 0 Then Throw New Exception("Error del programa: " & Errores(0).ToString())
    End Sub

    ''' <summary>Deja correr los eventos pendientes del programa un momento.</summary>
    Public Sub Esperar(Optional ByVal Milisegundos As Integer = 200)
        Dim Fin = Date.Now.AddMilliseconds(Milisegundos)
        Do While Date.Now < Fin
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Respuestas a los próximos diálogos modales, en orden: un DialogResult pulsa ese botón de un
    ''' mensaje; un Action(Of Form) actúa sobre el diálogo. Sin respuesta, un mensaje se acepta con
    ''' su primer botón y otro diálogo se cierra.
    ''' </summary>
    Public Sub Responder(ByVal ParamArray Lista() As Object)
        For Each Respuesta In Lista
            Respuestas.Enqueue(Respuesta)
        Next
    End Sub

    ''' <summary>Texto de un mensaje (MsgBox) de Mono, o el título de otro diálogo.</summary>
    Public Function TextoDialogo(ByVal Dialogo As Form) As String
        Dim Campo = Dialogo.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Campo Is Nothing Then Return Dialogo.Text
        Return CStr(Campo.GetValue(Dialogo))
    End Function

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each Dialogo As Form In Application.OpenForms
            If Dialogo.Modal AndAlso Dialogo.Visible AndAlso Not "respondido".Equals(Dialogo.Tag) Then
                Dialogo.Tag = "respondido"
                ' Un diálogo que vuelve a mostrarse (DefInstance con ShowDialog) se responde otra vez.
                RemoveHandler Dialogo.VisibleChanged, AddressOf Desmarcar
                AddHandler Dialogo.VisibleChanged, AddressOf Desmarcar
                Mensajes.Add(TextoDialogo(Dialogo))
                Dim Respuesta As Object = If(Respuestas.Count > 0, Respuestas.Dequeue(), Nothing)
                If TypeOf Respuesta Is Action(Of Form) Then
                    CType(Respuesta, Action(Of Form))(Dialogo)
                    Exit Sub
                End If
                Dim Botones = Dialogo.Controls.OfType(Of Button)().ToList()
                If Dialogo.GetType().Name <> "MessageBoxForm" OrElse Botones.Count = 0 Then
                    Dialogo.Close()
                ElseIf TypeOf Respuesta Is DialogResult Then
                    Botones.First(Function(b) b.DialogResult = CType(Respuesta, DialogResult)).PerformClick()
                Else
                    Botones.First().PerformClick()
                End If
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Desmarcar(ByVal sender As Object, ByVal e As EventArgs)
        If Not CType(sender, Form).Visible Then CType(sender, Form).Tag = Nothing
    End Sub

    ''' <summary>Filas de una consulta sobre un archivo de la carpeta de datos.</summary>
    Public Function Consultar(ByVal Archivo As String, ByVal Sql As String) As DataTable
        Dim Tabla As New DataTable
        Dim Adaptador As New OleDb.OleDbDataAdapter(Sql, "Data Source=" & IO.Path.Combine(Carpeta, Archivo))
        Adaptador.Fill(Tabla)
        Return Tabla
    End Function
End Module
