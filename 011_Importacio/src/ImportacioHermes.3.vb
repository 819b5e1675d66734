' Loads the current company's rows from each accounting table in the MySQL database into its own
' typed DataSet table, one private function per table, so the import form can work on them in
' memory. Each function follows the same pattern: it empties the target DataTable, builds a
' parameterised SELECT filtered on GV.GVIdEmpresa, keeps the adapter and a MySqlCommandBuilder in
' form fields so a later Update on that adapter can write changes back, and then fills the table.
' A function returns True only when at least one row arrived; an empty table and a caught
' MySqlException both give False, the latter after a message box. GV.GVIdEmpresa and con.myCon
' must be set before any of these functions is called.
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports DataSetGeneral
Imports GlobalVars

Partial Public Class ImportacioHermes
    Inherits System.Windows.Forms.Form

    'Ds de millora de diferents taules

    'Cbs de millora de diferents taules

#Region "Omplir Ds"

    ''' <summary>
    ''' Fills DsGral3.Moneda. If the company has three currency rows, Fill returns 3 and the
    ''' function returns True; with zero rows it returns False even though no error occurred.
    ''' </summary>
    Private Function omplirDsMonedes() As Boolean
        ' The clear runs before the Try, so the table is left empty even if the query then fails,
        ' and no rows from an earlier load or another company survive.
        DsGral3.Moneda.Clear()
        Try
            ' With constraints off, Fill can load rows that would break the typed dataset's keys
            ' or relations, for example rows whose parent table hasn't been loaded yet, instead of
            ' throwing ConstraintException. The setting stays off after the function returns.
            DsGral3.EnforceConstraints = False
            ' The field DTD is replaced on every call. Passing the company through @IdEmpresa
            ' keeps its value out of the SQL text.
            DTD = New MySqlDataAdapter("Select * From moneda Where  IdEmpresa=@IdEmpresa", con.myCon)
            DTD.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            ' When DTD.Update is later called, the builder derives INSERT, UPDATE and DELETE
            ' commands from this SELECT. It needs the result to include a primary key or unique
            ' column; without one it can't generate the update and delete commands.
            CBD = New MySqlCommandBuilder(DTD)
            ' The generated UPDATE sets only the columns whose values changed in the row, not
            ' every column.
            CBD.SetAllValues = False
            ' The WHERE clause of the generated UPDATE and DELETE compares only the key. A row
            ' that someone else changed in the database after this load is overwritten without a
            ' concurrency error.
            CBD.ConflictOption = ConflictOption.OverwriteChanges
            ' "Moneda" must match the typed table's name so that Fill's default mapping loads into
            ' the DsGral3.Moneda cleared above; any other name would make Fill add a new table.
            ' Fill opens con.myCon if it is closed and closes it again afterwards.
            Return DTD.Fill(DsGral3, "Moneda") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the major table into DsGral2.LlibreMajor. The database table and the DataTable have
    ''' different names; the second argument to Fill decides the target.
    ''' </summary>
    Private Function omplirdsMajor() As Boolean
        DsGral2.LlibreMajor.Clear()
        Try
            ' As in the currency load, constraints are suspended, here on DsGral2 only.
            DsGral2.EnforceConstraints = False
            DTM = New MySqlDataAdapter("Select * From major Where  IdEmpresa=@IdEmpresa", con.myCon)
            DTM.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBM = New MySqlCommandBuilder(DTM)
            CBM.SetAllValues = False
            CBM.ConflictOption = ConflictOption.OverwriteChanges
            Return DTM.Fill(DsGral2, "LlibreMajor") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads balanc into DsGral4.BalancT without touching EnforceConstraints. A row that violates
    ''' DsGral4's constraints therefore raises ConstraintException, which is not a MySqlException
    ''' and is not caught by this Catch.
    ''' </summary>
    Private Function omplirDsBalanc() As Boolean
        DsGral4.BalancT.Clear()
        Try
            DTB = New MySqlDataAdapter("Select * From balanc Where IdEmpresa=@IdEmpresa", con.myCon)
            DTB.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBB = New MySqlCommandBuilder(DTB)
            CBB.SetAllValues = False
            CBB.ConflictOption = ConflictOption.OverwriteChanges
            ' True means at least one balance row exists for the current company.
            Return DTB.Fill(DsGral4, "BalancT") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the company's exercicis rows into DsGral5.Exercicis with the same adapter and builder
    ''' setup as balanc.
    ''' </summary>
    Private Function omplirDsExercici() As Boolean
        DsGral5.Exercicis.Clear()
        Try
            DTE = New MySqlDataAdapter("Select * From exercicis Where IdEmpresa=@IdEmpresa", con.myCon)
            DTE.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBE = New MySqlCommandBuilder(DTE)
            CBE.SetAllValues = False
            CBE.ConflictOption = ConflictOption.OverwriteChanges
            Return DTE.Fill(DsGral5, "Exercicis") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads diari into Dsgral9.Diari. Here the builder options are set in the opposite order,
    ''' which makes no difference because both are applied before any Update.
    ''' </summary>
    Private Function omplirDsDiari() As Boolean
        Dsgral9.Diari.Clear()
        Try
            ' The adapter goes into DTJournal, whose name doesn't follow the table name like most
            ' of the other fields. Any later save of the journal must use this field.
            DTJournal = New MySqlDataAdapter("Select * From diari Where IdEmpresa=@IdEmpresa", con.myCon)
            DTJournal.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBJ = New MySqlCommandBuilder(DTJournal)
            CBJ.ConflictOption = ConflictOption.OverwriteChanges
            CBJ.SetAllValues = False
            Return DTJournal.Fill(Dsgral9, "Diari") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads opepredefi into Dsgral8.OpePredefi, with the adapter kept in DTOpe and its builder in
    ''' CBOpe.
    ''' </summary>
    Private Function omplirDsOpePredefi() As Boolean
        Dsgral8.OpePredefi.Clear()
        Try
            DTOpe = New MySqlDataAdapter("Select * From opepredefi Where IdEmpresa=@IdEmpresa", con.myCon)
            DTOpe.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBOpe = New MySqlCommandBuilder(DTOpe)
            CBOpe.ConflictOption = ConflictOption.OverwriteChanges
            CBOpe.SetAllValues = False
            Return DTOpe.Fill(Dsgral8, "OpePredefi") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads marcaopepredefi into Dsgral10.MarcaOpePredefi. Because EnforceConstraints is left
    ''' unchanged, loading this before OpePredefi can fail if Dsgral10 defines a relation to it.
    ''' </summary>
    Private Function omplirDsMarcaOpePredefi() As Boolean
        Dsgral10.MarcaOpePredefi.Clear()
        Try
            DTMarcaOped = New MySqlDataAdapter("Select * From marcaopepredefi Where IdEmpresa=@IdEmpresa", con.myCon)
            DTMarcaOped.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBMO = New MySqlCommandBuilder(DTMarcaOped)
            CBMO.ConflictOption = ConflictOption.OverwriteChanges
            CBMO.SetAllValues = False
            Return DTMarcaOped.Fill(Dsgral10, "MarcaOpePredefi") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads bancs into Dsgral6.Bancs. False can mean either that the company has no banks or that
    ''' the query failed.
    ''' </summary>
    Private Function omplirDsBancs() As Boolean
        Dsgral6.Bancs.Clear()
        Try
            DTBS = New MySqlDataAdapter("Select * From bancs Where IdEmpresa=@IdEmpresa", con.myCon)
            DTBS.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBBS = New MySqlCommandBuilder(DTBS)
            CBBS.ConflictOption = ConflictOption.OverwriteChanges
            CBBS.SetAllValues = False
            Return DTBS.Fill(Dsgral6, "Bancs") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads centrecostos into Dsgral7.CentreCostos through DTCC and CBCC.
    ''' </summary>
    Private Function omplirDsCentreCost() As Boolean
        Dsgral7.CentreCostos.Clear()
        Try
            DTCC = New MySqlDataAdapter("Select * From centrecostos Where IdEmpresa=@IdEmpresa", con.myCon)
            DTCC.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBCC = New MySqlCommandBuilder(DTCC)
            CBCC.ConflictOption = ConflictOption.OverwriteChanges
            CBCC.SetAllValues = False
            Return DTCC.Fill(Dsgral7, "CentreCostos") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads amortitzacions into Dsgral11.Amortitzacions. Each call creates a new adapter and
    ''' builder, so updates go through the objects from the most recent load.
    ''' </summary>
    Private Function omplirDsAmortitzacions() As Boolean
        Dsgral11.Amortitzacions.Clear()
        Try
            DTAmortitzacions = New MySqlDataAdapter("Select * From amortitzacions Where IdEmpresa=@IdEmpresa", con.myCon)
            DTAmortitzacions.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBAmo = New MySqlCommandBuilder(DTAmortitzacions)
            CBAmo.ConflictOption = ConflictOption.OverwriteChanges
            CBAmo.SetAllValues = False
            Return DTAmortitzacions.Fill(Dsgral11, "Amortitzacions") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads marcaamortitzacions into Dsgral12.MarcaAmortitzacions, following the same clear, fill
    ''' and return-count pattern.
    ''' </summary>
    Private Function omplirDsMarcaAmortitzacions() As Boolean
        Dsgral12.MarcaAmortitzacions.Clear()
        Try
            DTMarcaAmortitzacions = New MySqlDataAdapter("Select * From marcaamortitzacions Where IdEmpresa=@IdEmpresa", con.myCon)
            DTMarcaAmortitzacions.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBMarcaAmo = New MySqlCommandBuilder(DTMarcaAmortitzacions)
            CBMarcaAmo.ConflictOption = ConflictOption.OverwriteChanges
            CBMarcaAmo.SetAllValues = False
            Return DTMarcaAmortitzacions.Fill(Dsgral12, "MarcaAmortitzacions") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the company's configuracio rows into Dsgral13.Config. A False result here means no
    ''' configuration row exists for GV.GVIdEmpresa, unless a message box reported an SQL error.
    ''' </summary>
    Private Function omplirDsconfig() As Boolean
        Dsgral13.Config.Clear()
        Try
            DTConfig = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=@IdEmpresa", con.myCon)
            DTConfig.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBConfiguracio = New MySqlCommandBuilder(DTConfig)
            CBConfiguracio.ConflictOption = ConflictOption.OverwriteChanges
            CBConfiguracio.SetAllValues = False
            Return DTConfig.Fill(Dsgral13, "Config") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads venciment into Dsgral14.Venciment through DTVenci, with CBVenci generating the
    ''' write-back commands.
    ''' </summary>
    Private Function omplirDsVenci() As Boolean
        Dsgral14.Venciment.Clear()
        Try
            DTVenci = New MySqlDataAdapter("Select * From venciment Where IdEmpresa=@IdEmpresa", con.myCon)
            DTVenci.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBVenci = New MySqlCommandBuilder(DTVenci)
            CBVenci.ConflictOption = ConflictOption.OverwriteChanges
            CBVenci.SetAllValues = False
            Return DTVenci.Fill(Dsgral14, "Venciment") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads pressupost into Dsgral15.Pressupost.
    ''' </summary>
    Private Function omplirDsPressupost() As Boolean
        Dsgral15.Pressupost.Clear()
        Try
            DTPressupost = New MySqlDataAdapter("Select * From pressupost Where IdEmpresa=@IdEmpresa", con.myCon)
            DTPressupost.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBPressupost = New MySqlCommandBuilder(DTPressupost)
            CBPressupost.ConflictOption = ConflictOption.OverwriteChanges
            CBPressupost.SetAllValues = False
            Return DTPressupost.Fill(Dsgral15, "Pressupost") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads balancactiupassiu into DsBalancAP.BalancActiuPassiu. From here on, each balance
    ''' variant has its own dataset, adapter and builder.
    ''' </summary>
    Private Function omplirDsBalancAP() As Boolean
        DsBalancAP.BalancActiuPassiu.Clear()
        Try
            DTBalancAP = New MySqlDataAdapter("Select * From balancactiupassiu Where IdEmpresa=@IdEmpresa", con.myCon)
            DTBalancAP.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBBalancAP = New MySqlCommandBuilder(DTBalancAP)
            CBBalancAP.ConflictOption = ConflictOption.OverwriteChanges
            CBBalancAP.SetAllValues = False
            Return DTBalancAP.Fill(DsBalancAP, "BalancActiuPassiu") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads balancap7 into DsBalancAP7.BalancAP7. The 8, 9 and 10 variants below differ only in
    ''' the table name and the fields they use.
    ''' </summary>
    Private Function omplirDsBalancAP7() As Boolean
        DsBalancAP7.BalancAP7.Clear()
        Try
            DTBalancAP7 = New MySqlDataAdapter("Select * From balancap7 Where IdEmpresa=@IdEmpresa", con.myCon)
            DTBalancAP7.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBBalancAP7 = New MySqlCommandBuilder(DTBalancAP7)
            CBBalancAP7.ConflictOption = ConflictOption.OverwriteChanges
            CBBalancAP7.SetAllValues = False
            Return DTBalancAP7.Fill(DsBalancAP7, "BalancAP7") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads balancap8 into DsBalancAP8.BalancAP8 through DTBalancAP8 and CBBalancAP8.
    ''' </summary>
    Private Function omplirDsBalancAP8() As Boolean
        DsBalancAP8.BalancAP8.Clear()
        Try
            DTBalancAP8 = New MySqlDataAdapter("Select * From balancap8 Where IdEmpresa=@IdEmpresa", con.myCon)
            DTBalancAP8.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBBalancAP8 = New MySqlCommandBuilder(DTBalancAP8)
            CBBalancAP8.ConflictOption = ConflictOption.OverwriteChanges
            CBBalancAP8.SetAllValues = False
            Return DTBalancAP8.Fill(DsBalancAP8, "BalancAP8") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads balancap9 into DsBalancAP9.BalancAP9 through DTBalancAP9 and CBBalancAP9.
    ''' </summary>
    Private Function omplirDsBalancAP9() As Boolean
        DsBalancAP9.BalancAP9.Clear()
        Try
            DTBalancAP9 = New MySqlDataAdapter("Select * From balancap9 Where IdEmpresa=@IdEmpresa", con.myCon)
            DTBalancAP9.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBBalancAP9 = New MySqlCommandBuilder(DTBalancAP9)
            CBBalancAP9.ConflictOption = ConflictOption.OverwriteChanges
            CBBalancAP9.SetAllValues = False
            Return DTBalancAP9.Fill(DsBalancAP9, "BalancAP9") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads balancap10 into DsBalancAP10.BalancAP10 through DTBalancAP10 and CBBalancAP10.
    ''' </summary>
    Private Function omplirDsBalancAP10() As Boolean
        DsBalancAP10.BalancAP10.Clear()
        Try
            DTBalancAP10 = New MySqlDataAdapter("Select * From balancap10 Where IdEmpresa=@IdEmpresa", con.myCon)
            DTBalancAP10.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBBalancAP10 = New MySqlCommandBuilder(DTBalancAP10)
            CBBalancAP10.ConflictOption = ConflictOption.OverwriteChanges
            CBBalancAP10.SetAllValues = False
            Return DTBalancAP10.Fill(DsBalancAP10, "BalancAP10") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads periodes into DsPeriodes.Periodes. As in every function here, the table is emptied
    ''' first and True is returned only when Fill added at least one row.
    ''' </summary>
    Private Function omplirDsPeriodes() As Boolean
        DsPeriodes.Periodes.Clear()
        Try
            DTPeriodes = New MySqlDataAdapter("Select * From periodes Where IdEmpresa=@IdEmpresa", con.myCon)
            DTPeriodes.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            CBPeriodes = New MySqlCommandBuilder(DTPeriodes)
            CBPeriodes.ConflictOption = ConflictOption.OverwriteChanges
            CBPeriodes.SetAllValues = False
            Return DTPeriodes.Fill(DsPeriodes, "Periodes") > 0
        Catch exc As MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try
    End Function

#End Region

End Class
