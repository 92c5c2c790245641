Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportNormeDC
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VarianteRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_Variante_TransportRows() As Link_Variante_TransportRow()
            If (Me.Table.ChildRelations("FK____Link_Variante_Transport____Variante") Is Nothing) Then
                Return New Link_Variante_TransportRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____Link_Variante_Transport____Variante")),Link_Variante_TransportRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_Variante_ListaResurseRows() As Link_Variante_ListaResurseRow()
            If (Me.Table.ChildRelations("FK____Link_Variante_ListaResurse____Variante") Is Nothing) Then
                Return New Link_Variante_ListaResurseRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____Link_Variante_ListaResurse____Variante")),Link_Variante_ListaResurseRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_NormaCompusa_VarianteRows() As Link_NormaCompusa_VarianteRow()
            If (Me.Table.ChildRelations("FK____Link_NormaCompusa_Variante____Variante") Is Nothing) Then
                Return New Link_NormaCompusa_VarianteRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____Link_NormaCompusa_Variante____Variante")),Link_NormaCompusa_VarianteRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_ListaResurse_VarianteRows() As Link_ListaResurse_VarianteRow()
            If (Me.Table.ChildRelations("FK___Link_ListaResurse_Variante___Variante") Is Nothing) Then
                Return New Link_ListaResurse_VarianteRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK___Link_ListaResurse_Variante___Variante")),Link_ListaResurse_VarianteRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Link_Transport_GrupTransportRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_Transport_GrupTransport As Link_Transport_GrupTransportDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_Transport_GrupTransport = CType(Me.Table,Link_Transport_GrupTransportDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrupTransport() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLink_Transport_GrupTransport.codGrupTransportColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrupTransport' in table 'Link_Transport_GrupTransport' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_Transport_GrupTransport.codGrupTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codTransport() As Long
            Get
                Return CType(Me(Me.tableLink_Transport_GrupTransport.codTransportColumn),Long)
            End Get
            Set
                Me(Me.tableLink_Transport_GrupTransport.codTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransportRow() As TransportRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Link_Transport_GrupTransport_Transport")),TransportRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Link_Transport_GrupTransport_Transport"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GrupTransportRow() As GrupTransportRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Link_Transport_GrupTransport_GrupTransport")),GrupTransportRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Link_Transport_GrupTransport_GrupTransport"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodGrupTransportNull() As Boolean
            Return Me.IsNull(Me.tableLink_Transport_GrupTransport.codGrupTransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodGrupTransportNull()
            Me(Me.tableLink_Transport_GrupTransport.codGrupTransportColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GrupTransportRow
        Inherits Global.System.Data.DataRow
        
        Private tableGrupTransport As GrupTransportDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGrupTransport = CType(Me.Table,GrupTransportDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrupTransport() As Long
            Get
                Return CType(Me(Me.tableGrupTransport.codGrupTransportColumn),Long)
            End Get
            Set
                Me(Me.tableGrupTransport.codGrupTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrupTransport.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'GrupTransport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrupTransport.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableGrupTransport.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableGrupTransport.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_Transport_GrupTransportRows() As Link_Transport_GrupTransportRow()
            If (Me.Table.ChildRelations("FK_Link_Transport_GrupTransport_GrupTransport") Is Nothing) Then
                Return New Link_Transport_GrupTransportRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Link_Transport_GrupTransport_GrupTransport")),Link_Transport_GrupTransportRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GrupUtilajRow
        Inherits Global.System.Data.DataRow
        
        Private tableGrupUtilaj As GrupUtilajDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGrupUtilaj = CType(Me.Table,GrupUtilajDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrupUtilaj() As Long
            Get
                Return CType(Me(Me.tableGrupUtilaj.codGrupUtilajColumn),Long)
            End Get
            Set
                Me(Me.tableGrupUtilaj.codGrupUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrupUtilaj.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'GrupUtilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrupUtilaj.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableGrupUtilaj.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableGrupUtilaj.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_Utilaj_GrupUtilajRows() As Link_Utilaj_GrupUtilajRow()
            If (Me.Table.ChildRelations("FK_Link_Utilaj_GrupUtilaj_GrupUtilaj") Is Nothing) Then
                Return New Link_Utilaj_GrupUtilajRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Link_Utilaj_GrupUtilaj_GrupUtilaj")),Link_Utilaj_GrupUtilajRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Link_Utilaj_GrupUtilajRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_Utilaj_GrupUtilaj As Link_Utilaj_GrupUtilajDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_Utilaj_GrupUtilaj = CType(Me.Table,Link_Utilaj_GrupUtilajDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrupUtilaj() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLink_Utilaj_GrupUtilaj.codGrupUtilajColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrupUtilaj' in table 'Link_Utilaj_GrupUtilaj' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_Utilaj_GrupUtilaj.codGrupUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codUtilaj() As Long
            Get
                Return CType(Me(Me.tableLink_Utilaj_GrupUtilaj.codUtilajColumn),Long)
            End Get
            Set
                Me(Me.tableLink_Utilaj_GrupUtilaj.codUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GrupUtilajRow() As GrupUtilajRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Link_Utilaj_GrupUtilaj_GrupUtilaj")),GrupUtilajRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Link_Utilaj_GrupUtilaj_GrupUtilaj"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtilajRow() As UtilajRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Link_Utilaj_GrupUtilaj_Utilaj")),UtilajRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Link_Utilaj_GrupUtilaj_Utilaj"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodGrupUtilajNull() As Boolean
            Return Me.IsNull(Me.tableLink_Utilaj_GrupUtilaj.codGrupUtilajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodGrupUtilajNull()
            Me(Me.tableLink_Utilaj_GrupUtilaj.codGrupUtilajColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class NormaCompusaRow
        Inherits Global.System.Data.DataRow
        
        Private tableNormaCompusa As NormaCompusaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNormaCompusa = CType(Me.Table,NormaCompusaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codArticol() As Long
            Get
                Try 
                    Return CType(Me(Me.tableNormaCompusa.codArticolColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codArticol' in table 'NormaCompusa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormaCompusa.codArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codNormaCompusa() As Long
            Get
                Return CType(Me(Me.tableNormaCompusa.codNormaCompusaColumn),Long)
            End Get
            Set
                Me(Me.tableNormaCompusa.codNormaCompusaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableNormaCompusa.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'NormaCompusa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormaCompusa.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableNormaCompusa.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'NormaCompusa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormaCompusa.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Um() As String
            Get
                Try 
                    Return CType(Me(Me.tableNormaCompusa.UmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Um' in table 'NormaCompusa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormaCompusa.UmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codUtilizator() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNormaCompusa.codUtilizatorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codUtilizator' in table 'NormaCompusa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNormaCompusa.codUtilizatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ArticoleRow() As ArticoleRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____NormaCompusa____Articole")),ArticoleRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____NormaCompusa____Articole"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodArticolNull() As Boolean
            Return Me.IsNull(Me.tableNormaCompusa.codArticolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodArticolNull()
            Me(Me.tableNormaCompusa.codArticolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableNormaCompusa.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableNormaCompusa.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSimbolNull() As Boolean
            Return Me.IsNull(Me.tableNormaCompusa.SimbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSimbolNull()
            Me(Me.tableNormaCompusa.SimbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUmNull() As Boolean
            Return Me.IsNull(Me.tableNormaCompusa.UmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUmNull()
            Me(Me.tableNormaCompusa.UmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodUtilizatorNull() As Boolean
            Return Me.IsNull(Me.tableNormaCompusa.codUtilizatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodUtilizatorNull()
            Me(Me.tableNormaCompusa.codUtilizatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetParametriiNCRows() As ParametriiNCRow()
            If (Me.Table.ChildRelations("FK____ParametriiNC____NormaCompusa") Is Nothing) Then
                Return New ParametriiNCRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____ParametriiNC____NormaCompusa")),ParametriiNCRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_NormaCompusa_VarianteRows() As Link_NormaCompusa_VarianteRow()
            If (Me.Table.ChildRelations("FK____Link_NormaCompusa_Variante____NormaCompusa") Is Nothing) Then
                Return New Link_NormaCompusa_VarianteRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____Link_NormaCompusa_Variante____NormaCompusa")),Link_NormaCompusa_VarianteRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_NormaCompusa_MaterialRows() As Link_NormaCompusa_MaterialRow()
            If (Me.Table.ChildRelations("FK____Link_NormaCompusa_Material____NormaCompusa") Is Nothing) Then
                Return New Link_NormaCompusa_MaterialRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____Link_NormaCompusa_Material____NormaCompusa")),Link_NormaCompusa_MaterialRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_NormaCompusa_ManoperaRows() As Link_NormaCompusa_ManoperaRow()
            If (Me.Table.ChildRelations("FK____Link_NormaCompusa_Manopera____NormaCompusa") Is Nothing) Then
                Return New Link_NormaCompusa_ManoperaRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____Link_NormaCompusa_Manopera____NormaCompusa")),Link_NormaCompusa_ManoperaRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_NormaCompusa_UtilajRows() As Link_NormaCompusa_UtilajRow()
            If (Me.Table.ChildRelations("FK____Link_NormaCompusa_Utilaj____NormaCompusa") Is Nothing) Then
                Return New Link_NormaCompusa_UtilajRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____Link_NormaCompusa_Utilaj____NormaCompusa")),Link_NormaCompusa_UtilajRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLink_NormaCompusa_TransportRows() As Link_NormaCompusa_TransportRow()
            If (Me.Table.ChildRelations("FK____Link_NormaCompusa_Transport____NormaCompusa") Is Nothing) Then
                Return New Link_NormaCompusa_TransportRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____Link_NormaCompusa_Transport____NormaCompusa")),Link_NormaCompusa_TransportRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ParametriiNCRow
        Inherits Global.System.Data.DataRow
        
        Private tableParametriiNC As ParametriiNCDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableParametriiNC = CType(Me.Table,ParametriiNCDataTable)
        End Sub
        
    End Class
    
End Class
