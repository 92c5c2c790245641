Option Strict Off
Option Explicit On

Partial Public Class dsDeviz
    Inherits Global.System.Data.DataSet
    
    Partial Public Class corpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireAlternativa() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.DenumireAlternativaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireAlternativa' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.DenumireAlternativaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Poz_SF() As String
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Poz_SFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Poz_SF' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Poz_SFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Poz_0() As Long
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Poz_0Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Poz_0' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Poz_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Poz_1() As Long
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Poz_1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Poz_1' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Poz_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cntDB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.cntDBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cntDB' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.cntDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OfeDB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.OfeDBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OfeDB' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.OfeDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RzAntDB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RzAntDBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RzAntDB' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RzAntDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RzDB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RzDBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RzDB' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RzDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RtAntDB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RtAntDBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RtAntDB' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RtAntDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RtDB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RtDBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RtDB' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RtDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AdDB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.AdDBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdDB' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.AdDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property XpnDB() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.XpnDBColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XpnDB' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.XpnDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CantitateFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateFaraSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CantitateFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OfertatFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.OfertatFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OfertatFaraSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.OfertatFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatAnteriorFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RealizatAnteriorFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatAnteriorFaraSpor' in table 'corpDeviz' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RealizatAnteriorFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RealizatFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatFaraSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RealizatFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatAnteriorFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RenuntatAnteriorFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatAnteriorFaraSpor' in table 'corpDeviz' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RenuntatAnteriorFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RenuntatFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatFaraSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RenuntatFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AdaugatFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.AdaugatFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdaugatFaraSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.AdaugatFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporDB1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.SporDB1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporDB1' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.SporDB1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Spor1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor1' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Spor1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor1Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Spor1AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor1Afisat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Spor1AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporDB2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.SporDB2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporDB2' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.SporDB2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Spor2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor2' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Spor2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor2Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Spor2AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor2Afisat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Spor2AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporDB3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.SporDB3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporDB3' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.SporDB3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Spor3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor3' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Spor3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor3Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Spor3AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor3Afisat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Spor3AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporDB4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.SporDB4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporDB4' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.SporDB4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Spor4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor4' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Spor4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor4Afisat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.Spor4AfisatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor4Afisat' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.Spor4AfisatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.CantitateCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateCuSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.CantitateCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OfertatCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.OfertatCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OfertatCuSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.OfertatCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatAnteriorCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RealizatAnteriorCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatAnteriorCuSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RealizatAnteriorCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RealizatCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatCuSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RealizatCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatAnteriorCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RenuntatAnteriorCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatAnteriorCuSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RenuntatAnteriorCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecorpDeviz.RenuntatCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatCuSpor' in table 'corpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecorpDeviz.RenuntatCuSporColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
