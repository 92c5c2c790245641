' Represents one resource as a CSLA editable root, keyed by idResursa together with a save slot
' idSalvare, with a name, price, type, unit and an external code. Each instance works in one of
' two modes chosen by _fromDS: it either reads and writes the Resursa table through OleDb, or
' works on a DataTable whose child relation ResursaAtasata holds its attachments. The static Get
' and Delete methods send a Criteria through DataPortal to DataPortal_Fetch and DataPortal_Delete,
' while Save reaches DataPortal_Update. The attachment list _atasari is loaded and saved together
' with the resource and counts toward IsValid and IsDirty.
Imports System.Data
Imports System.Data.OleDb
Imports CSLA
Imports CSLA.Data
<Serializable()> _
Public Class Resursa
    Inherits BusinessBase
#Region " BusinessBase Members "

    ''' <summary>
    ''' First key column; only the constructor or a fetch sets it.
    ''' </summary>
    Private _idResursa As Long
    Private _codWindoc As Long
    Private _denumire As String
    Private _pret As Decimal
    Private _tip As TipResursa
    ''' <summary>
    ''' Second key column; new resources start at 99, the same default that the static methods pass
    ''' as idsal.
    ''' </summary>
    Private _idSalvare As Integer
    Private _um As String
    ''' <summary>
    ''' True when this instance is backed by _dt instead of the database; DataPortal_Update chooses
    ''' its branch from this flag.
    ''' </summary>
    Private _fromDS As Boolean
    ''' <summary>
    ''' Resource table used in DataTable mode; Rows.Find needs it to have idResursa, idSalvare as
    ''' its primary key, and it needs a ResursaAtasata child relation.
    ''' </summary>
    Private _dt As DataTable

    Private _atasari As ResursaAtasari

    Public ReadOnly Property IDResursa() As Long
        Get
            Return _idResursa
        End Get

    End Property

    Public Property CodWindoc() As Long
        Get
            Return _codWindoc
        End Get

        Set(ByVal Value As Long)
            _codWindoc = Value
        End Set
    End Property

    Public Property IDSalvare() As Integer
        Get
            Return _idSalvare
        End Get

        Set(ByVal Value As Integer)
            _idSalvare = Value
        End Set
    End Property

    Public Property Denumire() As String
        Get
            Return _denumire
        End Get

        Set(ByVal Value As String)

            ' Only update the value if it has changed
            ' Be sure to use the exact datatype
            If _denumire = Value Then
                Return
            End If

            _denumire = Value

            ' Mark the object as having changed so that it will
            ' appear in the undo list
            MarkDirty()

            ' Validate the value of the field and add
            ' rules to the BrokenRules too.
            BrokenRules.Assert("FDenLen", "Denumire prea lunga", Len(Value) > 255)
        End Set
    End Property

    ''' <summary>
    ''' Unlike Denumire and Pret, the unit has no validation rule, so any string is accepted.
    ''' </summary>
    Public Property UM() As String
        Get
            Return _um
        End Get

        Set(ByVal Value As String)

            ' Only update the value if it has changed
            ' Be sure to use the exact datatype
            If _um = Value Then
                Return
            End If

            _um = Value

            ' Mark the object as having changed so that it will
            ' appear in the undo list
            MarkDirty()

        End Set
    End Property

    Public Property Pret() As Decimal
        Get
            Return _pret
        End Get

        Set(ByVal Value As Decimal)
            ' Only update the value if it has changed
            ' Be sure to use the exact datatype
            If _pret = Value Then
                Return
            End If

            _pret = Value

            ' Mark the object as having changed so that it will
            ' appear in the undo list
            MarkDirty()

            ' Validate the value of the field and add
            ' rules to the BrokenRules too.
            BrokenRules.Assert("PretNeg", "Pret negativ", Value < 0)
        End Set
    End Property

    ''' <summary>
    ''' Changing Tip marks the object dirty but adds no broken rule.
    ''' </summary>
    Public Property Tip() As TipResursa
        Get
            Return _tip
        End Get

        Set(ByVal Value As TipResursa)
            ' Only update the value if it has changed
            ' Be sure to use the exact datatype
            If _tip = Value Then
                Return
            End If

            _tip = Value

            ' Mark the object as having changed so that it will
            ' appear in the undo list
            MarkDirty()
        End Set
    End Property

    Public ReadOnly Property Atasari() As ResursaAtasari
        Get
            Return _atasari
        End Get

    End Property

    ''' <summary>
    ''' Valid only when both the resource's own rules and the attachment list's rules all pass.
    ''' </summary>
    Public Overrides ReadOnly Property IsValid() As Boolean
        Get
            If Not MyBase.IsValid Then Return False
            If Not _atasari.IsValid Then Return False
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Reports dirty when either the resource fields or the attachment list changed, so editing
    ''' only an attachment still makes Save write.
    ''' </summary>
    Public Overrides ReadOnly Property IsDirty() As Boolean
        Get
            If Not MyBase.IsDirty AndAlso Not _atasari.IsDirty Then Return False
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Returns the ID as text; for example, ID 42 gives "42".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _idResursa.ToString()
    End Function

