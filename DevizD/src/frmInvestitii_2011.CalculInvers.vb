' Lets the user back-calculate surcharges (spor) or apply irreversible indexations to the selected
' investment structures or estimates. CalculInvers collects the selected node codes from the tree
' or the grid and sums their Structura cost columns. It opens frmCalculSporuri with those totals
' and, on OK, hands the returned percentages to one of the update methods below. Those methods
' build SQL UPDATE strings against Resursa, GrupResursa, the link tables, Deviz and Structura.
' getStringResporireValoare produces the SET expressions that either compound a stored percentage
' with a new one or overwrite it. Option Compare Text makes the = and <> string comparisons in
' this file case-insensitive.
Option Compare Text

Imports Microsoft.Office.Interop
Imports ClipboardValues
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports GarneTo
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the requested kind to a calculator mode. For a kind not listed here, tipSporire keeps
    ''' the enum's default value.
    ''' </summary>
    Private Sub CalculInvers(ByVal tipSpor As TipSporAdaugat)

        Dim tipSporire As frmCalculSporuri.TipSporireValori
        ' Indexing kinds ask for confirmation because they overwrite stored quantities or prices;
        ' answering No returns before any query runs.
        If tipSpor = TipSporAdaugat.IndexareCantitateArticole Then
            tipSporire = frmCalculSporuri.TipSporireValori.IndexareCantitateArticol
            If MessageBox.Show("Doriti indexarea consumurilor de articole?" & vbCrLf & "Aceasta functie modifica ireversibil consumurile.", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
        ElseIf tipSpor = TipSporAdaugat.SporConsumArticole Then
            tipSporire = frmCalculSporuri.TipSporireValori.CalculSporCantitati
        ElseIf tipSpor = TipSporAdaugat.SporPretArticole Then
            tipSporire = frmCalculSporuri.TipSporireValori.CalculSporPreturi
        ElseIf tipSpor = TipSporAdaugat.SporVizibilDeviz Then
            ' The visible estimate surcharge uses the same price mode as SporPretArticole.
            tipSporire = frmCalculSporuri.TipSporireValori.CalculSporPreturi
        ElseIf tipSpor = TipSporAdaugat.IndexarePreturiResurse Then
            tipSporire = frmCalculSporuri.TipSporireValori.CalculSporPreturi
            ' When the tree has focus on an equipment-list node, price indexing is handed to
            ' CalculInversEchipamente, and the confirmation below is never shown.
            If _controlSelectat Is trvInvestitii AndAlso trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enum_NivelStructuri.ListaEchipamente Then
                CalculInversEchipamente(tipSpor)
                Exit Sub
            End If

            If MessageBox.Show("Doriti indexarea preturilor resurselor?" & vbCrLf & "Aceasta functie modifica ireversibil preturile. O alternativa mai buna este folosirea de <<Spor Preturi>>", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
        ElseIf tipSpor = TipSporAdaugat.IndexareConsumuriResurse Then

            If MessageBox.Show("Doriti indexarea consumurilor resurselor?" & vbCrLf & "Aceasta functie modifica ireversibil consumurile. O alternativa mai buna este folosirea de <<Spor Consum>>", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            tipSporire = frmCalculSporuri.TipSporireValori.CalculSporCantitati
        End If

        ' Defaults to the code of the tree's selected node; it is replaced when the grid has
        ' focus.
        Dim coduriNoduri As String = trvInvestitii.SelectedDataSourceNode.DataSource.codNod.ToString

        Dim dataAdapter_In As SqlClient.SqlDataAdapter

        ' Collects the distinct codNod values of the rows owning the selected cells. The "0" seed
        ' lets every code be stored as ", code ", so Contains matches whole codes only. For
        ' example, cells on rows 12, 12 and 5 give "0, 12 , 5 ", which becomes "12 , 5 " after the
        ' prefix is cut. With nothing selected, the value stays "0".
        If _controlSelectat Is dgvInvestitiiStructura Then
            coduriNoduri = "0"
            For Each cell As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
                If Not coduriNoduri.Contains(", " & CStr(CType(CType(cell.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod) & " ") Then
                    coduriNoduri &= ", " & CStr(CType(CType(cell.OwningRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow).codNod) & " "
                End If
            Next
            If coduriNoduri.StartsWith("0, ") Then coduriNoduri = coduriNoduri.Substring(3)
        End If

        ' The codes are spliced straight into the IN list, so coduriNoduri must hold only numeric
        ' codes separated by commas.
        Dim Select_Construct As String = "   SELECT * FROM Structura WHERE codStructura IN(" & coduriNoduri & ")"
        dataAdapter_In = New SqlClient.SqlDataAdapter(Select_Construct, Utilitare.utilDB.dataBaseConnectionString)
        Dim tableObiect As New DataTable
        dataAdapter_In.Fill(tableObiect)

        ' These keep the values of the last row read, so with several nodes the dialog's VAT and
        ' label follow whichever row comes last.
        Dim tvaNod As Decimal = 0.0
        Dim nivelNod As Long = 0

        ' The investment totals hold only direct costs. The object totals add each row's
        ' recapitulation value for the same category. Weight and labour hours are summed
        ' identically into both.
        Dim cheltuieliInInvestitie As New frmCalculSporuri.clsImputValoriCalculSporuri(0, 0, 0, 0, 0, 0, 0, 0)
        Dim cheltuieliInObiect As New frmCalculSporuri.clsImputValoriCalculSporuri(0, 0, 0, 0, 0, 0, 0, 0)

        For Each row As DataRow In tableObiect.Select
            tvaNod = Utilitare.Optim.getDecimalValue(row("Tva"))
            nivelNod = Utilitare.Optim.getLongValue(row("Nivel"))
            With cheltuieliInInvestitie
                ._valoareMateriale += Utilitare.Optim.getDecimalValue(row("CheltDirMaterial"))
                ._valoareManopera += Utilitare.Optim.getDecimalValue(row("CheltDirManopera"))
                ._valoareUtilaj += Utilitare.Optim.getDecimalValue(row("CheltDirUtilaj"))
                ._valoareTRA += Utilitare.Optim.getDecimalValue(row("CheltDirTransportResursa"))
                ._valoareFraht += Utilitare.Optim.getDecimalValue(row("CheltDirTransportFraht"))
                ._valoareSantier += Utilitare.Optim.getDecimalValue(row("CheltDirTransportArticol"))
                ._GreutateMateriale += Utilitare.Optim.getDecimalValue(row("GreutateMateriale"))
                ._OreManopera += Utilitare.Optim.getDecimalValue(row("OreManopera"))
            End With
            With cheltuieliInObiect
                ._valoareMateriale += Utilitare.Optim.getDecimalValue(row("CheltDirMaterial")) + Utilitare.Optim.getDecimalValue(row("ValoareRecapitulatieMaterial"))
                ._valoareManopera += Utilitare.Optim.getDecimalValue(row("CheltDirManopera")) + Utilitare.Optim.getDecimalValue(row("ValoareRecapitulatieManopera"))
                ._valoareUtilaj += Utilitare.Optim.getDecimalValue(row("CheltDirUtilaj")) + Utilitare.Optim.getDecimalValue(row("ValoareRecapitulatieUtilaj"))
                ._valoareTRA += Utilitare.Optim.getDecimalValue(row("CheltDirTransportResursa")) + Utilitare.Optim.getDecimalValue(row("ValoareRecapitulatieTransportTRA"))
                ._valoareFraht += Utilitare.Optim.getDecimalValue(row("CheltDirTransportFraht")) + Utilitare.Optim.getDecimalValue(row("ValoareRecapitulatieTransportFraht"))
                ._valoareSantier += Utilitare.Optim.getDecimalValue(row("CheltDirTransportArticol")) + Utilitare.Optim.getDecimalValue(row("ValoareRecapitulatieTransportSantier"))
                ._GreutateMateriale += Utilitare.Optim.getDecimalValue(row("GreutateMateriale"))
                ._OreManopera += Utilitare.Optim.getDecimalValue(row("OreManopera"))
            End With
        Next

        Dim nivelMaxim As Long = 0
        Dim pretUnitarInValuta As Decimal = 0.0
        Dim formCalculSp As frmCalculSporuri
        formCalculSp = frmCalculSporuri.getInstance(cheltuieliInInvestitie, Nothing, cheltuieliInObiect, Nothing, tvaNod, tipSporire, nivelMaxim, pretUnitarInValuta)
        ' Sets the title per kind. Only SporConsumArticole and SporPretArticole leave
        ' Activeaza_rbSporTransportIndividualActiv as getInstance set it.
        Select Case tipSpor
            Case TipSporAdaugat.SporVizibilDeviz
                CType(formCalculSp, Form).Text = "Calcul spor deviz"
                formCalculSp.Activeaza_rbSporTransportIndividualActiv = False
            Case TipSporAdaugat.SporConsumArticole
                CType(formCalculSp, Form).Text = "Calcul spor consum de resurse"
            Case TipSporAdaugat.SporPretArticole
                CType(formCalculSp, Form).Text = "Calcul spor preturi resurse"
            Case TipSporAdaugat.IndexareCantitateArticole
                formCalculSp.Activeaza_rbSporTransportIndividualActiv = False
                CType(formCalculSp, Form).Text = "Calcul procent de modificare cantitati articole"
            Case TipSporAdaugat.IndexareConsumuriResurse
                formCalculSp.Activeaza_rbSporTransportIndividualActiv = False
                CType(formCalculSp, Form).Text = "Calcul procent de modificare consum de resurse"
            Case TipSporAdaugat.IndexarePreturiResurse
                formCalculSp.Activeaza_rbSporTransportIndividualActiv = False
                CType(formCalculSp, Form).Text = "Calcul procent de modificare preturi resurse"
        End Select

        formCalculSp.VizibilitatePanouTipPretUnitarTotal = False
        ' Level 100 is labelled investment, levels 101 to 999 object, and 1001 estimate. Any other
        ' level, such as 1000, keeps the dialog's default label.
        If nivelNod = 100L Then
            formCalculSp.textLabelcheltuieliDirecte = "Pret Investitie"
        ElseIf nivelNod > 100L AndAlso nivelNod < 1000L Then
            formCalculSp.textLabelcheltuieliDirecte = "Pret Obiect"
        ElseIf nivelNod = 1001L Then
            formCalculSp.textLabelcheltuieliDirecte = "Pret Deviz"
        End If

        ' This check runs after the dialog is prepared but before it is shown, so an empty grid
        ' selection writes nothing.
        If coduriNoduri = "0" Then
            MessageBox.Show("Selectati un nod pentru a putea efectua calculul invers.")
            Exit Sub
        End If

        ' Surcharges pass ResetareSporInitial False, so they are compounded onto existing values.
        ' Indexations multiply stored quantities or prices and first translate structure codes
        ' into estimate codes through getCoduriDeviz.
        If formCalculSp.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case tipSpor
                Case TipSporAdaugat.SporVizibilDeviz
                    SetareSporuriDeviz(False, coduriNoduri, formCalculSp.SporMaterial, formCalculSp.SporManopera, formCalculSp.SporUtilaj, formCalculSp.SporTransport)
                Case TipSporAdaugat.SporConsumArticole
                    SetareSporuriArticole(False, coduriNoduri, enum_tipSporArticol.Spor, formCalculSp.SporMaterial, formCalculSp.SporManopera, formCalculSp.SporUtilaj, formCalculSp.SporTransport_TRA, formCalculSp.SporTransport_Santier, formCalculSp.SporTransport_Fraht)
                Case TipSporAdaugat.SporPretArticole
                    SetareSporuriArticole(False, coduriNoduri, enum_tipSporArticol.Index, formCalculSp.SporMaterial, formCalculSp.SporManopera, formCalculSp.SporUtilaj, formCalculSp.SporTransport_TRA, formCalculSp.SporTransport_Santier, formCalculSp.SporTransport_Fraht)
                Case TipSporAdaugat.IndexareCantitateArticole
                    IndexareCantitateArticole(getCoduriDeviz(coduriNoduri), formCalculSp.ProcentIndexareCantitateArticole)
                Case TipSporAdaugat.IndexareConsumuriResurse
                    IndexareConsumResurse(getCoduriDeviz(coduriNoduri), formCalculSp.SporMaterial, formCalculSp.SporManopera, formCalculSp.SporUtilaj, formCalculSp.SporTransport)
                Case TipSporAdaugat.IndexarePreturiResurse
                    IndexarePretResurseReteta(getCoduriDeviz(coduriNoduri), formCalculSp.SporMaterial, formCalculSp.SporManopera, formCalculSp.SporUtilaj, formCalculSp.SporTransport_TRA, formCalculSp.SporTransport_Fraht, formCalculSp.SporTransport_Santier)
            End Select
            ' The investment is recalculated here only when the automatic-calculation setting for
            ' IE_Spor_Consum is on.
            If Utilitare.SetariFormatare.CalculAutomatInvestitie(Utilitare.SetariFormatare.Enum_CalculAutomatInvestitie.IE_Spor_Consum) Then
                Me.recalculareValoareStructuraOfertat(False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Acts only for IndexarePreturiResurse. It takes codNod from the selected tree node itself,
    ''' not from its DataSource, and shows the success message only when the update object reports
    ''' OK.
    ''' </summary>
    Private Sub CalculInversEchipamente(ByVal tipSpor As TipSporAdaugat)
        If tipSpor = TipSporAdaugat.IndexarePreturiResurse Then
            Using fIndexare As New frmIndexarePreturiListaEch
                If fIndexare.ShowDialog = DialogResult.OK Then
                    Dim procent As Decimal = fIndexare.Procent
                    Dim codNod As String = trvInvestitii.SelectedDataSourceNode.codNod.ToString
                    Dim ue As New clsUpdatePreturiListaEchipamente(codNod, procent)
                    If ue.OK Then
                        MessageBox.Show("Indexare succes!")

                    End If
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Returns "Col=CASE WHEN cond THEN new ELSE ISNULL(Col,0.0) END", with an empty condition
    ''' turned into 1=1. Compounding treats both values as percentages: a stored 10 with a spor of
    ''' 20 gives ((1.1*1.2)-1)*100 = 32. With ResetareSporInitial the spor replaces the stored
    ''' value. The ELSE branch also turns NULLs into 0 on rows that do not match.
    ''' </summary>
    Private Function getStringResporireValoare(ByVal conditie As String, ByVal ResetareSporInitial As Boolean, ByVal DenumireColoana As String, ByVal spor As Object) As String
        Dim sporStr As String = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(spor))
        Dim valoareStr As String
        valoareStr = DenumireColoana & "=CASE WHEN "
        If conditie = "" Then
            valoareStr &= "1=1"
        Else
            valoareStr &= conditie
        End If
        valoareStr &= " THEN "

        If Not ResetareSporInitial Then
            valoareStr &= "((1.0+ISNULL(" & DenumireColoana & ",0.0)/100.0)*(1.0+" & sporStr & "/100.0)-1.0)*100.0"
        Else
            valoareStr &= sporStr
        End If
        valoareStr &= " ELSE ISNULL(" & DenumireColoana & ",0.0) END"

        Return valoareStr

    End Function

    ''' <summary>
    ''' Multiplies every article quantity in the given estimates by (1+spor/100), so a spor of 5
    ''' turns 200 into 210. Applying -5 afterwards gives 199.5, not 200, which is why the caller
    ''' warns that the change cannot be undone.
    ''' </summary>
    Private Sub IndexareCantitateArticole(ByVal coduriDeviz As String, ByVal spor As Decimal)
        Dim updateStr As String
        updateStr = _
        "   UPDATE Link_Deviz_GrupResursa " & vbCrLf & _
        "   SET Cantitate = Cantitate * (1+" & utilDB.VirgulaInPunctDec(spor) & "/100)" & vbCrLf & _
        "   WHERE codDeviz IN(" & coduriDeviz & ")"

        utilDB.executeScalar(updateStr)
    End Sub

    ''' <summary>
    ''' Scales resource consumptions by type: Tip 1 to 4 take the material, labour, equipment and
    ''' transport percentages, and other types get 0. Resources whose UM is '%' are left out, and
    ''' the join pairs each link row with its resource by estimate and resource code.
    ''' </summary>
    Private Sub IndexareConsumResurse(ByVal coduriDeviz As String, ByVal sporMat As Decimal, ByVal sporMan As Decimal, ByVal sporUti As Decimal, ByVal sporTra As Decimal)
        Dim updateStr As String
        updateStr = _
        "   UPDATE Link_GrupResursa_Resursa " & vbCrLf & _
        "   SET Cantitate = Cantitate * (1+" & vbCrLf & _
        "           CASE R.Tip" & vbCrLf & _
        "               WHEN 1 THEN " & utilDB.VirgulaInPunctDec(sporMat) & vbCrLf & _
        "               WHEN 2 THEN " & utilDB.VirgulaInPunctDec(sporMan) & vbCrLf & _
        "               WHEN 3 THEN " & utilDB.VirgulaInPunctDec(sporUti) & vbCrLf & _
        "               WHEN 4 THEN " & utilDB.VirgulaInPunctDec(sporTra) & vbCrLf & _
        "               ELSE 0 " & vbCrLf & _
        "           END/100)" & vbCrLf & _
        "   FROM Link_GrupResursa_Resursa LGRR " & vbCrLf & _
        "       INNER JOIN Resursa R" & vbCrLf & _
        "            ON R.codDeviz  =LGRR.codDeviz " & vbCrLf & _
        "           AND R.codResursa=LGRR.codResursa" & vbCrLf & _
        "   WHERE LGRR.codDeviz IN(" & coduriDeviz & ") AND R.UM<>'%'"

        utilDB.executeScalar(updateStr)
    End Sub

    ''' <summary>
    ''' The first statement scales Pret by resource type, and PretAuto only for Tip 1, using the
    ''' freight percentage. The second statement scales the site transport unit price on the
    ''' estimates' GrupResursa rows. The two statements are issued by separate calls.
    ''' </summary>
    Private Sub IndexarePretResurseReteta(ByVal coduriDeviz As String, ByVal sporMat As Decimal, ByVal sporMan As Decimal, ByVal sporUti As Decimal, ByVal sporTraTRA As Decimal, ByVal SporTraFraht As Decimal, ByVal SporTraSantier As Decimal)
        Dim updateStr As String
        updateStr = _
        "   UPDATE Resursa " & vbCrLf & _
        "   SET Pret = Pret * (1+" & vbCrLf & _
        "           CASE Tip" & vbCrLf & _
        "               WHEN 1 THEN " & utilDB.VirgulaInPunctDec(sporMat) & vbCrLf & _
        "               WHEN 2 THEN " & utilDB.VirgulaInPunctDec(sporMan) & vbCrLf & _
        "               WHEN 3 THEN " & utilDB.VirgulaInPunctDec(sporUti) & vbCrLf & _
        "               WHEN 4 THEN " & utilDB.VirgulaInPunctDec(sporTraTRA) & vbCrLf & _
        "               ELSE 0 " & vbCrLf & _
        "           END/100)" & vbCrLf & _
        "       , PretAuto = PretAuto * (1+" & vbCrLf & _
        "           CASE Tip" & vbCrLf & _
        "               WHEN 1 THEN " & utilDB.VirgulaInPunctDec(SporTraFraht) & vbCrLf & _
        "               ELSE 0 " & vbCrLf & _
        "           END/100)" & vbCrLf & _
        "   WHERE codDeviz IN(" & coduriDeviz & ")"

        utilDB.executeScalar(updateStr)

        updateStr = _
        "   UPDATE GrupResursa " & vbCrLf & _
        "   SET PretUnitarTransportSantierGrupResursa = PretUnitarTransportSantierGrupResursa * (1+" & utilDB.VirgulaInPunctDec(SporTraSantier) & vbCrLf & "/100)" & vbCrLf & _
        "   WHERE codDeviz IN(" & coduriDeviz & ")"

        utilDB.executeScalar(updateStr)
    End Sub

    ''' <summary>
    ''' Writes IndexSantier on every GrupResursa row of the given estimates, compounding or
    ''' resetting it through getStringResporireValoare.
    ''' </summary>
    Private Sub SetareIndexPretSantierArticol(ByVal ResetareSporInitial As Boolean, ByVal coduriDeviz As String, ByVal SporTraSantier As Decimal)
        Dim updateStr As String = _
        "   UPDATE GrupResursa " & vbCrLf & _
        "   SET " & getStringResporireValoare("", ResetareSporInitial, "IndexSantier", SporTraSantier) & vbCrLf & _
        "   WHERE codDeviz IN(" & coduriDeviz & ")"

        utilDB.executeScalar(updateStr)

    End Sub

    ''' <summary>
    ''' Builds two lists of SET expressions. The first holds conditional ones for the article,
    ''' parent-group and resource tables. The second holds unconditional ones for Deviz and
    ''' Structura. A Nothing argument skips its category. Column names start with
    ''' PrefixSpor.ToString, so enum member names must match column prefixes, for example
    ''' SporMaterial or IndexMaterial.
    ''' </summary>
    Private Sub SetareSporuriArticole(ByVal ResetareSporInitial As Boolean, ByVal coduriStructuri As String, ByVal PrefixSpor As enum_tipSporArticol, ByVal sporMat As Object, ByVal sporMan As Object, ByVal sporUti As Object, ByVal sporTraTRA As Object, ByVal SporTraSantier As Object, ByVal SporTraFraht As Object)
        Dim ListConditiiFiltrareReverificareArticole As List(Of String) = New List(Of String)
        Dim ListSporuriReverificareArticole As List(Of String) = New List(Of String)
        Dim ListSporuriDeviz_Structura As List(Of String) = New List(Of String)


        If sporMat IsNot Nothing Then
            ' Tip 0 is the constant type the article and parent-group subqueries below select, so
            ' conditions containing "OR R.Tip=0" reach those rows as well as resources of the
            ' given type.
            ListConditiiFiltrareReverificareArticole.Add(getStringResporireValoare("R.Tip=1 OR R.Tip=0", ResetareSporInitial, PrefixSpor.ToString & "Material", sporMat))
            ListSporuriDeviz_Structura.Add(getStringResporireValoare("", ResetareSporInitial, PrefixSpor.ToString & "MaterialArticol", sporMat))
        End If
        If sporMan IsNot Nothing Then
            ListConditiiFiltrareReverificareArticole.Add(getStringResporireValoare("R.Tip=2 OR R.Tip=0", ResetareSporInitial, PrefixSpor.ToString & "Manopera", sporMan))
            ListSporuriDeviz_Structura.Add(getStringResporireValoare("", ResetareSporInitial, PrefixSpor.ToString & "ManoperaArticol", sporMan))
        End If
        If sporUti IsNot Nothing Then
            ListConditiiFiltrareReverificareArticole.Add(getStringResporireValoare("R.Tip=3 OR R.Tip=0", ResetareSporInitial, PrefixSpor.ToString & "Utilaj", sporUti))
            ListSporuriDeviz_Structura.Add(getStringResporireValoare("", ResetareSporInitial, PrefixSpor.ToString & "UtilajArticol", sporUti))
        End If

        ' Site transport and freight apply only to the Index prefix. Site transport is written to
        ' IndexSantier at once, before the batched updates below.
        If SporTraSantier IsNot Nothing AndAlso PrefixSpor = enum_tipSporArticol.Index Then
            SetareIndexPretSantierArticol(ResetareSporInitial, getCoduriDeviz(coduriStructuri), Optim.getDecimalValue(SporTraSantier))
            ListSporuriDeviz_Structura.Add(getStringResporireValoare("", ResetareSporInitial, "SporPretTRAart", SporTraSantier))
        End If

        If SporTraFraht IsNot Nothing AndAlso PrefixSpor = enum_tipSporArticol.Index Then
            ' Freight targets the <prefix>Transport column for material resources only (Tip=1).
            ' The TRA entry below targets the same column for Tip 4 and 0, so the two conditions
            ' never match the same row.
            ListConditiiFiltrareReverificareArticole.Add(getStringResporireValoare("R.Tip=1", ResetareSporInitial, PrefixSpor.ToString & "Transport", SporTraFraht))
            ListSporuriDeviz_Structura.Add(getStringResporireValoare("", ResetareSporInitial, "SporPretFraht", SporTraFraht))

        End If

        If sporTraTRA IsNot Nothing Then
            ListConditiiFiltrareReverificareArticole.Add(getStringResporireValoare("R.Tip=4 OR R.Tip=0", ResetareSporInitial, PrefixSpor.ToString & "Transport", sporTraTRA))
            ' For Spor, TRA goes to SporTransportArticol. For Index, it goes to both
            ' SporPretTRAart and IndexTransportArticol.
            If PrefixSpor = enum_tipSporArticol.Spor Then
                ListSporuriDeviz_Structura.Add(getStringResporireValoare("", ResetareSporInitial, "SporTransportArticol", sporTraTRA))
            Else
                ListSporuriDeviz_Structura.Add(getStringResporireValoare("", ResetareSporInitial, "SporPretTRAart", sporTraTRA))

                ListSporuriDeviz_Structura.Add(getStringResporireValoare("", ResetareSporInitial, PrefixSpor.ToString & "TransportArticol", sporTraTRA))
            End If
        End If


        Dim updateStr As String
        Dim liniiExecutate
        ' The Deviz and Structura updates and the grid refresh run only when at least one
        ' conditional expression exists.
        If ListConditiiFiltrareReverificareArticole.Count > 0 Then
            Dim FromDev As New List(Of String)

            ' Three FROM sources: article links, parent groups and resource links. Each
            ' conditional expression runs against each source, so three categories produce nine
            ' UPDATE statements, each addressing the target table through the TabSet alias.
            FromDev.Add("  Link_Deviz_GrupResursa TabSet INNER JOIN (SELECT 0 AS Tip, codDeviz, PozitieInDeviz, codGrupResursa FROM Link_Deviz_GrupResursa) R ON R.codDeviz=TabSet.codDeviz AND R.codGrupResursa=TabSet.codGrupResursa AND R.PozitieInDeviz=TabSet.PozitieInDeviz")
            FromDev.Add("      GrupResursaParinti TabSet INNER JOIN (SELECT 0 AS Tip, codDeviz, PozitieInDeviz, codGrupResursa FROM     GrupResursaParinti) R ON R.codDeviz=TabSet.codDeviz AND R.codGrupResursa=TabSet.codGrupResursa AND R.PozitieInDeviz=TabSet.PozitieInDeviz")
            FromDev.Add("Link_GrupResursa_Resursa TabSet INNER JOIN                                                                                 Resursa R ON R.codDeviz=TabSet.codDeviz AND R.codResursa    =TabSet.codResursa")

            For Each FromStr As String In FromDev
                For Each Spor As String In ListConditiiFiltrareReverificareArticole
                    updateStr = _
                    "   UPDATE TabSet" & vbCrLf & _
                    "   SET " & Spor & vbCrLf & _
                    "   FROM " & FromStr & vbCrLf & _
                    "   WHERE R.codDeviz IN(" & getCoduriDeviz(coduriStructuri) & ")"

                    liniiExecutate = utilDB.executeNonQuery(updateStr)
                Next
            Next

            ' Each unconditional expression is applied to the Deviz rows of the estimates and to
            ' the Structura rows of the selected structures and their substructures.
            For Each valoareSpor As String In ListSporuriDeviz_Structura
                updateStr = _
                    "   UPDATE Deviz   SET " & valoareSpor & vbCrLf & _
                    "   WHERE codDeviz IN(" & getCoduriDeviz(coduriStructuri) & ")"

                liniiExecutate = utilDB.executeNonQuery(updateStr)

                updateStr = _
                    "   UPDATE Structura   SET " & valoareSpor & vbCrLf & _
                    "   WHERE codStructura IN(" & getCoduriSubStructuri(coduriStructuri, True) & ")"

                liniiExecutate = utilDB.executeNonQuery(updateStr)
            Next

            ' Index surcharges clear DenumireSetCoeficienti on the same structures.
            If PrefixSpor = enum_tipSporArticol.Index Then
                updateStr = _
                "   UPDATE Structura   SET DenumireSetCoeficienti = ''" & vbCrLf & _
                "   WHERE codStructura IN(" & getCoduriSubStructuri(coduriStructuri, True) & ")"

                liniiExecutate = utilDB.executeNonQuery(updateStr)
            End If


            ' Reloads the structure grid so it shows the values just written.
            FillGridStructura(True)

        End If


    End Sub

End Class
