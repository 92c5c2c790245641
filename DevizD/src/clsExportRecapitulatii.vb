' Exports one recapitulation chosen by the user as an archive file. The constructor shows
' frmRecapitulatii and, only on OK, calls ExecutaExportRecapitulatie with the chosen code and the
' date string it was given. The export fills five tables of the typed dataset with rows tied to
' that code. It adds one XmlCompatibil info row and writes the dataset through Arhivare.arhiveaza
' to an ".isrec" file next to the executable. It then hands the file name to clsFtpIntern and
' clsMysqlFunctii. getCodMax reads the same dataset field, so it is only meaningful after the
' fills.
Option Compare Text
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare

Public Class clsExportRecapitulatii
    ''' <summary>
    ''' Kept for the instance and cleared at the start of each export, so rows never carry over
    ''' between exports.
    ''' </summary>
    Private dsRecapitulatie As New dsImportExportRecapitulatie

    ''' <summary>
    ''' The whole export runs inside the constructor; if the dialog is cancelled the object is built
    ''' but nothing is queried or written.
    ''' </summary>
    Sub New(ByVal dataRecapitulatiei As String)
        Dim codRecapitulatie As Long

        Dim codSelData As String = dataRecapitulatiei

        Dim frmSel As New frmRecapitulatii
        If frmSel.ShowDialog = Windows.Forms.DialogResult.OK Then
            codRecapitulatie = frmSel.codRecapitulatieSelectata
            ExecutaExportRecapitulatie(codRecapitulatie, codSelData)
        End If

    End Sub

    Private Sub ExecutaExportRecapitulatie(ByVal codRecapitulatie As Long, ByVal datarec As String)

        ' The connection is never opened here; each Fill opens the closed connection and closes it
        ' again afterwards.
        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim daAntet As SqlClient.SqlDataAdapter = Nothing

        Dim comanda As String = ""

        ' Constraints stay on while the tables fill, so rows that break the typed dataset's keys
        ' fail during Fill; they are turned off again before archiving.
        dsRecapitulatie.EnforceConstraints = True
        dsRecapitulatie.Clear()

        ' The join through Recapitulatii limits the result to the collection that owns this
        ' recapitulation.
        comanda = "   SELECT C.* FROM ColectiiRecapitulatii C " & vbCrLf & _
                  "   INNER JOIN Recapitulatii R " & vbCrLf & _
                  "       ON R.codColectie=C.codColectie  " & vbCrLf & _
                  "   WHERE R.codRecapitulatie=" & codRecapitulatie

        daAntet = New SqlClient.SqlDataAdapter(comanda, cnn)
        daAntet.Fill(dsRecapitulatie.ColectiiRecapitulatii)

        comanda = "   SELECT * FROM Recapitulatii WHERE CodRecapitulatie=" & codRecapitulatie

        daAntet = New SqlClient.SqlDataAdapter(comanda, cnn)
        daAntet.Fill(dsRecapitulatie.Recapitulatii)

        ' Only categories used by at least one index linked to this recapitulation are loaded; the
        ' GROUP BY inside the IN list does not change which codes match.
        comanda = "SELECT C.codCategorie, C.Denumire FROM CategoriiIndici C WHERE codCategorie IN ( " & vbCrLf & _
                    " (SELECT I.codCategorie " & vbCrLf & _
                    " FROM IndiciRecapitulatii As I " & vbCrLf & _
                    "       INNER JOIN " & vbCrLf & _
                    "           Link_Recapitulatii_IndiciRecapitulatii As L" & vbCrLf & _
                    "       ON I.codIndice=L.codIndice " & vbCrLf & _
                    " WHERE L.codRecapitulatie = " & codRecapitulatie & " GROUP BY I.codIndice, I.Aplicat, I.Tip, I.Denumire, I.codCategorie)) "

        daAntet = New SqlDataAdapter(comanda, cnn)
        daAntet.Fill(dsRecapitulatie.CategoriiIndici)

        ' The GROUP BY covers every selected column, so an index linked more than once yields a
        ' single row.
        comanda = " SELECT I.Aplicat,I.codCategorie, I.codIndice, I.Denumire, I.Tip" & vbCrLf & _
                  " FROM IndiciRecapitulatii As I " & vbCrLf & _
                  "       INNER JOIN " & vbCrLf & _
                  "           Link_Recapitulatii_IndiciRecapitulatii As L" & vbCrLf & _
                  "       ON I.codIndice=L.codIndice " & vbCrLf & _
                  " WHERE L.codRecapitulatie = " & codRecapitulatie & " GROUP BY I.codIndice, I.Aplicat, I.Tip, I.Denumire, I.codCategorie"

        daAntet = New SqlDataAdapter(comanda, cnn)
        daAntet.Fill(dsRecapitulatie.IndiciRecapitulatii)

        comanda = "SELECT L.* FROM Link_Recapitulatii_IndiciRecapitulatii As L WHERE L.codRecapitulatie =" & codRecapitulatie

        daAntet = New SqlDataAdapter(comanda, cnn)
        daAntet.Fill(dsRecapitulatie.Link_Recapitulatii_IndiciRecapitulatii)



        ' Stored as the first column of the info row.
        Dim codVers As String = "134"
        'COMPLETARE TABELA INFO ARHIVA
        Dim dataOfertei, numarOfertei As String
        Dim data As DateTime

        data = getDateValue(datarec)
        Dim valAn, valLuna, valZi As String
        valAn = data.Year.ToString
        valLuna = data.Month.ToString
        valZi = data.Day.ToString
        ' The archive name is "REC_" plus the date in yyyy-MM-dd form, so two exports for the same
        ' day target the same path.
        dataOfertei = Format(data, "yyyy-MM-dd")
        numarOfertei = "REC_" & dataOfertei
        Dim codMax As Long = getCodMax()

        ' Rows(0) requires that the recapitulation query returned a row; for an unknown code it
        ' throws IndexOutOfRangeException.
        dsRecapitulatie.XmlCompatibil.AddXmlCompatibilRow(codVers, _
                                                          numarOfertei, _
                                                          datarec, _
                                                          enum_tipCategorieOferteSauNorme.Recapitulatie_Neconforma.ToString, _
                                                          enum_tipContinut_fisier_arhiva.info_oferta.ToString, _
                                                          dsRecapitulatie.Recapitulatii.Rows(0)("Denumire").ToString, _
                                                          codMax.ToString, "")

        'CREARE ARHIVA REC
        Dim clsAr As New clsArhiveP
        Dim xmlDrv As String = clsAr.arhivaXmlOf 'de aici apelez si functia din clasa clsarrhivep
        Dim denumireArhivaConDir As String
        Dim extensie As String
        Dim dirExist As Boolean

        extensie = ".isrec"
        denumireArhivaConDir = Application.StartupPath.ToString & "\RecapitulatiiExportate\" & numarOfertei & "" & extensie
        ' The folder must exist before the archive is written into it.
        dirExist = My.Computer.FileSystem.DirectoryExists(Application.StartupPath.ToString & "\RecapitulatiiExportate")
        If dirExist = False Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath.ToString & "\RecapitulatiiExportate")
        End If

        ' Constraints are switched off before the dataset is passed on for archiving.
        dsRecapitulatie.EnforceConstraints = False
        Arhivare.arhiveaza(denumireArhivaConDir, dsRecapitulatie, False, "", xmlDrv)

        'FTP
        Dim ftp As New clsFtpIntern(denumireArhivaConDir, numarOfertei, extensie)
        'MYSQL ADD ONLINE RECAP
        Dim myRec As New clsMysqlFunctii(dsRecapitulatie.Recapitulatii.Rows(0)("Denumire").ToString, numarOfertei, numarOfertei & extensie, getDateValue(datarec), "", codMax, 0)

    End Sub

    ''' <summary>
    ''' Returns the largest code across four of the loaded tables, for example collection 3,
    ''' recapitulation 12, category 7 and index 40 give 40.
    ''' </summary>
    Private Function getCodMax() As Long
        Dim codColectie, codRec, codCategorie, codIndice As Long
        codColectie = getLongValue(dsRecapitulatie.ColectiiRecapitulatii.Compute("MAX(codColectie)", Nothing))
        codRec = getLongValue(dsRecapitulatie.Recapitulatii.Compute("MAX(codRecapitulatie)", Nothing))
        codCategorie = getLongValue(dsRecapitulatie.CategoriiIndici.Compute("MAX(codCategorie)", Nothing))
        codIndice = getLongValue(dsRecapitulatie.IndiciRecapitulatii.Compute("MAX(codIndice)", Nothing))

        Dim codMax As Long = Math.Max(Math.Max(Math.Max(codColectie, codRec), codCategorie), codIndice)
        getCodMax = codMax
    End Function

End Class
