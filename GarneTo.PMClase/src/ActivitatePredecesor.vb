' Represents one predecessor link of an Activitate: the predecessor id, a precedence type, a delay
' and a display name. The factories either create a new link or load one from a reader or DataRow,
' and every instance is marked as a CSLA child. The collection holding the link calls one of the
' two Update overloads. Each overload uses the IsDeleted, IsNew and IsDirty flags to choose
' between delete, insert and update, writing to Precedenta directly or into a DataTable. After
' writing, the flags are reset so a second Update call does nothing.
Imports System.Data.OleDb
Imports GarneTo.PMClase.DBUtils

<Serializable()> _
Public Class ActivitatePredecesor
    Inherits CSLA.BusinessBase
#Region " Child Class "

    Private _idPredecesor As Long
    Private _denumire As String = ""
    Private _tipPrecedenta As TipPrecedenta
    Private _intarziere As Integer = 0

    ''' <summary>
    ''' Set only by the constructor or Fetch; it is the identity used by Equals, GetHashCode and the
    ''' database keys.
    ''' </summary>
    ReadOnly Property IDPredecesor() As Long
        Get
            Return _idPredecesor
        End Get

    End Property

    ''' <summary>
    ''' Changing the name does not call MarkDirty, and neither Update overload writes it.
    ''' </summary>
    Public Property Denumire() As String
        Get
            Return _denumire
        End Get
        Set(ByVal Value As String)
            _denumire = Value
        End Set
    End Property

    Property TipPrecedenta() As TipPrecedenta
        Get
            Return _tipPrecedenta
        End Get
        Set(ByVal Value As TipPrecedenta)
            ' MarkDirty runs only on a real change, so assigning the current value keeps the
            ' object clean and Update skips it.
            If _tipPrecedenta <> Value Then
                _tipPrecedenta = Value
                MarkDirty()
            End If
        End Set
    End Property
    Public Property Intarziere() As Integer
        Get
            Return _intarziere
        End Get
        Set(ByVal Value As Integer)
            If _intarziere <> Value Then
                _intarziere = Value
                MarkDirty()
            End If
        End Set
    End Property


#End Region
#Region "Properties & Methods"
    ''' <summary>
    ''' Loads the full predecessor activity by id each time it is called; the constant arguments are
    ''' passed as they stand.
    ''' </summary>
    Public Function GetPredecesor() As Activitate

        Dim blnTrackingEnabled As Boolean = False
        Return Activitate.GetActivitate(_idPredecesor, blnTrackingEnabled, Nothing, True, True, 99)


    End Function

    ''' <summary>
    ''' Matches on predecessor id only, so links with the same id but different type or delay are
    ''' equal. The parent collection's duplicate check relies on this.
    ''' </summary>
    Public Function Equals(ByVal pred As ActivitatePredecesor) As Boolean

        Return _idPredecesor = pred.IDPredecesor

    End Function


    ''' <summary>
    ''' Hashes the same id as Equals, so equal links share a hash code.
    ''' </summary>
    Public Overrides Function GetHashCode() As Integer

        Return _idPredecesor.GetHashCode

    End Function
