Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tmpCorpDevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tip() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TipColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tip' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipCorectat() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TipCorectatColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipCorectat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TipCorectatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipUtilaj() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TipUtilajColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipUtilaj' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TipUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalGreutateMaterialeArticol() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TotalGreutateMaterialeArticolColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalGreutateMaterialeArticol' in table 'tmpCorpDeviz' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TotalGreutateMaterialeArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalGreutateMaterialeVagonabileArticol() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TotalGreutateMaterialeVagonabileArticolColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalGreutateMaterialeVagonabileArticol' in table 'tmpCo"& _ 
                            "rpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TotalGreutateMaterialeVagonabileArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalOreManoperaArticol() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.TotalOreManoperaArticolColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalOreManoperaArticol' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.TotalOreManoperaArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.CantitateFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateFaraSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.CantitateFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OfertatFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.OfertatFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OfertatFaraSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.OfertatFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatAnteriorFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.RealizatAnteriorFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatAnteriorFaraSpor' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.RealizatAnteriorFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.RealizatFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatFaraSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.RealizatFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatAnteriorFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.RenuntatAnteriorFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatAnteriorFaraSpor' in table 'tmpCorpDeviz' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.RenuntatAnteriorFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.RenuntatFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatFaraSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.RenuntatFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AdaugatFaraSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.AdaugatFaraSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdaugatFaraSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.AdaugatFaraSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OfertatCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.OfertatCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OfertatCuSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.OfertatCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatAnteriorCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.RealizatAnteriorCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatAnteriorCuSpor' in table 'tmpCorpDeviz' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.RealizatAnteriorCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.RealizatCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatCuSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.RealizatCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatAnteriorCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.RenuntatAnteriorCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatAnteriorCuSpor' in table 'tmpCorpDeviz' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.RenuntatAnteriorCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.RenuntatCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatCuSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.RenuntatCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AdaugatCuSpor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.AdaugatCuSporColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdaugatCuSpor' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.AdaugatCuSporColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PozitieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret1Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret1IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret1Indexat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret1IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret2Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret2IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret2Indexat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret2IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret3Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret3IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret3Indexat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret3IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret4Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret4IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret4Indexat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret4IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret5Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret5IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret5Indexat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret5IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret6Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret6IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret6Indexat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret6IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret7Indexat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.Pret7IndexatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret7Indexat' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.Pret7IndexatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitar() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretUnitarColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitar' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretUnitarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotal1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretTotal1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotal1' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretTotal1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotal3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretTotal3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotal3' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretTotal3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotal2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretTotal2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotal2' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretTotal2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotal4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretTotal4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotal4' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretTotal4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotal5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretTotal5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotal5' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretTotal5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretTotal6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpCorpDeviz.PretTotal6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretTotal6' in table 'tmpCorpDeviz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpCorpDeviz.PretTotal6Column) = value
            End Set
        End Property
        
    End Class
    
End Class
