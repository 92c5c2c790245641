' Gathers offer data for a set of partners into eight DataTables and archives them as one DataSet
' named Oferte at the given path, reporting eight progress steps to a BackgroundWorker. Partner
' codes are first cleaned by filtreazaCoduri. Every partner-based query then filters on that list,
' either directly or through MaterialOferta and the link table, while Judete and Versiune are read
' whole. A single SqlDataAdapter is reused by swapping its select text. The archive is written in
' Finally, so it is produced even after a failed step, holding whatever had been filled; the
' success message appears only when every step completed.
Option Compare Text
Option Strict On

Imports GarneTo.Utilitare
Imports GarneTo.ErrorReporting
Imports System.Data.SqlClient

Public Class ExportOferte
    Public Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal cale As String, ByVal coduriJudeteOferte As String, ByVal coduriParteneriOferte As String)
        Dim filtruSQL As String = ""
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim daOferte As SqlDataAdapter = Nothing
        ' This flag is set only after the last fill and decides whether the success message is
        ' shown.
        Dim FlagFinalizare As Boolean = False
        Dim daMaterialOferta As New DataTable("MaterialOferta")
        Dim daPretMaterialOferta As New DataTable("PretMaterialOferta")
        Dim daLink_MaterialOferta_CPSA As New DataTable("Link_MaterialOferta_CPSA")
        Dim daCAEN As New DataTable("CAEN")
        Dim daCPSA As New DataTable("CPSA")
        Dim daParteneri As New DataTable("Parteneri")
        Dim daJudete As New DataTable("Judete")
        Dim tblVersiune As New DataTable("Versiune")
        Try
            ' The codes are cleaned before being spliced into SQL text, so only integer values
            ' reach the IN lists.
            coduriParteneriOferte = filtreazaCoduri(coduriParteneriOferte)
            bgw.ReportProgress(1, New Class_Param_Progress(8, 1, "Export MaterialOferta..."))
            ' The -1 keeps the IN list non-empty: with no codes the filter reads "in (-1 )", and
            ' with "12,7" it reads "in (-1 ,12,7)". IIf returns Object, so Option Strict On
            ' requires the ToString.
            filtruSQL = "where M.codPartener in (-1 " & IIf(coduriParteneriOferte.Equals(String.Empty), "", "," & coduriParteneriOferte).ToString & ")"
            Dim sqlS As String = "SELECT * FROM MaterialOferta As M " & filtruSQL
            daOferte = New SqlDataAdapter(sqlS, cn)
            daOferte.Fill(daMaterialOferta)

            bgw.ReportProgress(1, New Class_Param_Progress(8, 2, "Export PretMaterialOferta..."))
            ' Prices follow the same partner list through a subquery on MaterialOferta in the
            ' database rather than the table already loaded.
            filtruSQL = "where P.codMaterialOferta in (select codMaterialOferta from MaterialOferta where codPartener in(-1 " & IIf(coduriParteneriOferte.Equals(String.Empty), "", "," & coduriParteneriOferte).ToString & "))"
            sqlS = "SELECT * FROM PretMaterialOferta As P " & filtruSQL
            daOferte.SelectCommand.CommandText = sqlS
            daOferte.Fill(daPretMaterialOferta)

            bgw.ReportProgress(1, New Class_Param_Progress(8, 3, "Export Link_MaterialOferta_CPSA..."))
            filtruSQL = "where L.codMaterialOferta in (select codMaterialOferta from MaterialOferta where codPartener in(-1 " & IIf(coduriParteneriOferte.Equals(String.Empty), "", "," & coduriParteneriOferte).ToString & "))"
            sqlS = "SELECT * FROM Link_MaterialOferta_CPSA As L " & filtruSQL
            daOferte.SelectCommand.CommandText = sqlS
            daOferte.Fill(daLink_MaterialOferta_CPSA)

            bgw.ReportProgress(1, New Class_Param_Progress(8, 4, "Export CAEN..."))
            ' CAEN rows are reached two levels down, through the link rows of the selected
            ' materials, and CPSA below uses the same path.
            filtruSQL = "where C.codCAEN in (select codCAEN from Link_MaterialOferta_CPSA where codMaterialOferta in (select codMaterialOferta from MaterialOferta where codPartener in(-1 " & IIf(coduriParteneriOferte.Equals(String.Empty), "", "," & coduriParteneriOferte).ToString & ")))"
            sqlS = "SELECT * FROM CAEN as C " & filtruSQL
            daOferte.SelectCommand.CommandText = sqlS
            daOferte.Fill(daCAEN)

            bgw.ReportProgress(1, New Class_Param_Progress(8, 5, "Export CPSA..."))
            filtruSQL = "where C.codCPSA in (select codCPSA from Link_MaterialOferta_CPSA where codMaterialOferta in (select codMaterialOferta from MaterialOferta where codPartener in(-1 " & IIf(coduriParteneriOferte.Equals(String.Empty), "", "," & coduriParteneriOferte).ToString & ")))"
            sqlS = "SELECT * FROM CPSA as C " & filtruSQL
            daOferte.SelectCommand.CommandText = sqlS
            daOferte.Fill(daCPSA)

            bgw.ReportProgress(1, New Class_Param_Progress(8, 6, "Export Parteneri..."))
            filtruSQL = "where P.codPartener in (-1 " & IIf(coduriParteneriOferte.Equals(String.Empty), "", "," & coduriParteneriOferte).ToString & ")"
            sqlS = "SELECT * FROM Parteneri As P " & filtruSQL
            daOferte.SelectCommand.CommandText = sqlS
            daOferte.Fill(daParteneri)

            bgw.ReportProgress(1, New Class_Param_Progress(8, 7, "Export Judete..."))
            ' Judete is exported whole, with no filter.
            sqlS = "SELECT * FROM Judete"
            daOferte.SelectCommand.CommandText = sqlS
            daOferte.Fill(daJudete)

            bgw.ReportProgress(1, New Class_Param_Progress(8, 8, "Export Versiune..."))
            ' Besides the version fields, the query adds the constant columns IndexCC (empty) and
            ' Tip ('export_oferte').
            sqlS = "SELECT VersiuneStructura, DataPretRef, PrefixPretRef, '' AS IndexCC, 'export_oferte' AS Tip FROM Versiune"
            daOferte.SelectCommand.CommandText = sqlS
            daOferte.Fill(tblVersiune)

            FlagFinalizare = True
        Catch ex As Exception
            ' On failure, progress is set to a single finished step labelled as interrupted.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' This block runs on success and failure alike, and tables that were never filled are
            ' archived empty.
            Dim ds As New DataSet("Oferte")
            ds.Tables.Add(daMaterialOferta)
            ds.Tables.Add(daPretMaterialOferta)
            ds.Tables.Add(daLink_MaterialOferta_CPSA)
            ds.Tables.Add(daCAEN)
            ds.Tables.Add(daCPSA)
            ds.Tables.Add(daParteneri)
            ds.Tables.Add(daJudete)
            ds.Tables.Add(tblVersiune)
            Arhivare.arhiveaza(cale, ds, False, "", "ARCHIVE_PASSWORD")
            If FlagFinalizare Then
                MessageBox.Show("Operatiunea de export a OFERTELOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Splits the input on commas, trims each part, keeps the parts that parse as Long and rejoins
    ''' them in canonical form. Null or empty input is returned unchanged. For example, "5,
    ''' 07,abc,,-3" becomes "5,7,-3", and if nothing parses the result is empty, which the caller
    ''' treats as no codes.
    ''' </summary>
    Private Shared Function filtreazaCoduri(ByVal coduri As String) As String
        If String.IsNullOrEmpty(coduri) Then Return coduri
        Dim coduriValide As New List(Of String)
        For Each cod As String In coduri.Split(","c)
            Dim valoare As Long
            If Long.TryParse(cod.Trim, valoare) Then coduriValide.Add(valoare.ToString)
        Next
        Return String.Join(",", coduriValide)
    End Function
End Class
