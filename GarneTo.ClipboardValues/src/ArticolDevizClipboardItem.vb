Imports System.Data.SqlClient

''' <summary>
''' A line of an estimate on the clipboard: the estimate, the line's position in it and its group
''' (article) code, and for a resource the position in the article and the resource code, with the
''' quantity, the weight and the line's source ("R", "L", "NC", ...). tipResursa is the type as in
''' enum_TipResursaSelectat.
''' </summary>
Public Class ArticolDevizClipboardItem
    Inherits clipboardItem

    Public Property codDeviz As Long
    Public Property tipResursa As Long
    Public Property pozitieInDeviz As Long
    Public Property codGrupResursa As Long
    Public Property pozitieInArticol As Long
    Public Property codResursa As Long
    Public Property cantitate As Decimal
    Public Property greutate As Decimal
    Public Property sursa As String

    ''' <summary>An article or group line.</summary>
    Public Sub New(ByVal codDeviz As Long, ByVal tipResursa As Long, ByVal pozitieInDeviz As Long, ByVal codGrupResursa As Long,
                   ByVal cantitate As Decimal, ByVal greutate As Decimal, ByVal sursa As String)
        Me.New(codDeviz, tipResursa, pozitieInDeviz, codGrupResursa, 0, 0, cantitate, greutate, sursa)
    End Sub

    ''' <summary>A resource line of an article.</summary>
    Public Sub New(ByVal codDeviz As Long, ByVal tipResursa As Long, ByVal pozitieInDeviz As Long, ByVal codGrupResursa As Long,
                   ByVal pozitieInArticol As Long, ByVal codResursa As Long, ByVal cantitate As Decimal, ByVal greutate As Decimal, ByVal sursa As String)
        Me.codDeviz = codDeviz
        Me.tipResursa = tipResursa
        Me.pozitieInDeviz = pozitieInDeviz
        Me.codGrupResursa = codGrupResursa
        Me.pozitieInArticol = pozitieInArticol
        Me.codResursa = codResursa
        Me.cantitate = cantitate
        Me.greutate = greutate
        Me.sursa = sursa
    End Sub

    ''' <summary>
    ''' The level of the line's group in its estimate (GrupResursa.Nivel: 1 for a line of the
    ''' estimate, more for a group nested in another), read through cmm's connection and
    ''' transaction; 0 when the group is no longer there.
    ''' </summary>
    Public Function Nivel(ByVal cmm As SqlCommand) As Long
        Using cmd As New SqlCommand("SELECT MAX(Nivel) FROM GrupResursa WHERE codDeviz=@codDeviz AND PozitieInDeviz=@PozitieInDeviz AND codGrupResursa=@codGrupResursa", cmm.Connection, cmm.Transaction)
            cmd.Parameters.AddWithValue("@codDeviz", codDeviz)
            cmd.Parameters.AddWithValue("@PozitieInDeviz", pozitieInDeviz)
            cmd.Parameters.AddWithValue("@codGrupResursa", codGrupResursa)
            Dim rezultat As Object = cmd.ExecuteScalar()
            If rezultat Is Nothing OrElse IsDBNull(rezultat) Then Return 0
            Return CLng(rezultat)
        End Using
    End Function

End Class