#End Region

#Region " Public Methods "
    ''' <summary>
    ''' Compares only idResursa, so two resources with the same ID but different save slots count as
    ''' equal; GetHashCode uses the same field, which keeps the two consistent.
    ''' </summary>
    Public Function Equals(ByVal res As Resursa) As Boolean
        Return _idResursa = res._idResursa
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return _idResursa.GetHashCode
    End Function

#End Region

#Region " Factory Methods "
    ''' <summary>
    ''' Creates a new, unsaved resource with an ID chosen by the caller and every other field at its
    ''' default.
    ''' </summary>
    Public Shared Function NewResursa(ByVal ID As Integer, Optional ByVal fromds As Boolean = False, Optional ByRef dt As DataTable = Nothing) As Resursa

        Return New Resursa(ID, fromds, dt)
    End Function

    ''' <summary>
    ''' Picks the next ID from the DataTable or from the database, depending on fromds.
    ''' </summary>
    Public Shared Function NewResursa(Optional ByVal fromds As Boolean = False, Optional ByRef dt As DataTable = Nothing) As Resursa
        Dim id As Integer
        If fromds Then
            id = GetNewCodeDS(dt)
        Else
            id = GetNewCode()
        End If
        Return New Resursa(id, fromds, dt)
    End Function

    ''' <summary>
    ''' Returns one more than the largest idResursa across all save slots, or 1 when the table is
    ''' empty and MAX yields NULL; for example, a maximum of 41 gives 42. The connection is closed
    ''' in Finally even if the query fails.
    ''' </summary>
    Public Shared Function GetNewCode() As Integer
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim cn As OleDb.OleDbConnection = New OleDb.OleDbConnection(DBUtils.ConnString)

        cn.Open()
        Dim result As Object
        Try
            With cmd
                .Connection = cn
                .CommandType = CommandType.Text
                .CommandText = "SELECT MAX(idResursa) FROM Resursa"
                result = .ExecuteScalar
            End With
        Finally
            cn.Close()
        End Try

        If IsDBNull(result) Then
            Return 1
        Else
            Return CInt(result) + 1
        End If
    End Function

    ''' <summary>
    ''' Applies the same rule to the in-memory rows: an empty table gives 1, and otherwise
    ''' Max(idResursa) plus 1 is returned, so IDs 3 and 7 give 8.
    ''' </summary>
    Public Shared Function GetNewCodeDS(ByRef dt As DataTable) As Integer

        If dt.Rows.Count = 0 Then
            Return 1
        Else
            Return CInt(dt.Compute("Max(idResursa)", "")) + 1
        End If
    End Function

#End Region

#Region " Public Static Methods "
    ''' <summary>
    ''' Deletes straight through the data portal without loading the resource first; idsal picks the
    ''' save slot and defaults to 99.
    ''' </summary>
    Public Shared Sub DeleteResursa(ByVal ID As Long, Optional ByVal idsal As Integer = 99, Optional ByVal fromds As Boolean = False, Optional ByRef dt As DataTable = Nothing)
        DataPortal.Delete(New Criteria(ID, fromds, dt, idsal))
    End Sub

    ''' <summary>
    ''' Loads the resource for the given ID and save slot; with fromds set, the rows come from dt
    ''' instead of the database.
    ''' </summary>
    Public Shared Function GetResursa(ByVal ID As Long, Optional ByVal idsal As Integer = 99, Optional ByVal fromds As Boolean = False, Optional ByRef dt As DataTable = Nothing) As Resursa


        Return DirectCast(DataPortal.Fetch(New Criteria(ID, fromds, dt, idsal)), Resursa)
    End Function

