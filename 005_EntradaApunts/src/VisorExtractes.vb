' Shows entries from the major table in the LlibreMajor table of DsVisor, always limited to the
' current company through the @IdEmpresa parameter. The constructor stores the caller's connection
' and an optional query. Load runs that stored query. The search button rebuilds a WHERE clause
' from the account, amount and operation boxes, then refills the grid with it.
Imports ClassesBd
Imports MySql.Data.MySqlClient

Public Class VisorExtractes

    Dim con As UtilitatsBD
    Dim dt As MySqlDataAdapter
    Dim sql As String = ""
    Dim Saldos(2) As Double
    Dim compte As Integer = 0
    Dim Opes As Integer = 0


    Public Sub New(ByVal connectar As UtilitatsBD)
        ' Aquesta crida és requerida pel Dissenyador.
        InitializeComponent()
        ' Afegiu el codi d'inicialització després de la crida a InitializeComponent()
        con = connectar
    End Sub
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal consulta As String)
        Me.New(connectar)
        setSql(consulta)
    End Sub

    ''' <summary>
    ''' Empty or null text is ignored, so the query set earlier stays in place.
    ''' </summary>
    Public Sub setSql(ByVal txt As String)
        If Not String.IsNullOrEmpty(txt) Then
            sql = txt
        End If
    End Sub

    Public Sub omplirVisor(ByVal txt As String)
        Dim i As Integer = 0
        ' Clearing first makes each fill replace the previous rows instead of adding to them.
        DsVisor.LlibreMajor.Clear()
        Try
            dt = New MySqlDataAdapter(txt, con.myCon)
            ' The company parameter is bound on every fill, so any query passed in can filter by
            ' @IdEmpresa.
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GlobalVars.GV.GVIdEmpresa)
            dt.Fill(DsVisor, "LlibreMajor")
        Catch ex As MySql.Data.MySqlClient.MySqlException
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Catch exNR As NullReferenceException
            System.Windows.Forms.MessageBox.Show(exNR.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub VisorExtractes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The connection is the caller's, so it stays open. Errors while closing are ignored.
        Try
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub VisorExtractes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        omplirVisor(sql)
    End Sub

    ''' <summary>
    ''' Parses with the current culture and writes with the invariant culture, so a decimal comma
    ''' comes out as a dot: "12,5" gives 12.5. Text that does not parse becomes NULL.
    ''' </summary>
    Private Function NumSql(ByVal txt As String) As String
        Dim valor As Double
        If Double.TryParse(txt, valor) Then
            Return valor.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    Private Sub btBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBuscar.Click
        sql = ""

        If TxtCompte.Text <> "" Then
            sql = " Where Compte=" & NumSql(TxtCompte.Text)
        End If
        If TxtImportMin.Text <> "" Then
            ' The checks look at the clause built so far, not at the boxes. Account 5, min 10 and
            ' max 20 give " Where Compte=5 And (Import between 10 And 20)".
            If sql.Contains("Compte") Then
                sql = sql & " And (Import between " & NumSql(TxtImportMin.Text)
            Else
                sql = " Where (Import between " & NumSql(TxtImportMin.Text)
            End If
        End If
        If TxtImportMax.Text <> "" Then
            If sql.Contains("Compte") Then
                If sql.Contains("Import") Then
                    sql = sql & " And " & NumSql(TxtImportMax.Text) & ")"
                Else
                    sql = sql & " And (Import between " & NumSql(TxtImportMax.Text) & _
                           " And " & NumSql(TxtImportMax.Text) & ")"
                End If
            Else
                If sql.Contains("Import") Then
                    sql = sql & " And " & NumSql(TxtImportMax.Text) & ")"
                Else
                    ' With only a maximum, that value is both bounds: max 20 gives "between 20 And
                    ' 20".
                    sql = " Where (Import between " & NumSql(TxtImportMax.Text) & _
                           " And " & NumSql(TxtImportMax.Text) & ")"
                End If
            End If
        Else
            ' With only a minimum, the open range is closed with the minimum itself: min 10 gives
            ' "between 10 And 10".
            If sql.Contains("Import") Then
                sql = sql & " And " & NumSql(TxtImportMin.Text) & ")"
            End If
        End If
        If TxtOp.Text <> "" Then
            ' "Impor" matches the Import clause, so an existing WHERE gets the operation added
            ' with And.
            If sql.Contains("Impor") Or sql.Contains("Compte") Then
                sql = sql & " And Operacio=" & NumSql(TxtOp.Text)
            Else
                sql = " Where Operacio=" & NumSql(TxtOp.Text)
            End If
        End If
        ' Only the current company's entries.
        If Not String.IsNullOrEmpty(sql) Then
            ' The built clause already starts with Where, so the company filter is added with And.
            omplirVisor("Select * From major" & sql & " And IdEmpresa=@IdEmpresa")
        Else
            omplirVisor("Select * From major Where IdEmpresa=@IdEmpresa")
        End If
    End Sub
End Class
