' Loads a read-only list of activity snapshots for one idSalvare value, each carrying its
' predecessor links. GetActivitateList packs its arguments into a Criteria object, and
' CSLA.DataPortal.Fetch hands that object to DataPortal_Fetch. DataPortal_Fetch runs one query on
' Activitate and, for each returned row, a second query on Precedenta before adding the snapshot.
' Snapshots are structures, so callers get copies, but the predecessor ArrayList is a shared
' reference. Position and Contains identify entries by IDActivitate alone.
Imports System.Data.OleDb
Imports GarneTo.PMClase.DBUtils

<Serializable()> _
Public Class ActivitateList
    Inherits CSLA.ReadOnlyCollectionBase
#Region " Child Class "


    ''' <summary>
    ''' Value type: reading an entry through Item or For Each yields a copy, so setting its
    ''' properties leaves the stored entry unchanged, while ListaPredecesori still points at the
    ''' stored entry's ArrayList.
    ''' </summary>
    <Serializable()> Public Structure ActivitateInfo


        Private _idActivitate As Int32

        Private _simbolActivitate As String
        Private _denumire As String

        Private _dataInceput As Date
        Private _dataSfarsit As Date
        Private _procentIncheiat As Int32
        ''' <summary>
        ''' Holds Predecesor structures; DataPortal_Fetch creates one list per row, so a hand-built
        ''' structure has Nothing here until it is assigned.
        ''' </summary>
        Private _pred As ArrayList

        Private _idSalvare As Int32

        Public Property ListaPredecesori() As ArrayList
            Get
                Return _pred
            End Get
            Set(ByVal Value As ArrayList)
                _pred = Value
            End Set
        End Property

        Public Property IDActivitate() As Int32
            Get
                Return _idActivitate
            End Get
            Set(ByVal Value As Int32)
                _idActivitate = Value
            End Set
        End Property

        Public Property Denumire() As String
            Get
                Return _denumire
            End Get
            Set(ByVal Value As String)
                _denumire = Value
            End Set
        End Property

        Public Property SimbolActivitate() As String
            Get
                Return _simbolActivitate
            End Get
            Set(ByVal Value As String)
                _simbolActivitate = Value
            End Set
        End Property

        Public Property DataInceput() As Date
            Get
                Return _dataInceput
            End Get
            Set(ByVal Value As Date)
                _dataInceput = Value
            End Set
        End Property

        Public Property DataSfarsit() As Date
            Get
                Return _dataSfarsit
            End Get
            Set(ByVal Value As Date)
                _dataSfarsit = Value
            End Set
        End Property

        ''' <summary>
        ''' Inclusive day count: a start and end on the same day give 1, and an end three days after
        ''' the start gives 4. Days ignores the time of day. The setter moves the end relative to
        ''' the current start, so set DataInceput first; setting 4 puts the end three days after the
        ''' start, and setting 0 puts it one day before.
        ''' </summary>
        Public Property Durata() As Integer
            Get
                Return _dataSfarsit.Subtract(_dataInceput).Days + 1
            End Get
            Set(ByVal Value As Integer)
                _dataSfarsit = _dataInceput.AddDays(Value - 1)
            End Set
        End Property

        Public Property ProcentIncheiat() As Int32
            Get
                Return _procentIncheiat
            End Get
            Set(ByVal Value As Int32)
                _procentIncheiat = Value
            End Set
        End Property

        Public Property IDSalvare() As Int32
            Get
                Return _idSalvare
            End Get
            Set(ByVal Value As Int32)
                _idSalvare = Value
            End Set
        End Property

        ''' <summary>
        ''' Overload, not an override: entries match on id alone, whatever their dates or names.
        ''' Contains calls this overload because its argument is typed ActivitateInfo.
        ''' </summary>
        Public Function Equals(ByVal info As ActivitateInfo) As Boolean

            Return _idActivitate.Equals(info.IDActivitate)

        End Function

    End Structure


#End Region

#Region " Properties & Methods "


    Default Public ReadOnly Property Item(ByVal Index As Integer) As ActivitateInfo
        Get
            Return CType(List(Index), ActivitateInfo)
        End Get
    End Property

    ''' <summary>
    ''' Zero-based index of the first entry with this id, in list order: for ids 7, 3, 9,
    ''' Position(9) is 2 and Position(4) is -1.
    ''' </summary>
    Public ReadOnly Property Position(ByVal id As Integer) As Integer
        Get
            Dim i As Integer = 0

            For Each info As ActivitateInfo In List
                If info.IDActivitate = id Then
                    Return i
                End If
                i += 1
            Next

            Return -1

        End Get
    End Property

    ''' <summary>
    ''' An entry with the same IDActivitate but different dates still counts as contained.
    ''' </summary>
    Public Function Contains(ByVal item As ActivitateInfo) As Boolean
        Dim info As ActivitateInfo

        For Each info In List

            If info.Equals(item) Then

                Return True

            End If

        Next

        Return False

    End Function
#End Region


