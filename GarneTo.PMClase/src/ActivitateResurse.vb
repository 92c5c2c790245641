' Keeps the resources attached to one activity as a CSLA child collection of ActivitateResursa
' items. The factory methods build it either empty or filled from a SafeDataReader or a DataRow
' array, with one item per row. Ataseaza adds a new item and throws if Contains already finds an
' equal one. Remove takes items out of the list, and the base collection keeps removed items in
' deletedList. The parent saves the collection through Update, which writes the deleted items
' first and then every current item, passing the parent Activitate to each.
Imports System
Imports CSLA
Imports CSLA.Data
Imports System.Data

<Serializable()> _
Public Class ActivitateResurse
    Inherits BusinessCollectionBase

#Region " Indexed Property "


    Default Public Shadows ReadOnly Property Item(ByVal Index As Integer) As ActivitateResursa
        Get

            Return CType(List(Index), ActivitateResursa)

        End Get
    End Property

    ''' <summary>
    ''' Scans the list and returns the first item whose IDResursa matches, or Nothing when none
    ''' does, so callers must check for Nothing.
    ''' </summary>
    Default Public Shadows ReadOnly Property Item(ByVal IDResursa As Int64, ByVal b As Boolean) As ActivitateResursa
        Get
            For Each ds As ActivitateResursa In List
                If ds.IDResursa = IDResursa Then
                    Return ds
                End If
            Next
            Return Nothing
        End Get
    End Property


    Public Sub Ataseaza(ByVal ResourceID As Int64, ByVal cant As Decimal)
        DoAtaseaza(ActivitateResursa.NewActivitateResursa(ResourceID, cant))
    End Sub

    Public Sub Ataseaza(ByVal ResourceID As Int64)
        DoAtaseaza(ActivitateResursa.NewActivitateResursa(ResourceID))
    End Sub

    ''' <summary>
    ''' Duplicates are judged by Contains, which relies on ActivitateResursa.Equals, so attaching an
    ''' item equal to one already listed throws instead of adding a second copy.
    ''' </summary>
    Private Sub DoAtaseaza(ByVal Resource As ActivitateResursa)
        If Not Contains(Resource) Then
            List.Add(Resource)
        Else
            Throw New Exception("Resursa este deja atasata!")
        End If
    End Sub

    Public Sub Remove(ByVal Resource As ActivitateResursa)
        List.Remove(Resource)
    End Sub

    ''' <summary>
    ''' Removes only the first match and then leaves at once, because removing from List while For
    ''' Each is still enumerating it would break the loop. An unknown ID does nothing.
    ''' </summary>
    Public Sub Remove(ByVal ResourceID As Int64)
        Dim ds As ActivitateResursa
        For Each ds In List
            If ds.IDResursa = ResourceID Then
                Remove(ds)
                Exit Sub
            End If
        Next
    End Sub

#End Region

#Region " Contains() "

    Public Function Contains(ByVal Assignment As ActivitateResursa) As Boolean
        Dim ra As ActivitateResursa
        For Each ra In List
            If ra.Equals(Assignment) Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function ContainsDeleted(ByVal Assignment As ActivitateResursa) As Boolean
        Dim ra As ActivitateResursa
        For Each ra In deletedList
            If ra.Equals(Assignment) Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function Contains(ByVal IDResursa As Int64) As Boolean
        For Each ra As ActivitateResursa In List
            If ra.IDResursa = IDResursa Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function ContainsDeleted(ByVal IDResursa As Integer) As Boolean
        For Each ra As ActivitateResursa In deletedList
            If ra.IDResursa = IDResursa Then
                Return True
            End If
        Next
        Return False
    End Function

#End Region

#Region " Factory Methods "

    Friend Shared Function NewActivitateResurse() As ActivitateResurse
        Return New ActivitateResurse()
    End Function

    Friend Shared Function GetActivitateResurse(ByVal dr As SafeDataReader) As ActivitateResurse
        Dim re As New ActivitateResurse()
        re.Fetch(dr)
        Return re
    End Function

    Friend Shared Function GetActivitateResurse(ByVal drs() As DataRow) As ActivitateResurse
        Dim re As New ActivitateResurse()
        re.Fetch(drs)
        Return re
    End Function

#End Region

#Region " Constructor "

    ''' <summary>
    ''' MarkAsChild means the collection is saved only when its parent calls Update, never on its
    ''' own.
    ''' </summary>
    Private Sub New()
        AllowSort = True
        MarkAsChild()
    End Sub

#End Region

#Region "Data Access"

    ''' <summary>
    ''' Reads until the reader is exhausted, so the caller must pass a reader that is positioned
    ''' before the resource rows and holds nothing else.
    ''' </summary>
    Private Sub Fetch(ByVal dr As SafeDataReader)
        Do While dr.Read()
            List.Add(ActivitateResursa.GetActivitateResursa(dr))
        Loop
    End Sub

    Private Sub Fetch(ByVal drs() As DataRow)
        Dim dr As DataRow
        For Each dr In drs
            List.Add(ActivitateResursa.GetActivitateResursa(dr))
        Next
    End Sub

    ''' <summary>
    ''' Deleted items are written before current ones. Clearing deletedList afterwards stops a later
    ''' Update from deleting them a second time.
    ''' </summary>
    Friend Sub Update(ByVal act As Activitate)
        ' Flush any deleted resource records.
        Dim pw As ActivitateResursa
        For Each pw In deletedList
            pw.Update(act)
        Next
        ' Now that they are deleted, remove them from memory too.
        deletedList.Clear()

        ' Add/Update any current child objects.
        For Each pw In List
            pw.Update(act)
        Next
    End Sub

    ''' <summary>
    ''' Follows the same order as the overload above, but also hands each item the DataTable, which
    ''' is passed by reference.
    ''' </summary>
    Friend Sub Update(ByVal act As Activitate, ByRef dt As DataTable)

        ' Flush any deleted resource records.
        Dim pw As ActivitateResursa
        For Each pw In deletedList
            pw.Update(act, dt)
        Next
        ' Now that they are deleted, remove them from memory too.
        deletedList.Clear()

        ' Add/Update any current child objects.
        For Each pw In List
            pw.Update(act, dt)
        Next
    End Sub

#End Region

End Class
