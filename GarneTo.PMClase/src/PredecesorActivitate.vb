' A CSLA child business object for one precedence link: another activity's ID, its name, the
' precedence type and a lag. It is either built new through the Friend factories or loaded from a
' SafeDataReader or DataRow. Both constructors call MarkAsChild, so it is saved through a parent
' rather than on its own. Update with a DataTable writes the link into that table, keyed by this
' activity's ID, the owning activity's ID and its IDSalvare. A deleted link removes its row, a new
' one adds a row and an existing one edits type and lag, after which the object is marked old.
Imports Csla
Imports Csla.Data
Imports System.Data.SqlClient

''' <summary>
''' Clasa predecesor al unei activitatii. 
''' </summary>
''' <remarks>
''' La adaugarea activitatilor in Gantt creez si legaturi intre ele, creez niste PredecesorActivitate pe care ii adaug la lista Predecesori a activitatii. Acestea sunt ActivitateFS default.
''' </remarks>
<Serializable()> _
Public Class PredecesorActivitate
    Inherits BusinessBase

#Region " Proprietati "

    Private _idActivitate As Integer
    Public ReadOnly Property IDActivitate() As Integer
        Get
            Return _idActivitate
        End Get
    End Property

    Private _denumire As String = ""
    Public ReadOnly Property Denumire() As String
        Get
            Return _denumire
        End Get
    End Property

    Private _tipPrecedenta As TipPrecedenta
    Public Property TipPrecedenta() As TipPrecedenta
        Get
            Return _tipPrecedenta
        End Get
        Set(ByVal value As TipPrecedenta)
            ' Only a real change marks the object dirty, so Update skips links whose type was set
            ' to the same value.
            If Not _tipPrecedenta = value Then
                _tipPrecedenta = value
                MarkDirty()
            End If
        End Set
    End Property

    Private _intarziere As Integer = 0
    Public Property Intarziere() As Integer
        Get
            Return _intarziere
        End Get
        Set(ByVal value As Integer)
            ' Only a real change marks the object dirty, as for TipPrecedenta.
            If Not _intarziere = value Then
                _intarziere = value
                MarkDirty()
            End If
        End Set
    End Property

#End Region

#Region " metode proprietati "

    Public Function GetActivitate() As Activitate
        ' The full activity is fetched again on each call; nothing is cached in this object.
        Return Activitate.GetActivitate(_idActivitate, False, Nothing, True, True, 99)
    End Function

    Public Overrides Function ToString() As String
        Return _denumire
    End Function

    Overloads Function Equals(ByVal pred As ActivitatePredecesor) As Boolean
        ' Equality against an ActivitatePredecesor matches this object's activity ID with that
        ' object's IDPredecesor. Type and lag are ignored, as they are in GetHashCode.
        Return _idActivitate = pred.IDPredecesor
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return _idActivitate.GetHashCode
    End Function

#End Region

#Region " Constructori "

    Friend Shared Function NewPredecesorActivitate(ByVal IDActivitate As Integer, ByVal tp As TipPrecedenta, ByVal intarziere As Integer) As PredecesorActivitate
        Return New PredecesorActivitate(IDActivitate, tp, intarziere)
    End Function

    Friend Shared Function NewPredecesorActivitate(ByVal IDActivitate As Integer) As PredecesorActivitate
        ' The default link is finish-to-start with zero lag.
        Return New PredecesorActivitate(IDActivitate, TipPrecedenta.FS, 0)
    End Function

    Friend Shared Function GetPredecesorActivitate(ByVal dr As SafeDataReader) As PredecesorActivitate
        Dim pred As New PredecesorActivitate
        pred.Fetch(dr)
        Return pred
    End Function

    Friend Shared Function GetPredecesorActivitate(ByVal dr As DataRow) As PredecesorActivitate
        Dim pred As New PredecesorActivitate
        pred.Fetch(dr)
        Return pred
    End Function

    Private Sub New(ByVal predID As Integer, ByVal tp As TipPrecedenta, ByVal intarziere As Integer)
        MarkAsChild()
        _idActivitate = predID
        _denumire = ""
        _tipPrecedenta = tp
        _intarziere = intarziere
    End Sub

    Private Sub New()
        MarkAsChild()
    End Sub

    Private Sub Fetch(ByVal dr As SafeDataReader)
        With dr
            ' Reader columns are read by position: 0 activity ID, 2 precedence type as Int16, 3
            ' name, 4 lag. Column 1 is not read.
            _idActivitate = .GetInt32(0)
            _tipPrecedenta = CType(.GetInt16(2), TipPrecedenta)
            _denumire = .GetString(3)
            _intarziere = .GetInt32(4)
            ' MarkOld leaves a loaded link neither new nor dirty, so saving it unchanged does
            ' nothing.
            MarkOld()
        End With
    End Sub

    Private Sub Fetch(ByVal dr As DataRow)
        ' Unlike the reader path, this reads columns by name and never sets _denumire, which stays
        ' "".
        _idActivitate = CType(dr("idActivitate"), Integer)
        _tipPrecedenta = CType(dr("tipPrecedenta"), TipPrecedenta)
        _intarziere = CType(dr("intarziere"), Integer)
        MarkOld()
    End Sub

#End Region

#Region " save & delete "
    Friend Overloads Sub Update(ByVal Project As Activitate)
        If Not Me.IsDirty Then Exit Sub
    End Sub

    Friend Overloads Sub Update(ByVal Project As Activitate, ByRef dt As DataTable)
        ' Unchanged links leave the table untouched.
        If Not Me.IsDirty Then Exit Sub

        Dim r As DataRow
        ' Key order must match the primary key columns of dt: idActivitate (the later activity this
        ' object holds), idPredecesor (the owning activity), IDSalvare. Find needs dt to have a
        ' primary key.
        Dim cheie(2) As Object
        cheie(0) = Me.IDActivitate
        cheie(1) = Project.IDActivitate
        cheie(2) = Project.IDSalvare
        ' Find returns Nothing when no row has this key, as for a link not yet stored.
        r = dt.Rows.Find(cheie)
        If Me.IsDeleted Then
            'deleted
            If Not Me.IsNew AndAlso Not r Is Nothing Then
                r.Delete()
                MarkNew()
            End If
        Else
            If Me.IsNew Then
                r = dt.NewRow
                r.Item("idActivitate") = _idActivitate
                r.Item("idPredecesor") = Project.IDActivitate
                r.Item("tipPrecedenta") = CType(_tipPrecedenta, Integer)
                r.Item("intarziere") = _intarziere
                r.Item("idSalvare") = 99S
                dt.Rows.Add(r)
            Else
                r.BeginEdit()
                ' Only type and lag are rewritten; the key columns keep their stored values.
                r.Item("tipPrecedenta") = CType(_tipPrecedenta, Integer)
                r.Item("intarziere") = _intarziere
                r.EndEdit()
            End If
            ' Marking old after writing makes a repeated Update skip this link until it changes
            ' again.
            MarkOld()
        End If

    End Sub

#End Region


End Class
