' Exports a chosen set of recaps, together with their index links, index categories, indices and a
' version row, into one archive at a given path. The constructor does all the work in one go. It
' cleans the comma-separated code list, fills five DataTables from SQL Server while reporting
' progress through the BackgroundWorker, and then packs them into a DataSet. That DataSet goes to
' Arhivare.arhiveaza only when every query succeeded.
Option Compare Text
Option Strict On
Imports cb = ConstanteBackupAutomat.ConstantsBackup
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports utff = GarneTo.Utilitare.utilFisiere
Imports GarneTo.Utilitare

Public Class ExportRecapitulatii

    ''' <summary>
    ''' Keeps only the codes that parse as Long and rejoins them, e.g. " 12, x,7" becomes "12,7". If
    ''' nothing survives, or the list is Nothing, the queries end in "IN ()". SQL Server rejects
    ''' that, so the Catch branch reports failure.
    ''' </summary>
    Sub New(ByRef bgw As BackgroundWorker, ByVal cale As String, ByVal coduriRecapitulatii As String)
        Dim dtRecapitulatii As New DataTable("Recapitulatii")
        Dim dtLink_Recapitulatii_IndiciRecapitulatii As New DataTable("Link_Recapitulatii_IndiciRecapitulatii")
        Dim dtIndiciRecapitulatii As New DataTable("IndiciRecapitulatii")
        Dim dtCategoriiIndici As New DataTable("CategoriiIndici")
        Dim dtVersiune As New DataTable("Versiune")
        Dim connectionOK As Boolean = False
        If coduriRecapitulatii IsNot Nothing Then
            Dim coduriValide As New List(Of String)
            For Each cod As String In coduriRecapitulatii.Split(","c)
                Dim valoareCod As Long
                If Long.TryParse(cod.Trim, valoareCod) Then coduriValide.Add(valoareCod.ToString)
            Next
            coduriRecapitulatii = String.Join(",", coduriValide)
        End If
        Try
            ' SqlDataAdapter.Fill opens and closes the connection itself when it starts closed, so
            ' the connection is never opened here.
            Dim cnt As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim adp As SqlDataAdapter = Nothing
            Dim sqsRecapitulatii As String

            bgw.ReportProgress(1, New Class_Param_Progress(3, 1, "Export Recapitulatii..."))
            sqsRecapitulatii = "SELECT R.CodRecapitulatie, R.Denumire, R.Tip " + _
                "FROM Recapitulatii As R " + _
                "WHERE R.codRecapitulatie IN (" + coduriRecapitulatii + ")"
            adp = New SqlDataAdapter(sqsRecapitulatii, cnt)
            adp.Fill(dtRecapitulatii)


            bgw.ReportProgress(1, New Class_Param_Progress(3, 3, "Export IndiciRecapitulatii..."))
            sqsRecapitulatii = "SELECT * FROM CategoriiIndici"
            adp = New SqlDataAdapter(sqsRecapitulatii, cnt)
            adp.Fill(dtCategoriiIndici)

            bgw.ReportProgress(1, New Class_Param_Progress(3, 2, "Export Link_Recapitulatii_IndiciRecapitulatii..."))
            sqsRecapitulatii = "SELECT L.* FROM Link_Recapitulatii_IndiciRecapitulatii As L " + _
                "WHERE L.codRecapitulatie IN (" + coduriRecapitulatii + ")"
            adp = New SqlDataAdapter(sqsRecapitulatii, cnt)
            adp.Fill(dtLink_Recapitulatii_IndiciRecapitulatii)

            ' Grouping on every selected column collapses the duplicate rows that appear when one
            ' index is linked to several of the chosen recaps.
            sqsRecapitulatii = " SELECT I.Aplicat, I.codCategorie ,I.codIndice, I.Denumire, I.Tip" + vbCrLf + _
                 " FROM IndiciRecapitulatii As I INNER JOIN Link_Recapitulatii_IndiciRecapitulatii As L" + vbCrLf + _
                    "   ON I.codIndice=L.codIndice" + _
                 " WHERE L.codRecapitulatie IN (" + coduriRecapitulatii + ")" + _
                 " group by I.codIndice,I.codCategorie, I.Aplicat, I.Tip, I.Denumire"
            adp = New SqlDataAdapter(sqsRecapitulatii, cnt)
            adp.Fill(dtIndiciRecapitulatii)


            ' The constant IndexCC and Tip columns are written into the archive alongside the
            ' version data. This query reuses the last adapter by replacing its CommandText.
            sqsRecapitulatii = _
      "SELECT VersiuneStructura, DataPretRef, PrefixPretRef, '' AS IndexCC, 'export_recapitulatii' AS Tip FROM Versiune"

            adp.SelectCommand.CommandText = sqsRecapitulatii
            adp.Fill(dtVersiune)

            connectionOK = True
        Catch ex As Exception
            ' Return still runs the Finally block, but connectionOK is False there, so nothing is
            ' archived.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
            Return
        Finally
            ' The DataSet is built even after a failure. Only the connectionOK check decides
            ' whether it is archived and the success message shown.
            Dim ds As New DataSet("Recapitulatii")
            ds.Tables.Add(dtRecapitulatii)
            ds.Tables.Add(dtLink_Recapitulatii_IndiciRecapitulatii)
            ds.Tables.Add(dtCategoriiIndici)
            ds.Tables.Add(dtIndiciRecapitulatii)
            ds.Tables.Add(dtVersiune)
            If connectionOK Then
                Arhivare.arhiveaza(cale, ds, False)
                MessageBox.Show("Operatiunea de export a RECAPITULATIILOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Try

    End Sub

End Class
