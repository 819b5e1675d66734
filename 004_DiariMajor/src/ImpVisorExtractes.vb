' Shows an account-extract report in a Crystal Reports viewer. The constructor picks the report
' file from two flags and fills the Major table of DsGral from a query passed in by the caller. It
' then loads the configuration, currency and cost-centre tables, binds them all to the report and
' sets its text parameters. A caller may then call parametresExtractes to set range parameters
' and, when a date or operation filter is active, write a per-account opening balance into the
' Major rows. Closing the form disposes the report, dataset and viewer.
Imports System.Windows.Forms
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassesBd.RutinesUtilitaris
Imports Log.Log
Imports GlobalVars.GV

Public Class ImpVisorExtractes
  Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' Every adapter in this form runs on con.myCon, and the Load handler takes the company name for
  ''' the title from it.
  ''' </summary>
  Private con As ClassesBd.UtilitatsBD
  Private Rutines As ClassesBd.RutinesUtilitaris
  ''' <summary>
  ''' One adapter variable is reused for every query, and each Fill writes into a named table of
  ''' DsGral.
  ''' </summary>
  Private dt As New MySql.Data.MySqlClient.MySqlDataAdapter
  Dim totalD As Decimal = 0
  Dim totalC As Decimal = 0
  ''' <summary>
  ''' Kept so OmplirDsExtractes can pass it to the report as PeuLlistat.
  ''' </summary>
  Private Peu As String = ""
  ''' <summary>
  ''' Set True once the query returns rows and False when it returns none.
  ''' </summary>
  Dim FilesSiNo As Boolean = False
  ''' <summary>
  ''' Resized in parametresExtractes to match the row count of MajorTemp1.
  ''' </summary>
  Dim totalSaldoCompte(0) As String

  ''' <summary>
  ''' When Salt is False, ImpExtractes3.rpt is used whatever TipExt holds. When Salt is True, TipExt
  ''' True selects ImpExtractes.rpt and False selects ImpExtractes2.rpt. If no rows match, the data
  ''' load closes the form from inside this constructor.
  ''' </summary>
  Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal Consulta As String, ByVal PeuList As String, ByVal Opc As Integer, ByVal diari As String, ByVal TipExt As Boolean, ByVal Salt As Boolean, ByVal Tipus As String)

    ' Llamada necesaria para el diseñador.
    InitializeComponent()
    con = connectar
    ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    Rutines = New ClassesBd.RutinesUtilitaris(connectar)
    ' The wait cursor stays on until the Load handler restores it.
    Cursor.Current = Cursors.WaitCursor
    ' Any exception while setting up the report or viewer shows the RPT message, and the data load
    ' still runs.
    Try


      Select Case Salt
        Case False
          ImpExtractes1.FileName = Rutines.RetornaRuta("ImpExtractes3.rpt")
        Case True
          Select Case TipExt
            Case False
              ImpExtractes1.FileName = Rutines.RetornaRuta("ImpExtractes2.rpt")
            Case True
              ImpExtractes1.FileName = Rutines.RetornaRuta("ImpExtractes.rpt")
            Case Else
              ImpExtractes1.FileName = Rutines.RetornaRuta("ImpExtractes.rpt")
          End Select
      End Select
      ' The viewer stays hidden until the Shown handler makes it visible.
      CRVisor.Visible = False
      CRVisor.Zoom(1)
      Peu = PeuList
      ' The viewer's export action is routed to Export_Click, which calls exportaReport.
      ExportarDadesCRV.HandleExport(CRVisor, AddressOf Export_Click)
    Catch ex As Exception
      MsgBox("No s'ha trobat el fitxer de impressió RPT.")
    End Try
    ' Turned off so that rows from the caller's query load without the typed dataset's constraints
    ' being checked.
    DsGral.EnforceConstraints = False
    escriuLiniaLog("VEXTR", Consulta)
    OmplirDsExtractes(Consulta, Opc, diari, Tipus)
  End Sub
  Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    exportaReport(CRVisor)
  End Sub

  ''' <summary>
  ''' Only option 3 changes anything, and options 1 and 2 leave Major as it is. For option 3, every
  ''' account whose total debit equals its total credit (both non-zero), or whose totals are both
  ''' zero, has all its rows removed. For example, an account with debit 100 and credit 100
  ''' disappears, while one with debit 100 and credit 60 stays.
  ''' </summary>
  Private Sub tractarOpc123(ByVal idOpc As Integer)
    Dim i As Integer = 0
    Dim a As Integer = 0
    Dim aui As Integer = 0
    Dim totaldeb, totalcred As Decimal
    totaldeb = 0
    totalcred = 0
    Dim idcompte As Integer = 0
    Select Case idOpc
      Case 1

      Case 2

      Case 3
        If DsGral.Major.Rows.Count > 0 Then
          a = DsGral.Major.Rows.Count
          i = DsGral.Major.Rows.Count
          ' The walk runs backward so a removal does not shift rows not yet visited. The check on
          ' the next line skips an index left past the end after a whole account was removed.
          For aui = a - 1 To 0 Step -1
            If aui >= DsGral.Major.Rows.Count Then Continue For
            Try
              ' Compute sums the column over every row of the same account, not only the current
              ' row.
              totaldeb = CDec(DsGral.Major.Compute("Sum(Debit)", "compte='" & DsGral.Major.Rows(aui)("Compte") & "'"))
            Catch ex As Exception
            End Try
            Try
              totalcred = CDec(DsGral.Major.Compute("Sum(credit)", "compte='" & DsGral.Major.Rows(aui)("Compte") & "'"))
            Catch ex As Exception
            End Try
            Try
              idcompte = DsGral.Major.Rows(aui)("Compte")
            Catch ex As Exception
              idcompte = 0
            End Try

            If (totaldeb <> 0 And totalcred <> 0 And totaldeb = totalcred) Then
              i = DsGral.Major.Rows.Count
              ' Scans from the row count down to 0 and removes each row of the same account.
              While i >= 0
                Try
                  If idcompte = DsGral.Major.Rows(i)("Compte") Then
                    DsGral.Major.Rows.Remove(DsGral.Major.Rows(i))
                  End If
                Catch ex As Exception
                End Try
                i -= 1
              End While

            ElseIf totaldeb = 0 And totalcred = 0 Then
              i = DsGral.Major.Rows.Count
              While i >= 0
                Try
                  If idcompte = DsGral.Major.Rows(i)("Compte") Then
                    DsGral.Major.Rows.Remove(DsGral.Major.Rows(i))
                  End If
                Catch ex As Exception
                End Try
                i -= 1
              End While
            Else
              ' The totals are reset only when the account is kept.
              idcompte = 0
              totaldeb = 0
              totalcred = 0
            End If
          Next
        End If
        Try
          ' Commits the removals in the table.
          DsGral.Major.AcceptChanges()
        Catch ex As Exception
        End Try
    End Select
  End Sub
  Private Sub OmplirDsExtractes(ByVal txt As String, ByVal idop As Integer, ByVal Diari As String, ByVal Tipus As String)
    ' Clearing first keeps rows from an earlier load from mixing with this query's rows.
    DsGral.Major.Clear()
    Try
      dt = New MySql.Data.MySqlClient.MySqlDataAdapter(txt, con.myCon)
      escriuLiniaLog("EXTRA", txt)
      dt.Fill(DsGral, "Major")

      ' With no rows, the user is told, the form closes and nothing is bound to the report.
      If DsGral.Major.Rows.Count = 0 Then
        MsgBox("No hi ha cap moviment corresponent a la selecció.")
        FilesSiNo = False
        Me.Close()
        Exit Sub
      Else
        tractarOpc123(idop)
      End If
      FilesSiNo = True

      dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GVIdEmpresa, con.myCon)
      dt.Fill(DsGral, "Configuracio")
      ' The company id is concatenated into the SQL, while the exercise name goes in as a
      ' parameter.
      dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From moneda Where IdEmpresa=" & GVIdEmpresa & " And NomExercici=@NomExercici", con.myCon)
      dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GVNomExercici)
      dt.Fill(DsGral, "Moneda")

      dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From centrecostos Where IdEmpresa=" & GVIdEmpresa, con.myCon)
      dt.Fill(DsGral, "CentreCost")

      ' Bound only after all four tables are filled, so the report sees Configuracio, Moneda and
      ' CentreCost as well.
      ImpExtractes1.SetDataSource(DsGral)

      ImpExtractes1.SetParameterValue("PeuLlistat", Peu)
      Try
        ImpExtractes1.SetParameterValue("DataMenu", GVDates)
      Catch ex As Exception
      End Try
      Dim Desig As String = ""
      Try
        ' The designation comes from the cost centre of the first Major row. If there is no match
        ' or any other failure, an empty string is used.
        Desig = DsGral.CentreCost.Select("Codi=" & DsGral.Major.Rows(0)("CentreCost"), "")(0)("Designacio")
      Catch ex As Exception
        Desig = ""
      End Try
      ImpExtractes1.SetParameterValue("DesCentreCost", Desig)
      Try
        ImpExtractes1.SetParameterValue("NomExercici", GVNomExercici)
        CRVisor.Zoom(1)
      Catch ex As Exception
        ' If setting a parameter fails, a second call with a blank value is made.
        ImpExtractes1.SetParameterValue("NomExercici", " ")
      End Try
      Try
        ImpExtractes1.SetParameterValue("Diari", Diari)
      Catch ex As Exception
        ImpExtractes1.SetParameterValue("Diari", "")
      End Try
      Try
        ImpExtractes1.SetParameterValue("Tipus", Tipus)
      Catch ex As Exception
        ImpExtractes1.SetParameterValue("Tipus", "")
      End Try
    Catch ex As MySql.Data.MySqlClient.MySqlException
      MsgBox("Error en consulta sql: " & ex.Message)
      Me.Close()
    End Try
  End Sub

  ''' <summary>
  ''' Called by the caller after construction, once the report is bound. Opmin, Opmax, TotalDeb and
  ''' TotalCred values of zero or less are sent as 0, and the two Boolean flags are sent as 1 or 0.
  ''' </summary>
  Public Sub parametresExtractes(ByVal Opmax As Integer, ByVal Opmin As Integer, ByVal DataMin As String, ByVal DataMax As String, ByVal Sal As Boolean, ByVal TotalDeb As Double, ByVal TotalCred As Double, ByVal datesChec As Boolean, ByVal opeminAct As Boolean, ByVal PresentacioColumnes As Integer, ByVal control As String, ByVal moneda As Integer, ByVal cc As String, ByVal comptApunts As Boolean)
    If Opmin > 0 Then
      ImpExtractes1.SetParameterValue("OpMin", Opmin)
    Else
      ImpExtractes1.SetParameterValue("OpMin", 0)

    End If
    If Opmax > 0 Then
      ImpExtractes1.SetParameterValue("OpMax", Opmax)
    Else
      ImpExtractes1.SetParameterValue("OpMax", 0)

    End If
    ' CDate parses using the current culture, and the report receives the date as dd/MM/yyyy.
    If Not String.IsNullOrEmpty(DataMin) Then
      ImpExtractes1.SetParameterValue("DataMin", CDate(DataMin).ToString("dd/MM/yyyy"))
    End If
    If Not String.IsNullOrEmpty(DataMax) Then
      ImpExtractes1.SetParameterValue("DataMax", CDate(DataMax).ToString("dd/MM/yyyy"))
    End If
    If TotalDeb > 0 Then
      ImpExtractes1.SetParameterValue("DebitAcumulat", TotalDeb)
    Else
      ImpExtractes1.SetParameterValue("DebitAcumulat", 0)
    End If
    If TotalCred > 0 Then
      ImpExtractes1.SetParameterValue("CreditAcumulat", TotalCred)
    Else
      ImpExtractes1.SetParameterValue("CreditAcumulat", 0)
    End If
    ImpExtractes1.SetParameterValue("DatesChec", datesChec)
    If Sal Then
      ImpExtractes1.SetParameterValue("EvolucioSal", 1)
    Else
      ImpExtractes1.SetParameterValue("EvolucioSal", 0)
    End If
    If comptApunts Then
      ImpExtractes1.SetParameterValue("ComptadorApunts", 1)
    Else
      ImpExtractes1.SetParameterValue("ComptadorApunts", 0)
    End If
    ImpExtractes1.SetParameterValue("PresentacioColumnes", PresentacioColumnes)
    ImpExtractes1.SetParameterValue("Control", control)
    ' Txt collects extra WHERE conditions for the opening-balance query below.
    Dim Txt As String = ""
    If opeminAct Then
      If Opmin > 0 Then
        Txt = " And  operacio<" & Opmin
      End If
    End If

    If datesChec Then
      If Not DataMin = "" Then
        ' The Dates column is text laid out as dd/MM/yyyy. The substrings rebuild it as yyyy-MM-dd
        ' so that it can be cast and compared as a date.
        Txt = Txt & " And (cast(concat(substring(Dates,7,4),'-',substring(Dates,4,2),'-',Substring(Dates,1,2))as date)<cast('" & CDate(DataMin).ToString("yyyy/MM/dd") & "' as date)) "
      End If
    End If

    If Not cc = "" Then
      Txt = Txt & " and centrecost=@CentreCost"
    End If
    ImpExtractes1.SetParameterValue("CCSeleccionat", cc)
    ''total saldo
    Try
      ' With neither the date filter nor the operation filter active, no opening balance is
      ' computed.
      If Not datesChec And Not opeminAct Then
        Exit Sub
      End If
      ' Currency 0 is treated as currency 1.
      If moneda = 0 Then moneda = 1
      ' totalSal is summed debit minus summed credit per account, with nulls counted as 0, over
      ' Diari or Tancat operations only. For example, debit 500 and credit 200 give 300.
      dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select compte,(Sum(Coalesce(Debit,0))-Sum(Coalesce(Credit,0))) as totalSal From major Where (IdEmpresa=" & GVIdEmpresa & " And NomExercici=@NomExercici) " & Txt & " and (EstatOperacio='Diari' or EstatOperacio='Tancat') and (IdEmpresa=" & GVIdEmpresa & " And NomExercici=@NomExercici) and moneda=" & moneda & " Group by compte", con.myCon)
      dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GVNomExercici)
      If Not cc = "" Then
        ' Only the first space-separated word of cc is matched, so "12 Admin" filters on "12".
        dt.SelectCommand.Parameters.AddWithValue("@CentreCost", cc.Split(" ")(0))
      End If
      escriuLiniaLog("CONS", "Select compte,(Sum(Coalesce(Debit,0))-Sum(Coalesce(Credit,0))) as totalSal From major Where (IdEmpresa=" & GVIdEmpresa & " And NomExercici=@NomExercici) " & Txt & " and (EstatOperacio='Diari' or EstatOperacio='Tancat') and (IdEmpresa=" & GVIdEmpresa & " And NomExercici=@NomExercici) Group by compte")
      dt.Fill(DsGral, "MajorTemp1")

    Catch ex As Exception
      MsgBox("Error en consulta sql: " & ex.Message)
      Exit Sub
    End Try

    Try
      Dim ie As Integer = 0
      ReDim Preserve totalSaldoCompte(DsGral.Tables("MajorTemp1").Rows.Count - 1)
      For ie = 0 To DsGral.Tables("MajorTemp1").Rows.Count - 1
        ' Copies each account's balance into TotalSal on every Major row of that account. Accounts
        ' absent from MajorTemp1 keep their existing value.
        Dim f() As DataRow = DsGral.Major.Select("Compte='" & DsGral.Tables("MajorTemp1").Rows(ie)("Compte") & "'", "")
        For Each row As DataRow In f
          Try
            row("TotalSal") = DsGral.Tables("MajorTemp1").Rows(ie)("TotalSal")
          Catch ex As Exception
          End Try
          row.EndEdit()
        Next
      Next
    Catch ex As Exception
    End Try

  End Sub

  Private Sub ImpVisorExtractes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' Closes and disposes the report and its database objects before the dataset they are bound
    ' to.
    ImpExtractes1.Close()
    ImpExtractes1.Database.Dispose()
    ImpExtractes1.Dispose()
    DsGral.Clear()
    DsGral.Dispose()

    CRVisor.Dispose()

    Try
      GC.Collect()
    Catch ex As Exception
    End Try
  End Sub

  Private Sub ImpVisorExtractes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Appends the company name to the title and restores the cursor set in the constructor.
    Me.Text = Me.Text & " - " & con.getNomEmpresa()
    Cursor.Current = Cursors.Default
  End Sub

  Private Sub ImpVisorExtractes_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    ' The viewer becomes visible only once the form is on screen.
    CRVisor.Visible = True
  End Sub
End Class
