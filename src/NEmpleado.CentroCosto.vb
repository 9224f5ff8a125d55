' Opens the NCentroCosto form from Instance() as a child of this form's MDI parent, then disables
' one entry in that parent's main menu.
#Region " Imports "

Imports System.Math
Imports System.Xml.Serialization

#End Region

Partial Friend Class NEmpleado
    Inherits System.Windows.Forms.Form

#Region " Método BotonCentroCostoRapido_Click() "

    Private Sub BotonCentroCostoRapido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCentroCostoRapido.Click

        Dim F As NCentroCosto = NCentroCosto.Instance()

        ' Throws InvalidCastException unless this form's MDI parent is a LanbeRen window.
        F.MdiParent = DirectCast(Me.MdiParent, LanbeRen)
        F.Show()

        ' Indexes are zero-based, so this disables the third top menu's third item's second
        ' subitem; a missing level throws.
        DirectCast(Me.MdiParent, LanbeRen).MainMenu1.MenuItems(2).MenuItems(2).MenuItems(1).Enabled = False

    End Sub

#End Region

End Class
