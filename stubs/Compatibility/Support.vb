' Stands in for the Support module of Microsoft.VisualBasic.Compatibility.VB6 (Mono has no such
' assembly): only the conversions and list helper that GalveTor calls.
Imports System.Collections
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ' A Module, so that "Imports Microsoft.VisualBasic.Compatibility.VB6" lets callers write
    ' PixelsToTwipsX(...) unqualified (Operacion.vb).
    Public Module Support

        ' A twip is 1/1440 inch; the screen's DPI says how many pixels make an inch.
        Private dpiX As Double
        Private dpiY As Double

        Private Sub ReadDpi()
            If dpiX > 0 AndAlso dpiY > 0 Then Return
            Try
                Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                    dpiX = g.DpiX
                    dpiY = g.DpiY
                End Using
            Catch
                ' No screen to ask: fall back to the usual 96 DPI below.
            End Try
            If Not (dpiX > 0) Then dpiX = 96
            If Not (dpiY > 0) Then dpiY = 96
        End Sub

        Private Function TwipsPerPixelXD() As Double
            ReadDpi()
            Return 1440.0 / dpiX
        End Function

        Private Function TwipsPerPixelYD() As Double
            ReadDpi()
            Return 1440.0 / dpiY
        End Function

        ' Never 0: Operacion.SubResolucion divides by it.
        Public Function TwipsPerPixelX() As Single
            Return CSng(TwipsPerPixelXD())
        End Function

        Public Function TwipsPerPixelY() As Single
            Return CSng(TwipsPerPixelYD())
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixelXD()
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixelYD()
        End Function

        ' Not rounded: callers that assign to an Integer property round as VB does.
        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TwipsPerPixelXD()
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TwipsPerPixelYD()
        End Function

        ' A pixel position in a user scale (ScaleLeft, ScaleWidth over OriginalPixels pixels).
        ' Double arithmetic: OriginalPixels = 0 gives Infinity or NaN, not an exception.
        Public Function FromPixelsUserX(ByVal X As Double, ByVal ScaleLeft As Double, ByVal ScaleWidth As Double, ByVal OriginalPixels As Integer) As Double
            Return ScaleLeft + X * ScaleWidth / CDbl(OriginalPixels)
        End Function

        Public Function FromPixelsUserY(ByVal Y As Double, ByVal ScaleTop As Double, ByVal ScaleHeight As Double, ByVal OriginalPixels As Integer) As Double
            Return ScaleTop + Y * ScaleHeight / CDbl(OriginalPixels)
        End Function

        ' The text of item Index of a ListBox or ComboBox (VB6's List(Index)); "" when Index is
        ' outside the list, since LSueldos scans until it gets "".
        Public Function GetItemString(ByVal ListBoxOrComboBox As Control, ByVal Index As Integer) As String
            Dim items As IList
            If TypeOf ListBoxOrComboBox Is ListBox Then
                items = DirectCast(ListBoxOrComboBox, ListBox).Items
            ElseIf TypeOf ListBoxOrComboBox Is ComboBox Then
                items = DirectCast(ListBoxOrComboBox, ComboBox).Items
            Else
                Throw New ArgumentException("GetItemString needs a ListBox or a ComboBox.", "ListBoxOrComboBox")
            End If
            If Index < 0 OrElse Index >= items.Count Then Return ""
            Dim text As String = DirectCast(ListBoxOrComboBox, ListControl).GetItemText(items(Index))
            If text Is Nothing Then Return ""
            Return text
        End Function

    End Module

End Namespace
