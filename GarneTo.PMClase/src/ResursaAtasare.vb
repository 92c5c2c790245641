' Represents one attachment of a resource to an activity: the activity ID plus the quantity held
' in _cantitate, which comes from the Atasare base. Entries are either built as new children or
' loaded from a DataRow or from the join query that Resursa.DataPortal_Fetch runs. Update writes
' an entry, together with the owning Resursa's ID, to the Atasata table or to a DataTable. MarkOld
' and MarkNew record whether a row exists, so the next Update knows whether to insert, update or
' delete.
Imports CSLA.Data
Imports System.Data
Imports System.Data.OleDb

<Serializable()> _
Public Class ResursaAtasare
    Inherits Atasare

    Private _idActivitate As Integer
    Private _idSalvare As Integer
    Private _denumire As String = ""

    Public ReadOnly Property IDActivitate() As Integer

        Get
            Return _idActivitate
        End Get

    End Property

    Public ReadOnly Property Denumire() As String
        Get
            Return _denumire
        End Get

    End Property

    Public Function GetActivitate() As Activitate

        Return Activitate.GetActivitate(_idActivitate, False, Nothing, True, True, 99)
    End Function

    Public Overrides Function ToString() As String
        Return _denumire
    End Function

    ''' <summary>
    ''' Two attachments count as equal when they point to the same activity, whatever their
    ''' quantities.
    ''' </summary>
    Public Function Equals(ByVal Assignment As ResursaAtasare) As Boolean

        Return _idActivitate.Equals(Assignment.IDActivitate)
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return _denumire.GetHashCode
    End Function

    Friend Shared Function NewResursaAtasare(ByVal ProjectID As Integer, ByVal cant As Decimal) As ResursaAtasare
        Return New ResursaAtasare(ProjectID, cant)
    End Function

    ''' <summary>
    ''' When no quantity is given, the attachment starts at 1.
    ''' </summary>
    Friend Shared Function NewResursaAtasare(ByVal ProjectID As Integer) As ResursaAtasare
        Return New ResursaAtasare(ProjectID, 1)
    End Function

    Friend Shared Function GetResursaAtasare(ByVal dr As SafeDataReader) As ResursaAtasare

        Dim ResursaAtasata As New ResursaAtasare()
        ResursaAtasata.Fetch(dr)
        Return ResursaAtasata
    End Function
    Friend Shared Function GetResursaAtasare(ByRef dr As DataRow) As ResursaAtasare

        Dim ResursaAtasata As New ResursaAtasare()
        ResursaAtasata.Fetch(dr)
        Return ResursaAtasata
    End Function

    ''' <summary>
    ''' ProjectID is stored as the activity ID; MarkAsChild means the attachment is saved through
    ''' its resource.
    ''' </summary>
    Private Sub New(ByVal ProjectID As Integer, ByVal cant As Decimal)
        ' prevent direct creation

        _idActivitate = ProjectID
        _cantitate = cant
        MarkAsChild()
    End Sub

    Private Sub New()

        MarkAsChild()
    End Sub

    ''' <summary>
    ''' Reads only the current row, at ordinals 0 and 3, which are the idActivitate and cantitate
    ''' columns of the join in Resursa.DataPortal_Fetch; it does not advance the reader.
    ''' </summary>
    Private Sub Fetch(ByVal dr As SafeDataReader)

        With dr
            _idActivitate = .GetInt32(0)
            _cantitate = .GetDecimal(3)
            MarkOld()
        End With
    End Sub



    ''' <summary>
    ''' This overload reads by column name, not position, so the row only needs idActivitate and
    ''' cantitate columns.
    ''' </summary>
    Private Sub Fetch(ByVal dr As DataRow)
        _idActivitate = CInt(dr("idActivitate"))
        _cantitate = CDec(dr("cantitate"))
        MarkOld()
    End Sub

#Region "Update"
    Friend Sub Update(ByVal Resource As Resursa)

        ' A clean attachment causes no database work and does not even open a connection.
        If Not IsDirty Then
            Return
        End If

        Dim cn As New OleDb.OleDbConnection(DBUtils.ConnString)
        Dim cmd As New OleDb.OleDbCommand

        cn.Open()
        Try
            With cmd
                .Connection = cn
                .CommandType = CommandType.Text

                ' Delete this instance of this Assignment or insert/update as appropriate 
                If Me.IsDeleted Then
                    ' Only rows that were saved before are deleted, always in save slot 99;
                    ' MarkNew afterwards lets the same object be inserted again.
                    If Not Me.IsNew Then
                        .CommandText = "DELETE FROM Atasata" + _
                            " WHERE idActivitate = " + _
                            _idActivitate.ToString() + " AND idResursa = " + _
                            Resource.IDResursa.ToString + " AND idSalvare = " & 99
                        .ExecuteNonQuery()
                        MarkNew()
                    End If
                Else
                    If Me.IsNew Then
                        ' The INSERT lists no columns, so the four values depend on the Atasata
                        ' columns being in this order: activity, resource, quantity, save slot 99.
                        .CommandText = "INSERT INTO Atasata" + " VALUES (" + _
                            _idActivitate.ToString() + ", " + _
                            Resource.IDResursa.ToString + ", " + _
                            Utils.DecimalToString(_cantitate) + ", 99)"
                    Else
                        .CommandText = "UPDATE Atasata" + _
                            " SET " + _
                            " cantitate = " + Utils.DecimalToString(_cantitate) + _
                            " WHERE idActivitate = " + _idActivitate.ToString() + _
                            " AND idResursa = " + Resource.IDResursa.ToString + _
                            " AND idSalvare = 99"
                    End If
                    .ExecuteNonQuery()
                    ' After an insert or update the attachment is marked old, so a later change
                    ' produces an UPDATE.
                    MarkOld()
                End If
            End With
        Finally
            cn.Close()
        End Try
    End Sub

    Friend Sub Update(ByVal Resource As Resursa, ByRef dt As DataTable)

        If Not IsDirty Then
            Return
        End If

        Dim row As DataRow

            ' Find needs the key values in the table's primary-key order: activity, resource, save
            ' slot.
            Dim Keys(2) As Object
            Keys(0) = _idActivitate
            Keys(1) = Resource.IDResursa
            Keys(2) = Resource.IDSalvare
            row = dt.Rows.Find(Keys)

            ' Delete this instance of Assignment or insert/update as appropriate 
            If Me.IsDeleted Then
                If Not Me.IsNew Then
                    row.Delete()
                    MarkNew()
                End If
            Else

                ' A new row has no key match, so it is built from scratch, with save slot 99
                ' stored as a Short.
                If Me.IsNew Then
                    row = dt.NewRow
                    row("idActivitate") = _idActivitate
                    row("idResursa") = Resource.IDResursa
                    row("cantitate") = _cantitate
                    row("idSalvare") = CShort(99)
                    dt.Rows.Add(row)
                Else
                    ' Existing rows only get a new quantity, set between BeginEdit and EndEdit.
                    row.BeginEdit()
                    row("cantitate") = _cantitate
                    row.EndEdit()
                End If
                MarkOld()
            End If
    End Sub
#End Region

End Class
