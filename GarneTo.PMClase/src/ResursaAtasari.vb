''' <summary>
''' Colectia de Resurse atasate unui Activitat
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ResursaAtasari
    Inherits CSLA.BusinessCollectionBase

#Region " Indexers "

    ''' <summary>
    ''' Accesarea unui element din colectie prin index
    ''' </summary>
    ''' <param name="Index">Indexul in lista</param>
    ''' <value></value>
    ''' <remarks></remarks>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As ResursaAtasare
        Get
            Return CType(Me.List(Index), ResursaAtasare)
        End Get
    End Property

    ''' <summary>
    ''' Returneaza obiectul ResursaAtasare corespunzator activitatii cu idActivitate
    ''' </summary>
    ''' <param name="idActivitate">ID-ul activitatii pentru care se cauta resursa</param>
    ''' <param name="b">Doar distinge prototipul functiei</param>
    ''' <value></value>
    ''' <remarks></remarks>
    Default Public ReadOnly Property Item(ByVal idActivitate As Integer, ByVal b As Boolean) As ResursaAtasare
        Get
            For Each Assignment As ResursaAtasare In Me.List
                If Assignment.IDActivitate.Equals(idActivitate) Then
                    Return Assignment
                End If
            Next
            Return Nothing
        End Get
    End Property

#End Region

#Region " Metode ascultatori (publice) "

    ''' <summary>
    ''' Metoda pentru atasarea unei resurse unui obiect Activitate 
    ''' </summary>
    ''' <param name="idActivitate"></param>
    ''' <remarks></remarks>
    Public Sub AssignTo(ByVal idActivitate As Integer, ByVal cant As Decimal)
        DoAssignment(ResursaAtasare.NewResursaAtasare(idActivitate, cant))
    End Sub

    ''' <summary>
    ''' Metoda pentru atasarea unei resurse unui obiect Activitate 
    ''' </summary>
    ''' <param name="idActivitate"></param>
    ''' <remarks></remarks>
    Public Sub AssignTo(ByVal idActivitate As Integer)
        DoAssignment(ResursaAtasare.NewResursaAtasare(idActivitate))
    End Sub

    ''' <summary>
    ''' Metoda pentru atasarea unei resurse unui obiect Activitate 
    ''' </summary>
    ''' <param name="Project"></param>
    ''' <remarks></remarks>
    Private Sub DoAssignment(ByVal Project As ResursaAtasare)
        If Not Contains(Project) Then
            Me.List.Add(Project)
        Else
            Throw New Exception("Resursa este deja atasata!")
        End If
    End Sub

    ''' <summary>
    ''' Elimina o resursa atasata din lista
    ''' </summary>
    ''' <param name="Project">Resursa atasata ce trebuie eliminata</param>
    ''' <remarks></remarks>
    Public Sub Remove(ByVal Project As ResursaAtasare)
        Me.List.Remove(Project)
    End Sub

    ''' <summary>
    ''' Elimina din lista resursa atasata activitatii cu idActivitate
    ''' </summary>
    ''' <param name="idActivitate">ID-ul activitatii</param>
    ''' <remarks></remarks>
    Public Sub Remove(ByVal idActivitate As Integer)
        Dim Assignment As ResursaAtasare
        For Each Assignment In Me.List
            If Assignment.IDActivitate.Equals(idActivitate) Then
                Remove(Assignment)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returneaza daca o resursa atasare este in lista de obiecte de tip ResursaAtasare
    ''' </summary>
    ''' <param name="Assignment">Resursa ce trebuie testata</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Contains(ByVal Assignment As ResursaAtasare) As Boolean
        For Each AssignmentItem As ResursaAtasare In Me.List
            If AssignmentItem.Equals(Assignment) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returneaza daca o resursa atasare este in lista de obiecte sterse de tip ResursaAtasare
    ''' </summary>
    ''' <param name="Assignment">Resursa ce trebuie testata</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ContainsDeleted(ByVal Assignment As ResursaAtasare) As Boolean
        For Each AssignmentItem As ResursaAtasare In deletedList
            If AssignmentItem.Equals(Assignment) Then
                Return True
            End If
        Next
        Return False
    End Function


    ''' <summary>
    ''' Returneaza daca o resursa atasare este in lista de obiecte de tip ResursaAtasare
    ''' </summary>
    ''' <param name="idActivitate">ID-ul activitatii care trebuie verificat</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Contains(ByVal idActivitate As Integer) As Boolean
        For Each AssignmentItem As ResursaAtasare In Me.List
            If AssignmentItem.IDActivitate.Equals(idActivitate) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returneaza daca o resursa atasare este in lista de obiecte sterse de tip ResursaAtasare
    ''' </summary>
    ''' <param name="idActivitate">ID-ul activitatii care trebuie verificat</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ContainsDeleted(ByVal idActivitate As Integer) As Boolean
        For Each AssignmentItem As ResursaAtasare In deletedList
            If AssignmentItem.IDActivitate.Equals(idActivitate) Then
                Return True
            End If
        Next
        Return False
    End Function