#End Region

#Region " Save Overrides "


    Public Overrides Function Save() As CSLA.BusinessBase
        If Me.IsDeleted Then
        End If

        ' MarkDirty makes IsDirty report True when the base Save checks it, so the update runs
        ' even when nothing was edited.
        MarkDirty()
        Return MyBase.Save()
    End Function

#End Region


    ''' <summary>
    ''' Only the factories call this constructor; a new resource is a material with price 0, empty
    ''' name and unit, code 0 and save slot 99, and it keeps dt for a DataTable save.
    ''' </summary>
    Private Sub New(ByVal ID As Integer, Optional ByVal fromds As Boolean = False, Optional ByRef dt As DataTable = Nothing)
        ' require use of factory methods
        _atasari = ResursaAtasari.NewResursaAtasari()
        _idResursa = ID
        _tip = TipResursa.material
        _pret = 0
        _codWindoc = 0
        _denumire = ""
        _idSalvare = 99
        _fromDS = fromds
        _um = ""
        _dt = dt
    End Sub

    ''' <summary>
    ''' Used for instances that DataPortal_Fetch fills; the empty attachment list created here is
    ''' replaced there.
    ''' </summary>
    Private Sub New()
        _atasari = ResursaAtasari.NewResursaAtasari()
    End Sub


