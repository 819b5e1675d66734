' Exports one company's accounting data to an XML file, with the company image saved beside it
' when one is stored. A caller first hands over the database connection through the constructor or
' passarCon. OmplirDS then loads every company table into the DSExportar dataset, and
' filtrarImports rewrites the decimal fields in place. exportarOk writes the result. The
' parameterless overload asks for a path and also writes the image. The other overload writes
' straight to a given path for a given company.
Imports ClassesBd
Imports GlobalVars
Public Class ExportarEmpresa

    Private con As UtilitatsBD
    Private rutines As RutinesUtilitaris
    Dim dt As MySql.Data.MySqlClient.MySqlDataAdapter

    ''' <summary>
    ''' Company id used when no explicit id is passed to OmplirDS. It stays 0 until the Shown
    ''' handler copies the global id, so a parameterless export before the form is shown selects
    ''' rows with id 0.
    ''' </summary>
    Private idEmpresa As Integer = 0
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The parameterless constructor leaves con and rutines unset, so passarCon must run before any
    ''' export.
    ''' </summary>
    Public Sub New(ByVal connectar As UtilitatsBD)
        Me.New()
        Me.passarCon(connectar)
    End Sub

    ''' <summary>
    ''' Both fields are set from the same connection, so the queries and the export-folder lookup
    ''' share one database.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        Me.con = connectar
        rutines = New RutinesUtilitaris(connectar)
    End Sub


    Private Sub ExportarEmpresa_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Asks for a collection when the form closes; any failure here is ignored so closing
            ' is never blocked.
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ExportarEmpresa_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        idEmpresa = GV.GVIdEmpresa
    End Sub
    ''' <summary>
    ''' Loads every exported table for company Xemp into DSExportar, each under the dataset table
    ''' name given to Fill. A value of 0 means "use idEmpresa". Nothing is assigned to the return
    ''' value.
    ''' </summary>
    Private Function OmplirDS(Optional ByVal Xemp As Integer = 0) As Boolean
        If Xemp = 0 Then
            Xemp = idEmpresa
        End If

        ' Clearing first keeps rows from an earlier export in the same form from being appended to
        ' this one.
        DSExportar.Clear()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From major Where IdEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "LlibreMajor")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From opepredefi Where IdEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "OpePredefi")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From marcaopepredefi Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "MarcaOpePredefi")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From concepte Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "Conceptes")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From placompte Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "PlaCompte")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From venciment Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "Venciment")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From moneda Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "Moneda")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From exercicis Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "Exercicis")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From diari Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "Diari")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From centrecostos Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "CentreCostos")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From balanc Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "BalancT")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From bancs Where idEmpresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "Bancs")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where idempresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "Config")

        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From amortitzacions Where idempresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "Amortitzacions")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From marcaamortitzacions Where idempresa=" & Xemp, con.myCon)
        dt.Fill(DSExportar, "MarcaAmortitzacions")
        ' Here the dataset table name matches the database table name, which comes from this fixed
        ' list. The company id is bound as a parameter instead of being concatenated.
        For Each taula As String In {"BalancActiuPassiu", "BalancAP7", "BalancAP8", "BalancAP9", "BalancAP10"}
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From " & taula & " Where idempresa=@IdEmpresa", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", Xemp)
            dt.Fill(DSExportar, taula)
        Next
        ' These two tables are optional: if either query fails, its table is left empty and the
        ' export still goes on.
        Try
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From pressupost Where idempresa=" & Xemp, con.myCon)
            dt.Fill(DSExportar, "Pressupost")
        Catch ex As Exception

        End Try
        Try
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From periodes Where idempresa=" & Xemp, con.myCon)
            dt.Fill(DSExportar, "Periodes")
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Turns the decimal point into a comma in the amount columns of each exported table, e.g. a
    ''' value whose text is "12.50" is written back as "12,50". ToString follows the current
    ''' culture, so text that already uses a comma is unchanged. Null cells are skipped.
    ''' </summary>
    Private Sub filtrarImports()
        Dim c As Integer = 0
        ' Each table has its own Try. If a column is missing or a value cannot be stored back, the
        ' rest of that table is skipped, but the later tables are still processed.
        Try
            For c = 0 To Me.DSExportar.LlibreMajor.Rows.Count - 1
                With Me.DSExportar.LlibreMajor.Rows(c)
                    If Not .Item("Canvi") Is DBNull.Value Then .Item("Canvi") = .Item("Canvi").ToString.Replace(".", ",")
                    If Not .Item("Debit") Is DBNull.Value Then .Item("Debit") = .Item("Debit").ToString.Replace(".", ",")
                    If Not .Item("Credit") Is DBNull.Value Then .Item("Credit") = .Item("Credit").ToString.Replace(".", ",")
                    If Not .Item("Import") Is DBNull.Value Then .Item("Import") = .Item("Import").ToString.Replace(".", ",")
                    ' ImportMultiM has its own Try, so a failure on that column does not stop the
                    ' row's EndEdit or the next rows.
                    Try
                        If Not .Item("ImportMultiM") Is DBNull.Value Then .Item("ImportMultiM") = .Item("ImportMultiM").ToString.Replace(".", ",")
                    Catch ex As Exception

                    End Try
                    .EndEdit()
                End With
            Next
        Catch ex As Exception

        End Try
        Try
            For c = 0 To Me.DSExportar.Bancs.Rows.Count - 1
                With Me.DSExportar.Bancs.Rows(c)
                    If Not .Item("Despeses") Is DBNull.Value Then .Item("Despeses") = .Item("Despeses").ToString.Replace(".", ",")
                    .EndEdit()
                End With
            Next
        Catch ex As Exception

        End Try
        Try
            For c = 0 To Me.DSExportar.OpePredefi.Rows.Count - 1
                With Me.DSExportar.OpePredefi.Rows(c)
                    If Not .Item("Canvi") Is DBNull.Value Then .Item("Canvi") = .Item("Canvi").ToString.Replace(".", ",")
                    If Not .Item("Debit") Is DBNull.Value Then .Item("Debit") = .Item("Debit").ToString.Replace(".", ",")
                    If Not .Item("Credit") Is DBNull.Value Then .Item("Credit") = .Item("Credit").ToString.Replace(".", ",")
                    If Not .Item("Import") Is DBNull.Value Then .Item("Import") = .Item("Import").ToString.Replace(".", ",")
                    Me.DSExportar.OpePredefi.Rows(c).EndEdit()
                End With
            Next
        Catch ex As Exception

        End Try

        Try
            For c = 0 To Me.DSExportar.Moneda.Rows.Count - 1
                If Not Me.DSExportar.Moneda.Rows(c).Item("Valor") Is DBNull.Value Then Me.DSExportar.Moneda.Rows(c).Item("Valor") = Me.DSExportar.Moneda.Rows(c).Item("Valor").ToString.Replace(".", ",")
                Me.DSExportar.Moneda.Rows(c).EndEdit()
            Next
        Catch ex As Exception

        End Try
        Try
            ' Amortitzacions is reached by name rather than through a typed property, and it is
            ' the only table here with Imports, Valor, ImportCompra and CuotaMensual.
            For c = 0 To Me.DSExportar.Tables("Amortitzacions").Rows.Count - 1
                With Me.DSExportar.Tables("Amortitzacions").Rows(c)
                    If Not .Item("Debit") Is DBNull.Value Then .Item("Debit") = .Item("Debit").ToString.Replace(".", ",")
                    If Not .Item("Canvi") Is DBNull.Value Then .Item("Canvi") = .Item("Canvi").ToString.Replace(".", ",")
                    If Not .Item("Credit") Is DBNull.Value Then .Item("Credit") = .Item("Credit").ToString.Replace(".", ",")
                    If Not .Item("Imports") Is DBNull.Value Then .Item("Imports") = .Item("Imports").ToString.Replace(".", ",")
                    If Not .Item("Valor") Is DBNull.Value Then .Item("Valor") = .Item("Valor").ToString.Replace(".", ",")
                    If Not .Item("ImportCompra") Is DBNull.Value Then .Item("ImportCompra") = .Item("ImportCompra").ToString.Replace(".", ",")
                    If Not .Item("CuotaMensual") Is DBNull.Value Then .Item("CuotaMensual") = .Item("CuotaMensual").ToString.Replace(".", ",")
                    .EndEdit()
                End With
            Next
        Catch ex As Exception

        End Try
        Try
            For c = 0 To Me.DSExportar.Venciment.Rows.Count - 1
                With Me.DSExportar.Venciment.Rows(c)
                    If Not .Item("Debit") Is DBNull.Value Then .Item("Debit") = .Item("Debit").ToString.Replace(".", ",")
                    If Not .Item("Credit") Is DBNull.Value Then .Item("Credit") = .Item("Credit").ToString.Replace(".", ",")
                    If Not .Item("Import") Is DBNull.Value Then .Item("Import") = .Item("Import").ToString.Replace(".", ",")
                    .EndEdit()
                End With
            Next
        Catch ex As Exception

        End Try
        Try
            For c = 0 To Me.DSExportar.Pressupost.Rows.Count - 1
                If Not Me.DSExportar.Pressupost.Rows(c).Item("Debit") Is DBNull.Value Then Me.DSExportar.Pressupost.Rows(c).Item("Debit") = Me.DSExportar.Pressupost.Rows(c).Item("Debit").ToString.Replace(".", ",")
                If Not Me.DSExportar.Pressupost.Rows(c).Item("Credit") Is DBNull.Value Then Me.DSExportar.Pressupost.Rows(c).Item("Credit") = Me.DSExportar.Pressupost.Rows(c).Item("Credit").ToString.Replace(".", ",")
                Me.DSExportar.Pressupost.Rows(c).EndEdit()
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Suggests the company name as the file name. If the name is empty or cannot be read, a fixed
    ''' default name is used instead.
    ''' </summary>
    Private Sub BTAcceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTAcceptar.Click
        Try
            SdGuardar.FileName = CType(con.getNomEmpresa, String)
            If SdGuardar.FileName = "" Then SdGuardar.FileName = "HermesG2"
        Catch ex As Exception
            SdGuardar.FileName = "HermesG2"
        End Try
        exportarOk()
    End Sub

    ''' <summary>
    ''' Interactive export: loads and converts the data, lets the user choose a file, writes the XML
    ''' and then the company image. It returns True only when the dialog is accepted and the XML is
    ''' written; on cancel nothing is written and it returns False.
    ''' </summary>
    Public Function exportarOk() As Boolean
        Dim ruta As String = ""
        Dim Te As Boolean = False
        OmplirDS()
        filtrarImports()
        Try
            ' Starts the dialog in the configured export folder when one can be read; otherwise
            ' the dialog's default folder is kept.
            SdGuardar.InitialDirectory = rutines.getRutaExpImp()
        Catch ex As Exception
        End Try
        If SdGuardar.ShowDialog() = DialogResult.OK Then
            ruta = SdGuardar.FileName

            ' The check ignores case, so "Empresa" becomes "Empresa.XML" while "empresa.xml" is
            ' kept as is.
            If Not ruta.ToUpper.EndsWith(".XML") Then
                ruta &= ".XML"
            End If

            ' An error while writing the XML is not caught here and leaves this method, so the
            ' image is not written and the form stays open.
            Me.DSExportar.WriteXml(ruta)
            Dim pic As New PictureBox
            Try
                Dim RL As MySql.Data.MySqlClient.MySqlDataReader
                ' The image query uses GV.GVIdEmpresa directly, not the id that OmplirDS used.
                RL = con.executaSelect("Select RutaImatge From configuracio Where IdEmpresa=" & GV.GVIdEmpresa)
                If RL.HasRows Then
                    While RL.Read
                        Try
                            If Not RL.IsDBNull(0) Then
                                Try
                                    ' The RutaImatge column is read as raw image bytes rather than
                                    ' as a path.
                                    Dim Arr() As Byte = RL.GetValue(0)
                                    Using ms As New IO.MemoryStream(Arr), img As Image = Bitmap.FromStream(ms)
                                        pic.Image = img
                                        ' The image goes next to the XML with the same name, e.g.
                                        ' "Empresa.XML" gives "Empresa.jpg". Each row read saves
                                        ' to that one file, so a later row overwrites an earlier
                                        ' one.
                                        pic.Image.Save(IO.Path.ChangeExtension(ruta, ".jpg"))
                                    End Using

                                Catch ex As Exception
                                    ' Bytes that cannot be decoded only skip the image; the export
                                    ' is still reported as done.
                                    pic.Image = Nothing
                                End Try
                            End If
                        Catch ex As Exception

                        End Try
                    End While
                End If
                RL.Close()

            Catch ex As Exception

            End Try
            ' Clears the image reference before disposing of the PictureBox, which is only a
            ' temporary holder for the save.
            pic.Image = Nothing
            pic.Dispose()

            Te = True
            Me.Close()
        Else
            Te = False
        End If
        Return Te
    End Function

    ''' <summary>
    ''' Export without a dialog, to RutaExt for company xemp; an xemp of 0 falls back to idEmpresa.
    ''' No extension is added and no image is saved. Only a missing directory is caught, showing a
    ''' message and returning False; any other error leaves the method.
    ''' </summary>
    Public Function exportarOk(ByVal RutaExt As String, ByVal xemp As Integer) As Boolean
        Dim Te As Boolean = False
        OmplirDS(xemp)
        filtrarImports()
        Try
            Me.DSExportar.WriteXml(RutaExt)
            Te = True
            Me.Close()
        Catch ex As System.IO.DirectoryNotFoundException
            MsgBox("Directori no trobat.")
            Te = False
        End Try
        Return Te
    End Function
End Class
