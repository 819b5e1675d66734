Partial Public Class DsGeneral
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UsuarisRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsuaris = CType(Me.Table,UsuarisDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Codi_Usuari() As Integer
            Get
                Return CType(Me(Me.tableUsuaris.Codi_UsuariColumn),Integer)
            End Get
            Set
                Me(Me.tableUsuaris.Codi_UsuariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nom_Usuari() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuaris.Nom_UsuariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nom_Usuari' de la tabla 'Usuaris' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuaris.Nom_UsuariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pwd() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuaris.PwdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pwd' de la tabla 'Usuaris' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuaris.PwdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nivell_Usuari() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuaris.Nivell_UsuariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nivell_Usuari' de la tabla 'Usuaris' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuaris.Nivell_UsuariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Alies() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuaris.AliesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Alies' de la tabla 'Usuaris' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuaris.AliesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Idioma() As String
            Get
                Return CType(Me(Me.tableUsuaris.IdiomaColumn),String)
            End Get
            Set
                Me(Me.tableUsuaris.IdiomaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NivellUsuarisRow() As NivellUsuarisRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Usuaris_NivellUsuaris")),NivellUsuarisRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Usuaris_NivellUsuaris"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNom_UsuariNull() As Boolean
            Return Me.IsNull(Me.tableUsuaris.Nom_UsuariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNom_UsuariNull()
            Me(Me.tableUsuaris.Nom_UsuariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPwdNull() As Boolean
            Return Me.IsNull(Me.tableUsuaris.PwdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPwdNull()
            Me(Me.tableUsuaris.PwdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNivell_UsuariNull() As Boolean
            Return Me.IsNull(Me.tableUsuaris.Nivell_UsuariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNivell_UsuariNull()
            Me(Me.tableUsuaris.Nivell_UsuariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAliesNull() As Boolean
            Return Me.IsNull(Me.tableUsuaris.AliesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAliesNull()
            Me(Me.tableUsuaris.AliesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OpcionsMenuRow
        Inherits Global.System.Data.DataRow
        
        Private tableOpcionsMenu As OpcionsMenuDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOpcionsMenu = CType(Me.Table,OpcionsMenuDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdOpc() As Integer
            Get
                Return CType(Me(Me.tableOpcionsMenu.IdOpcColumn),Integer)
            End Get
            Set
                Me(Me.tableOpcionsMenu.IdOpcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumOpcio() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu.NumOpcioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NumOpcio' de la tabla 'OpcionsMenu' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu.NumOpcioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Catala() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu.CatalaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Catala' de la tabla 'OpcionsMenu' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu.CatalaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Castella() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu.CastellaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Castella' de la tabla 'OpcionsMenu' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu.CastellaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Frances() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu.FrancesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Frances' de la tabla 'OpcionsMenu' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu.FrancesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomForm() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu.NomFormColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NomForm' de la tabla 'OpcionsMenu' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu.NomFormColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumOpcioNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.NumOpcioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumOpcioNull()
            Me(Me.tableOpcionsMenu.NumOpcioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCatalaNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.CatalaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCatalaNull()
            Me(Me.tableOpcionsMenu.CatalaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCastellaNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.CastellaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCastellaNull()
            Me(Me.tableOpcionsMenu.CastellaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFrancesNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.FrancesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFrancesNull()
            Me(Me.tableOpcionsMenu.FrancesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNomFormNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.NomFormColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNomFormNull()
            Me(Me.tableOpcionsMenu.NomFormColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetOpcionsMenu1Rows() As OpcionsMenu1Row()
            If (Me.Table.ChildRelations("OpcionsMenu_OpcionsMenu1") Is Nothing) Then
                Return New OpcionsMenu1Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("OpcionsMenu_OpcionsMenu1")),OpcionsMenu1Row())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MenuEmpresaUsuariRow
        Inherits Global.System.Data.DataRow
        
        Private tableMenuEmpresaUsuari As MenuEmpresaUsuariDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMenuEmpresaUsuari = CType(Me.Table,MenuEmpresaUsuariDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableMenuEmpresaUsuari.idColumn),Integer)
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdUsrEmp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMenuEmpresaUsuari.IdUsrEmpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdUsrEmp' de la tabla 'MenuEmpresaUsuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.IdUsrEmpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdOpc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMenuEmpresaUsuari.IdOpcColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdOpc' de la tabla 'MenuEmpresaUsuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.IdOpcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Privilegis() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMenuEmpresaUsuari.PrivilegisColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Privilegis' de la tabla 'MenuEmpresaUsuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.PrivilegisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrivilegiComptes() As String
            Get
                Try 
                    Return CType(Me(Me.tableMenuEmpresaUsuari.PrivilegiComptesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PrivilegiComptes' de la tabla 'MenuEmpresaUsuari' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.PrivilegiComptesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIdUsrEmpNull() As Boolean
            Return Me.IsNull(Me.tableMenuEmpresaUsuari.IdUsrEmpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIdUsrEmpNull()
            Me(Me.tableMenuEmpresaUsuari.IdUsrEmpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIdOpcNull() As Boolean
            Return Me.IsNull(Me.tableMenuEmpresaUsuari.IdOpcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIdOpcNull()
            Me(Me.tableMenuEmpresaUsuari.IdOpcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPrivilegisNull() As Boolean
            Return Me.IsNull(Me.tableMenuEmpresaUsuari.PrivilegisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPrivilegisNull()
            Me(Me.tableMenuEmpresaUsuari.PrivilegisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPrivilegiComptesNull() As Boolean
            Return Me.IsNull(Me.tableMenuEmpresaUsuari.PrivilegiComptesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPrivilegiComptesNull()
            Me(Me.tableMenuEmpresaUsuari.PrivilegiComptesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class empresausuariRow
        Inherits Global.System.Data.DataRow
        
        Private tableempresausuari As empresausuariDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableempresausuari = CType(Me.Table,empresausuariDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Codi_Empresa() As Integer
            Get
                Return CType(Me(Me.tableempresausuari.Codi_EmpresaColumn),Integer)
            End Get
            Set
                Me(Me.tableempresausuari.Codi_EmpresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Codi_Usuari() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableempresausuari.Codi_UsuariColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Codi_Usuari' de la tabla 'empresausuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableempresausuari.Codi_UsuariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdOpcions_Prohibides() As Integer
            Get
                Return CType(Me(Me.tableempresausuari.IdOpcions_ProhibidesColumn),Integer)
            End Get
            Set
                Me(Me.tableempresausuari.IdOpcions_ProhibidesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodi_UsuariNull() As Boolean
            Return Me.IsNull(Me.tableempresausuari.Codi_UsuariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodi_UsuariNull()
            Me(Me.tableempresausuari.Codi_UsuariColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OpcionsMenu1Row
        Inherits Global.System.Data.DataRow
        
        Private tableOpcionsMenu1 As OpcionsMenu1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOpcionsMenu1 = CType(Me.Table,OpcionsMenu1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdOpc() As Integer
            Get
                Return CType(Me(Me.tableOpcionsMenu1.IdOpcColumn),Integer)
            End Get
            Set
                Me(Me.tableOpcionsMenu1.IdOpcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumOpcio() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu1.NumOpcioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NumOpcio' de la tabla 'OpcionsMenu1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu1.NumOpcioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Catala() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu1.CatalaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Catala' de la tabla 'OpcionsMenu1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu1.CatalaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Castella() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu1.CastellaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Castella' de la tabla 'OpcionsMenu1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu1.CastellaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
