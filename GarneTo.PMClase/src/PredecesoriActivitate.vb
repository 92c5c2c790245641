' Keeps an activity's predecessors as a CSLA child collection, holding at most one entry per
' predecessor activity ID. Adauga builds a PredecesorActivitate, and DoAdauga adds it only when
' Contains finds no entry with that ID. Lookups and removals match on IDActivitate by a linear
' scan of List. Instances come only from the Friend factories, which fill them from a
' SafeDataReader or from DataRow arrays. Update writes the deleted children before the live ones,
' either to the database or to a DataTable.
Imports System.Data.OleDb
Imports CSLA
Imports CSLA.Data


<Serializable()> _
Public Class PredecesoriActivitate
    Inherits BusinessCollectionBase

#Region " Business Methods "

    ''' <summary>
    ''' Positional access; an index outside 0 to Count-1 throws from the underlying list.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As PredecesorActivitate
        Get
            Return CType(List(Index), PredecesorActivitate)
        End Get
    End Property

    ''' <summary>
    ''' Returns the first entry whose IDActivitate matches, or Nothing when none does; the Boolean
    ''' argument is what tells this overload apart from the positional indexer.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal IDActivitate As Integer, ByVal b As Boolean) As PredecesorActivitate
        Get
            Dim PredecesorR As PredecesorActivitate

            For Each PredecesorR In List
                If PredecesorR.IDActivitate = IDActivitate Then
                    Return PredecesorR
                End If
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Both overloads go through DoAdauga, so adding an activity ID that is already present throws
    ''' instead of creating a second entry.
    ''' </summary>
    Public Sub Adauga(ByVal IDActivitate As Integer, ByVal tp As TipPrecedenta, ByVal intarziere As Integer)

        DoAdauga(PredecesorActivitate.NewPredecesorActivitate(IDActivitate, tp, intarziere))
    End Sub

    Public Sub Adauga(ByVal IDActivitate As Integer)

        DoAdauga(PredecesorActivitate.NewPredecesorActivitate(IDActivitate))
    End Sub

    ''' <summary>
    ''' Rejects a predecessor whose activity ID Contains already finds in the list, so
    ''' the list holds no such duplicates.
    ''' </summary>
    Private Sub DoAdauga(ByVal pred As PredecesorActivitate)

        If Not Contains(pred) Then
            List.Add(pred)
        Else
            Throw New Exception("Resursa este deja atasata!")
        End If

    End Sub


    Public Sub Remove(ByVal pred As PredecesorActivitate)

        List.Remove(pred)
    End Sub

    ''' <summary>
    ''' Exits right after the first removal because changing List while For Each enumerates it would
    ''' break the loop; when no entry matches, nothing happens.
    ''' </summary>
    Public Sub Remove(ByVal IDActivitate As Integer)
        Dim PredR As PredecesorActivitate

        For Each PredR In List
            If PredR.IDActivitate = IDActivitate Then
                Remove(PredR)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Matches on IDActivitate alone, so a different object with the same activity ID counts as
    ''' contained.
    ''' </summary>
    Public Function Contains(ByVal pred As PredecesorActivitate) As Boolean
        Dim PredR As PredecesorActivitate

        For Each PredR In List
            If PredR.IDActivitate = pred.IDActivitate Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Unlike the Contains overloads, this compares with PredecesorActivitate.Equals, and it
    ''' searches only the children held in deletedList.
    ''' </summary>
    Public Function ContainsDeleted(ByVal pred As PredecesorActivitate) As Boolean
        Dim PredR As PredecesorActivitate

        For Each PredR In deletedList
            If PredR.Equals(pred) Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function Contains(ByVal IDActivitate As Integer) As Boolean
        Dim PredR As PredecesorActivitate

        For Each PredR In List
            If PredR.IDActivitate = IDActivitate Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function ContainsDeleted(ByVal IDActivitate As Integer) As Boolean
        Dim PredR As PredecesorActivitate

        For Each PredR In deletedList
            If PredR.IDActivitate = IDActivitate Then
                Return True
            End If
        Next
        Return False
    End Function


#End Region


#Region " Factory Methods "

    Friend Shared Function NewPredecesoriActivitate() As PredecesoriActivitate

        Return New PredecesoriActivitate()
    End Function

    Friend Shared Function GetPredecesoriActivitate(ByVal dr As SafeDataReader) As PredecesoriActivitate

        Dim Predecesor As New PredecesoriActivitate()
        Predecesor.Fetch(dr)
        Return Predecesor
    End Function


    Friend Shared Function GetPredecesoriActivitate(ByVal drs() As DataRow) As PredecesoriActivitate

        Dim Predecesor As New PredecesoriActivitate()
        Predecesor.Fetch(drs)
        Return Predecesor
    End Function

    ''' <summary>
    ''' MarkAsChild makes the collection a child of its parent activity, so it is saved through the
    ''' parent rather than on its own.
    ''' </summary>
    Private Sub New()
        ' Prevent direct create

        MarkAsChild()
    End Sub

    ''' <summary>
    ''' Adds one PredecesorActivitate per remaining row until Read returns False, so the reader ends
    ''' up exhausted.
    ''' </summary>
    Private Sub Fetch(ByVal dr As SafeDataReader)

        ' Loop through each row
        While dr.Read()
            ' fetch the object
            List.Add(PredecesorActivitate.GetPredecesorActivitate(dr))
        End While

    End Sub

    Private Sub Fetch(ByVal drs() As DataRow)
        Dim dr As DataRow

        ' Loop through each row
        For Each dr In drs
            ' load each object from a row
            List.Add(PredecesorActivitate.GetPredecesorActivitate(dr))
        Next

    End Sub

#End Region


#Region "Update"

    ''' <summary>
    ''' Deleted children are written first, and deletedList is then cleared so a second Update does
    ''' not repeat the deletes; each live child decides for itself whether to insert or update.
    ''' </summary>
    Friend Sub Update(ByVal act As Activitate)
        Dim pred As PredecesorActivitate

        For Each pred In deletedList
            pred.Update(act)
        Next
        deletedList.Clear()

        ' Go through and insert/update each object
        For Each pred In List
            pred.Update(act)
        Next
    End Sub

    ''' <summary>
    ''' Same order as the database overload, but each child writes into dt, the in-memory table
    ''' passed by reference.
    ''' </summary>
    Friend Sub Update(ByVal act As Activitate, ByRef dt As DataTable)
        Dim pred As PredecesorActivitate

        For Each pred In deletedList
            pred.Update(act, dt)
        Next
        deletedList.Clear()

        ' Go through and insert/update each object
        For Each pred In List
            pred.Update(act, dt)
        Next
    End Sub


#End Region

End Class