#Region " Factory Methods "

    ''' <summary>
    ''' idsal defaults to 99. WhereClause and Orderby are inserted verbatim after AND and after
    ''' ORDER BY, and an empty string leaves that clause out.
    ''' </summary>
    Public Shared Function GetActivitateList(Optional ByVal idsal As Integer = 99, _
                      Optional ByVal WhereClause As String = "", Optional ByVal Orderby As String = "") As ActivitateList
        Return CType(CSLA.DataPortal.Fetch( _
           New Criteria(WhereClause, Orderby, idsal)), ActivitateList)

    End Function

    Protected Sub New()
    End Sub

#End Region

#Region " Data Access "
    ''' <summary>
    ''' Serializable so the DataPortal can carry it to DataPortal_Fetch.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        Public Sort As String
        Public Filter As String
        Public Salvare As Integer
        Public Sub New(ByVal WhereClause As String, ByVal Orderby As String, ByVal salvare As Integer)
            Filter = WhereClause
            Sort = Orderby
            Me.Salvare = salvare
        End Sub
    End Class

    ''' <summary>
    ''' One predecessor link. DataPortal_Fetch fills IDPredecesor and Tip, and sets Distanta to 0.
    ''' </summary>
    Public Structure Predecesor
        Private _idPredecesor As Integer
        Private _distanta As Integer
        Private _tip As TipPrecedenta

        Public Property IDPredecesor() As Integer
            Get
                Return _idPredecesor
            End Get
            Set(ByVal Value As Integer)
                _idPredecesor = Value
            End Set
        End Property

        Public Property Distanta() As Integer
            Get
                Return _distanta
            End Get
            Set(ByVal Value As Integer)
                _distanta = Value
            End Set
        End Property

        Public Property Tip() As TipPrecedenta
            Get
                Return _tip
            End Get
            Set(ByVal Value As TipPrecedenta)
                _tip = Value
            End Set
        End Property

    End Structure

    Protected Overloads Overrides Sub DataPortal_Fetch(ByVal Criteria As Object)
        Dim crit As Criteria = CType(Criteria, Criteria)
        Dim cn As New OleDbConnection(ConnString)
        Dim cmd As New OleDbCommand
        cn.Open()
        Try
            With cmd
                .Connection = cn
                .CommandType = CommandType.Text
                ' With Salvare 5, a non-empty Filter F and a non-empty Sort S, the text ends in
                ' WHERE idSalvare = 5 AND F ORDER BY S.
                .CommandText = _
                  "SELECT idActivitate, simbolActivitate, denumire, dataInceput, dataSfarsit, procentIncheiat, idSalvare " & _
                  "FROM Activitate " & _
                  " WHERE idSalvare = " & crit.Salvare.ToString
                If crit.Filter <> "" Then
                    .CommandText &= " AND " & crit.Filter
                End If
                If crit.Sort <> "" Then
                    .CommandText &= " ORDER BY " & crit.Sort
                End If
                ' Ordinals below follow the SELECT column order; SafeDataReader is the CSLA
                ' wrapper that returns default values for null cells.
                Dim dr As New CSLA.Data.SafeDataReader(.ExecuteReader)
                Try
                    While dr.Read
                        Dim info As New ActivitateInfo()
                        info.IDActivitate = dr.GetInt32(0)
                        info.SimbolActivitate = dr.GetString(1)
                        info.Denumire = dr.GetString(2)
                        info.DataInceput = dr.GetDateTime(3)
                        info.DataSfarsit = dr.GetDateTime(4)
                        ' procentIncheiat and idSalvare are read with GetInt16, so these columns
                        ' must hold 16-bit integers.
                        info.ProcentIncheiat = dr.GetInt16(5)
                        info.IDSalvare = dr.GetInt16(6)
                        info.ListaPredecesori = New ArrayList
                        ' A second connection is needed because the outer reader still occupies
                        ' cn, and an OleDb connection cannot run another command while a reader is
                        ' open on it. It is opened once per activity row.
                        Dim cnp As New OleDbConnection(ConnString)
                        Dim cmdP As New OleDbCommand
                        cnp.Open()
                        Try
                            With cmdP
                                .Connection = cnp
                                .CommandType = CommandType.Text
                                ' Uses the same idSalvare as the outer query, so links from other
                                ' saves are not mixed in. Column 0 is selected but never read.
                                .CommandText = "SELECT idActivitate, idPredecesor, tipPrecedenta " & _
                                    " FROM Precedenta WHERE idActivitate = " & info.IDActivitate.ToString & _
                                    " AND idSalvare = " & crit.Salvare.ToString
                                Dim drP As New CSLA.Data.SafeDataReader(.ExecuteReader)
                                Try
                                    While drP.Read
                                        Dim prec As New Predecesor()
                                        prec.IDPredecesor = drP.GetInt32(1)
                                        prec.Tip = CType(drP.GetInt16(2), TipPrecedenta)
                                        prec.Distanta = 0
                                        info.ListaPredecesori.Add(prec)
                                    End While
                                Finally
                                    drP.Close()
                                End Try
                            End With
                        Finally
                            cnp.Close()
                        End Try
                        ' Boxing copies info into the list, so it is added only after its
                        ' predecessors are loaded. InnerList is used rather than List.
                        InnerList.Add(info)
                    End While
                Finally
                    dr.Close()
                End Try
            End With
        Finally
            cn.Close()
        End Try
    End Sub

#End Region


End Class
