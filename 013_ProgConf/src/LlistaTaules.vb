''' <summary>
''' Tria de la taula sobre la qual treballen "Eliminar dades d'una taula" i "Carregar dades a una
''' taula": deixa el nom triat a ProgConfig.SelTaula ("" si es cancel·la).
''' </summary>
Public Class LlistaTaules
    Inherits System.Windows.Forms.Form

    Friend WithEvents LBTaules As New ListBox
    Friend WithEvents BTAcceptar As New Button

    Public Sub New()
        Me.Text = "Taules"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(220, 200)
        LBTaules.SetBounds(10, 10, 200, 145)
        LBTaules.Items.AddRange(New Object() {"major", "placompte", "concepte", "moneda", "balancactiupassiu", "pressupost", "venciment"})
        BTAcceptar.SetBounds(120, 165, 90, 25)
        BTAcceptar.Text = "Acceptar"
        Me.Controls.AddRange(New Control() {LBTaules, BTAcceptar})
        Me.AcceptButton = BTAcceptar
        ProgConfig.SelTaula = ""
    End Sub

    Private Sub BTAcceptar_Click(sender As Object, e As EventArgs) Handles BTAcceptar.Click, LBTaules.DoubleClick
        If LBTaules.SelectedItem IsNot Nothing Then ProgConfig.SelTaula = LBTaules.SelectedItem.ToString
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
