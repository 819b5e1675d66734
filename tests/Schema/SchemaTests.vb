Imports NUnit.Framework
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports ClassesBd

''' <summary>
''' La base de dades d'una instal·lació nova (db/schema.sql i db/seed.sql, carregats per scripts/db.sh):
''' l'usuari 1 / admin entra per la finestra ValidarUsuari i el seu menú és el d'opcionsmenu, que
''' coincideix amb OpcionsMenuValid.XML. Només llegeix les files de la primera instal·lació.
''' </summary>
<TestFixture>
Public Class SchemaTests
    Private con As UtilitatsBD

    <SetUp>
    Public Sub Preparar()
        con = New UtilitatsBD()
    End Sub

    <TearDown>
    Public Sub Netejar()
        con.TancaCon()
    End Sub

    Private Shared Function Control(ByVal f As Form, ByVal nom As String) As Control
        Return f.Controls.Find(nom, True)(0)
    End Function

    ''' <summary>Perdre el focus, que és quan ValidarUsuari consulta la base de dades.</summary>
    Private Shared Sub PerdreFocus(ByVal c As Control)
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Function Files(ByVal sql As String) As List(Of Object())
        Dim res As New List(Of Object())
        Dim lector As MySqlDataReader = con.executaSelect(sql)
        Try
            While lector.Read()
                Dim fila(lector.FieldCount - 1) As Object
                lector.GetValues(fila)
                res.Add(fila)
            End While
        Finally
            lector.Close()
        End Try
        Return res
    End Function

    <Test, Timeout(60000)>
    Public Sub PrimeraInstallacio_UsuariEntraIVeuElMenu()
        Dim v As New HermesComptable.ValidarUsuari(con)
        Try
            v.Show()
            Control(v, "TxtNumUsr").Text = "1"
            PerdreFocus(Control(v, "TxtNumUsr"))
            Assert.AreEqual("Administrador", Control(v, "TxtNomUsr").Text)
            Assert.AreEqual("Catala", v.idioma)
            Assert.AreEqual("2-Administrador", v.nivellUsr)

            Control(v, "TxtPwd").Text = "admin"
            PerdreFocus(Control(v, "TxtPwd"))
            Dim empreses As ComboBox = CType(Control(v, "CBEmpreses"), ComboBox)
            Assert.AreEqual(1, empreses.Items.Count)
            StringAssert.Contains("Empresa", empreses.Items(0).ToString)
            StringAssert.Contains("001", empreses.Items(0).ToString)
            Assert.AreEqual(1, v.codiEmpUsr)

            ' El menú com el llegeix MenuPral: opcions per pare, amb el text de l'idioma de l'usuari,
            ' actives si l'empresa-usuari en té el permís.
            Dim permisos As New HashSet(Of Integer)
            For Each f As Object() In Files("Select IdOpc From menuempresausuari Where IdUsrEmp=" & v.codiEmpUsr)
                permisos.Add(CInt(f(0)))
            Next
            Dim principal = Files("Select IdOpc, NumOpcio, " & v.idioma & ", NomForm From opcionsmenu where NumOpcio=0")
            Assert.AreEqual(9, principal.Count)
            For Each f As Object() In principal
                Assert.IsTrue(permisos.Contains(CInt(f(0))), "Sense permís: " & f(2).ToString)
                If CInt(f(0)) = 9 Then Continue For
                Dim submenu = Files("Select IdOpc, NumOpcio, " & v.idioma & ", NomForm From opcionsmenu where NumOpcio=" & CInt(f(0)))
                Assert.IsNotEmpty(submenu, f(2).ToString)
                For Each s As Object() In submenu
                    Assert.IsTrue(permisos.Contains(CInt(s(0))), "Sense permís: " & s(2).ToString)
                    Assert.IsFalse(IsDBNull(s(3)), s(2).ToString)
                Next
            Next
        Finally
            v.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Cada opció del menú obre una finestra tal com ho fa MenuPral.obrirOpcions: la classe
    ''' HermesComptable.NomForm, o si no hi és, la classe NomForm de l'assemblat anomenat pel text abans
    ''' del primer punt; una finestra amb constructor sense arguments i passarCon(UtilitatsBD).
    ''' </summary>
    <Test>
    Public Sub OpcionsMenu_CadaOpcioObreUnaFinestra()
        Dim propi As Assembly = GetType(HermesComptable.ValidarUsuari).Assembly
        Dim opcions = Files("Select IdOpc, NomForm From opcionsmenu Where NumOpcio<>0")
        Assert.IsNotEmpty(opcions)
        Dim errors As New List(Of String)
        For Each f As Object() In opcions
            Dim nomForm As String = f(1).ToString
            Try
                Dim tipus As Type = propi.GetType("HermesComptable." & nomForm)
                If tipus Is Nothing Then tipus = Assembly.Load(nomForm.Substring(0, nomForm.IndexOf("."))).GetType(nomForm)
                If tipus Is Nothing OrElse Not GetType(Form).IsAssignableFrom(tipus) OrElse tipus.GetConstructor(Type.EmptyTypes) Is Nothing _
                   OrElse tipus.GetMethod("passarCon", New Type() {GetType(UtilitatsBD)}) Is Nothing Then errors.Add(nomForm)
            Catch ex As Exception
                errors.Add(nomForm & ": " & ex.Message)
            End Try
        Next
        Assert.IsEmpty(errors, String.Join("; ", errors))
    End Sub

    ''' <summary>
    ''' OpcionsMenuValid.XML, a la carpeta del programa, es llegeix a DSVerificarBD.OpcionsMenu com fa
    ''' VerficadorBD.ActuaMenu i dona les mateixes opcions que opcionsmenu; i la base de dades ja té totes
    ''' les taules i columnes de DSVerificarBD que el verificador crearia o afegiria.
    ''' </summary>
    <Test>
    Public Sub Verificador_MenuXmlITaulesCoincideixenAmbLaBaseDeDades()
        Dim ds As DataSet = CType(Assembly.Load("VerificarBD").CreateInstance("VerificarBD.DSVerificarBD"), DataSet)
        ds.Tables("OpcionsMenu").ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OpcionsMenuValid.XML"))
        Dim bd = Files("Select IdOpc, NumOpcio, Catala, ifnull(NomForm,'') From opcionsmenu Order by IdOpc")
        Dim xml = ds.Tables("OpcionsMenu").Select("", "IdOpc")
        Assert.AreEqual(bd.Count, xml.Length)
        For i As Integer = 0 To xml.Length - 1
            Assert.AreEqual(bd(i)(0), xml(i)("IdOpc"))
            Assert.AreEqual(bd(i)(1), xml(i)("NumOpcio"))
            Assert.AreEqual(bd(i)(2), xml(i)("Catala"))
            Assert.AreEqual(bd(i)(3), xml(i)("NomForm").ToString)
        Next

        Dim columnes As New HashSet(Of String)
        For Each f As Object() In Files("Select lower(concat(table_name,'.',column_name)) From information_schema.columns Where table_schema=database()")
            columnes.Add(f(0).ToString)
        Next
        Using verificador As Form = CType(Assembly.Load("VerificarBD").CreateInstance("VerificarBD.VerficadorBD"), Form)
            For Each taula As Object In CType(verificador.Controls.Find("CBLTaulesBD", True)(0), ListBox).Items
                For Each c As DataColumn In ds.Tables(taula.ToString).Columns
                    Assert.IsTrue(columnes.Contains((taula.ToString & "." & c.ColumnName).ToLower), taula.ToString & "." & c.ColumnName)
                Next
            Next
        End Using
    End Sub
End Class