#End Region

#Region " Metode Factori (Interne) "

    ''' <summary>
    ''' Returneaza o noua lista goala de tip ResursaAtasari
    ''' </summary>
    ''' <returns>ResursaAtasari</returns>
    ''' <remarks></remarks>
    Friend Shared Function NewResursaAtasari() As ResursaAtasari
        Return New ResursaAtasari
    End Function

    ''' <summary>
    ''' Returneaza lista de ResursaAtasari pentru un anumit filtru
    ''' </summary>
    ''' <param name="dr">Obiect de tip CSLA.SafeDataReader primit pe canalul de comunicare</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResursaAtasari(ByVal dr As CSLA.Data.SafeDataReader) As ResursaAtasari
        Dim ResursaAtasari As New ResursaAtasari
        ResursaAtasari.Fetch(dr)
        Return ResursaAtasari
    End Function

    ''' <summary>
    ''' Returneaza lista de ResursaAtasari pentru un anumit filtru
    ''' </summary>
    ''' <param name="drs">Obiect de tip DataRow[] primit pe canalul de comunicare din clientul ofline</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResursaAtasari(ByVal drs As DataRow()) As ResursaAtasari
        Dim ResursaAtasari As New ResursaAtasari
        ResursaAtasari.Fetch(drs)
        Return ResursaAtasari
    End Function

#End Region

#Region " Metode Factori (Private) "

    ''' <summary>
    ''' Constructor-ul pentru clasa ResursaAtasari 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
        ' require use of factory methods
        MarkAsChild()
    End Sub

    ''' <summary>
    ''' Incarca lista in mod optimizat prin parcurgerea elementului SafeDataReader
    ''' </summary>
    ''' <param name="dr"></param>
    ''' <remarks></remarks>
    Private Sub Fetch(ByVal dr As CSLA.Data.SafeDataReader)
        ' Parcurgerile SafeDataReader tb facute prin While .Read()
        While dr.Read()
            Me.List.Add(ResursaAtasare.GetResursaAtasare(dr))
        End While
    End Sub

    ''' <summary>
    ''' Parcurge o lista si construieste obiecte de tip ResursaAtasare
    ''' </summary>
    ''' <param name="drs"></param>
    ''' <remarks></remarks>
    Private Sub Fetch(ByRef drs() As DataRow)
        Dim dr As DataRow
        For Each dr In drs
            Me.List.Add(ResursaAtasare.GetResursaAtasare(dr))
        Next
    End Sub

#End Region

#Region " Metode de update "

    ''' <summary>
    ''' Salveaza obiectele sterse si obiectele din lista
    ''' </summary>
    ''' <param name="res">Resursa ce trebuie anexata de obiectele in lista</param>
    ''' <remarks></remarks>
    Friend Sub Update(ByVal res As Resursa)
        Dim ra As ResursaAtasare
        For Each ra In deletedList
            ra.Update(res)
        Next
        deletedList.Clear()

        For Each ra In List
            ra.Update(res)
        Next
    End Sub

    ''' <summary>
    ''' Incarca datele in tabelele corespunzatoare
    ''' </summary>
    ''' <param name="res">Resursa ce trebuie anexata de obiectele in lista</param>
    ''' <param name="dt">Datatable pentru update</param>
    ''' <remarks></remarks>
    Friend Sub Update(ByVal res As Resursa, ByRef dt As DataTable)
        Dim ra As ResursaAtasare
        For Each ra In deletedList
            ra.Update(res, dt)
        Next
        deletedList.Clear()

        For Each ra In List
            ra.Update(res, dt)
        Next
    End Sub

#End Region

End Class
