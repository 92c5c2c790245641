' Represents a resource attached to an Activitate, with the resource's name, unit, code, type and
' price. The quantity field and the change flags come from the Atasare base class. The factories
' create a new attachment with a default quantity or load one from a reader or DataRow. The parent
' activity's save calls one of the Update overloads. Each overload deletes, inserts or updates a
' row in Atasata or in a DataTable according to the flags, and only the quantity is ever written.
Imports System.Data.OleDb
Imports GarneTo.PMClase.DBUtils

<Serializable()> _
Public Class ActivitateResursa
    Inherits Atasare

#Region " Private Fields "

    ''' <summary>
    ''' The properties below do not call MarkDirty, and Update never writes these fields; only
    ''' _cantitate is persisted.
    ''' </summary>
    Private _idResursa As Long
    Private _denumire As String = ""
    Private _um As String = ""
    Private _tipResursa As TipResursa
    Private _pret As Decimal
    Private _codres As Long = 0
#End Region
#Region "Properties & Methods"

    'Utility property
    ReadOnly Property IDResursa() As Long
        Get
            Return _idResursa
        End Get

    End Property

    Public Property Denumire() As String
        Get
            Return _denumire
        End Get
        Set(ByVal Value As String)
            _denumire = Value
        End Set
    End Property
    Property UM() As String
        Get
            Return _um
        End Get
        Set(ByVal Value As String)
            _um = Value
        End Set
    End Property
    Property CodRes() As Long
        Get
            Return _codres
        End Get
        Set(ByVal Value As Long)
            _codres = Value
        End Set
    End Property


    Property TipResursa() As TipResursa
        Get
            Return _tipResursa
        End Get
        Set(ByVal Value As TipResursa)
            _tipResursa = Value
        End Set
    End Property

    Property Pret() As Decimal
        Get
            Return _pret
        End Get
        Set(ByVal Value As Decimal)
            _pret = value
        End Set
    End Property
    ''' <summary>
    ''' Loads the full resource by id on each call; the constant arguments are passed as they stand.
    ''' </summary>
    Public Function GetResursa() As Resursa

        Dim blnTrackingEnabled As Boolean = False
        Return Resursa.GetResursa(_idResursa, 99, blnTrackingEnabled, Nothing)

    End Function

    ''' <summary>
    ''' Returns the name, so lists bound to these objects display it.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _denumire
    End Function

    ''' <summary>
    ''' Matches on resource id only, so the same resource with a different quantity counts as equal;
    ''' GetHashCode hashes the same id to stay consistent.
    ''' </summary>
    Public Function Equals(ByVal Assignment As ActivitateResursa) As Boolean

        Return _idResursa = Assignment.IDResursa

    End Function

    Public Overrides Function GetHashCode() As Integer

        Return _idResursa.GetHashCode

    End Function

#End Region
#Region " Factory Methods "
    Friend Shared Function NewActivitateResursa(ByVal ResourceID As Long, ByVal cant As Decimal) As ActivitateResursa

        Return New ActivitateResursa(ResourceID, cant)

    End Function

    ''' <summary>
    ''' Defaults the quantity to 1.
    ''' </summary>
    Friend Shared Function NewActivitateResursa(ByVal ResourceID As Long) As ActivitateResursa

        Return New ActivitateResursa(ResourceID, 1)

    End Function


    Friend Shared Function GetActivitateResursa(ByVal dr As CSLA.Data.SafeDataReader) As ActivitateResursa

        Dim x As New ActivitateResursa
        x.Fetch(dr)
        Return x

    End Function

    Friend Shared Function GetActivitateResursa(ByVal dr As DataRow) As ActivitateResursa

        Dim x As New ActivitateResursa
        x.Fetch(dr)
        Return x

    End Function


    ''' <summary>
    ''' A new attachment starts as a material with an empty name and unit and code 0, until a caller
    ''' fills them in.
    ''' </summary>
    Private Sub New(ByVal ResourceID As Long, ByVal cant As Decimal)

        _idResursa = ResourceID
        _denumire = ""
        _cantitate = cant
        _tipResursa = TipResursa.material
        _um = ""
        _codres = 0

    End Sub

    ''' <summary>
    ''' Used only by the Get factories, which fill the fields through Fetch.
    ''' </summary>
    Private Sub New()

    End Sub


#End Region

#Region " Data Access "


    ''' <summary>
    ''' Reads ordinals 0, 2, 3 and 4 and skips ordinal 1; the name, unit and code keep their
    ''' defaults on this path. Ordinal 2 must hold a 16-bit integer.
    ''' </summary>
    Private Sub Fetch(ByVal dr As CSLA.Data.SafeDataReader)

        With dr
            _idResursa = CType(.GetInt32(0), Int32)
            _tipResursa = CType(.GetInt16(2), TipResursa)
            _cantitate = CType(.GetDecimal(3), Decimal)
            _pret = CType(.GetDecimal(4), Decimal)

            MarkOld()

        End With

    End Sub

    ''' <summary>
    ''' Unlike the reader path, this one also fills the name, unit and code; the code column must
    ''' hold a 64-bit value.
    ''' </summary>
    Private Sub Fetch(ByVal dr As DataRow)

        _idResursa = CType(dr("idResursa"), Int32)
        _denumire = CType(dr("denumireRes"), String)
        _tipResursa = CType(dr("tip"), Int32)
        _cantitate = CType(dr("cantitate"), Decimal)
        _pret = CType(dr("pret"), Decimal)
        _um = CType(dr("um"), String)
        _codres = CType(dr("codres"), Int64)


        MarkOld()

    End Sub


    ''' <summary>
    ''' Opens its own connection for each call. Like the predecessor link, it uses the literal 99 as
    ''' idSalvare in every statement.
    ''' </summary>
    Friend Overloads Sub Update(ByVal Project As Activitate)

        If Not IsDirty Then Exit Sub
        Dim cn As New OleDbConnection(ConnString)
        cn.Open()
        Try
            Dim cmd As New OleDbCommand
            With cmd
                .Connection = cn
                .CommandType = CommandType.Text
                If IsDeleted Then
                    If Not IsNew Then
                        .CommandText = "DELETE FROM Atasata " & _
                                     "WHERE idActivitate = " & Project.IDActivitate.ToString & _
                                      " AND idResursa = " & _idResursa.ToString & _
                                       " AND idSalvare = " & CType(99, String)
                        .ExecuteNonQuery()
                        MarkNew()
                    End If
                Else
                    If IsNew Then
                        ' No column list is given, so the values rely on the table's column order:
                        ' idActivitate, idResursa, cantitate, idSalvare.
                        .CommandText = "INSERT INTO Atasata " & _
                                 "VALUES (" & Project.IDActivitate.ToString & _
                                  ", " & _idResursa.ToString & ", " & _
                                  Utils.DecimalToString(_cantitate) & ", " & CType(99, String) & _
                                  ")"
                    Else
                        .CommandText = "UPDATE Atasata " & _
                                                           "SET  cantitate = " & Utils.DecimalToString(_cantitate) & _
                                                           " WHERE idActivitate = " & Project.IDActivitate.ToString & _
                                                           " AND idResursa = " & _idResursa.ToString & _
                                                           " AND idSalvare = " & CType(99, String)
                    End If
                    .ExecuteNonQuery()
                    ' Marked old only after the command succeeds, so a failed write leaves the
                    ' object dirty.
                    MarkOld()
                End If
            End With
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Only stages changes in dt. Rows.Find needs a three-column primary key in the order
    ''' idActivitate, idResursa, idSalvare.
    ''' </summary>
    Friend Overloads Sub Update(ByVal Project As Activitate, ByRef dt As DataTable)

        If Not IsDirty Then Exit Sub
        Dim r As DataRow
        r = dt.Rows.Find(New Object() {Project.IDActivitate, _idResursa, Project.IDSalvare})

        If IsDeleted Then

            ' A stored attachment being deleted or edited needs its row in dt, because r is used
            ' without a check.
            If Not IsNew Then

                r.Delete()
                ' Counts as unstored afterwards, so repeating Update does not delete the row
                ' again.
                MarkNew()

            End If

        Else

            If IsNew Then

                r = dt.NewRow()
                r("idActivitate") = Project.IDActivitate
                r("idResursa") = _idResursa
                r("cantitate") = _cantitate
                ' Stored as Short; Find locates this row later only when Project.IDSalvare equals
                ' this value.
                r("idSalvare") = CShort(99)

                dt.Rows.Add(r)

            Else

                r.BeginEdit()
                r("cantitate") = _cantitate
                r.EndEdit()

            End If

            MarkOld()

        End If

    End Sub

#End Region

End Class
