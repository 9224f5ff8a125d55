' Stands in for ButtonArray, RadioButtonArray, LabelArray, TextBoxArray and GroupBoxArray of
' Microsoft.VisualBasic.Compatibility.VB6 (Mono has no such assembly). Each re-raises the events
' that GalveTor's forms handle through it, with the element control as sender.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Each array hooks an element's events when SetIndex first adds it, then re-raises them with
    ''' the element as sender so handlers can call GetIndex. Unlike the library's arrays, these
    ''' expose only the events listed; TextBoxArray and GroupBoxArray expose none.
    ''' </summary>
    Public Class ButtonArray
        Inherits ControlArray(Of Button)

        Public Event Click As EventHandler
        Public Event MouseMove As MouseEventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookEvents(ByVal Element As Button)
            AddHandler Element.Click, AddressOf ElementClick
            AddHandler Element.MouseMove, AddressOf ElementMouseMove
        End Sub

        Private Sub ElementClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Private Sub ElementMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent MouseMove(sender, e)
        End Sub

    End Class

    Public Class RadioButtonArray
        Inherits ControlArray(Of RadioButton)

        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookEvents(ByVal Element As RadioButton)
            AddHandler Element.CheckedChanged, AddressOf ElementCheckedChanged
        End Sub

        Private Sub ElementCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub

    End Class

    Public Class LabelArray
        Inherits ControlArray(Of Label)

        Public Event Click As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookEvents(ByVal Element As Label)
            AddHandler Element.Click, AddressOf ElementClick
        End Sub

        Private Sub ElementClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

    End Class

    ' No form handles a TextBoxArray or GroupBoxArray event.
    Public Class TextBoxArray
        Inherits ControlArray(Of TextBox)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

    End Class

    Public Class GroupBoxArray
        Inherits ControlArray(Of GroupBox)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

    End Class

End Namespace