#End Region
#Region " Factory Methods "
    Friend Shared Function NewActivitatePredecesor(ByRef parinte As Activitate, ByVal IDActivitate As Long, ByVal tp As TipPrecedenta, ByVal intarziere As Integer) As ActivitatePredecesor

        Return New ActivitatePredecesor(parinte, IDActivitate, tp, intarziere)

    End Function

    ''' <summary>
    ''' Defaults the type to TipPrecedenta.FS and the delay to 0; the Integer id widens to Long.
    ''' </summary>
    Friend Shared Function NewActivitatePredecesor(ByRef parinte As Activitate, ByVal IDActivitate As Integer) As ActivitatePredecesor

        Return New ActivitatePredecesor(parinte, IDActivitate, TipPrecedenta.FS, 0)

    End Function


    ''' <summary>
    ''' Reads the row the reader is already positioned on and does not advance the reader; the
    ''' caller drives Read.
    ''' </summary>
    Friend Shared Function GetActivitatePredecesor(ByRef parinte As Activitate, ByVal dr As CSLA.Data.SafeDataReader) As ActivitatePredecesor

        Dim x As New ActivitatePredecesor(parinte)
        x.Fetch(parinte, dr)
        Return x

    End Function
    Friend Shared Function GetActivitatePredecesor(ByRef parinte As Activitate, ByVal dr As DataRow) As ActivitatePredecesor

        Dim x As New ActivitatePredecesor(parinte)
        x.Fetch(parinte, dr)
        Return x

    End Function
    ''' <summary>
    ''' A freshly constructed CSLA business object starts as new and dirty, so the next Update
    ''' inserts it.
    ''' </summary>
    Private Sub New(ByRef parinte As Activitate, ByVal predID As Long, ByVal tp As TipPrecedenta, ByVal intarziere As Integer)

        MarkAsChild()
        _idPredecesor = predID
        _denumire = ""
        _tipPrecedenta = tp
        _intarziere = intarziere

    End Sub

    Private Sub New(ByRef parinte As Activitate)

        _denumire = ""
        MarkAsChild()

    End Sub


#End Region

#Region " Data Access "


    ''' <summary>
    ''' Ordinal 0 is skipped. Fetch expects the predecessor id as Int32 at 1, the type as Int16 at
    ''' 2, the name at 3 and the delay as Int32 at 4. MarkOld clears the new and dirty flags, so an
    ''' unchanged loaded link is not written back.
    ''' </summary>
    Private Sub Fetch(ByRef parinte As Activitate, ByVal dr As CSLA.Data.SafeDataReader)

        With dr

            _idPredecesor = .GetInt32(1)
            _tipPrecedenta = CType(.GetInt16(2), TipPrecedenta)
            _denumire = .GetString(3)
            _intarziere = .GetInt32(4)

            MarkOld()

        End With

    End Sub
    Private Sub Fetch(ByRef parinte As Activitate, ByVal dr As DataRow)

        _idPredecesor = CType(dr("idPredecesor"), Int32)
        _tipPrecedenta = CType(dr("tipPrecedenta"), Int32)
        ' The name column here is denumirePred, unlike the plain field name.
        _denumire = dr("denumirePred").ToString
        _intarziere = CType(dr("intarziere"), Int32)

        MarkOld()

    End Sub

    ''' <summary>
    ''' Only stages changes in dt; the caller must push the table to the database. Rows.Find needs
    ''' dt to have a three-column primary key in the order idActivitate, idPredecesor, idSalvare.
    ''' </summary>
    Friend Sub Update(ByVal Project As Activitate, ByRef dt As DataTable)

        If Not IsDirty Then Exit Sub

        Dim r As DataRow
        r = dt.Rows.Find(New Object() {Project.IDActivitate, IDPredecesor, Project.IDSalvare})

        If IsDeleted Then

            ' A deleted link that was never stored has no row, so nothing is done for it.
            If Not IsNew Then

                If Not r Is Nothing Then r.Delete()

                ' After the row is removed, MarkNew makes the object count as unstored, so a later
                ' Update does not try to delete it again.
                MarkNew()

            End If

        Else

            If IsNew Then

                r = dt.NewRow()
                r("idActivitate") = Project.IDActivitate
                r("idPredecesor") = _idPredecesor
                r("tipPrecedenta") = CType(_tipPrecedenta, Int32)
                r("intarziere") = _intarziere
                ' Stored as Short; this value must match Project.IDSalvare for the Find above to
                ' locate the row on later updates.
                r("idSalvare") = CShort(99)

                dt.Rows.Add(r)

            Else

                ' Editing an existing link needs Find to have returned its row.
                r.BeginEdit()
                r("tipPrecedenta") = CType(_tipPrecedenta, Int32)
                r("intarziere") = _intarziere
                r.EndEdit()

            End If

            MarkOld()

        End If

    End Sub

    ''' <summary>
    ''' Opens its own connection for each call and builds literal SQL text; the enum is written as
    ''' its integer value.
    ''' </summary>
    Friend Sub Update(ByVal Project As Activitate)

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
                        .CommandText = "DELETE FROM Precedenta " & _
                            "WHERE idActivitate = " & Project.IDActivitate.ToString & _
                            " AND idPredecesor = " & _idPredecesor.ToString & _
                            " AND idSalvare = " & CType(99, String)
                        .ExecuteNonQuery()
                        MarkNew()
                    End If
                Else
                    If IsNew Then
                        .CommandText = "INSERT INTO Precedenta " & _
                            "(idActivitate, idPredecesor, tipPrecedenta, intarziere, idSalvare) VALUES (" _
                            & Project.IDActivitate.ToString & ", " & _
                             _idPredecesor.ToString & ", " & _
                            CInt(_tipPrecedenta).ToString & ", " & _
                            _intarziere.ToString & ", " & CType(99, String) & _
                            ")"
                    Else
                        .CommandText = "UPDATE Precedenta " & _
                               "SET  tipPrecedenta = " & CInt(_tipPrecedenta).ToString & _
                                ", intarziere = " & _intarziere.ToString & _
                                " WHERE idActivitate = " & Project.IDActivitate.ToString & _
                                " AND idPredecesor = " & _idPredecesor.ToString & _
                                " AND idSalvare = " & CType(99, String)
                    End If
                    .ExecuteNonQuery()
                    ' Marked old only after ExecuteNonQuery returns, so a failed command leaves
                    ' the link dirty for a retry.
                    MarkOld()
                End If
            End With
        Finally
            cn.Close()
        End Try

    End Sub

#End Region

End Class
