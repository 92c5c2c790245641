' Exports one month of index and price data to a file, and all of the work runs inside the
' constructor. The constructor shows a dialog, and only on OK does it pass the chosen date to
' executaExport. That method fills one typed dataset with six tables, all restricted to the same
' month interval, and adds one XmlCompatibil row describing the package. It then archives the
' dataset to a file under IndiciExportati and passes that file's path and names to clsFtpIntern
' and clsMysqlFunctii. getCodMax reads the filled tables, so it only gives a meaningful value
' after the fills.
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports System.Data.SqlClient
Public Class clsExportIndici
    ''' <summary>
    ''' Shared by executaExport, which fills it, and getCodMax, which computes maxima over the rows
    ''' already loaded into it.
    ''' </summary>
    Private dsExportIndici As New dsImportExportIndici
    Public Sub New()
        Dim frmC As New frmComponenteVariabile(frmComponenteVariabile.TipPagina.ICAEN, False)
        If frmC.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim dataIndice As Date = frmC.DataConstructDataIndice
            Dim lunaSblaocate As Boolean = False
            lunaSblaocate = frmC.lunaExportDC
            executaExport(dataIndice, lunaSblaocate)
        End If
    End Sub

    Private Sub executaExport(ByVal dataindicilor As Date, ByVal lunass As Boolean)
        Dim myD As Date = dataindicilor
        ' Written as yyyy-MM-dd, this string becomes the file-name suffix, the Data value of the
        ' XmlCompatibil row, and the date given to clsMysqlFunctii.
        Dim data As String = Format(myD, "yyyy-MM-dd")

        Dim luna As Integer = myD.Month
        Dim an As Integer = myD.Year
        Dim zi As Integer = myD.Day
        Dim connST As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim adapter As SqlDataAdapter = Nothing
        Dim SelectMyCmdB As String = ""
        Dim interval As String = ""


        ' Clear drops rows from any earlier fill so each table holds only this month. Constraints
        ' stay on while the tables are filled.
        dsExportIndici.EnforceConstraints = True
        dsExportIndici.Clear()

        interval = ""
        ' Only the month and year of the chosen date count; the day is ignored. For luna 4 this
        ' reads BETWEEN 'an0401' AND 'an0430' (yyyyMMdd). DaysInMonth gives 29 for February in a leap year.
        interval = " BETWEEN '" & an.ToString("0000") & luna.ToString("00") & "01' AND '" & an.ToString("0000") & luna.ToString("00") & DateTime.DaysInMonth(an, luna).ToString("00") & "'"

        ' Because of the inner join, only CAEN codes that have at least one IndiceCAEN row dated
        ' within the month are exported.
        SelectMyCmdB = "SELECT     C.*" & vbCrLf & _
                            "FROM         CAEN C INNER JOIN" & vbCrLf & _
                            "                      IndiceCAEN I ON C.codCAEN = I.codCAEN" & vbCrLf & _
                            "WHERE     (I.Data " & interval & ")"

        ' The connection is passed closed, and SqlDataAdapter.Fill opens it and closes it again
        ' for each query, so no explicit Open or Close is needed.
        adapter = New SqlDataAdapter(SelectMyCmdB, connST)
        adapter.SelectCommand.CommandText = SelectMyCmdB
        adapter.Fill(dsExportIndici.CAEN)

        SelectMyCmdB = "SELECT     IndiceCAEN.*" & vbCrLf & _
                            "FROM         IndiceCAEN" & vbCrLf & _
                            "WHERE     (Data " & interval & ")"

        adapter = New SqlDataAdapter(SelectMyCmdB, connST)
        adapter.SelectCommand.CommandText = SelectMyCmdB
        adapter.Fill(dsExportIndici.IndiciCAEN)

        SelectMyCmdB = "SELECT     IndiceTotal.*" & vbCrLf & _
                            "FROM         IndiceTotal" & vbCrLf & _
                            "WHERE     (Data " & interval & ")"

        adapter = New SqlDataAdapter(SelectMyCmdB, connST)
        adapter.SelectCommand.CommandText = SelectMyCmdB
        adapter.Fill(dsExportIndici.IndiceTotal)

        SelectMyCmdB = "SELECT     PretCarburant.*" & vbCrLf & _
                            "FROM         PretCarburant" & vbCrLf & _
                            "WHERE     (data " & interval & ")"

        adapter = New SqlDataAdapter(SelectMyCmdB, connST)
        adapter.SelectCommand.CommandText = SelectMyCmdB
        adapter.Fill(dsExportIndici.PretCarburant)

        SelectMyCmdB = "SELECT     PretEnergieElectrica.*" & vbCrLf & _
                            "FROM         PretEnergieElectrica" & vbCrLf & _
                            "WHERE     (data " & interval & ")"

        adapter = New SqlDataAdapter(SelectMyCmdB, connST)
        adapter.SelectCommand.CommandText = SelectMyCmdB
        adapter.Fill(dsExportIndici.PretEnergieElectrica)

        SelectMyCmdB = "SELECT     SalariuMediu.*" & vbCrLf & _
                                    "FROM         SalariuMediu" & vbCrLf & _
                                    "WHERE     (data " & interval & ")"

        adapter = New SqlDataAdapter(SelectMyCmdB, connST)
        adapter.SelectCommand.CommandText = SelectMyCmdB
        adapter.Fill(dsExportIndici.SalariuMediu)


        ' One descriptive row per package, built from the form code, the file name, the date, the
        ' Indici category, the description text and the highest index code found.
        Dim CodFormularNorme As String = "491"
        Dim data_Norma As String = data
        Dim fileName As String = "CAE_" + data_Norma
        Dim continutNorma As String = "Indici - " + getLunaText(luna) + " - " + an.ToString
        ' getCodMax returns a Long, which getULongValue converts with 0 as the fallback value.
        Dim codIndici As ULong = Optim.getULongValue(getCodMax(), 0UL)
        Dim comentariiExport As String = ""
        dsExportIndici.XmlCompatibil.AddXmlCompatibilRow(CodFormularNorme, fileName, data_Norma, enum_tipCategorieOferteSauNorme.Indici.ToString, "indici", continutNorma, _
                                              codIndici.ToString, comentariiExport)


        Dim clsAp As New clsArhiveP
        Dim arhivaXMLCalePIC As String = clsAp.arhivaXmlOf
        Dim extensieIndici As String = ".isidc"
        ' The target is StartupPath\IndiciExportati\CAE_<yyyy-MM-dd>.isidc. The folder is created
        ' first if it does not exist, so the archive step has somewhere to write.
        Dim caleFisierIndici As String = System.Windows.Forms.Application.StartupPath.ToString + "\IndiciExportati\" + fileName + "" + extensieIndici
        If My.Computer.FileSystem.DirectoryExists(System.Windows.Forms.Application.StartupPath.ToString + "\IndiciExportati") = False Then
            My.Computer.FileSystem.CreateDirectory(System.Windows.Forms.Application.StartupPath.ToString + "\IndiciExportati")
        End If


        dsExportIndici.EnforceConstraints = False
        Arhivare.arhiveaza(caleFisierIndici, dsExportIndici, False, "", arhivaXMLCalePIC)

        ' Both steps run through constructors. The FTP step gets the full path, the bare name and
        ' the extension. The MySQL step gets the description, the names, the date parsed back from
        ' data_Norma and the index code.
        Dim clsFtpIntern As New clsFtpIntern(caleFisierIndici, fileName, extensieIndici)
        Dim mysqlFunctii As New clsMysqlFunctii(continutNorma, fileName, fileName + "" + extensieIndici, Optim.getDateValue(data_Norma), "", Optim.getLongValue(codIndici), 0)
    End Sub

    ''' <summary>
    ''' Maps 1 to 12 onto Romanian month names for the package description. Any other value yields
    ''' an empty string.
    ''' </summary>
    Private Function getLunaText(ByVal luna As Integer) As String
        Dim lunatext As String = ""
        Select Case luna
            Case 1
                lunatext = "ianuarie"
            Case 2
                lunatext = "februarie"
            Case 3
                lunatext = "martie"
            Case 4
                lunatext = "aprilie"
            Case 5
                lunatext = "mai"
            Case 6
                lunatext = "iunie"
            Case 7
                lunatext = "iulie"
            Case 8
                lunatext = "august"
            Case 9
                lunatext = "septembrie"
            Case 10
                lunatext = "octombrie"
            Case 11
                lunatext = "noiembrie"
            Case 12
                lunatext = "decembrie"
        End Select

        Return lunatext
    End Function

    ''' <summary>
    ''' Returns the larger of the highest codIndice and the highest codIndiceTotal among the loaded
    ''' rows. For example, maxima of 120 and 95 give 120.
    ''' </summary>
    Private Function getCodMax() As Long
        Dim maxCodIndiciUnitari As Long = Optim.getLongValue(dsExportIndici.IndiciCAEN.Compute("MAX(codIndice)", Nothing))
        Dim maxIndiciGeneral As Long = Optim.getLongValue(dsExportIndici.IndiceTotal.Compute("MAX(codIndiceTotal)", Nothing))
        Return Math.Max(maxCodIndiciUnitari, maxIndiciGeneral)
    End Function


End Class
