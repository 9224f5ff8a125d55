' Stands in for FixedLengthString of Microsoft.VisualBasic.Compatibility.VB6 (Mono has no such
' assembly): VB6's "String * n", whose Value always holds exactly n characters.

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FixedLengthString

        Private ReadOnly length As Integer
        Private text As String

        Public Sub New(ByVal MaxChars As Integer)
            If MaxChars < 0 Then Throw New ArgumentOutOfRangeException("MaxChars")
            length = MaxChars
            text = New String(" "c, length)
        End Sub

        ' Setting it cuts the text to n characters or pads it with spaces to n.
        Public Property Value() As String
            Get
                Return text
            End Get
            Set(ByVal NewValue As String)
                If NewValue Is Nothing Then NewValue = ""
                If NewValue.Length >= length Then
                    text = NewValue.Substring(0, length)
                Else
                    text = NewValue.PadRight(length)
                End If
            End Set
        End Property

    End Class

End Namespace
