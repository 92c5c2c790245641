' Copies one partner's contact and identification fields from Parteneri into ParteneriStructura,
' tagged with a structure code, a position and a relation text. The copy first deletes the row
' already held at that structure and position, and then inserts; both statements run on the
' caller's connection and transaction.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.Linq
Public Class Parteneri
    Public Class tipPart
        Public Const Furnizor As String = "F"
        Public Const Beneficiar As String = "B"
        Public Const Executant As String = "E"
        Public Const Proiectant As String = "P"
        Public Const Asociat As String = "A"
        Public Const Subcontractant As String = "S"
    End Class
    ''' <summary>
    ''' The numeric value of a position is what gets stored in the Pozitie column.
    ''' </summary>
    Public Enum tipPartStruct As Long
        B = 1
        E = 2
        P = 3
        S = 4
        P2 = 5
        P3 = 6
    End Enum
    Public Shared Sub copyToStructura(ByVal codStructura As Long, ByVal codPartener As Long, ByVal Pozitie As tipPartStruct, ByVal Relatie As String, ByVal cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction)
        ' Clearing the position first means a repeated copy to the same position replaces the row
        ' rather than adding a second one.
        Dim res As Integer = delFromStructura(codStructura, Pozitie, cnn, tran)

        ' If no partner matches codPartener, nothing is inserted, but the position has already
        ' been cleared.
        Dim qry As String = "INSERT INTO ParteneriStructura" & vbCrLf & _
    "(Adresa, Atribute, Banca, BifaFiltru" & vbCrLf & _
    ", CNPContact, CodCM, CodFiscal, codPartener" & vbCrLf & _
    ", CodPostal, Cont, Contact, Denumire" & vbCrLf & _
    ", Email, Fax, GrupaCM, Localitate" & vbCrLf & _
    ", Mobil, RegCom, Telefon" & vbCrLf & _
    ", codStructura, Pozitie, Relatie)" & vbCrLf & _
    "SELECT     Adresa, Atribute, Banca, BifaFiltru, CNPContact, CodCM, CodFiscal, codPartener" & vbCrLf & _
    ", CodPostal, Cont, Contact, Denumire, Email, Fax, GrupaCM, Localitate" & vbCrLf & _
    ", Mobil, RegCom, Telefon" & vbCrLf & _
    ", " & codStructura & " AS codStructura, " & CLng(Pozitie) & " AS Pozitie, '" & Replace(Relatie, "'", "''") & "' AS Relatie" & vbCrLf & _
    "FROM         Parteneri" & vbCrLf & _
    "WHERE     (codPartener = " & codPartener & ")" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf

        res = utilDB.executeNonQuery(qry, cnn, tran)
    End Sub
    ''' <summary>
    ''' Returns whatever utilDB.executeNonQuery reports for the delete.
    ''' </summary>
    Public Shared Function delFromStructura(ByVal codStructura As Long, ByVal pozitie As tipPartStruct, ByVal cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction) As Integer
        Dim qry As String = "DELETE FROM ParteneriStructura" & vbCrLf & _
    "WHERE     (codStructura = " & codStructura & ") AND (Pozitie = " & pozitie & ")"
        Return utilDB.executeNonQuery(qry, cnn, tran)
    End Function


End Class
