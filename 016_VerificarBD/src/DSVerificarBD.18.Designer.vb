Option Strict Off
Option Explicit On

Partial Public Class DSVerificarBD
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MarcaAmortitzacionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableMarcaAmortitzacions As MarcaAmortitzacionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gener() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.GenerColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Gener' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.GenerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Febrer() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.FebrerColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Febrer' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.FebrerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Marc() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.MarcColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Marc' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.MarcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Abril() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.AbrilColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Abril' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.AbrilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Maig() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.MaigColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Maig' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.MaigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Juny() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.JunyColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Juny' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.JunyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Juliol() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.JuliolColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Juliol' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.JuliolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Agost() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.AgostColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Agost' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.AgostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Setembre() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.SetembreColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Setembre' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.SetembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Octubre() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.OctubreColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Octubre' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.OctubreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Novembre() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.NovembreColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Novembre' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.NovembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Desembre() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.DesembreColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Desembre' de la tabla 'MarcaAmortitzacions' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.DesembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableMarcaAmortitzacions.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.IdEmpresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ano() As Long
            Get
                Return CType(Me(Me.tableMarcaAmortitzacions.AnoColumn),Long)
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.AnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomExercici() As String
            Get
                Try 
                    Return CType(Me(Me.tableMarcaAmortitzacions.NomExerciciColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NomExercici' de la tabla 'MarcaAmortitzacions' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.NomExerciciColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGenerNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.GenerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGenerNull()
            Me(Me.tableMarcaAmortitzacions.GenerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFebrerNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.FebrerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFebrerNull()
            Me(Me.tableMarcaAmortitzacions.FebrerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMarcNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.MarcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMarcNull()
            Me(Me.tableMarcaAmortitzacions.MarcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAbrilNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.AbrilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAbrilNull()
            Me(Me.tableMarcaAmortitzacions.AbrilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMaigNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.MaigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMaigNull()
            Me(Me.tableMarcaAmortitzacions.MaigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJunyNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.JunyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJunyNull()
            Me(Me.tableMarcaAmortitzacions.JunyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJuliolNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.JuliolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJuliolNull()
            Me(Me.tableMarcaAmortitzacions.JuliolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAgostNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.AgostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAgostNull()
            Me(Me.tableMarcaAmortitzacions.AgostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSetembreNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.SetembreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSetembreNull()
            Me(Me.tableMarcaAmortitzacions.SetembreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOctubreNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.OctubreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOctubreNull()
            Me(Me.tableMarcaAmortitzacions.OctubreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNovembreNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.NovembreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNovembreNull()
            Me(Me.tableMarcaAmortitzacions.NovembreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDesembreNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.DesembreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDesembreNull()
            Me(Me.tableMarcaAmortitzacions.DesembreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNomExerciciNull() As Boolean
            Return Me.IsNull(Me.tableMarcaAmortitzacions.NomExerciciColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNomExerciciNull()
            Me(Me.tableMarcaAmortitzacions.NomExerciciColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MarcaOpePredefiRow
        Inherits Global.System.Data.DataRow
        
        Private tableMarcaOpePredefi As MarcaOpePredefiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMarcaOpePredefi = CType(Me.Table,MarcaOpePredefiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Operacio() As Long
            Get
                Return CType(Me(Me.tableMarcaOpePredefi.OperacioColumn),Long)
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.OperacioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gener() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.GenerColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Gener' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.GenerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Febrer() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.FebrerColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Febrer' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.FebrerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Marc() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.MarcColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Marc' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.MarcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Abril() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.AbrilColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Abril' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.AbrilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Maig() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.MaigColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Maig' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.MaigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Juny() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.JunyColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Juny' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.JunyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Juliol() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.JuliolColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Juliol' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.JuliolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Agost() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.AgostColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Agost' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.AgostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Setembre() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.SetembreColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Setembre' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.SetembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Octubre() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.OctubreColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Octubre' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.OctubreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Novembre() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMarcaOpePredefi.NovembreColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Novembre' de la tabla 'MarcaOpePredefi' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.NovembreColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
