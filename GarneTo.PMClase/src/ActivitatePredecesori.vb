' Holds the predecessor links of one Activitate as a CSLA child collection. Adauga builds a link
' and passes it to DoAdauga. DoAdauga rejects a predecessor id that is already present, and
' rejects any id for which the parent's ArePrecede returns true. Links removed through Remove are
' kept by the base collection in DeletedList. The Update overloads write those deleted links
' first, clear DeletedList, and then write the remaining links.
Imports System.Data.OleDb
Imports GarneTo.PMClase.DBUtils

<Serializable()> _
Public Class ActivitatePredecesori
    Inherits CSLA.BusinessCollectionBase

    ''' <summary>
    ''' Passed to every link this collection creates and asked by DoAdauga about cycles, so it must
    ''' be set before Adauga is called.
    ''' </summary>
    Private _parinte As Activitate

    Default Public ReadOnly Property Item(ByVal Index As Integer) As ActivitatePredecesor
        Get
            Return CType(List(Index), ActivitatePredecesor)
        End Get
    End Property

    ''' <summary>
    ''' b is never read; the extra argument keeps this id lookup apart from the positional indexer.
    ''' Returns Nothing when no link has this id.
    ''' </summary>
    Default ReadOnly Property Item(ByVal IDPredecesor As Long, ByVal b As Boolean) As ActivitatePredecesor

        Get
            Dim a As ActivitatePredecesor
            For Each a In List
                If a.IDPredecesor = IDPredecesor Then
                    Return a
                End If
            Next
            Return Nothing
        End Get
    End Property

    Public Property Parinte() As Activitate
        Get
            Return _parinte
        End Get
        Set(ByVal Value As Activitate)
            _parinte = Value
        End Set
    End Property

    Public Sub Adauga(ByVal IDPredecesor As Long, ByVal tp As TipPrecedenta, ByVal intarziere As Integer)
        DoAdauga(ActivitatePredecesor.NewActivitatePredecesor(_parinte, IDPredecesor, tp, intarziere))
    End Sub

    Public Sub Adauga(ByVal IDPredecesor As Int32)
        DoAdauga(ActivitatePredecesor.NewActivitatePredecesor(_parinte, IDPredecesor))
    End Sub

    Private Sub DoAdauga(ByVal pred As ActivitatePredecesor)

        ' The duplicate check runs first and compares predecessor ids only, so adding an existing
        ' id with a different type still throws the duplicate error. Only then is the parent asked
        ' whether the link would close a cycle.
        If Not Contains(pred) Then
            ' Be sure we don't create circular predecesors
            If Parinte.ArePrecede(pred.IDPredecesor) Then
                Throw New Exception("Se formeaza un lant circular")
            End If
            Me.List.Add(pred)
        Else
            Throw New Exception("Activitatea exista deja in lista de predecesori")
        End If

    End Sub

    Public Sub Remove(ByVal pred As ActivitatePredecesor)
        ' In the CSLA base collection, a removed child goes to DeletedList rather than being lost,
        ' so Update can delete its stored row.
        Me.List.Remove(pred)
    End Sub

    Public Sub Remove(ByVal IDPredecesor As Long)
        Dim pred As ActivitatePredecesor
        For Each pred In List
            If pred.IDPredecesor = IDPredecesor Then
                Remove(pred)
                ' Exit For is required because removing from List while For Each is enumerating it
                ' would break the enumeration.
                Exit For
            End If
        Next
    End Sub

    Public Function Contains(ByVal pred As ActivitatePredecesor) As Boolean
        Dim cursor As ActivitatePredecesor
        For Each cursor In List
            If cursor.Equals(pred) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Searches only links removed since the last Update, since Update clears DeletedList.
    ''' </summary>
    Public Function ContainsDeleted(ByVal pred As ActivitatePredecesor) As Boolean
        Dim cursor As ActivitatePredecesor
        For Each cursor In DeletedList
            If cursor.Equals(pred) Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function Contains(ByVal IDPredecesor As Long) As Boolean
        Dim pred As ActivitatePredecesor
        For Each pred In List

            If pred.IDPredecesor = IDPredecesor Then

                Return True

            End If

        Next

        Return False

    End Function

    Public Function ContainsDeleted(ByVal IDPredecesor As Integer) As Boolean
        Dim pred As ActivitatePredecesor
        For Each pred In DeletedList

            If pred.IDPredecesor = IDPredecesor Then

                Return True

            End If

        Next

        Return False

    End Function

#Region " Factory Methods "
    Friend Shared Function NewActivitatePredecesori(ByRef parinte As Activitate) As ActivitatePredecesori

        Return New ActivitatePredecesori(parinte)

    End Function
    Friend Shared Function GetActivitatePredecesori(ByRef parinte As Activitate, ByVal dr As CSLA.Data.SafeDataReader) As ActivitatePredecesori

        Dim x As New ActivitatePredecesori(parinte)
        x.Fetch(dr)
        Return x

    End Function

    Friend Shared Function GetActivitatePredecesori(ByRef parinte As Activitate, ByVal drs() As DataRow) As ActivitatePredecesori

        Dim x As New ActivitatePredecesori(parinte)
        x.Fetch(drs)
        Return x

    End Function

    ''' <summary>
    ''' Marked as a child so it is saved through its parent activity and not on its own.
    ''' </summary>
    Private Sub New(ByRef parinte As Activitate)

        _parinte = parinte
        MarkAsChild()

    End Sub
#End Region

#Region " Data Access "
    ''' <summary>
    ''' Consumes every remaining row of the reader, one link per row.
    ''' </summary>
    Private Sub Fetch(ByVal dr As CSLA.Data.SafeDataReader)
        While dr.Read()
            List.Add(ActivitatePredecesor.GetActivitatePredecesor(_parinte, dr))
        End While
    End Sub

    Private Sub Fetch(ByVal drs() As DataRow)
        Dim r As DataRow
        For Each r In drs
            List.Add(ActivitatePredecesor.GetActivitatePredecesor(_parinte, r))
        Next
    End Sub

#End Region

    Friend Sub Update(ByVal act As Activitate)
        Dim p As ActivitatePredecesor
        ' Deletions run before inserts: a link removed and then re-added with the same id exists
        ' both here and in List, and deleting first avoids a duplicate key when the new one is
        ' inserted. Clearing afterwards stops the deleted links from being processed again.
        For Each p In Me.DeletedList
            p.Update(act)
        Next
        Me.DeletedList.Clear()
        For Each p In List
            p.Update(act)
        Next
    End Sub

    Friend Sub Update(ByVal act As Activitate, ByRef dt As DataTable)
        Dim p As ActivitatePredecesor
        For Each p In Me.DeletedList
            p.Update(act, dt)
        Next
        Me.DeletedList.Clear()
        For Each p In List
            p.Update(act, dt)
        Next
    End Sub


End Class
