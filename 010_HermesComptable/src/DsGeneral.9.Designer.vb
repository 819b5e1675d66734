Option Strict Off
Option Explicit On

Partial Public Class DsGeneral
    Inherits Global.System.Data.DataSet
    
    Partial Public Class NivellUsuarisRow
        Inherits Global.System.Data.DataRow
        
        Private tableNivellUsuaris As NivellUsuarisDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NivellColumna() As String
            Get
                Try 
                    Return CType(Me(Me.tableNivellUsuaris.NivellColumnaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NivellColumna' de la tabla 'NivellUsuaris' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNivellUsuaris.NivellColumnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNivellColumnaNull() As Boolean
            Return Me.IsNull(Me.tableNivellUsuaris.NivellColumnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNivellColumnaNull()
            Me(Me.tableNivellUsuaris.NivellColumnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetUsuarisRows() As UsuarisRow()
            If (Me.Table.ChildRelations("Usuaris_NivellUsuaris") Is Nothing) Then
                Return New UsuarisRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Usuaris_NivellUsuaris")),UsuarisRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class OpcionsMenu2Row
        Inherits Global.System.Data.DataRow
        
        Private tableOpcionsMenu2 As OpcionsMenu2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOpcionsMenu2 = CType(Me.Table,OpcionsMenu2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdOpc() As Integer
            Get
                Return CType(Me(Me.tableOpcionsMenu2.IdOpcColumn),Integer)
            End Get
            Set
                Me(Me.tableOpcionsMenu2.IdOpcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumOpcio() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu2.NumOpcioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NumOpcio' de la tabla 'OpcionsMenu2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu2.NumOpcioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Catala() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu2.CatalaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Catala' de la tabla 'OpcionsMenu2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu2.CatalaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Castella() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu2.CastellaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Castella' de la tabla 'OpcionsMenu2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu2.CastellaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Frances() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu2.FrancesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Frances' de la tabla 'OpcionsMenu2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu2.FrancesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomForm() As String
            Get
                Try 
                    Return CType(Me(Me.tableOpcionsMenu2.NomFormColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NomForm' de la tabla 'OpcionsMenu2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOpcionsMenu2.NomFormColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OpcionsMenu1Row() As OpcionsMenu1Row
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("OpcionsMenu1_OpcionsMenu2")),OpcionsMenu1Row)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("OpcionsMenu1_OpcionsMenu2"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumOpcioNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu2.NumOpcioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumOpcioNull()
            Me(Me.tableOpcionsMenu2.NumOpcioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCatalaNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu2.CatalaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCatalaNull()
            Me(Me.tableOpcionsMenu2.CatalaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCastellaNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu2.CastellaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCastellaNull()
            Me(Me.tableOpcionsMenu2.CastellaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFrancesNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu2.FrancesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFrancesNull()
            Me(Me.tableOpcionsMenu2.FrancesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNomFormNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu2.NomFormColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNomFormNull()
            Me(Me.tableOpcionsMenu2.NomFormColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ConfiguracioRow
        Inherits Global.System.Data.DataRow
        
        Private tableConfiguracio As ConfiguracioDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConfiguracio = CType(Me.Table,ConfiguracioDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableConfiguracio.idColumn),Long)
            End Get
            Set
                Me(Me.tableConfiguracio.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Multimoneda() As Short
            Get
                Return CType(Me(Me.tableConfiguracio.MultimonedaColumn),Short)
            End Get
            Set
                Me(Me.tableConfiguracio.MultimonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstatOperacio() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.EstatOperacioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'EstatOperacio' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.EstatOperacioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConcepteLliure() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.ConcepteLliureColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ConcepteLliure' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.ConcepteLliureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ColorFonsForm() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.ColorFonsFormColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ColorFonsForm' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.ColorFonsFormColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PeuLlistats() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.PeuLlistatsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PeuLlistats' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.PeuLlistatsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentreCost() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.CentreCostColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CentreCost' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.CentreCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IniExercici() As Date
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.IniExerciciColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IniExercici' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.IniExerciciColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FiExercici() As Date
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.FiExerciciColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FiExercici' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.FiExerciciColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Usuari() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.UsuariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Usuari' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.UsuariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableConfiguracio.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableConfiguracio.IdEmpresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImpressionsEspecials() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.ImpressionsEspecialsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImpressionsEspecials' de la tabla 'Configuracio' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.ImpressionsEspecialsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCostDefecte() As Long
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.CCostDefecteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CCostDefecte' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.CCostDefecteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaAplGest() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.RutaAplGestColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RutaAplGest' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.RutaAplGestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MarcConcil() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.MarcConcilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MarcConcil' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.MarcConcilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConservApuntNMarc() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.ConservApuntNMarcColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ConservApuntNMarc' de la tabla 'Configuracio' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.ConservApuntNMarcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComptesResultat() As Long
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.ComptesResultatColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ComptesResultat' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.ComptesResultatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CompteGuany() As Long
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.CompteGuanyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CompteGuany' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.CompteGuanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaImatge() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.RutaImatgeColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RutaImatge' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.RutaImatgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CompteICompres() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.CompteICompresColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CompteICompres' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.CompteICompresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CompteIVendes() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.CompteIVendesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CompteIVendes' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.CompteIVendesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdAplExt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.IdAplExtColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdAplExt' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.IdAplExtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ColorTramejatRpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.ColorTramejatRptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ColorTramejatRpt' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.ColorTramejatRptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GrupComptes() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.GrupComptesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'GrupComptes' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.GrupComptesColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
