''' <summary>
''' Grouping of a DataSet's table into a new table of the same DataSet (ImportLstDocLib keeps one
''' row per code): the field list names plain columns, which must be among the grouping columns,
''' and aggregates First, Last, Min, Max, Sum, Count of a column, each with the name it gets
''' ("First(codEx) codEx").
''' </summary>
Public Class DataSetHelper

    ''' <summary>
    ''' This is the DataSet that receives every table built by SelectGroupByInto, and the
    ''' constructor fixes it.
    ''' </summary>
    Private ReadOnly _ds As DataSet

    ''' <summary>
    ''' Holds one parsed entry of the field list. Agregat is the upper-case function name and is
    ''' empty for a plain column, Coloana is the source column and Nume is the result column.
    ''' </summary>
    Private Class Camp
        Public Agregat As String = String.Empty
        Public Coloana As String
        Public Nume As String
    End Class

    Public Sub New(ByVal ds As DataSet)
        _ds = ds
    End Sub

    ''' <summary>
    ''' Splits the list on commas and skips empty parts. For example, "First(codEx) codEx" gives
    ''' FIRST, codEx, codEx and "Sum(Val) AS Total" gives SUM, Val, Total. A plain "cod alias" gives
    ''' cod and alias, and "cod" alone uses cod for both.
    ''' </summary>
    Private Shared Function citesteCampuri(ByVal listaCampuri As String) As List(Of Camp)
        Dim campuri As New List(Of Camp)
        For Each parte As String In listaCampuri.Split(","c)
            Dim definitieCamp As String = parte.Trim
            If definitieCamp.Length = 0 Then Continue For
            Dim c As New Camp
            Dim deschis As Integer = definitieCamp.IndexOf("("c)
            ' A '(' counts as an aggregate only after at least one character. A '(' with no ')'
            ' after it makes Substring throw.
            If deschis > 0 Then
                Dim inchis As Integer = definitieCamp.IndexOf(")"c, deschis)
                c.Agregat = definitieCamp.Substring(0, deschis).Trim.ToUpper
                c.Coloana = definitieCamp.Substring(deschis + 1, inchis - deschis - 1).Trim
                Dim rest As String = definitieCamp.Substring(inchis + 1).Trim
                If rest.ToUpper.StartsWith("AS ") Then rest = rest.Substring(3).Trim
                c.Nume = CStr(IIf(rest.Length > 0, rest, c.Coloana))
            Else
                Dim bucati() As String = definitieCamp.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                c.Coloana = bucati(0)
                c.Nume = bucati(bucati.Length - 1)
            End If
            campuri.Add(c)
        Next
        Return campuri
    End Function

    ''' <summary>
    ''' Builds numeTabel in the DataSet (replacing one of that name) from the rows of sursa that
    ''' pass filtruRanduri, one row per value of the grouping columns, in the order those values
    ''' first appear; cuDistinctiiMajuscule compares text keys with case.
    ''' </summary>
    Public Function SelectGroupByInto(ByVal numeTabel As String, ByVal sursa As DataTable, ByVal listaCampuri As String, ByVal filtruRanduri As String, ByVal grupare As String, ByVal cuDistinctiiMajuscule As Boolean) As DataTable
        Dim campuri As List(Of Camp) = citesteCampuri(listaCampuri)
        Dim coloaneGrupare As New List(Of String)
        For Each c As String In grupare.Split(","c)
            If c.Trim.Length > 0 Then coloaneGrupare.Add(c.Trim)
        Next

        Dim rezultat As New DataTable(numeTabel)
        For Each c As Camp In campuri
            ' Result columns take the source column's type, except Count, which always holds an
            ' Integer.
            Dim tip As Type = sursa.Columns(c.Coloana).DataType
            If c.Agregat = "COUNT" Then tip = GetType(Integer)
            rezultat.Columns.Add(c.Nume, tip)
        Next

        Dim grupuri As New Dictionary(Of String, List(Of DataRow))
        Dim ordine As New List(Of String)
        For Each dr As DataRow In sursa.Select(filtruRanduri)
            ' The key joins the grouping values with a NUL separator, so ("ab","c") and ("a","bc")
            ' stay apart. DBNull converts to empty text and so groups with empty strings.
            Dim cheie As New Text.StringBuilder
            For Each col As String In coloaneGrupare
                Dim valoare As String = Convert.ToString(dr(col))
                ' Without case distinction, "abc" and "ABC" share a group, and a plain column
                ' shows the value from the group's first row.
                If Not cuDistinctiiMajuscule Then valoare = valoare.ToUpperInvariant
                cheie.Append(valoare).Append(ChrW(0))
            Next
            If Not grupuri.ContainsKey(cheie.ToString) Then
                grupuri.Add(cheie.ToString, New List(Of DataRow))
                ordine.Add(cheie.ToString)
            End If
            grupuri(cheie.ToString).Add(dr)
        Next

        ' Walking ordine rather than the dictionary keeps groups in order of first appearance.
        ' Each group has at least one row, so randuri(0) below is never out of range.
        For Each cheie As String In ordine
            Dim randuri As List(Of DataRow) = grupuri(cheie)
            Dim rand As DataRow = rezultat.NewRow
            For Each c As Camp In campuri
                rand(c.Nume) = agregat(c, randuri)
            Next
            rezultat.Rows.Add(rand)
        Next

        ' An existing table with the same name is replaced, not merged.
        If _ds.Tables.Contains(numeTabel) Then _ds.Tables.Remove(numeTabel)
        _ds.Tables.Add(rezultat)
        Return rezultat
    End Function

    ''' <summary>
    ''' Sum totals as Decimal and returns DBNull when every value is null, so 2, null, 3.5 gives
    ''' 5.5. Count skips nulls, so an all-null group gives 0. Min and Max skip nulls and compare
    ''' through IComparable. An unknown function throws only when at least one group exists.
    ''' </summary>
    Private Shared Function agregat(ByVal c As Camp, ByVal randuri As List(Of DataRow)) As Object
        Select Case c.Agregat
            Case "", "FIRST"
                Return randuri(0)(c.Coloana)
            Case "LAST"
                Return randuri(randuri.Count - 1)(c.Coloana)
            Case "COUNT"
                Dim numar As Integer = 0
                For Each dr As DataRow In randuri
                    If Not IsDBNull(dr(c.Coloana)) Then numar += 1
                Next
                Return numar
            Case "SUM"
                Dim suma As Decimal = 0
                Dim gasit As Boolean = False
                For Each dr As DataRow In randuri
                    If Not IsDBNull(dr(c.Coloana)) Then suma += Convert.ToDecimal(dr(c.Coloana)) : gasit = True
                Next
                Return If(gasit, CObj(suma), DBNull.Value)
            Case "MIN", "MAX"
                Dim ales As Object = DBNull.Value
                For Each dr As DataRow In randuri
                    Dim v As Object = dr(c.Coloana)
                    If IsDBNull(v) Then Continue For
                    If IsDBNull(ales) OrElse (c.Agregat = "MIN" AndAlso CType(v, IComparable).CompareTo(ales) < 0) _
                                      OrElse (c.Agregat = "MAX" AndAlso CType(v, IComparable).CompareTo(ales) > 0) Then ales = v
                Next
                Return ales
            Case Else
                Throw New ArgumentException("Functie de grupare necunoscuta: " & c.Agregat)
        End Select
    End Function

End Class
