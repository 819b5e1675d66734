Option Strict Off
Option Explicit On

Partial Public Class DSVerificarBD
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracioRow
        Inherits Global.System.Data.DataRow
        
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImpressionsEspecials' de la tabla 'Configuracio' es DBN"& _ 
                            "ull.", e)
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
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ConservApuntNMarc' de la tabla 'Configuracio' es DBNull."& _ 
                            "", e)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaImpExp() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.RutaImpExpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RutaImpExp' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.RutaImpExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConfigTELDAREN() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.ConfigTELDARENColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ConfigTELDAREN' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.ConfigTELDARENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BloquejarApunts0() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.BloquejarApunts0Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BloquejarApunts0' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.BloquejarApunts0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProposarCCAnterior() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.ProposarCCAnteriorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ProposarCCAnterior' de la tabla 'Configuracio' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.ProposarCCAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RecuperarCCG2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.RecuperarCCG2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RecuperarCCG2' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.RecuperarCCG2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RecuperarVenciments() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.RecuperarVencimentsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RecuperarVenciments' de la tabla 'Configuracio' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.RecuperarVencimentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DesglosOberturaCC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.DesglosOberturaCCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DesglosOberturaCC' de la tabla 'Configuracio' es DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.DesglosOberturaCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Postick() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.PostickColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Postick' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.PostickColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumSerie() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.NumSerieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NumSerie' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.NumSerieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRT() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracio.NRTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NRT' de la tabla 'Configuracio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracio.NRTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEstatOperacioNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.EstatOperacioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEstatOperacioNull()
            Me(Me.tableConfiguracio.EstatOperacioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsConcepteLliureNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.ConcepteLliureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetConcepteLliureNull()
            Me(Me.tableConfiguracio.ConcepteLliureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsColorFonsFormNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.ColorFonsFormColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetColorFonsFormNull()
            Me(Me.tableConfiguracio.ColorFonsFormColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPeuLlistatsNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.PeuLlistatsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPeuLlistatsNull()
            Me(Me.tableConfiguracio.PeuLlistatsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCentreCostNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.CentreCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCentreCostNull()
            Me(Me.tableConfiguracio.CentreCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIniExerciciNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.IniExerciciColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIniExerciciNull()
            Me(Me.tableConfiguracio.IniExerciciColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFiExerciciNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.FiExerciciColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFiExerciciNull()
            Me(Me.tableConfiguracio.FiExerciciColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUsuariNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.UsuariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUsuariNull()
            Me(Me.tableConfiguracio.UsuariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsImpressionsEspecialsNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.ImpressionsEspecialsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetImpressionsEspecialsNull()
            Me(Me.tableConfiguracio.ImpressionsEspecialsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCostDefecteNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.CCostDefecteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCostDefecteNull()
            Me(Me.tableConfiguracio.CCostDefecteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRutaAplGestNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.RutaAplGestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRutaAplGestNull()
            Me(Me.tableConfiguracio.RutaAplGestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMarcConcilNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.MarcConcilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMarcConcilNull()
            Me(Me.tableConfiguracio.MarcConcilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsConservApuntNMarcNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.ConservApuntNMarcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetConservApuntNMarcNull()
            Me(Me.tableConfiguracio.ConservApuntNMarcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComptesResultatNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.ComptesResultatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComptesResultatNull()
            Me(Me.tableConfiguracio.ComptesResultatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCompteGuanyNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.CompteGuanyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCompteGuanyNull()
            Me(Me.tableConfiguracio.CompteGuanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRutaImatgeNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracio.RutaImatgeColumn)
        End Function
        
    End Class
    
End Class
