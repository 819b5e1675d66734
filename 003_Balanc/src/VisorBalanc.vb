' Loads balance data from MySQL into the DsGral dataset, fills in missing parent accounts and
' their totals, and binds the result to a report shown in the form's viewer. The constructor
' drives the whole sequence: CumSal picks either a report file or a layout table; the main balance
' table, chart of accounts, company and configuration tables are filled; then the comparative or
' budget table is filled. After that the code either maps amounts onto the layout rows
' (EscollirGrupCompte, posarImport) or adds parent rows and sums their debit and credit
' (OmplirPares, SubOmplirPares and the Imports routines). Finally it trims rows by account length,
' sets the data source and passes the options as report parameters. A missing report file or an
' empty layout table sets flagOk to False and closes the form, so callers should check flagOk
' before showing it.
Imports GlobalVars

''' <summary>
''' The fields carry the options from the constructor to the fill routines, which read CumSal,
''' Longi, CMin, CMax, fechaMin, fechaMax and nivellCC directly instead of taking them as arguments.
''' </summary>
Public Class VisorBalanc
    Inherits System.Windows.Forms.Form
    Dim con As ClassesBd.UtilitatsBD
    ''' <summary>
    ''' Data adapters are rebuilt by each fill routine, so only the most recent query is held in
    ''' each one; DTPl is used only for the chart of accounts, configuration and company queries.
    ''' </summary>
    Dim DTM, DTM2, DTPl As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim Ruta As ClassesBd.RutinesUtilitaris
    Dim Longi As Integer = 0
    ''' <summary>
    ''' Balance type taken from opcTip4. Values 0 to 5 and 17 pick a report file directly. Values 6
    ''' to 9 and 11 to 16 name a layout table in TaulaB. The later range tests (3, 4 to 16, 6 to 16)
    ''' decide which fill and parent routines run.
    ''' </summary>
    Dim CumSal As Integer = 0
    Dim Titol As String = ""
    Dim Peu As String = ""
    Dim Tipus2 As Integer = 0
    ''' <summary>
    ''' Account range bounds; EstablirTipus2 option 3 compares only their first character.
    ''' </summary>
    Dim CMin As String = ""
    Dim CMax As String = ""
    ''' <summary>
    ''' Only the Month of these dates is used, by DePressupostAImpBalan2, to choose which monthly
    ''' budget columns are summed.
    ''' </summary>
    Dim fechaMin As Date
    Dim fechaMax As Date
    ''' <summary>
    ''' Sign chosen by posarImport for the current call: "-" for the negative fields, "+" otherwise.
    ''' </summary>
    Dim sim As String
    Dim IdEmpresa As Integer = 0
    ''' <summary>
    ''' Holds the database layout table name at first, then is overwritten with the dataset table
    ''' name "BalancActiuPassiu" once that table has been filled.
    ''' </summary>
    Dim TaulaB As String
    ''' <summary>
    ''' Keeps the database name of the layout table after TaulaB is renamed, so the caller can still
    ''' read it.
    ''' </summary>
    Public TaulaOriginal As String
   ''' <summary>
   ''' Cost-centre group names, each followed by the "$$##$$" separator, built by OmplirDsCC and
   ''' sent as the NomsCCs parameter only when CumSal is 0.
   ''' </summary>
   Dim nomsCCs As String = ""
   ''' <summary>
   ''' Number of leading characters of a cost-centre code that form a group, kept as text because it
   ''' is pasted into SQL Left() and also converted for Substring.
   ''' </summary>
   Dim nivellCC As String = ""
   ''' <summary>
   ''' Set to False when the report file or the layout data cannot be loaded; the parameter block at
   ''' the end of the constructor runs only while it stays True.
   ''' </summary>
   Public flagOk As Boolean = True

    ''' <summary>
    ''' Consulta is the main balance query and SubConsulta the comparative or budget query. opcLon
    ''' limits account length, opcTip2 selects the zero-row handling in EstablirTipus2, and opcTip4
    ''' becomes CumSal. The remaining arguments are passed through as report parameters.
    ''' </summary>
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal opcLon As Integer, ByVal opcTip2 As Integer, ByVal opcTip4 As Integer, _
                   ByVal opcTitol As String, ByVal opcPeu As String, ByVal Consulta As String, ByVal Salt As Boolean, _
                     ByVal DTMin As String, ByVal dtMax As String, _
                    ByVal compteMin As String, ByVal compteMax As String, ByVal masc As String, _
                   ByVal compte As String, ByVal concept As String, ByVal opcTip3 As Integer, ByVal SubConsulta As String, _
                   ByVal mostrarAnyAnt As String, ByVal nomMoneda As String, ByVal centrecost As String, ByVal ComptesSuperiors As Boolean, ByVal nivellCCost As String)

      ' Llamada necesaria para el Diseñador de Windows Forms.
      InitializeComponent()
      con = connectar
      ' Resolves report file names to full paths; the Catch below shows that a failed lookup is
      ' reported as an exception.
      Ruta = New ClassesBd.RutinesUtilitaris(connectar)
      ' The wait cursor is reset at the end and on each early-failure path inside the constructor.
      Cursor.Current = Cursors.WaitCursor
      ' Routes the viewer's export action to Export_Click.
      ExportarDadesCRV.HandleExport(CRVisor, AddressOf Export_Click)
      Try
         IdEmpresa = GV.GVIdEmpresa
         ' The viewer stays hidden until the Shown event, so it is not displayed while the data is
         ' still being built.
         CRVisor.Visible = False
         CumSal = opcTip4
         Try
            ' For example, CumSal 3 loads ImpBalanc3.rpt at once, while CumSal 7 only records the
            ' table "balancap7"; its report file name is read later from that table's NomFitxer
            ' column.
            Select Case CumSal
               Case 0
                  ImpBalanc1.FileName = Ruta.RetornaRuta("ImpBalanc0.rpt")
               Case 1
                  ImpBalanc1.FileName = Ruta.RetornaRuta("ImpBalanc2.rpt")
               Case 2
                  ImpBalanc1.FileName = Ruta.RetornaRuta("ImpBalanc.rpt")
               Case 3
                  ImpBalanc1.FileName = Ruta.RetornaRuta("ImpBalanc3.rpt")
               Case 4
                  ImpBalanc1.FileName = Ruta.RetornaRuta("ImpBalanc4.rpt")
               Case 5
                  ImpBalanc1.FileName = Ruta.RetornaRuta("ImpBalanc5.rpt")
               Case 6
                  TaulaB = "balancactiupassiu"
               Case 7
                  TaulaB = "balancap7"
               Case 8
                  TaulaB = "balancap8"
               Case 9
                  TaulaB = "balancap9"
               Case 11
                  TaulaB = "balancap10"
               Case 12
                  TaulaB = "balanc805b1"
               Case 13
                  TaulaB = "balanc805b2"
               Case 14 '-- Balanç 805A.1
                  TaulaB = "balanc805a1"
               Case 15 '-- Balanç 805A.2
                  TaulaB = "balanc805a2"
               Case 16 '-- Balanç 805A.4
                  TaulaB = "balanc805a4"
               Case 17
                  ImpBalanc1.FileName = Ruta.RetornaRuta("ImpBalancOb.rpt")
               Case Else
                  ImpBalanc1.FileName = Ruta.RetornaRuta("ImpBalanc.rpt")
            End Select

         Catch ex As Exception
            MsgBox("Fitxer RPT de balanç no trobat.")
            Cursor.Current = Cursors.Default
            flagOk = False
            Me.Close()
         End Try

         nivellCC = nivellCCost
         CMin = compteMin
         CMax = compteMax
         Try
            If DTMin <> "" Then
               ' A date that does not parse is ignored, and the field keeps its Date default;
               ' DePressupostAImpBalan2 then reads that default's Month.
               fechaMin = CDate(DTMin).ToString("yyyy/MM/dd")
            End If
            If dtMax <> "" Then
               fechaMax = CDate(dtMax).ToString("yyyy/MM/dd")
            End If
         Catch ex As Exception
         End Try

         CRVisor.Zoom(1)
         ' Type 0 goes through the cost-centre path, which fills ImpressioBalanc0; every other
         ' type fills ImpressioBalanc.
         If CumSal = 0 Then
            OmplirDs10(Consulta)
         Else
            OmplirDs(Consulta)
         End If

         ' The chart of accounts must be loaded before the parent, budget and option 3 routines,
         ' because they look up CompteSuperior and Designacio in Placompte.
         omplirPlaCompte()
         Try
            ' Types 4 to 16 load comparison data into ImpressioBalanc2, and type 3 converts budget
            ' rows into the same table. Errors here are ignored, so the report can run without
            ' comparison figures.
            If CumSal >= 4 And CumSal < 17 Then
               OmplirDsComparatiu(SubConsulta)
            ElseIf CumSal = 3 Then
               omplirDsPressupost(SubConsulta)
            End If
         Catch ex As Exception
         End Try

         ' Dynamic balances, 6 to 16: amounts are mapped onto the layout rows instead of building
         ' an account tree.
         If CumSal >= 6 And CumSal < 17 Then
            If Not OmplirDSBalanc5(TaulaB) Then
               MsgBox("La taula " & TaulaB & " no conté dades. No es pot executar aquest balanç.", MsgBoxStyle.Information)
               Cursor.Current = Cursors.Default
               flagOk = False
               Me.Close()
            Else
               Try
                  ' Whatever database table was read, the rows live in the dataset table
                  ' BalancActiuPassiu, so all later lookups use that name.
                  TaulaOriginal = TaulaB
                  TaulaB = "BalancActiuPassiu"
                  ' The value from the table has ".rpt" added and is then resolved through Ruta,
                  ' as for the fixed types.
                  If Not DsGral.Tables(TaulaB).Rows(0).Item("NomFitxer") Is DBNull.Value Then
                     '-- Si hi han registres, agafem el primer
                     ImpBalanc1.FileName = Ruta.RetornaRuta(CStr(DsGral.Tables(TaulaB).Rows(0).Item("NomFitxer") & ".rpt"))
                  Else
                     '-- Sino cerquem el primer registre que tingui dades a "NomFitxer"
                     ImpBalanc1.FileName = Ruta.RetornaRuta(CStr(DsGral.Tables(TaulaB).Select("NomFitxer<>''", "")(0).Item("NomFitxer") & ".rpt"))
                  End If

               Catch ex As Exception
                  MsgBox("Fitxer rpt d'aquest balanç no trobat. No s'executarà", MsgBoxStyle.Critical)
               End Try

               ' Runs even when the report file lookup above failed, since that Catch only shows a
               ' message.
               EscollirGrupCompte(TaulaB)
            End If
         Else
            Try
               ' Within this Else branch the test admits only types 3, 4 and 5. Their comparison
               ' or budget rows get parents first, and SubOmplirPares may copy rows into
               ' ImpressioBalanc before OmplirPares builds that tree.
               If CumSal >= 3 And CumSal < 17 Then
                  SubOmplirPares()
               End If
            Catch ex As Exception
            End Try
            ' Runs for every non-dynamic type, including 0, and ends by summing parent totals.
            OmplirPares()
         End If

         If flagOk Then
            ' Trimming happens before the data source is set. It uses the opcLon argument
            ' directly, because Longi is assigned only afterwards.
            EliminarFiles(opcLon)
            ImpBalanc1.SetDataSource(DsGral)
            Longi = opcLon
            Titol = opcTitol
            Peu = opcPeu
            Tipus2 = opcTip2
            ' Each parameter is set in its own Try, so a report that lacks one parameter still
            ' receives the others; where a fallback exists, an empty or default value is tried
            ' instead.
            Try
               ImpBalanc1.SetParameterValue("PeuLlistatGeneral", Ruta.GetPeuLlistats())
            Catch ex As Exception
            End Try
            Try
               ImpBalanc1.SetParameterValue("LongitudCompte", Longi)
            Catch ex As Exception
            End Try
            Try
               ImpBalanc1.SetParameterValue("CumSaloSal", CumSal)
            Catch ex As Exception
            End Try
            Try
               ImpBalanc1.SetParameterValue("Titol", Titol)
            Catch ex As Exception
            End Try
            Try
               ImpBalanc1.SetParameterValue("Peu", Peu)
            Catch ex As Exception
            End Try
            Try
               ImpBalanc1.SetParameterValue("DataMenu", GV.GVDates)
            Catch ex As Exception
            End Try
            Try
               ImpBalanc1.SetParameterValue("SaltPag", Salt)
            Catch ex As Exception
            End Try
            Try
               ImpBalanc1.SetParameterValue("NomExercici", GV.GVNomExercici)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("NomExercici", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("DataMin", DTMin)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("DataMin", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("DataMax", dtMax)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("DataMax", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("CompteMin", compteMin)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("CompteMin", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("CompteMax", compteMax)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("CompteMax", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("Mascara", masc)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("Mascara", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("Compte", compte)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("Compte", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("Concepte", concept)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("Concepte", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("nomMoneda", nomMoneda)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("nomMoneda", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("centreCost", centrecost)
            Catch ex As Exception
               ImpBalanc1.SetParameterValue("centreCost", "")
            End Try
            Try
               ImpBalanc1.SetParameterValue("ComptesSuperiors", ComptesSuperiors)
            Catch ex As Exception
            End Try

            If CumSal >= 6 And CumSal < 17 Then
               '-- Si és balanç dinàmic, afegim el paràmetre "MostrarAnyAnt"
               Try
                  ImpBalanc1.SetParameterValue("mostrarAnyAnt", mostrarAnyAnt)
               Catch ex As Exception
                  ImpBalanc1.SetParameterValue("mostrarAnyAnt", "s")
               End Try
            End If

            If CumSal = 0 Then
               Try
                  ImpBalanc1.SetParameterValue("NomsCCs", nomsCCs)
               Catch ex As Exception
               End Try
            End If

            ' Runs after EliminarFiles, so rows that option 3 adds are not trimmed by length;
            ' option 3 applies its own Longi check for that reason.
            Try
               EstablirTipus2(Tipus2)
            Catch ex As Exception

            End Try

            Dim infoEmpresa As String
            ' Needs at least one Empreses row; if there is none, the exception falls to the outer
            ' Catch.
            infoEmpresa = DsGral.Empreses.Rows(0).Item("Nom_Empresa") + " " + DsGral.Empreses.Rows(0).Item("CIF")
            Try
               ImpBalanc1.SetParameterValue("infoEmpresa", infoEmpresa)
            Catch ex As Exception
               Try
                  ImpBalanc1.SetParameterValue("infoEmpresa", "")
               Catch ex2 As Exception
               End Try
            End Try
         End If

      Catch ex As Exception
         ' Any uncaught error in the steps above ends the constructor here, with the message from
         ' the exception.
         MsgBox("No s'ha trobat el fitxer de impressió RPT." + ex.Message, MsgBoxStyle.Critical)
         Exit Sub

      End Try
      Cursor.Current = Cursors.Default

   End Sub

   ''' <summary>
   ''' Showing the viewer only now keeps it hidden until the form has been built and displayed.
   ''' </summary>
   Private Sub VisorBalanc_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
      Log.escriuLiniaLog("VIBAL", "VisorBalanc_Shown")
      CRVisor.Visible = True
   End Sub

   ''' <summary>
   ''' Export is delegated with the viewer, so the exporter works on whatever report is loaded in
   ''' it.
   ''' </summary>
   Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      ExportarDadesCRV.exportaReport(Me.CRVisor)
   End Sub

   Private Sub VisorBalanc_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Log.escriuLiniaLog("VIBAL", "VisorBalanc_FormClosing")
   End Sub

   ''' <summary>
   ''' Clears ImpressioBalanc and refills it from Consulta. Returns True only when at least one row
   ''' came back. A MySQL error closes the form and returns False.
   ''' </summary>
   Function OmplirDs(ByVal Consulta As String) As Boolean
      Log.escriuLiniaLog("VIBAL", "OmplirDs")
      Log.escriuLiniaLog("OMPDS", Consulta)
      Dim result As Boolean = False
      DsGral.ImpressioBalanc.Clear()
      Try
         DTM = New MySql.Data.MySqlClient.MySqlDataAdapter(Consulta, con.myCon)
         If DTM.Fill(DsGral, "ImpressioBalanc") > 0 Then
            result = True
            Log.escriuLiniaLog("OMPDS", "true")
         Else
            result = False
            Log.escriuLiniaLog("OMPDS", "false")
         End If
      Catch myerror As MySql.Data.MySqlClient.MySqlException
         result = False
         Me.Close()

      End Try
      Return result
   End Function

   ''' <summary>
   ''' The first query drops the cost-centre placeholder clause and adds an order by account, so
   ''' ImpressioBalanc0 gets one row per account over all centres. The placeholder is then rewritten
   ''' to compare only the first nivellCC characters. For example, with nivellCC "2" it reads " And
   ''' Left(CentreCost,2 ) like '$$##$$%'", and OmplirDsCC uses that form.
   ''' </summary>
   Function OmplirDs10(ByVal Consulta As String) As Boolean
      Log.escriuLiniaLog("ODSCC", "OmplirDsCentreCost")
      Dim result As Boolean = False
      DsGral.ImpressioBalanc0.Clear()
      Try

         DTM = New MySql.Data.MySqlClient.MySqlDataAdapter(Consulta.Replace(" And CentreCost like '$$##$$%'", "") & " order by cl.Compte", con.myCon)
         'ImpressioBalanc0
         If DTM.Fill(DsGral, "ImpressioBalanc0") > 0 Then
            result = True
            Log.escriuLiniaLog("ODSCC", "true")
         Else
            result = False
            Log.escriuLiniaLog("ODSCC", "false")
         End If
      Catch myerror As MySql.Data.MySqlClient.MySqlException
         result = False
         Me.Close()

      End Try
      Consulta = Consulta.Replace(" And CentreCost like '$$##$$%'", " And Left(CentreCost," & nivellCC & " ) like '$$##$$%'")
      OmplirDsCC(Consulta)
      Return result
   End Function

   ''' <summary>
   ''' Groups cost centres by their first nivellCC characters and gives each group one amount column
   ''' in ImpressioBalanc0, starting at column 5 and ending at column 19, so at most fifteen groups
   ''' are filled. Centres are read in codi order, so codes sharing a prefix are adjacent. With
   ''' nivellCC "2", codes 0101, 0102 and 0201 make two groups, 01 into column 5 and 02 into column
   ''' 6.
   ''' </summary>
   Sub OmplirDsCC(ByVal Consulta As String)
      DsGral.CentreCostos.Clear()
      Dim nomtaula As String = ""
      Dim nomTaulaAnterior As String = ""
      Dim camp As Integer = 5
      nomsCCs = ""
      Try
         DTM = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from centrecostos where IdEmpresa=" & GV.GVIdEmpresa & " order by codi", con.myCon)
         If DTM.Fill(DsGral, "CentreCostos") > 0 Then
            For Each fila0 As DataRow In DsGral.CentreCostos.Rows
               Try
                  Try
                     ' If the code is shorter than nivellCC, or nivellCC is not a number,
                     ' Substring throws and the whole code is used as the group.
                     nomtaula = fila0.Item("Codi").Substring(0, System.Convert.ToInt32(nivellCC))
                  Catch ex As Exception
                     nomtaula = fila0.Item("Codi")
                  End Try
                  ' Compares only with the previous prefix, so it relies on the codi ordering of
                  ' the query to merge each group once.
                  If nomtaula <> nomTaulaAnterior Then
                     ' The group is named after the first centre met with that prefix.
                     nomsCCs = nomsCCs & fila0.Item("Designacio") & "$$##$$"
                     'alerta són els centres de cost
                     For Each fila As DataRow In DsGral.ImpressioBalanc0.Rows
                        ' The placeholder becomes "PREFIX' And compte like 'ACCOUNT", and the
                        ' original trailing "%'" closes the second LIKE. For example, "like
                        ' '$$##$$%'" turns into "like '01' And compte like '4300%'". Both values
                        ' are escaped before they are inserted.
                        fila.Item(camp) = OmplirDs00(Consulta.Replace("$$##$$", MySql.Data.MySqlClient.MySqlHelper.EscapeString(nomtaula) & "' And compte like '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(fila.Item("Compte").ToString())))
                     Next
                     nomTaulaAnterior = nomtaula
                     ' Once column 19 has been filled, further groups are dropped.
                     If camp < 19 Then
                        camp += 1
                     Else
                        Exit For
                     End If
                  End If
               Catch ex As Exception
               End Try
            Next
         End If
      Catch myerror As MySql.Data.MySqlClient.MySqlException
         Me.Close()
      End Try
   End Sub

   ''' <summary>
   ''' Runs one cost-centre and account query and returns debit minus credit from its first row, or
   ''' 0 when nothing matched. On a MySQL error the form closes and the Function returns the Double
   ''' default of 0.
   ''' </summary>
   Function OmplirDs00(ByVal Consulta As String) As Double
      DsGral.ImpressioBalanc00.Clear()

      Try
         DTM = New MySql.Data.MySqlClient.MySqlDataAdapter(Consulta, con.myCon)
         'ImpressioBalanc00
         If DTM.Fill(DsGral, "ImpressioBalanc00") > 0 Then

            Return DsGral.ImpressioBalanc00.Rows(0).Item("SD") - DsGral.ImpressioBalanc00.Rows(0).Item("SC")
         Else
            Return 0
         End If
      Catch myerror As MySql.Data.MySqlClient.MySqlException
         Me.Close()
      End Try
   End Function


   ''' <summary>
   ''' Same pattern as OmplirDs, but for the comparison query, filling ImpressioBalanc2 through
   ''' DTM2.
   ''' </summary>
   Function OmplirDsComparatiu(ByVal Consulta As String) As Boolean
      Log.escriuLiniaLog("VIBAL", "OmplirDsComparatiu")

      Dim result As Boolean = False
      DsGral.ImpressioBalanc2.Clear()
      Try
         DTM2 = New MySql.Data.MySqlClient.MySqlDataAdapter(Consulta, con.myCon)
         If DTM2.Fill(DsGral, "ImpressioBalanc2") > 0 Then
            result = True
         Else
            result = False
         End If
      Catch myerror As MySql.Data.MySqlClient.MySqlException
         result = False
         Me.Close()
      End Try
      Return result

   End Function

   ''' <summary>
   ''' Loads the chart of accounts for the current exercise and company, with the exercise name
   ''' passed as a command parameter, plus the configuration and company rows used for the
   ''' infoEmpresa parameter. A MySQL error closes the form.
   ''' </summary>
   Sub omplirPlaCompte()

      Try
         DTPl = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From placompte Where NomExercici=@NomExercici And IdEmpresa=" + CStr(IdEmpresa), con.myCon)
         DTPl.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
         DTPl.Fill(DsGral, "PlaCompte")
         DTPl = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & idEmpresa, con.myCon)
         DTPl.Fill(DsGral, "Configuracio")
         DTPl = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From empreses Where Codi_Empresa=" & idEmpresa, con.myCon)
         DTPl.Fill(DsGral, "Empreses")

      Catch myerror As MySql.Data.MySqlClient.MySqlException
         MsgBox("Error al carregar dades dels comptes.")
         Me.Close()
      End Try
   End Sub

   ''' <summary>
   ''' Fills Pressupost and, when it has rows, converts them into ImpressioBalanc2 rows. Any
   ''' exception makes it return False.
   ''' </summary>
   Function omplirDsPressupost(ByVal txtSql As String) As Boolean
      Log.escriuLiniaLog("VIBAL", "omplirDsPressupost")
      Dim result As Boolean = False
      Try
         DsGral.Pressupost.Clear()
         DTM2 = New MySql.Data.MySqlClient.MySqlDataAdapter(txtSql, con.myCon)
         If DTM2.Fill(DsGral, "Pressupost") > 0 Then
            '-- Ara manem directe a la taula imp balan de pressupost
            DePressupostAImpBalan2()
            result = True
         Else
            result = False
         End If
      Catch ex As Exception
         result = False
      End Try
      Return result
   End Function

   ''' <summary>
   ''' Turns each budget row into one ImpressioBalanc2 row. It sums the monthly columns from
   ''' fechaMin's month to fechaMax's month and places the total on the debit side when Debit is
   ''' non-zero, otherwise on the credit side. For example, months 3 to 5 holding 100, 200 and 50 on
   ''' a debit account give the row (parent, account, name, 350, 0). Parent and name come from
   ''' Placompte, so each budget account must exist there.
   ''' </summary>
   Private Sub DePressupostAImpBalan2()
      Log.escriuLiniaLog("VIBAL", "DePressupostAImpBalan2")

    Dim iMes As Integer
    Dim iFins As Integer
    Dim parcial As Decimal = 0
    Dim iTipus3 As Integer = 0

      ' Debit is checked first, so a non-zero Debit wins even when Credit is also set.
      For Each fp As DataRow In DsGral.Pressupost.Rows
         If fp.Item("Debit") IsNot DBNull.Value Then
            If fp.Item("Debit") <> 0 Then
               iTipus3 = 1
            Else
          If fp.Item("Credit") IsNot DBNull.Value Then
            If fp.Item("Credit") <> 0 Then
              iTipus3 = 2
            Else
              iTipus3 = 0
            End If
          End If
            End If
         Else
            If fp.Item("Credit") IsNot DBNull.Value Then
          If fp.Item("Credit") <> 0 Then
            iTipus3 = 2
          Else
            iTipus3 = 0
          End If
            End If
         End If

         iMes = fechaMin.Month
         iFins = fechaMax.Month

         'suma
         For i = iMes To iFins
            Try
               parcial += fp.Item("" & i & "")
            Catch ex As Exception
            End Try
         Next

         ' parcial is reset after each row because it accumulates across the month loop.
         If iTipus3 = 1 Then
            DsGral.ImpressioBalanc2.Rows.Add(DsGral.Placompte.Select("Compte='" & fp.Item("Compte") & "'", "Compte")(0).Item("CompteSuperior"), fp.Item("Compte"), DsGral.Placompte.Select("Compte='" & fp.Item("Compte") & "'", "")(0).Item("Designacio"), parcial, 0).EndEdit()
            parcial = 0
         Else
            DsGral.ImpressioBalanc2.Rows.Add(DsGral.Placompte.Select("Compte='" & fp.Item("Compte") & "'", "Compte")(0).Item("CompteSuperior"), fp.Item("Compte"), DsGral.Placompte.Select("Compte='" & fp.Item("Compte") & "'", "")(0).Item("Designacio"), 0, parcial).EndEdit()
            parcial = 0
         End If

      Next

   End Sub

   ''' <summary>
   ''' Turns off dataset constraints so any layout table shape can load. It clears BalancActiuPassiu
   ''' and fills it from the named database table. Returns True only when rows were read; any error
   ''' returns False, which the constructor treats like an empty table.
   ''' </summary>
   Private Function OmplirDSBalanc5(ByVal NomTaula As String) As Boolean
      Log.escriuLiniaLog("VIBAL", "OmplirDSBalanc5")

      Dim result As Boolean = False
      Try
        Me.DsGral.EnforceConstraints = False
        Me.DsGral.Tables("BalancActiuPassiu").Clear()
      Catch ex As Exception

      End Try

      Try
         DTM2 = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from " & NomTaula, con.myCon)
         Log.escriuLiniaLog("VIBAL", "OmplirDSBalanc5 ; Select * from " & NomTaula)
         If DTM2.Fill(DsGral, "BalancActiuPassiu") > 0 Then
            result = True
         Else
            result = False
         End If
      Catch ex As Exception
         result = False
      End Try
      Return result
   End Function

   ''' <summary>
   ''' Completes the account tree in ImpressioBalanc. The first pass adds each row's parent and
   ''' grandparent from Placompte. The second pass, whose bound includes the rows just added, adds
   ''' any parent still missing, and for types 3 to 5 copies rows missing from ImpressioBalanc2. For
   ''' example, account 4300001 under 4300, with 4300 under 430 and 430 under 43, gets rows for 4300
   ''' and 430 in the first pass and 43 in the second, and that addition triggers another call.
   ''' </summary>
   Sub OmplirPares()
      Log.escriuLiniaLog("VIBAL", "OmplirPares")
      Dim cont As Integer = 0
      Dim auxcont As Integer = 0
      Dim IdPare As Integer = 0
      Dim IdCompte As Integer = 0

      Dim Num As Double = 0
      Dim numrest As Double = 0

      Dim marca As Boolean = True

      For cont = 0 To DsGral.ImpressioBalanc.Rows.Count - 1
         Try
            ' Reads the parent of this row's parent; a value above 0 means the parent is not at
            ' the top, so the parent itself is added as a row.
            IdPare = DsGral.Placompte.Select("Compte='" & DsGral.ImpressioBalanc.Rows(cont).Item("CompteSuperior") & "'", "Compte")(0).Item("CompteSuperior")
            If IdPare > 0 Then
               IdPare = DsGral.Placompte.Select("Compte='" & DsGral.ImpressioBalanc.Rows(cont).Item("CompteSuperior") & "'", "Compte")(0).Item("CompteSuperior")
               DsGral.ImpressioBalanc.Rows.Add(IdPare, DsGral.ImpressioBalanc.Rows(cont).Item("CompteSuperior"), DsGral.Placompte.Select("Compte='" & DsGral.ImpressioBalanc.Rows(cont).Item("CompteSuperior") & "'", "")(0).Item("Designacio")).EndEdit()
            End If
            IdPare = DsGral.Placompte.Select("Compte='" & DsGral.ImpressioBalanc.Rows(cont).Item("CompteSuperior") & "'", "Compte")(0).Item("CompteSuperior")

      ' The empty Then branch means the grandparent is added only when ImpressioBalanc does not
      ' already have it.
      If DsGral.ImpressioBalanc.Select("Compte='" & IdPare & "'", "Compte").Length > 0 Then

      Else
        DsGral.ImpressioBalanc.Rows.Add(DsGral.Placompte.Select("Compte='" & IdPare & "'", "Compte")(0).Item("CompteSuperior"), IdPare, DsGral.Placompte.Select("Compte='" & IdPare & "'", "")(0).Item("Designacio")).EndEdit()
      End If

      Catch h As System.Data.ConstraintException

   Catch exx As IndexOutOfRangeException
    Exit For

      End Try
      Next

      For cont = 0 To DsGral.ImpressioBalanc.Count - 1
         Try
            DsGral.ImpressioBalanc.Rows(cont).EndEdit()
            IdPare = DsGral.ImpressioBalanc.Rows(cont).Item("CompteSuperior")
            If IdPare <> 0 Then
               If DsGral.ImpressioBalanc.Select("Compte='" & IdPare & "'", "").Length <= 0 Then
                  DsGral.ImpressioBalanc.Rows.Add(DsGral.Placompte.Select("Compte='" & IdPare & "'", "")(0).Item("CompteSuperior"), IdPare, DsGral.Placompte.Select("Compte='" & IdPare & "'", "")(0).Item("Designacio")).EndEdit()
               End If
            End If
         Catch ex As Exception
         End Try

         Try
            If CumSal = 4 Or CumSal = 3 Or CumSal = 5 Then
               If DsGral.ImpressioBalanc2.Select("Compte='" & DsGral.ImpressioBalanc.Rows(cont).Item("Compte") & "'", "").Length <= 0 Then
                  DsGral.ImpressioBalanc2.Rows.Add(DsGral.ImpressioBalanc.Rows(cont).Item("CompteSuperior"), DsGral.ImpressioBalanc.Rows(cont).Item("Compte"), DsGral.ImpressioBalanc.Rows(cont).Item("Designacio")).EndEdit()
               End If
            End If
         Catch ex As Exception
         End Try
      Next
      ' After the loop cont equals the row count taken when the loop started, so a difference
      ' means rows were added, and the whole procedure repeats until a pass adds nothing.
      If cont <> DsGral.ImpressioBalanc.Count Then
         OmplirPares()
      End If

      IdPare = 0
      IdCompte = 0

      ' Each call, including the repeated ones, ends by summing totals into parent rows.
      ImportsPares()
      ImportsParesOb()

      DataGridView1.Refresh()
   End Sub

   ''' <summary>
   ''' Rows with both SD and SC null are the parent rows added above. Each one gets the sum of SD
   ''' and SC over the rows whose account text starts with its digits. MarcaTemporal flags the
   ''' parents already done, so they are excluded from later sums. For example, parent 430 sums the
   ''' unflagged rows 4300 and 4300001.
   ''' </summary>
   Sub ImportsPares()
      Log.escriuLiniaLog("VIBAL", "ImportsPares")

      Dim idx100s() As Integer
      Dim i, j As Integer
      i = 0
      j = 0

      Try
         ' Collects the parent account numbers first, because filling in their amounts would stop
         ' them matching the null filter.
         Array.Resize(idx100s, DsGral.ImpressioBalanc.Select("SD is Null and SC is Null", "").Length)
         For i = 0 To DsGral.ImpressioBalanc.Select("SD is Null and SC is Null", "").Length - 1
            idx100s(i) = DsGral.ImpressioBalanc.Select("SD is Null and SC is Null", "")(i).Item("Compte")
         Next
      Catch ex As Exception
      End Try

      Try
         ' A temporary column is used as the done flag; it is removed at the end so the table
         ' keeps the shape the report expects.
         DsGral.ImpressioBalanc.Columns.Add("MarcaTemporal")
      Catch ex As Exception
      End Try

      For i = 0 To DsGral.ImpressioBalanc.Rows.Count - 1
         For j = 0 To idx100s.Length - 1
            If DsGral.ImpressioBalanc.Rows(i).Item("Compte") = idx100s(j) Then
               Try
                  If DsGral.ImpressioBalanc.Rows(i).Item("SD") Is DBNull.Value Then
                     ' For parent 430 the filter reads "marcatemporal is null and
                     ' Substring(Convert(Compte,'System.String'),1,3)=430". The parent's own null
                     ' SD adds nothing to the sum.
                     DsGral.ImpressioBalanc.Rows(i).Item("SD") = DsGral.ImpressioBalanc.Compute("Sum(SD)", "marcatemporal is null and Substring(Convert(Compte,'System.String'),1," & idx100s(j).ToString.Length & ")=" & idx100s(j))
                  End If
               Catch ex As Exception
               End Try
               Try
                  If DsGral.ImpressioBalanc.Rows(i).Item("SC") Is DBNull.Value Then
                     DsGral.ImpressioBalanc.Rows(i).Item("SC") = DsGral.ImpressioBalanc.Compute("Sum(SC)", "marcatemporal is null and Substring(Convert(Compte,'System.String'),1," & idx100s(j).ToString.Length & ")=" & idx100s(j))
                  End If
               Catch ex As Exception
               End Try
               Try
                  ' Set after both sums, so this parent is excluded from the sums of any parent
                  ' processed later.
                  DsGral.ImpressioBalanc.Rows(i).Item("MarcaTemporal") = 1
               Catch ex As Exception
               End Try

            End If
         Next
      Next

      Try
         DsGral.ImpressioBalanc.Columns.Remove(DsGral.ImpressioBalanc.Columns("MarcaTemporal"))
      Catch ex As Exception
      End Try
   End Sub

    ''' <summary>
    ''' Same parent-summing procedure as ImportsPares, applied to the OD and OC columns.
    ''' </summary>
    Sub ImportsParesOb()
        Log.escriuLiniaLog("VIBAL", "ImportsParesOb")

        Dim idx100s() As Integer
        Dim i, j As Integer
        i = 0
        j = 0

        Try
            Array.Resize(idx100s, DsGral.ImpressioBalanc.Select("OD is Null and OC is Null", "").Length)
            For i = 0 To DsGral.ImpressioBalanc.Select("OD is Null and OC is Null", "").Length - 1
                idx100s(i) = DsGral.ImpressioBalanc.Select("OD is Null and OC is Null", "")(i).Item("Compte")
            Next
        Catch ex As Exception
        End Try

        Try
            DsGral.ImpressioBalanc.Columns.Add("MarcaTemporal")
        Catch ex As Exception
        End Try

        For i = 0 To DsGral.ImpressioBalanc.Rows.Count - 1
            For j = 0 To idx100s.Length - 1
                If DsGral.ImpressioBalanc.Rows(i).Item("Compte") = idx100s(j) Then
                    Try
                        If DsGral.ImpressioBalanc.Rows(i).Item("OD") Is DBNull.Value Then
                            DsGral.ImpressioBalanc.Rows(i).Item("OD") = DsGral.ImpressioBalanc.Compute("Sum(OD)", "marcatemporal is null and Substring(Convert(Compte,'System.String'),1," & idx100s(j).ToString.Length & ")=" & idx100s(j))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        If DsGral.ImpressioBalanc.Rows(i).Item("OC") Is DBNull.Value Then
                            DsGral.ImpressioBalanc.Rows(i).Item("OC") = DsGral.ImpressioBalanc.Compute("Sum(OC)", "marcatemporal is null and Substring(Convert(Compte,'System.String'),1," & idx100s(j).ToString.Length & ")=" & idx100s(j))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        DsGral.ImpressioBalanc.Rows(i).Item("MarcaTemporal") = 1
                    Catch ex As Exception
                    End Try

                End If
            Next
        Next

        Try
            DsGral.ImpressioBalanc.Columns.Remove(DsGral.ImpressioBalanc.Columns("MarcaTemporal"))
        Catch ex As Exception
        End Try
    End Sub

   ''' <summary>
   ''' Builds the account tree in ImpressioBalanc2 the same way OmplirPares does for
   ''' ImpressioBalanc. In its second pass it also copies into ImpressioBalanc any account it lacks
   ''' whose net SD minus SC in ImpressioBalanc2 is non-zero, so comparison-only accounts appear in
   ''' the main table.
   ''' </summary>
   Sub SubOmplirPares()

      Dim cont As Integer = 0
      Dim auxcont As Integer = 0
      Dim IdPare As Integer = 0
      Dim IdCompte As Integer = 0

      Dim Num As Double = 0
      Dim numrest As Double = 0
      Dim marca As Boolean = True

      For cont = 0 To DsGral.ImpressioBalanc2.Rows.Count - 1
         Try
            IdPare = DsGral.Placompte.Select("Compte='" & DsGral.ImpressioBalanc2.Rows(cont).Item("CompteSuperior") & "'", "Compte")(0).Item("CompteSuperior")
            If IdPare > 0 Then
               IdPare = DsGral.Placompte.Select("Compte='" & DsGral.ImpressioBalanc2.Rows(cont).Item("CompteSuperior") & "'", "Compte")(0).Item("CompteSuperior")
               DsGral.ImpressioBalanc2.Rows.Add(IdPare, DsGral.ImpressioBalanc2.Rows(cont).Item("CompteSuperior"), DsGral.Placompte.Select("Compte='" & DsGral.ImpressioBalanc2.Rows(cont).Item("CompteSuperior") & "'", "")(0).Item("Designacio")).EndEdit()
            End If
            IdPare = DsGral.Placompte.Select("Compte='" & DsGral.ImpressioBalanc2.Rows(cont).Item("CompteSuperior") & "'", "Compte")(0).Item("CompteSuperior")

            If DsGral.ImpressioBalanc2.Select("Compte='" & IdPare & "'", "Compte").Length <= 0 Then
               DsGral.ImpressioBalanc2.Rows.Add(DsGral.Placompte.Select("Compte='" & IdPare & "'", "Compte")(0).Item("CompteSuperior"), IdPare, DsGral.Placompte.Select("Compte='" & IdPare & "'", "")(0).Item("Designacio")).EndEdit()
            End If

         Catch h As System.Data.ConstraintException
         Catch exx As IndexOutOfRangeException
            Exit For
         End Try
      Next

      For cont = 0 To DsGral.ImpressioBalanc2.Count - 1
         Try
            DsGral.ImpressioBalanc2.Rows(cont).EndEdit()
            IdPare = DsGral.ImpressioBalanc2.Rows(cont).Item("CompteSuperior")
            If IdPare <> 0 Then
               If DsGral.ImpressioBalanc2.Select("Compte='" & IdPare & "'", "").Length <= 0 Then
                  DsGral.ImpressioBalanc2.Rows.Add(DsGral.Placompte.Select("Compte='" & IdPare & "'", "")(0).Item("CompteSuperior"), IdPare, DsGral.Placompte.Select("Compte='" & IdPare & "'", "")(0).Item("Designacio")).EndEdit()
               End If
            End If
         Catch ex As Exception
         End Try

         Try
            If DsGral.ImpressioBalanc.Select("Compte='" & DsGral.ImpressioBalanc2.Rows(cont).Item("Compte") & "'", "").Length <= 0 Then
               Try
                  ' Sum(SD)-Sum(SC) is taken over all rows of this account, so the copy happens
                  ' only when the comparison figures leave a net balance.
                  If (DsGral.ImpressioBalanc2.Compute("Sum(SD)-Sum(SC)", "Compte='" & DsGral.ImpressioBalanc2.Rows(cont).Item("Compte") & "'") <> 0 And DsGral.ImpressioBalanc2.Compute("Sum(SD)-sum(SC)", "Compte='" & DsGral.ImpressioBalanc2.Rows(cont).Item("Compte") & "'") IsNot Nothing) Then
                     DsGral.ImpressioBalanc.Rows.Add(DsGral.ImpressioBalanc2.Rows(cont).Item("CompteSuperior"), DsGral.ImpressioBalanc2.Rows(cont).Item("Compte"), DsGral.ImpressioBalanc2.Rows(cont).Item("Designacio")).EndEdit()
                  End If
               Catch ex2 As Exception
               End Try
            End If

         Catch ex As Exception
         End Try

      Next


      ' Repeats, as OmplirPares does, while the second pass keeps adding rows.
      If cont <> DsGral.ImpressioBalanc2.Count Then
         SubOmplirPares()
      End If

      IdPare = 0
      IdCompte = 0

      SubImportsPares2()
      DataGridView1.Refresh()

   End Sub

   ''' <summary>
   ''' Same parent-summing procedure as ImportsPares, run on ImpressioBalanc2 for SD and SC.
   ''' </summary>
   Sub SubImportsPares2()
      Log.escriuLiniaLog("VIBAL", "SubImportsPares2")

      Dim idx100s() As Integer
      Dim i, j As Integer
      i = 0
      j = 0

      Try
         Array.Resize(idx100s, DsGral.ImpressioBalanc2.Select("SD is Null and SC is Null", "").Length)
         For i = 0 To DsGral.ImpressioBalanc2.Select("SD is Null and SC is Null", "").Length - 1
            idx100s(i) = DsGral.ImpressioBalanc2.Select("SD is Null and SC is Null", "")(i).Item("Compte")
         Next
      Catch ex As Exception
      End Try

      Try
         DsGral.ImpressioBalanc2.Columns.Add("MarcaTemporal")
      Catch ex As Exception
      End Try

      For i = 0 To DsGral.ImpressioBalanc2.Rows.Count - 1
         For j = 0 To idx100s.Length - 1
            If DsGral.ImpressioBalanc2.Rows(i).Item("Compte") = idx100s(j) Then
               Try
                  If DsGral.ImpressioBalanc2.Rows(i).Item("SD") Is DBNull.Value Then
                     DsGral.ImpressioBalanc2.Rows(i).Item("SD") = DsGral.ImpressioBalanc2.Compute("Sum(SD)", "marcatemporal is null and Substring(Convert(Compte,'System.String'),1," & idx100s(j).ToString.Length & ")=" & idx100s(j))
                  End If
               Catch ex As Exception
               End Try
               Try
                  If DsGral.ImpressioBalanc2.Rows(i).Item("SC") Is DBNull.Value Then
                     DsGral.ImpressioBalanc2.Rows(i).Item("SC") = DsGral.ImpressioBalanc2.Compute("Sum(SC)", "marcatemporal is null and Substring(Convert(Compte,'System.String'),1," & idx100s(j).ToString.Length & ")=" & idx100s(j))
                  End If
               Catch ex As Exception
               End Try
               Try
                  DsGral.ImpressioBalanc2.Rows(i).Item("MarcaTemporal") = 1
               Catch ex As Exception
               End Try

            End If
         Next
      Next

      Try
         DsGral.ImpressioBalanc2.Columns.Remove(DsGral.ImpressioBalanc2.Columns("MarcaTemporal"))
      Catch ex As Exception
      End Try

   End Sub

   ''' <summary>
   ''' Option 2 removes rows whose SD and SC are both present and net to zero, and does the same in
   ''' ImpressioBalanc2 for type 4. Option 3 adds every chart account inside the range and length
   ''' limits that is not already present, with no amounts, so unused accounts are listed too. Any
   ''' other value changes nothing.
   ''' </summary>
   Private Sub EstablirTipus2(ByVal i As Integer)
      Log.escriuLiniaLog("VIBAL", "EstablirTipus2")

      Dim cont As Integer = 0

      Select Case i
         Case 2
            '*******************************QUINTA PART

            'OPCIO 2 AMAGAR 0'S************************************

            For cont = DsGral.ImpressioBalanc.Rows.Count - 1 To 0 Step -1
               Try
                  If (Not DsGral.ImpressioBalanc.Rows(cont).Item("SD") Is DBNull.Value) And (Not DsGral.ImpressioBalanc.Rows(cont).Item("SC") Is DBNull.Value) Then
                     If (DsGral.ImpressioBalanc.Rows(cont).Item("SD") - DsGral.ImpressioBalanc.Rows(cont).Item("SC")) = 0 Then
                        DsGral.ImpressioBalanc.Rows.RemoveAt(cont)
                     End If
                  End If
               Catch ex As Exception
               End Try
            Next

            If CumSal = 4 Then
               If DsGral.ImpressioBalanc2.Rows.Count > 0 Then
                  For cont = DsGral.ImpressioBalanc2.Rows.Count - 1 To 0 Step -1
                     Try
                        If (Not DsGral.ImpressioBalanc2.Rows(cont).Item("SD") Is DBNull.Value) And (Not DsGral.ImpressioBalanc2.Rows(cont).Item("SC") Is DBNull.Value) Then
                           If (DsGral.ImpressioBalanc2.Rows(cont).Item("SD") - DsGral.ImpressioBalanc2.Rows(cont).Item("SC")) = 0 Then
                              DsGral.ImpressioBalanc2.Rows.RemoveAt(cont)
                           End If
                        End If
                     Catch ex As Exception
                     End Try
                  Next
               End If
            End If

         Case 3

            For cont = 0 To DsGral.Placompte.Rows.Count - 1
               If CMin <> "" Then
                  ' Only the first digit is compared. With CMin "2000" and CMax "5999", accounts
                  ' starting with 2 to 5 are kept. A non-empty CMin needs a non-empty CMax.
                  If (CInt(DsGral.Placompte.Rows(cont).Item("Compte").ToString.Substring(0, 1)) >= CInt(CMin.Substring(0, 1))) Then
                     If (CInt(DsGral.Placompte.Rows(cont).Item("Compte").ToString.Substring(0, 1)) > CInt(CMax.Substring(0, 1))) Then
                        Continue For
                     End If
                  Else
                     Continue For
                  End If
               End If

               ' With Longi 4, accounts longer than four characters are skipped; 0 means no length
               ' limit.
               If Longi <> 0 Then
                  If Longi < DsGral.Placompte.Rows(cont).Item("Compte").ToString.Length Then
                     Continue For
                  End If
               End If

               If DsGral.ImpressioBalanc.Select("Compte='" & DsGral.Placompte.Rows(cont).Item("Compte") & "'", "").Length <= 0 Then
                  DsGral.ImpressioBalanc.Rows.Add(DsGral.Placompte.Rows(cont).Item("CompteSuperior"), DsGral.Placompte.Rows(cont).Item("Compte"), DsGral.Placompte.Rows(cont).Item("Designacio")).EndEdit()
               End If
               ' Type 4 keeps the comparison table aligned with the main table.
               If CumSal = 4 Then

                  If DsGral.ImpressioBalanc2.Select("Compte='" & DsGral.Placompte.Rows(cont).Item("Compte") & "'", "").Length <= 0 Then
                     DsGral.ImpressioBalanc2.Rows.Add(DsGral.Placompte.Rows(cont).Item("CompteSuperior"), DsGral.Placompte.Rows(cont).Item("Compte"), DsGral.Placompte.Rows(cont).Item("Designacio")).EndEdit()
                  End If
               End If
            Next

      End Select
   End Sub

   ''' <summary>
   ''' Removes rows whose account text is longer than longitud, and for type 4 also from
   ''' ImpressioBalanc2. With longitud 3, row 430 stays and 4300 is removed. Select returns an
   ''' array, so removing rows does not disturb the loop.
   ''' </summary>
   Private Sub EliminarFiles(ByVal longitud As Integer)

      Dim contador, idx As Integer

      Log.escriuLiniaLog("VIBAL", "EliminarFiles")
      contador = 0
      idx = 0

      Try
         For Each row As DataRow In DsGral.ImpressioBalanc.Select("Len(Convert(Compte, 'System.String'))>" & longitud, "")
            Try
               DsGral.ImpressioBalanc.Rows.Remove(row)
            Catch ex As Exception
            End Try
         Next
      Catch ex As Exception
      End Try

      If CumSal = 4 Then
         Try
            For Each row As DataRow In DsGral.ImpressioBalanc2.Select("Len(Convert(Compte, 'System.String'))>" & longitud, "")
               Try
                  DsGral.ImpressioBalanc2.Rows.Remove(row)
               Catch ex As Exception
               End Try
            Next
         Catch ex As Exception
         End Try
      End If

      ' Commits the removals so the rows are gone from the tables rather than left marked as
      ' deleted when the report reads them.
      DsGral.AcceptChanges()

   End Sub

   ''' <summary>
   ''' Each layout row lists comma-separated account prefixes in ComptesPositius and
   ''' ComptesNegatius. For each prefix, every ImpressioBalanc row whose account starts with it adds
   ''' its balance to the current-year field, and every ImpressioBalanc2 row adds to the prior-year
   ''' field; negative prefixes subtract. For example, "21,22" gives the prefixes "21" and "22", and
   ''' an empty piece from a trailing comma is skipped.
   ''' </summary>
   Private Sub EscollirGrupCompte(ByVal nomTaula As String)
      Log.escriuLiniaLog("VIBAL", "EscollirGrupCompte")

      Dim Fila As Integer = 0
      Dim Rows() As DataRow
      For Fila = 0 To DsGral.Tables(nomTaula).Rows.Count - 1
         Dim ComptesPosituius() As String
         Dim comptesNegatius() As String
         Try
            ' The arrays are declared without a value inside the loop, and the Try absorbs a
            ' failed clear.
            Array.Clear(ComptesPosituius, 0, ComptesPosituius.Length)
         Catch ex As Exception
         End Try
         Try
            Array.Clear(comptesNegatius, 0, comptesNegatius.Length)
         Catch ex As Exception
         End Try

         '-- Els posem entre "LIKE" per a que també apareguin els subcomptes i suports (ja que al entrar un compte posem "%")
         ComptesPosituius = DsGral.Tables(nomTaula).Rows(Fila).Item("ComptesPositius").ToString().Split(New Char() {","c})
         comptesNegatius = DsGral.Tables(nomTaula).Rows(Fila).Item("ComptesNegatius").ToString().Split(New Char() {","c})

         For Each Compt As String In ComptesPosituius
            If Compt <> "" Then
               ' The compte<>CompteSuperior condition leaves out rows that are their own parent.
               Rows = DsGral.ImpressioBalanc.Select("Compte LIKE'" & Compt & "%' and compte<>CompteSuperior", "")
               For Each row As DataRow In Rows
                  posarImport("AnyCursPositiu", nomTaula, Fila, row.Item("SD"), row.Item("SC"))
               Next
               Rows = DsGral.ImpressioBalanc2.Select("Compte LIKE'" & Compt & "%' and compte<>CompteSuperior", "")
               For Each row As DataRow In Rows
                  posarImport("AnteriorPositiu", nomTaula, Fila, row.Item("SD"), row.Item("SC"))
               Next
            End If
         Next

         For Each Compt As String In comptesNegatius
            If Compt <> "" Then
               Rows = DsGral.ImpressioBalanc.Select("Compte LIKE'" & Compt & "%' and compte<>CompteSuperior", "")
               For Each row As DataRow In Rows
                  posarImport("AnyCursNegatiu", nomTaula, Fila, row.Item("SD"), row.Item("SC"))
               Next
               Rows = DsGral.ImpressioBalanc2.Select("Compte LIKE'" & Compt & "%' and compte<>CompteSuperior", "")
               For Each row As DataRow In Rows
                  posarImport("AnteriorNegatiu", nomTaula, Fila, row.Item("SD"), row.Item("SC"))
               Next
            End If
         Next

      Next

   End Sub

   ''' <summary>
   ''' Adds one account's balance, SD minus SC with a null side counted as absent, into a field of
   ''' row idx in table nt. The negative names map onto the positive columns with the sign flipped.
   ''' For example, AnyCursNegatiu with SD 500 and SC 200 on an empty field stores -300; a later row
   ''' with only SC 100 adds 100, giving -200. When both values are null the field is left
   ''' unchanged.
   ''' </summary>
   Private Sub posarImport(ByVal Camp As String, ByVal nt As String, ByVal idx As Integer, ByVal val As Object, ByVal val2 As Object)
      Log.escriuLiniaLog("VIBAL", "posarImports" & vbTab & Camp & vbTab & nt & vbTab & idx & vbTab & val & vbTab & val2)

      sim = ""
      Select Case Camp.ToLower
         Case "anycursnegatiu"
            sim = "-"
            Camp = "AnyCursPositiu"
         Case "anteriornegatiu"
            sim = "-"
            Camp = "AnteriorPositiu"
         Case Else
            sim = "+"
      End Select

      Try
         ' An empty field is assigned directly instead of added to, because adding to DBNull would
         ' fail.
         If DsGral.Tables(nt).Rows(idx).Item(Camp) Is DBNull.Value Then
            If val Is DBNull.Value Then
               If Not (val2 Is DBNull.Value) Then
                  If sim = "-" Then
                     DsGral.Tables(nt).Rows(idx).Item(Camp) = CDec(val2)
                  Else
                     DsGral.Tables(nt).Rows(idx).Item(Camp) = -CDec(val2)
                  End If

               End If
            Else
               If Not (val2 Is DBNull.Value) Then
                  If sim = "-" Then
                     DsGral.Tables(nt).Rows(idx).Item(Camp) = -(CDec(val) - CDec(val2))
                  Else
                     DsGral.Tables(nt).Rows(idx).Item(Camp) = CDec(val) - CDec(val2)
                  End If
               Else
                  If sim = "-" Then
                     DsGral.Tables(nt).Rows(idx).Item(Camp) = -CDec(val)
                  Else
                     DsGral.Tables(nt).Rows(idx).Item(Camp) = CDec(val)
                  End If
               End If
            End If
         Else
            If val Is DBNull.Value Then
               If Not (val2 Is DBNull.Value) Then
                  If sim = "-" Then
                     DsGral.Tables(nt).Rows(idx).Item(Camp) += CDec(val2)
                  Else
                     DsGral.Tables(nt).Rows(idx).Item(Camp) -= CDec(val2)
                  End If

               End If
            Else
               If Not (val2 Is DBNull.Value) Then
                  If sim = "-" Then
                     DsGral.Tables(nt).Rows(idx).Item(Camp) -= CDec(val) - CDec(val2)
                  Else
                     DsGral.Tables(nt).Rows(idx).Item(Camp) += CDec(val) - CDec(val2)
                  End If
               Else
                  If sim = "-" Then
                     DsGral.Tables(nt).Rows(idx).Item(Camp) -= CDec(val)
                  Else
                     DsGral.Tables(nt).Rows(idx).Item(Camp) += CDec(val)
                  End If
               End If
            End If
         End If
      Catch ex As Exception
         ' A failed write is reported by message and the loop in EscollirGrupCompte goes on with
         ' the next row.
         MsgBox("posar import " + ex.Message, MsgBoxStyle.Critical)
      End Try

   End Sub

End Class
