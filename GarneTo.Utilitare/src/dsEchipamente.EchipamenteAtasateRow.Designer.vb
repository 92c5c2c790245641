Option Strict Off
Option Explicit On

Partial Public Class dsEchipamente
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EchipamenteAtasateRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.CantitateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ofertat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.OfertatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ofertat' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.OfertatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RealizatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.RealizatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RealizatAnterior' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.RealizatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.RealizatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Realizat' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.RealizatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenuntatAnterior() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.RenuntatAnteriorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenuntatAnterior' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.RenuntatAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Renuntat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.RenuntatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Renuntat' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.RenuntatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Adaugat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.AdaugatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adaugat' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.AdaugatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rest() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.RestColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rest' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.RestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.PretColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.PretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.DataPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPret' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.DataPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codPartener() As Long
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.codPartenerColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codPartener' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.codPartenerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumirePartener() As String
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.DenumirePartenerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumirePartener' in table 'EchipamenteAtasate' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.DenumirePartenerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Piese() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.PieseColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Piese' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.PieseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipValoarePiese() As String
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.TipValoarePieseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipValoarePiese' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.TipValoarePieseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Transport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.TransportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transport' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.TransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipValoareTransport() As String
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.TipValoareTransportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipValoareTransport' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.TipValoareTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotaSubsol() As String
            Get
                If Me.IsNotaSubsolNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.NotaSubsolColumn),String)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.NotaSubsolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EchipamentBeneficiar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.EchipamentBeneficiarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EchipamentBeneficiar' in table 'EchipamenteAtasate' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.EchipamentBeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModificariLista() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.ModificariListaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModificariLista' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.ModificariListaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEchipamenteAtasate.ValoareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare' in table 'EchipamenteAtasate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.ValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_Direct_Expresie() As Decimal
            Get
                If Me.IsTotal_Direct_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Total_Direct_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Total_Direct_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_Piese_Expresie() As Decimal
            Get
                If Me.IsTotal_Piese_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Total_Piese_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Total_Piese_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_Transport_Expresie() As Decimal
            Get
                If Me.IsTotal_Transport_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Total_Transport_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Total_Transport_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total_Valoare_Expresie() As Decimal
            Get
                If Me.IsTotal_Valoare_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Total_Valoare_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Total_Valoare_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Renuntat_Direct_Expresie() As Decimal
            Get
                If Me.IsRenuntat_Direct_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Renuntat_Direct_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Renuntat_Direct_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Renuntat_Piese_Expresie() As Decimal
            Get
                If Me.IsRenuntat_Piese_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Renuntat_Piese_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Renuntat_Piese_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Renuntat_Transport_Expresie() As Decimal
            Get
                If Me.IsRenuntat_Transport_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Renuntat_Transport_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Renuntat_Transport_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Renuntat_Valoare_Expresie() As Decimal
            Get
                If Me.IsRenuntat_Valoare_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Renuntat_Valoare_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Renuntat_Valoare_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat_Direct_Expresie() As Decimal
            Get
                If Me.IsRealizat_Direct_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Realizat_Direct_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Realizat_Direct_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat_Piese_Expresie() As Decimal
            Get
                If Me.IsRealizat_Piese_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Realizat_Piese_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Realizat_Piese_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat_Transport_Expresie() As Decimal
            Get
                If Me.IsRealizat_Transport_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Realizat_Transport_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Realizat_Transport_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Realizat_Valoare_Expresie() As Decimal
            Get
                If Me.IsRealizat_Valoare_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Realizat_Valoare_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Realizat_Valoare_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Suplimentat_Direct_Expresie() As Decimal
            Get
                If Me.IsSuplimentat_Direct_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Suplimentat_Direct_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Suplimentat_Direct_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Suplimentat_Piese_Expresie() As Decimal
            Get
                If Me.IsSuplimentat_Piese_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Suplimentat_Piese_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Suplimentat_Piese_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Suplimentat_Transport_Expresie() As Decimal
            Get
                If Me.IsSuplimentat_Transport_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Suplimentat_Transport_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Suplimentat_Transport_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Suplimentat_Valoare_Expresie() As Decimal
            Get
                If Me.IsSuplimentat_Valoare_ExpresieNull Then
                    Return CType(0,Decimal)
                Else
                    Return CType(Me(Me.tableEchipamenteAtasate.Suplimentat_Valoare_ExpresieColumn),Decimal)
                End If
            End Get
            Set
                Me(Me.tableEchipamenteAtasate.Suplimentat_Valoare_ExpresieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodStructuraNull() As Boolean
            Return Me.IsNull(Me.tableEchipamenteAtasate.codStructuraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodStructuraNull()
            Me(Me.tableEchipamenteAtasate.codStructuraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodEchipamentNull() As Boolean
            Return Me.IsNull(Me.tableEchipamenteAtasate.codEchipamentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodEchipamentNull()
            Me(Me.tableEchipamenteAtasate.codEchipamentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieNull() As Boolean
            Return Me.IsNull(Me.tableEchipamenteAtasate.PozitieColumn)
        End Function
        
    End Class
    
End Class
