Imports CSLA

''' <summary>
''' Colectia de obiecte Resursa pentru incarcarea acestora in combo-uri
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ResursaList
    Inherits ReadOnlyCollectionBase

#Region " Structures "

    ''' <summary>
    ''' Structura ResursaInfo 
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Structure ResursaInfo

        ''' <summary>
        ''' Variabila privata pentru ID-ul Resursei
        ''' </summary>
        ''' <remarks></remarks>
        Private _idResursa As Integer

        ''' <summary>
        ''' Proprieteate publica pentru accesarea ID-ului Resursei
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property IDResursa() As Integer
            Get
                Return _idResursa
            End Get
            Set(ByVal Value As Integer)
                _idResursa = Value
            End Set
        End Property

        ''' <summary>
        ''' Variabila privata pentru Denumirea Resursei
        ''' </summary>
        ''' <remarks></remarks>
        Private _denumire As String

        ''' <summary>
        ''' Proprieteate publica pentru accesarea denumirii Resursei
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Denumire() As String
            Get
                Return _denumire
            End Get
            Set(ByVal Value As String)
                _denumire = Value
            End Set
        End Property

        ''' <summary>
        ''' Variabila privata pentru Pretul resursei
        ''' </summary>
        ''' <remarks></remarks>
        Private _pret As Decimal

        ''' <summary>
        ''' Proprieteate publica pentru accesarea Pretului resursei
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Pret() As Decimal
            Get
                Return _pret
            End Get
            Set(ByVal Value As Decimal)
                _pret = Value
            End Set
        End Property


        ''' <summary>
        ''' Variabila privata pentru Tipul resursei
        ''' </summary>
        ''' <remarks></remarks>
        Private _tip As TipResursa

        ''' <summary>
        ''' Proprieteate publica pentru accesarea Tipului Resursei
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Tip() As TipResursa
            Get
                Return _tip
            End Get
            Set(ByVal Value As TipResursa)
                _tip = Value
            End Set
        End Property


        ''' <summary>
        ''' Verifica egalitatea cu "self"
        ''' </summary>
        ''' <param name="info">Instanta ResursaInfo cu care se va compara obiectul curent</param>
        ''' <remarks></remarks>
        Public Function Equals(ByVal info As ResursaInfo) As Boolean
            Return _idResursa = info.IDResursa
        End Function
    End Structure

#End Region

#Region " Indexers "

    ''' <summary>
    ''' Accesarea unui element al listei ResursaList prin index
    ''' </summary>
    ''' <param name="Index">Index pentru specificarea pozitiei elementului in colectie</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As ResursaInfo
        Get
            Dim value As Object = List(Index)
            If value Is Nothing Then
                Return Nothing
            Else
                Return CType(value, ResursaInfo)
            End If
        End Get
    End Property

#End Region

#Region " Metode ascultatori (publice) "

    ''' <summary>
    ''' Verifica egalitatea cu item-ul
    ''' </summary>
    ''' <param name="item">Instanta comparata </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Contains(ByVal item As ResursaInfo) As Boolean
        For Each Assignment As ResursaInfo In Me.List
            If Assignment.Equals(item) Then
                Return True
            End If
        Next
        Return False
    End Function

#End Region

#Region " Constructori Factori (Interne) "

    ''' <summary>
    ''' Returneaza o lista goala 
    ''' </summary>
    ''' <returns>ResursaList</returns>
    ''' <remarks></remarks>
    Public Shared Function EmptyList() As ResursaList
        Return New ResursaList()
    End Function

    ''' <summary>
    ''' Pattern-ul Factory  
    ''' </summary>
    ''' <param name="WhereClause">Filtru dupa care se vor selecta obiectele</param>
    ''' <param name="Orderby">Criteriul de sortare</param>
    ''' <returns>ResursaList</returns>
    ''' <remarks></remarks>
    Public Shared Function GetResursaList(Optional ByVal WhereClause As String = "", Optional ByVal Orderby As String = "") As ResursaList
        Return CType(CSLA.DataPortal.Fetch(New Criteria(WhereClause, Orderby)), ResursaList)
    End Function

#End Region

#Region " Criteria "

    ''' <summary>
    ''' Criteriile de filtrare si sortare ale listei
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Private Class Criteria
        Public Sort As String
        Public Filter As String

        Public Sub New(ByVal WhereClause As String, ByVal Orderby As String)
            Filter = WhereClause
            Sort = Orderby
        End Sub
    End Class

#End Region

#Region " Constructo parametrizati pentru nivel sever "

    ''' <summary>
    ''' Constructor parameterless, pentru dynamic method invocation
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub New()
        'no-op
    End Sub

#End Region

#Region " Initializare colectie "

    ''' <summary>
    ''' Fetch the list data (into readonly list objects)
    ''' </summary>
    ''' <param name="Criteria"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub DataPortal_Fetch(ByVal Criteria As Object)
        Dim cm As OleDb.OleDbCommand
        Dim conn As OleDb.OleDbConnection
        Dim crit As Criteria = CType(Criteria, Criteria)

        conn = New OleDb.OleDbConnection(DBUtils.ConnString)
        cm = New OleDb.OleDbCommand

        conn.Open()
        Try
            With cm
                ' build select command
                .Connection = conn
                .CommandType = CommandType.Text
                .CommandText = "SELECT idResursa, denumire, pret, tip FROM Resursa"
                If Not crit.Filter = "" Then
                    .CommandText &= " WHERE " & crit.Filter
                End If
                If Not crit.Sort = "" Then
                    .CommandText &= " ORDER BY " & crit.Sort
                End If

                ' execute select command
                Dim dr As New Data.SafeDataReader(.ExecuteReader)
                Try
                    'Loop through the list (each item represents 1 Resursa in the DB)
                    While dr.Read()
                        Dim info As New ResursaInfo
                        info.IDResursa = dr.GetInt32(0)
                        info.Denumire = dr.GetString(1)
                        info.Pret = dr.GetDecimal(2)
                        info.Tip = CType(dr.GetInt16(3), TipResursa)
                        InnerList.Add(info)
                    End While
                Finally
                    dr.Close()
                End Try
            End With

        Finally
            conn.Close()
        End Try
    End Sub

#End Region

End Class
