Imports ClassesBd

''' <summary>
''' Shows the rows of an external import that could not be saved (accounts, ledger lines and due
''' dates, each with its DescripcioIncidencia) and lets the user correct them. Desar writes them back
''' to the incidents file in the external applications folder, which the next import reprocesses
''' first.
''' </summary>
Public Class IncidenciesImportacio
    Inherits System.Windows.Forms.Form

    Private con As UtilitatsBD
    Private DsInci As DsGeneral
    Private nomFitxer As String
    Friend WithEvents TCIncidencies As New TabControl
    Friend WithEvents DGVPlaCompte As New DataGridView
    Friend WithEvents DGVMajor As New DataGridView
    Friend WithEvents DGVVenciment As New DataGridView
    Friend WithEvents BTDesar As New Button
    Friend WithEvents BTTancar As New Button

    Public Sub New(ByVal connectar As UtilitatsBD, ByVal incidencies As DsGeneral, ByVal fitxer As String)
        con = connectar
        DsInci = incidencies
        nomFitxer = fitxer
        Me.Text = "Incidències de la importació"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(800, 450)
        Dim graelles() As DataGridView = {DGVPlaCompte, DGVMajor, DGVVenciment}
        Dim taules() As String = {"PlaCompte", "LlibreMajor", "Venciment"}
        Dim titols() As String = {"Pla comptable", "Llibre major", "Venciments"}
        For i As Integer = 0 To 2
            Dim pagina As New TabPage(titols(i) & " (" & DsInci.Tables(taules(i)).Rows.Count & ")")
            graelles(i).Dock = DockStyle.Fill
            graelles(i).DataSource = DsInci
            graelles(i).DataMember = taules(i)
            pagina.Controls.Add(graelles(i))
            TCIncidencies.TabPages.Add(pagina)
        Next
        TCIncidencies.SetBounds(8, 8, 784, 400)
        TCIncidencies.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        BTDesar.Text = "&Desar"
        BTDesar.SetBounds(616, 416, 85, 26)
        BTTancar.Text = "&Tancar"
        BTTancar.SetBounds(707, 416, 85, 26)
        BTDesar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        BTTancar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.Controls.AddRange(New Control() {TCIncidencies, BTDesar, BTTancar})
    End Sub

    Private Sub BTDesar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTDesar.Click
        Me.Validate()
        DsInci.WriteXml(New RutinesUtilitaris(con).getRutaAplExteriors & nomFitxer)
        Me.Close()
    End Sub

    Private Sub BTTancar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTTancar.Click
        Me.Close()
    End Sub
End Class
