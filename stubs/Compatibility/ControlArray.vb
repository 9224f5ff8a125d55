' Stands in for what the control arrays of Microsoft.VisualBasic.Compatibility.VB6 share (Mono has
' no such assembly): VB6 controls with one name, told apart by a Short index, as the upgraded
' Designers build them (New(components), BeginInit, SetIndex for each element, EndInit).
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class ControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly elements As New Dictionary(Of Short, T)
        Private ReadOnly indexes As New Dictionary(Of T, Short)

        Protected Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        ' Puts the control in the array under Index; from then on its events reach the array's.
        Public Sub SetIndex(ByVal Element As T, ByVal Index As Short)
            If Not indexes.ContainsKey(Element) Then HookEvents(Element)
            elements(Index) = Element
            indexes(Element) = Index
        End Sub

        Public Function GetIndex(ByVal Element As T) As Short
            Return indexes(Element)
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return elements(Index)
            End Get
        End Property

        ' Each array hooks the element events that the forms handle through it (none by default).
        Protected Overridable Sub HookEvents(ByVal Element As T)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
