' Builds the data for the C2 report and stores it in the report dataset. It first fills the report
' header from the first OptiuniRaportare row, then finds the printable general estimate under the
' investment and loads that estimate's tree, fields and values through frmEditareDevizGeneral
' helpers. After computing the cell formulas and the harmonised C2 values, it passes the same tree
' and table to one of three table builders, chosen by the grouping option. Any option other than
' "pe capitol" or "pe obiect" falls through to the category builder. Option Compare Text makes
' these string tests ignore case.
Option Compare Text

Imports System.Linq
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CarlosAg.ExcelXmlWriter
Imports System.Collections.Generic
Imports System.Drawing.Color
Imports System.IO.File
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.Security.Cryptography
Imports GarneTo.DataSourceComponents

Imports GarneTo.DevizGeneral
Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop
Imports Word = Microsoft.Office.Interop.Word
Imports System.Drawing.Printing
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.FormatareControale
Partial Public Class utilsRapoarte

    Private Sub FILL_C2(ByVal tipCentralizator As utilsRapoarte.TipCentralizator, ByVal codStructuraInvestitie As Long, ByVal nivelStructuraApelant As Long)
        Dim codStructuraDF As Long

        Dim dtCampuri, dtResours, dtValoriCampuri As New DataTable
        Dim dtDateGenProprietati As New DataTable
        Dim tblTree As New DSDate.TreeViewSourceDataTable
        Dim lstColVizibile As New List(Of DataColumn)

        Dim sqlCmd As SqlCommand
        Dim sqlAdaptor As SqlDataAdapter
        Dim sqlConn As SqlConnection
        sqlConn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        sqlCmd = New SqlClient.SqlCommand("", sqlConn)
        ' The command timeout is set to the connection's timeout value in seconds.
        sqlCmd.CommandTimeout = sqlConn.ConnectionTimeout
        sqlAdaptor = New SqlClient.SqlDataAdapter("", sqlConn)

        Dim codeSQL As String

        Dim dicTipDateColoane As New Dictionary(Of Integer, GarneTo.DevizGeneral.enum_TipCampDG)

        Dim drAntetRap As DSRapoarte.OptiuniRaportareRow


        ' Only the first options row is used, and it throws if the table is empty. The same row
        ' object gets the partner names at the end.
        drAntetRap = _DSRap.OptiuniRaportare.Select()(0)

        ' Both header fills run before the estimate data is loaded and use the same command
        ' object.
        Fill_AntetRaport(sqlCmd, drAntetRap)
        Fill_ElementeAntet(sqlCmd, drAntetRap)

        '###1. Determinarea codului devizului din cadrul investitiei
        codeSQL = "   SELECT codStructura " & vbCrLf & _
                  "   FROM Structura " & vbCrLf & _
                  "   WHERE codParinte = " & codStructuraInvestitie & " AND Nivel=" & enum_NivelStructuri.DevizGeneralPrintare
        ' The investment code and the print level go straight into the SQL text. The returned code
        ' identifies the estimate that every later call works on.
        codStructuraDF = utilDB.executeScalar(codeSQL, sqlConn)

        ' The tree must be filled first because the property and value calls below read it.
        frmEditareDevizGeneral.fillTblTree(tblTree, codStructuraDF, _codStructura)
        dtCampuri = frmEditareDevizGeneral.getDtCampuri(codStructuraDF)
        ' Names are loaded before the values table is read. Contents and grouped properties are
        ' added only after the root row's values are filled.
        frmEditareDevizGeneral.getDtProprietati(frmEditareDevizGeneral.enum_CategorieProprietate.denumire, dtResours, dtCampuri, dtValoriCampuri, tblTree, dicTipDateColoane)
        dtValoriCampuri = frmEditareDevizGeneral.getDtValoriCampuri(codStructuraDF)

        ' The root is the tree row whose codParinte is -1, and indexing (0) throws if there is no
        ' such row.
        frmEditareDevizGeneral.fillTblValoriCampuri(tblTree.Select(tblTree.codParinteColumn.ColumnName & " = -1")(0), dtResours, dtValoriCampuri)

        frmEditareDevizGeneral.getDtProprietati(frmEditareDevizGeneral.enum_CategorieProprietate.continutSDevizGen, dtResours, dtCampuri, dtValoriCampuri, tblTree, dicTipDateColoane)
        frmEditareDevizGeneral.getDtProprietati(frmEditareDevizGeneral.enum_CategorieProprietate.grupate, dtResours, dtCampuri, dtValoriCampuri, tblTree, dicTipDateColoane)

        Dim tblTreeBaza As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow
        tblTreeBaza = tblTree.Select(tblTree.codParinteColumn.ColumnName & " = -1")(0)

        ' The visible columns are taken from dtResours after all three property categories are
        ' loaded, and the formula passes use them.
        lstColVizibile = frmEditareDevizGeneral.getLstColVizibile(dtResours)

        'Completare cu valori calculate
        Dim numeInvestitie As String
        ' The investment name is reused by the harmonised-value step, the object and category
        ' builders, and the three partner lookups.
        numeInvestitie = getParteneri(_codStructura, nivelStructuraApelant)

        'Calcul formule pe linii si pe coloane pentru a avea toate datele anterior calcularii de "Suma" 
        'Urmeaza ca aceste date sa fie sumate pe anumite coloane de interes
        frmEditareDevizGeneral.calculFormulaCelule(codStructuraDF, dtResours, dtCampuri, tblTreeBaza, lstColVizibile)
        ' This is the same call with the same arguments as the line above. Both passes finish
        ' before the harmonised values are added and before any grouping sums are built.
        frmEditareDevizGeneral.calculFormulaCelule(codStructuraDF, dtResours, dtCampuri, tblTreeBaza, lstColVizibile)

        'completare valori armonizate "Antemasuratori->Buget->Deviz" pentru C2---------------------------------------
        completareDtProprietati_C2(tipCentralizator, codStructuraDF, tblTree, dtResours, nivelStructuraApelant, numeInvestitie)

        '###2. Calcularea sumelor pentru fiecare echipament/obiect/categorie in parte


        If drAntetRap.Grupare_devize_echipamente = "pe capitol" Then
            '1. Daca utilizatorul si-a ales grupare "pe capitol" in "Filtreaza" atunci afisare tabel C2_albastru
            fillTabelC2_grupat_capitole(tipCentralizator, codStructuraDF, tblTree, dtResours, nivelStructuraApelant)

        ElseIf drAntetRap.Grupare_devize_echipamente = "pe obiect" Then
            '2. Daca utilizatorul si-a ales grupare "pe obiect" in "Filtreaza" atunci afisare tabel C2_portocaliu
            fillTabelC2_grupat_obiecte(tipCentralizator, codStructuraDF, tblTree, dtResours, nivelStructuraApelant, codStructuraInvestitie, numeInvestitie)

        Else
            '3. Daca utilizatorul si-a ales grupare "pe echipamente" in "Filtreaza" atunci afisare tabel C2_rosu
            fillTabelC2_grupat_categorii_lucrari(tipCentralizator, codStructuraDF, tblTree, dtResours, nivelStructuraApelant, codStructuraInvestitie, numeInvestitie)

        End If

        ' In Visual Basic, a Nothing string compares equal to "". So either an empty or a missing
        ' partner name gets the default label, and slots 1 to 3 default to "Asociat",
        ' "Subcontractant 1" and "Subcontractant 2".
        drAntetRap.PartenerC23_1 = getPartener(1, nivelStructuraApelant, numeInvestitie, "string")
        If drAntetRap.PartenerC23_1 = "" Then drAntetRap.PartenerC23_1 = "Asociat"

        drAntetRap.PartenerC23_2 = getPartener(2, nivelStructuraApelant, numeInvestitie, "string")
        If drAntetRap.PartenerC23_2 = "" Then drAntetRap.PartenerC23_2 = "Subcontractant 1"

        drAntetRap.PartenerC23_3 = getPartener(3, nivelStructuraApelant, numeInvestitie, "string")
        If drAntetRap.PartenerC23_3 = "" Then drAntetRap.PartenerC23_3 = "Subcontractant 2"

    End Sub


End Class