#Region " Criteria "

    ''' <summary>
    ''' Carries the key and the storage mode from the static methods to the DataPortal hooks; it is
    ''' Serializable so it can cross the data portal.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria

        Public ID As Long
        Public Salvare As Integer
        Public FetchOther As Boolean
        Public FromDS As Boolean
        Public DTable As DataTable

        Public Sub New(ByVal ID As Long, ByVal fromds As Boolean, ByRef dt As DataTable, ByVal salvare As Integer)
            Me.ID = ID
            Me.Salvare = salvare
            Me.FetchOther = True
            Me.FromDS = fromds
            Me.DTable = dt
        End Sub

    End Class

#End Region

#Region " DataPortal Hooks "
    Protected Overrides Sub DataPortal_Fetch(ByVal Criteria As Object)
        Dim cn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand

        Dim crit As Criteria = CType(Criteria, Criteria)

        If crit.FromDS Then
            _fromDS = True
            _dt = crit.DTable
            ' Takes the first row that matches both ID and save slot; when no row matches, rsr(0)
            ' throws before any field is set.
            Dim rsr() As DataRow = crit.DTable.Select("idResursa = " + crit.ID.ToString + " AND idSalvare = " + crit.Salvare.ToString)
            _idResursa = CInt(rsr(0).Item("idResursa"))
            _codWindoc = CInt(rsr(0).Item("codWindoc"))
            _tip = CType(CInt(rsr(0).Item("tip")), TipResursa)
            _pret = CDec(rsr(0).Item("pret"))
            _denumire = CStr(rsr(0).Item("denumire"))
            _idSalvare = CInt(rsr(0).Item("idSalvare"))
            _um = CStr(rsr(0).Item("um"))

            ' Attachments come from the table at the child end of the ResursaAtasata relation,
            ' filtered by the same ID and save slot.
            Dim dtat As DataTable = crit.DTable.ChildRelations("ResursaAtasata").ChildTable

            _atasari = ResursaAtasari.GetResursaAtasari(dtat.Select("idResursa = " + crit.ID.ToString + " AND idSalvare = " + crit.Salvare.ToString))
            ' MarkOld flags the loaded resource as existing, so a later save updates its row
            ' instead of inserting one.
            MarkOld()
        Else

            cn = New OleDb.OleDbConnection(DBUtils.ConnString)
            cmd = New OleDb.OleDbCommand
            cn.Open()
            Try
                With cmd
                    .Connection = cn
                    .CommandType = CommandType.Text
                    ' The reader below reads by ordinal, so the column order here must match the
                    ' GetXxx calls: tip and idSalvare are read as Int16, and the other columns as
                    ' Int32, String or Decimal.
                    .CommandText = "SELECT idResursa, codWindoc, denumire, pret, tip, " + _
                        "idSalvare, um FROM Resursa" + _
                        " WHERE idResursa = " + crit.ID.ToString + _
                        " AND idSalvare = " + crit.Salvare.ToString()
                    ' Fetch header data
                    Dim dr As SafeDataReader
                    dr = New SafeDataReader(.ExecuteReader)
                    Try
                        ' Only the first returned row is read.
                        dr.Read()
                        With dr
                            _idResursa = CType(.GetInt32(0), Integer)
                            _codWindoc = CType(.GetInt32(1), Integer)
                            _denumire = CType(.GetString(2), String)
                            _pret = CType(.GetDecimal(3), Decimal)
                            _tip = CType(.GetInt16(4), TipResursa)
                            _idSalvare = CType(.GetInt16(5), Integer)
                            _um = CType(.GetString(6), String)
                        End With
                    Finally
                        dr.Close()
                    End Try
                    ' ResursaAtasare.Fetch reads ordinal 0 as idActivitate and ordinal 3 as
                    ' cantitate, so these columns must keep their positions.
                    .CommandText = "SELECT Activitate.idActivitate, " + _
                        " Activitate.codObiect, Activitate.denumire, " + _
                        " Atasata.cantitate, Atasata.idResursa " + _
                        "FROM Activitate INNER JOIN Atasata ON " + _
                        "Activitate.idActivitate = Atasata.idActivitate " + _
                        "WHERE Atasata.idResursa = " + crit.ID.ToString + _
                        " AND Atasata.idSalvare = " + crit.Salvare.ToString
                    ' Fetch associative entity IDs
                    dr = New SafeDataReader(.ExecuteReader)
                    Try
                        _atasari = ResursaAtasari.GetResursaAtasari(dr)
                    Finally
                        ' The second reader is closed in Finally even if building the attachments
                        ' fails, before the outer Finally closes the connection.
                        dr.Close()
                    End Try
                End With
                MarkOld()
            Catch ex As Exception

                Throw ex
            Finally
                cn.Close()
            End Try
        End If


    End Sub

#End Region


    Protected Overrides Sub DataPortal_Update()
        Dim cn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand

        If _fromDS Then
            Dim rsr As DataRow
            ' Rows.Find takes the key values in primary-key order, idResursa then idSalvare; rsr
            ' is Nothing when no row has that key, as happens for a new resource.
            Dim keys(1) As Object
                keys(0) = Me.IDResursa
                keys(1) = Me.IDSalvare
                rsr = _dt.Rows.Find(keys)

                ' A deleted resource removes its row only if it was saved before; MarkNew then
                ' lets the object be inserted again, and this branch returns without touching the
                ' attachments.
                If Me.IsDeleted Then
                    If Not Me.IsNew Then
                        ' Delete the data.
                        rsr.Delete()
                    End If
                    MarkNew()
                    Return
                End If
                If Me.IsNew Then
                    ' For a new row, every column, including both key columns, is written before
                    ' the row is added.
                    rsr = _dt.NewRow()
                    rsr("idResursa") = _idResursa
                    rsr("pret") = _pret
                    rsr("codWindoc") = _codWindoc
                    rsr("denumire") = _denumire
                    rsr("idSalvare") = _idSalvare
                    rsr("tip") = CInt(_tip)
                    rsr("um") = _um
                    _dt.Rows.Add(rsr)
                Else
                    ' Update the data.
                    rsr("codWindoc") = _codWindoc
                    ' For an existing row, the key columns stay as they are and only the data
                    ' columns are overwritten.
                    rsr("denumire") = _denumire
                    rsr("pret") = _pret
                    rsr("tip") = CInt(_tip)
                    rsr("um") = _um
                End If
                ' The resource is marked old before its attachments are written to the child table
                ' of the ResursaAtasata relation.
                MarkOld()
                Dim dtat As DataTable = _dt.ChildRelations("ResursaAtasata").ChildTable
                _atasari.Update(Me, dtat)
                Return

        End If

        cn = New OleDb.OleDbConnection(DBUtils.ConnString)
        cmd = New OleDb.OleDbCommand

        cn.Open()
        Try
            With cmd
                .Connection = cn
                .CommandType = CommandType.Text

                ' Delete this instance or insert/update as appropriate 
                If Me.IsDeleted Then
                    ' A resource that was never saved has no row, so deleting it runs no SQL; in
                    ' both cases MarkNew makes it insertable again, and its Atasata rows are not
                    ' touched here.
                    If Not Me.IsNew Then
                        ' Delete the data.
                        .CommandText = "DELETE FROM Resursa" + _
                            " WHERE idResursa = " + _idResursa.ToString + _
                            " AND idSalvare = " + _idSalvare.ToString
                        .ExecuteNonQuery()
                    End If
                    MarkNew()
                Else
                    If Me.IsNew Then
                        ' Insert the new data
                        .CommandText = "INSERT INTO Resursa" + _
                            " (idResursa, codWindoc, denumire, pret, tip, idSalvare, um)" + _
                            " VALUES(" + _idResursa.ToString + ", " + _
                            _codWindoc.ToString + ", ?, " + _
                            Utils.DecimalToString(_pret) + ", " + CInt(_tip).ToString() + ", " + _
                            _idSalvare.ToString + ", ?)"
                        ' OleDb binds ? placeholders by position, so denumire must be added before
                        ' um, and the parameter names play no part; a unit of Nothing is stored as
                        ' an empty string.
                        .Parameters.AddWithValue("@denumire", _denumire.ToString())
                        .Parameters.AddWithValue("@um", If(_um, ""))
                    Else
                        ' Update the data.
                        .CommandText = "UPDATE Resursa" + _
                            " SET codWindoc = " + _codWindoc.ToString + ", " + _
                            "denumire = ?, " + _
                            "pret = " + Utils.DecimalToString(_pret) + ", " + _
                            "tip = " + CInt(_tip).ToString() + ", " + _
                            "um = ? " + _
                            "WHERE idResursa = " + _idResursa.ToString + _
                            " AND idSalvare = " + _idSalvare.ToString
                        ' The same positional binding applies: denumire fills the first ? and um
                        ' the second, matching their order in the SET clause.
                        .Parameters.AddWithValue("@denumire", _denumire.ToString)
                        .Parameters.AddWithValue("@um", If(_um, ""))
                    End If
                    .ExecuteNonQuery()
                    ' Attachments are saved only after the resource row has been inserted or
                    ' updated.
                    _atasari.Update(Me)
                    MarkOld()
                End If
            End With
        Catch ex As Exception
            Throw ex
        Finally
            cn.Close()
        End Try
    End Sub

    Protected Overrides Sub DataPortal_Delete(ByVal Criteria As Object)
        Dim cn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim crit As Criteria

        crit = CType(Criteria, Criteria)

        ' In DataTable mode the row is looked up by (ID, save slot) and marked deleted; Find
        ' returns Nothing when no row has that key, and the Delete call then throws.
        If crit.FromDS Then
            Dim rsr As DataRow
            Dim Keys(1) As Object
            Keys(0) = crit.ID
            Keys(1) = crit.Salvare
            rsr = crit.DTable.Rows.Find(Keys)
            rsr.Delete()
        Else

            cn = New OleDb.OleDbConnection(DBUtils.ConnString)
            cmd = New OleDb.OleDbCommand

            cn.Open()
            Try
                With cmd
                    .Connection = cn
                    .CommandType = CommandType.Text

                    ' Delete the data.

                    .CommandText = "DELETE FROM Resursa" + _
                        " WHERE idResursa = " + crit.ID.ToString + _
                        " AND idSalvare = " + crit.Salvare.ToString
                    ' Removes only the Resursa row for this key; Atasata rows are not touched
                    ' here.
                    .ExecuteNonQuery()
                End With
            Catch ex As Exception
                Throw ex
            Finally
                cn.Close()
            End Try
        End If
    End Sub


End Class
