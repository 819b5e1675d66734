' Lets the user pick one of three budget listings and then preview, print or export it as a
' report. Each button handler first calls CarregarDades with the selected listing number, which
' rebuilds the shared dataset from the database. The handler then passes that dataset, the
' connection and the number to a new VisorPressupost. The radio buttons only set the listing
' number, and the two breakdown listings can be chosen only when the constructor's boolean flag is
' true. Printing goes through ImprimirRPT, which copies the print dialog's choices onto the report
' before sending it to the printer.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.drawing
Imports ClassesBd

Public Class ImpMenPressupost
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Replaced by a new dataset on every CarregarDades call, so each preview, print or export gets
    ''' a fresh snapshot rather than rows from an earlier listing.
    ''' </summary>
    Dim DsPressupost As DsGeneral
    Dim con As UtilitatsBD
    Dim dtdades As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' Selected listing, 1 to 3. It starts at 1, so pressing a button before touching any radio
    ''' button loads the grouped listing.
    ''' </summary>
    Dim llistat As Integer = 1
    ''' <summary>
    ''' Holds the constructor's flag, which is read on Load to enable or disable the two breakdown
    ''' listings.
    ''' </summary>
    Dim ccActivat
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal CCA As Boolean)
        MyBase.New()
        InitializeComponent()
        con = connectar
        ccActivat = CCA
    End Sub
    Private Sub ImpMenPressupost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With the flag false only listing 1 can be selected, because only RB2 and RB3 set llistat
        ' to 2 or 3.
        RB2.Enabled = ccActivat
        RB3.Enabled = ccActivat
    End Sub
    Private Sub RB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB1.CheckedChanged
        llistat = 1
    End Sub
    Private Sub RB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB2.CheckedChanged
        llistat = 2
    End Sub
    Private Sub RB3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB3.CheckedChanged
        llistat = 3
    End Sub
    ''' <summary>
    ''' Prints only if the user confirms the dialog; on cancel nothing happens. Any error is
    ''' shown in a message box.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As VisorPressupost)
        Try
            Dim Collate As Boolean
            Dim Copies As Integer                        'nº de còpies
            Dim FromPage As Integer                      'des de quina pàgina s'imprimeix
            Dim ToPage As Integer
            Dim Printer As String
            If PrintDialog.ShowDialog() = DialogResult.OK Then
                Printer = PrintDialog.PrinterSettings.PrinterName
                FromPage = PrintDialog.PrinterSettings.FromPage
                ToPage = PrintDialog.PrinterSettings.ToPage
                Collate = PrintDialog.PrinterSettings.Collate
                Copies = PrintDialog.PrinterSettings.Copies
                ' Printer name, copies, collation and page range come from the dialog. Paper size
                ' and source are always set here to A4 and automatic, whatever the dialog shows.
                Visor.ImpPressupost1.PrintOptions.PrinterName = Printer
                Visor.ImpPressupost1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                Visor.ImpPressupost1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                Visor.ImpPressupost1.PrintToPrinter(Copies, Collate, FromPage, ToPage)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BTVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVisualitzar.Click
        Dim Visor As VisorPressupost
        Try
            CarregarDades(llistat)
            Visor = New VisorPressupost(con, DsPressupost, llistat)
            Visor.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BTImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimir.Click
        Dim Visor As VisorPressupost
        Try
            CarregarDades(llistat)
            Visor = New VisorPressupost(con, DsPressupost, llistat)
            ImprimirRPT(Visor)
            ' When printing, the viewer is never shown, so it is released right after the print
            ' call.
            Visor.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BTExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExportar.Click
        Dim Visor As VisorPressupost
        Try
            CarregarDades(llistat)
            Visor = New VisorPressupost(con, DsPressupost, llistat)
            ' The export reads the viewer's report control without ever showing the viewer window.
            ExportarDadesCRV.exportaReport(Visor.CRVisor)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills two tables of a new dataset: Configuracio gets the company's settings and AuxImpPress
    ''' gets the rows of the chosen listing. Both queries filter by the company id from GlobalVars,
    ''' and the listing query also filters by the exercise name. Each query has its own Try, so a
    ''' failed configuration load is shown in a message box and the listing load still runs.
    ''' </summary>
    Private Sub CarregarDades(ByVal llistat As Integer)
        DsPressupost = New DsGeneral
        Dim Sql As String = ""

        Try
            ' Carrega la taula Configuracio (uno registro)

            DsPressupost.Configuracio.Clear()
            dtdades = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from configuracio Where idempresa=@idempresa", con.myCon)
            dtdades.SelectCommand.Parameters.AddWithValue("@idempresa", GlobalVars.GV.GVIdEmpresa)
            dtdades.Fill(DsPressupost, "Configuracio")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Select Case llistat
            ' Gives one row per account, with the twelve monthly columns summed and CC set to the
            ' literal text 'CC'. Total is summed debit minus summed credit, and ifnull turns a
            ' missing sum into 0. For example, debits of 500 and no credits give 500 - 0 = 500
            ' rather than null.
            Case 1
                '<------------------------------------GLOBAL SINTETIC ORIGEN
                Sql = "SELECT p.Compte,p.DescCompte,'CC',ifnull(sum(p.1),0) as '1',ifnull(sum(p.2),0) as '2',ifnull(sum(p.3),0) as '3',ifnull(sum(p.4),0) as '4',ifnull(sum(p.5),0) as '5',ifnull(sum(p.6),0) as '6',ifnull(sum(p.7),0) as '7',ifnull(sum(p.8),0) as '8',ifnull(sum(p.9),0) as '9',ifnull(sum(p.10),0) as '10',ifnull(sum(p.11),0) as '11',ifnull(sum(p.12),0) as '12',ifnull(sum(p.debit),0)-ifnull(sum(p.credit),0) as Total FROM pressupost p WHERE p.idempresa=@idempresa and p.nomexercici=@nomexercici group by p.compte"
            ' Gives one row per budget line with its cost-centre designation. The join keeps only
            ' lines whose centrecost matches a codi of the same company, and rows are ordered by
            ' cost centre, then by account.
            Case 2
                '<------------------------------------DESGLÓS CC + TOTAL COMPTE ORIGEN
                Sql = "SELECT p.Compte,p.DescCompte,c.designacio as CC,p.1,p.2,p.3,p.4,p.5,p.6,p.7,p.8,p.9,p.10,p.11,p.12,ifnull(p.debit,0)-ifnull(p.credit,0) as Total FROM pressupost p, centrecostos c WHERE(p.idempresa = c.idempresa And p.centrecost = c.codi) AND p.idempresa=@idempresa and p.nomexercici=@nomexercici order by p.centrecost,p.compte"
            ' Uses the same columns and join as listing 2, but orders by account first, so each
            ' account's cost-centre lines sit together.
            Case 3
                Sql = "SELECT p.Compte,p.DescCompte,c.designacio as CC,p.1,p.2,p.3,p.4,p.5,p.6,p.7,p.8,p.9,p.10,p.11,p.12,ifnull(p.debit,0)-ifnull(p.credit,0) as Total FROM pressupost p, centrecostos c WHERE(p.idempresa = c.idempresa And p.centrecost = c.codi) AND p.idempresa=@idempresa and p.nomexercici=@nomexercici order by p.compte,p.centrecost"

        End Select
        Try
            DsPressupost.AuxImpPress.Clear()
            ' Sql stays empty if llistat is anything other than 1, 2 or 3.
            dtdades = New MySql.Data.MySqlClient.MySqlDataAdapter(Sql, con.myCon)
            dtdades.SelectCommand.Parameters.AddWithValue("@idempresa", GlobalVars.GV.GVIdEmpresa)
            dtdades.SelectCommand.Parameters.AddWithValue("@nomexercici", GlobalVars.GV.GVNomExercici)
            dtdades.Fill(DsPressupost, "AuxImpPress")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
