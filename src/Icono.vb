Option Strict Off
Option Explicit On
''' <summary>
''' Imágenes de los botones e iconos de ventana que los formularios piden en su Load. Salen de los
''' recursos del programa (Icono.resx, incrustado como GalveTor.Icono.resources): los iconos con
''' nombre ("GRAPH14", "15-33", "15-27", "_In Box", "User", "Argentina", "LanbeRen400") y las
''' imágenes Salir, Listado, Registrar y Eliminar. Nunca da error: si un recurso falta, la imagen o
''' el icono quedan como estaban.
''' </summary>
Module Icono
	
	Private ReadOnly RecursosIcono As New System.Resources.ResourceManager("GalveTor.Icono", GetType(Icono).Assembly)
	
	' Pone en el PictureBox la imagen del recurso; los iconos con nombre se pasan a imagen.
	Private Sub SubPonerImagen(ByVal Imagen As System.Windows.Forms.PictureBox, ByVal Nombre As String)
		Try
			Dim Recurso As Object = RecursosIcono.GetObject(Nombre)
			If TypeOf Recurso Is System.Drawing.Icon Then Recurso = CType(Recurso, System.Drawing.Icon).ToBitmap()
			If TypeOf Recurso Is System.Drawing.Image Then Imagen.Image = CType(Recurso, System.Drawing.Image)
		Catch
			' Sin la imagen el botón funciona igual.
		End Try
	End Sub
	
	' Botón "Cerrar ventana" / Cancelar.
	Public Sub SubIconSalir(ByVal Imagen As System.Windows.Forms.PictureBox)
		SubPonerImagen(Imagen, "Salir")
	End Sub
	
	' Botones de listado e impresión.
	Public Sub SubIconListado(ByVal Imagen As System.Windows.Forms.PictureBox)
		SubPonerImagen(Imagen, "Listado")
	End Sub
	
	' Botones Registrar, Modificar, Aceptar y Transferir.
	Public Sub SubIconRegistrar(ByVal Imagen As System.Windows.Forms.PictureBox)
		SubPonerImagen(Imagen, "Registrar")
	End Sub
	
	' Botones Eliminar y Desenlazar.
	Public Sub SubIconEliminar(ByVal Imagen As System.Windows.Forms.PictureBox)
		SubPonerImagen(Imagen, "Eliminar")
	End Sub
	
	' Icono de la ventana, para los formularios cuyo diseño no trae uno.
	Public Sub SubIconVentana(ByVal Ventana As System.Windows.Forms.Form, ByVal Nombre As String)
		Try
			Dim Recurso As Object = RecursosIcono.GetObject(Nombre)
			If TypeOf Recurso Is System.Drawing.Icon Then Ventana.Icon = CType(Recurso, System.Drawing.Icon)
		Catch
			' Sin el icono la ventana conserva el de siempre.
		End Try
	End Sub
	
	' El icono con nombre, como imagen de un PictureBox (el mismo que usa la ventana que abre el botón).
	Public Sub SubIconGenerico(ByVal Imagen As System.Windows.Forms.PictureBox, ByVal Nombre As String)
		SubPonerImagen(Imagen, Nombre)
	End Sub
	
End Module
