' Finds chosen articles in the cost estimates (devize) under a set of structure codes and replaces
' them with an article, estimate variant or composite norm picked in frmAddArtNew. getInstance
' builds one shared form over the codes, the load timer fills the investment tree, and the search
' button or Enter fills the grid from _dsInlocuire. The user ticks grid rows, then the replace
' button inserts the new group at each ticked position, reattaches its list resources, deletes the
' old group and recalculates or flags the top structure, all in one SQL transaction.
' _coduriStructuri feeds both the tree query and the grid query, and _resursa carries the pick
' from the search dialog to the label and the replacement.
Option Compare Text
#Region "Imports"
Imports GarneTo.DataSourceComponents
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare.clsFiltreCautare
Imports GarneTo.Utilitare.extensiiSqlDataAdapter
Imports System.Data.SqlClient
Imports DevizD.clsAddInDeviz

#End Region

Public Class frmInlocuireArticolInInvestitie

#Region "Variabile"
    ''' <summary>
    ''' Structure codes spliced verbatim into the IN(...) clauses of INIT and FillGridArticoleDeviz,
    ''' so it must already be valid SQL list text.
    ''' </summary>
    Private _coduriStructuri As String = ""
    ''' <summary>
    ''' Tree rows loaded by INIT; setCodParinteTop rewrites codParinte on them so the loaded subset
    ''' hangs under root 0.
    ''' </summary>
    Private _dtTree As TreeViewSourceDataTable

    ''' <summary>
    ''' Single shared instance; each getInstance call disposes the previous form before building a
    ''' new one.
    ''' </summary>
    Private Shared _mInstanceLocal As frmInlocuireArticolInInvestitie
    ''' <summary>
    ''' Selection returned by frmAddArtNew: element 0 is the replacement, and elements 1 onward are
    ''' list resources used only when chkInlocuiesteResurseleDinLista is checked. It starts empty,
    ''' so replacing is refused until something is picked.
    ''' </summary>
    Private _resursa As New List(Of frmAddArtNew.ResurseSelectate)
#End Region

#Region "Conctructori"
    ''' <summary>
    ''' Builds the code list, adding sub-structure codes when CautareInCopii is set, and replaces
    ''' any earlier instance. A caller still holding the old reference is left with a disposed form.
    ''' </summary>
    Public Shared Function getInstance(ByVal coduriStructuri As String, ByVal CautareInCopii As Boolean) As frmInlocuireArticolInInvestitie
        Dim lCoduriSelectate As String
        lCoduriSelectate = coduriStructuri

        If CautareInCopii Then
            ' The sub-structure text is concatenated with no separator added here.
            lCoduriSelectate = lCoduriSelectate & UtilInv.getCoduriSubStructuri(coduriStructuri)
        End If


        If _mInstanceLocal IsNot Nothing Then
            _mInstanceLocal.Dispose()
        End If

        _mInstanceLocal = New frmInlocuireArticolInInvestitie(lCoduriSelectate)

        Return _mInstanceLocal
    End Function

    ''' <summary>
    ''' Private, so forms are created only through getInstance.
    ''' </summary>
    Private Sub New(ByVal coduriStructuri As String)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Only the designer columns (dgc_Pozitie, dgc_Simbol, dgc_SelectatInlocuire and the rest)
        ' are shown when the table is bound.
        dgvArticole.AutoGenerateColumns = False
        Me._coduriStructuri = coduriStructuri
        ' The combo must be filled here, before INIT sets its SelectedIndex from the registry.
        clsFiltreCautare.FillCmbTipCriteriu(Me.cmbTipCautare)

        '
        'Formatari controale
        '
        SetariFormatare.FormateazaDataGridViewExport(Me.dgvArticole)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.rtbArticolInlocuire.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        Me.cmbCriteriuCautare.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        SetariFormatare.FormateazaToolStrip(Me.ToolStrip1)
        SetariFormatare.FormateazaToolStrip(Me.ToolStrip2)

    End Sub

#End Region

#Region "Form Load"
    ''' <summary>
    ''' Chooses which grid rows SelecteazaLiniGrid marks; the toolbar buttons in this form pass
    ''' CeluleSelectate.
    ''' </summary>
    Private Enum tipBifareGrid
        CeluleSelectate = 0
        LiniiSelectate = 1
        Toate = 2
    End Enum


    Private Sub frmInlocuireArticolInInvestitie_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the search type under a registry value named by the combo's Tag, the same key INIT
        ' reads back. Tag must be set, or ToString throws on Nothing.
        clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Inlocuire In Deviz", Me.cmbTipCautare.Tag.ToString) = Me.cmbTipCautare.SelectedIndex
    End Sub

    Private Sub frmInlocuireArticolInInvestitie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load only starts the timer; INIT runs on the first tick, so the form can appear before
        ' the database load.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopped first so INIT runs once.
        Timer1.Enabled = False
        Me.INIT()
    End Sub


    Private Sub INIT()

        treeInvestitii.DataSource = Nothing

        _dtTree = New TreeViewSourceDataTable

        Dim lSQL As String = UtilInv.getSQLSFillInvestitii(False, False, enum_TipFereastraInvestitii.Devize)
        ' Wraps the investment SQL as a derived table and keeps only nodes in _coduriStructuri
        ' whose level is at most Articol+5, or is the list-resource or estimate-variant level.
        lSQL = "   SELECT * " & vbCrLf & _
        "   FROM (" & lSQL & ") AS xxx " & vbCrLf & _
        "   WHERE codNod IN(" & Me._coduriStructuri & ")" & vbCrLf & _
        "       AND (Nivel <=" & enum_TipNodReprezentare.Articol + 5 & _
        " OR Nivel IN(" & enum_TipNodReprezentare.ListaResurse & ", " & enum_TipNodReprezentare.VariantaDeviz & "))"

        Dim dbAdd As New SqlDataAdapter(lSQL, dataBaseConnectionString)
        dbAdd.Fill(Me._dtTree)

        ' Some loaded nodes may have parents outside _coduriStructuri; re-rooting them to 0
        ' matches the codParinteTop = 0 given to the tree on the next line.
        setCodParinteTop(0)

        treeInvestitii.codParinteTop = 0
        treeInvestitii.DataSource = Me._dtTree

        ' Restores the saved search type, defaulting to index 2 when the registry has no value.
        Me.cmbTipCautare.SelectedIndex = CLng(Optim.getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Inlocuire In Deviz", Me.cmbTipCautare.Tag.ToString), 2))
    End Sub

    ''' <summary>
    ''' Runs setCodParinte for every row, so each chain is followed up to its highest loaded
    ''' ancestor.
    ''' </summary>
    Private Sub setCodParinteTop(ByVal valoare As Long)
        Dim lCodNoduri As New List(Of Long)
        For Each row As TreeViewSourceRow In Me._dtTree
            setCodParinte(row.codNod, valoare)
        Next
    End Sub

    ''' <summary>
    ''' Climbs codParinte links until it reaches a node whose parent is not in the table, then sets
    ''' that node's parent to valoare. Example: rows 10→5 and 5→1, with 1 not loaded; for 10 it
    ''' recurses on 5, finds no 1, and sets 5.codParinte = 0, while 10 keeps parent 5. Parent links
    ''' inside the table must not loop, or the recursion never ends.
    ''' </summary>
    Private Sub setCodParinte(ByVal codNod As Long, ByVal valoare As Long)
        If Me._dtTree.FindBycodNod(Me._dtTree.FindBycodNod(codNod).codParinte) Is Nothing Then
            Me._dtTree.FindBycodNod(codNod).codParinte = valoare
        Else
            setCodParinte(Me._dtTree.FindBycodNod(codNod).codParinte, valoare)
        End If
    End Sub
#End Region

    Private Sub btnCautaArticol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCautaArticol.Click
        ' Opens the resource picker in the mode for replacing an article in an investment.
        Dim frm As frmAddArtNew = frmAddArtNew.getInstance(enum_TipAdaugareResursa.InlocuireArticolDinInvestitie, 0, True, False)

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The whole selection is replaced only on OK; cancelling keeps the previous pick.
            _resursa = frm.getResurseSelectate
            SeteazaTextLabelArticolDeInlocuit()
        End If

    End Sub

    ''' <summary>
    ''' Shows the first selected resource and, when the checkbox is on, one extra line per list
    ''' resource. With an empty selection the text is left as it was.
    ''' </summary>
    Private Sub SeteazaTextLabelArticolDeInlocuit()
        If _resursa.Count > 0 Then
            Dim nrRes As Integer = 0
            Me.rtbArticolInlocuire.Text = "Simbol: " & Me._resursa(nrRes).Simbol.Trim & _
                                            "     Denumire: " & Me._resursa(nrRes).Denumire.Trim & _
                                            "     UM: " & Me._resursa(nrRes).UM.Trim

            Me.ErrorProvider1.SetError(Me.rtbArticolInlocuire, "")
            If Me.chkInlocuiesteResurseleDinLista.Checked Then
                For nrRes = 1 To Me._resursa.Count - 1
                    ' Simbol is trimmed and then loses its first 2 characters, while Denumire
                    ' loses its first 5 before trimming. Values shorter than that throw
                    ' ArgumentOutOfRangeException.
                    Me.rtbArticolInlocuire.Text += vbCrLf & "           Res Lista: >>> Simbol: " & Me._resursa(nrRes).Simbol.Trim.Substring(2) & _
                                                    "     Denumire: " & Me._resursa(nrRes).Denumire.Substring(5).Trim & _
                                                    "     UM: " & Me._resursa(nrRes).UM.Trim & _
                                                    "     Consum: " & Me._resursa(nrRes).Cantitate.ToString
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs both checks before returning so both error marks can show at once, then asks for
    ''' confirmation with No as the default button.
    ''' </summary>
    Private Sub btnInlocuieste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInlocuieste.Click
        Dim lValid As Boolean = True
        If Me._resursa.Count = 0 Then
            Me.ErrorProvider1.SetError(Me.rtbArticolInlocuire, "Selectati un articolul cu care doriti sa inlocuiti !")
            lValid = False
        Else
            Me.ErrorProvider1.SetError(Me.rtbArticolInlocuire, "")
        End If

        ' The boolean column name acts as the filter expression, so this returns exactly the
        ' ticked rows.
        If Me._dsInlocuire.CautareArticoleInDeviz.Select("SelectatInlocuire").Length = 0 Then
            Me.ErrorProvider1.SetError(Me.SplitContainer1, "Selectati cel putin un articol pe care doriti sa-l inlocuiti !")
            lValid = False
        Else
            Me.ErrorProvider1.SetError(Me.SplitContainer1, "")
        End If

        If lValid Then
            Dim lMesaj As String = "Doriti inlocuirea articolelor selectate din devize cu articolul: " & vbCrLf & _
            "   " & Me._resursa(0).Simbol & vbCrLf & _
            "   " & Me._resursa(0).Denumire & vbCrLf & _
            "   " & Me._resursa(0).UM & vbCrLf & vbCrLf & _
            "Atentie: inlocuirea este ireversibila!"

            If System.Windows.Forms.MessageBox.Show(lMesaj, "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then


                ' One connection and transaction carry every insert, delete and recalculation.
                ' Commit happens only after all rows and structures are processed, so a failure
                ' anywhere leaves none of it committed.
                Dim conSQL As New SqlConnection(dataBaseConnectionString)
                Dim traSQL As SqlTransaction
                conSQL.Open()
                traSQL = conSQL.BeginTransaction

                Try
                    Dim cmdSql As SqlCommand
                    cmdSql = New SqlCommand("", conSQL, traSQL)
                    ' Statements get as many seconds as the connection timeout.
                    cmdSql.CommandTimeout = conSQL.ConnectionTimeout
                    Dim listaDevize As New List(Of Long)
                    Dim randuriInlocuite As New List(Of dsDeviz.CautareArticoleInDevizRow)

                    ' For each ticked row: add the new group at the same PozitieInDeviz, copy
                    ' Poz_SF, attach the list resources, then delete the old group.
                    For Each row As dsDeviz.CautareArticoleInDevizRow In Me._dsInlocuire.CautareArticoleInDeviz.Select("SelectatInlocuire")
                        Dim newCodGrupResursa As Long
                        ' The type of the first selected resource picks the add routine; each one
                        ' returns the new group code used by the rest of the iteration.
                        Select Case Me._resursa(0).tipResursa
                            Case enum_TipResursaSelectat.Articol, enum_TipResursaSelectat.ArticolLibrarie, enum_TipResursaSelectat.Materiale, enum_TipResursaSelectat.ManoperaProprie, enum_TipResursaSelectat.Sarcina
                                ' Articles, library articles, materials, own labour and tasks are
                                ' added with the old row's quantity directly.
                                newCodGrupResursa = AdaugareInDeviz(cmdSql, 0, row.codDeviz, Me._resursa(0).codResursa, Me._resursa(0).tipResursa, row.PozitieInDeviz, 1, row.Cantitate, 0, False)
                            Case enum_TipResursaSelectat.VariantaDeviz
                                ' Variants are added first and attached with the old quantity on
                                ' the next call.
                                newCodGrupResursa = AdaugVariantaInDeviz(cmdSql, 0&, row.codDeviz, Me._resursa(0).codResursa, row.PozitieInDeviz, 1)

                                utilEdDev.atasareGrupResursaLaDeviz(cmdSql, 0, row.codDeviz, row.PozitieInDeviz, newCodGrupResursa, row.Cantitate)

                                'actualizarea grupului sirCalcul cu sirCalcul din grupul de inlocuit, astfel ca sa se elimine expresiile ce disparuse
                                Dim lSqlSirCalcul As String = " UPDATE GR SET GR.sirCalcul=GRi.sirCalcul " & _
                                " FROM GrupResursa GR INNER JOIN GrupResursa GRi ON GR.codDeviz=GRi.codDeviz AND GR.PozitieInDeviz=GRi.PozitieInDeviz " & _
                                "  WHERE GR.codDeviz=" & row.codDeviz & " AND GR.PozitieInDeviz=" & row.PozitieInDeviz & _
                                "       AND GR.codGrupResursa=" & newCodGrupResursa & " AND GRi.codGrupResursa=" & row.codGrupResursa

                                ' Must run before the old group is deleted at the end of this
                                ' iteration, because the join reads sirCalcul from GRi, which is
                                ' the old group.
                                utilDB.executeNonQuery(lSqlSirCalcul, cmdSql)

                            Case enum_TipResursaSelectat.NormaCompusa
                                ' Composite norms follow the same add-then-attach pattern as
                                ' variants.
                                newCodGrupResursa = AdaugareNormaCompusaIndeviz(cmdSql, 0, row.codDeviz, Me._resursa(0).codResursa, row.PozitieInDeviz, 1, 0&)
                                utilEdDev.atasareGrupResursaLaDeviz(cmdSql, 0, row.codDeviz, row.PozitieInDeviz, newCodGrupResursa, row.Cantitate)
                        End Select

                        ' Copies the old row's Poz_SF so the new group keeps its sub-position, the
                        ' value also shown in the Pozitie column.
                        utilEdDev.ModificarePoz_SF_GrupResursa(cmdSql, 0, row.codDeviz, newCodGrupResursa, row.PozitieInDeviz, row.Item("Poz_SF").ToString)

                        'acum se vor atasa la noul grup de resursa resursele din lista legate de articolul de inlocuit
                        'stim codDeviz, codGrupResursa, PozitieInDeviz si PozitieInArticol
                        If Me.chkInlocuiesteResurseleDinLista.Checked Then
                            Dim lCodResursa As Long

                            ' Starts at 1 because element 0 is the replacement itself. Each list
                            ' resource is added to the estimate, then linked to the new group with
                            ' source "L", PozitieInArticol 0, its own quantity and list code.
                            For res As Integer = 1 To Me._resursa.Count - 1
                                lCodResursa = utilEdDev.AdaugareResursaInDeviz(cmdSql, 0, row.codDeviz, Me._resursa(res).codResursaDinLista, Me._resursa(res).TipResursaDinLista)

                                utilEdDev.AtasareResursaLaGrupResursa(cmdSql, 0, row.codDeviz, newCodGrupResursa, row.PozitieInDeviz, lCodResursa, 0, Me._resursa(res).Cantitate, "L", "", Me._resursa(res).codListaResurse)
                            Next
                        Else
                            'atasare resurse legate de articolul de inlocuit
                            Dim dtLinkGrupRes As New DataTable
                            ' Built on cmdSql so the read runs inside the open transaction and
                            ' sees the old group's links before they are deleted.
                            Dim daLinkGrupRes As New SqlDataAdapter(cmdSql)

                            daLinkGrupRes.SelectCommand.CommandText = "   SELECT * " & vbCrLf & _
                                                                      "   FROM Link_GrupResursa_Resursa " & vbCrLf & _
                                                                      "   WHERE       Sursa='L'" & vbCrLf & _
                                                                      "           AND codDeviz=" & row.codDeviz & vbCrLf & _
                                                                      "           AND PozitieInDeviz = " & row.PozitieInDeviz & vbCrLf & _
                                                                      "           AND codGrupResursa = " & row.codGrupResursa
                            daLinkGrupRes.Fill(dtLinkGrupRes)
                            Dim codResursa As Long
                            Dim cantitate As Decimal
                            Dim PozitieInArticol As Long
                            Dim codLista As Long
                            For Each row1 As DataRow In dtLinkGrupRes.Select
                                codResursa = Optim.getLongValue(row1.Item("codResursa"))
                                cantitate = Optim.getDecimalValue(row1.Item("Cantitate"))
                                PozitieInArticol = Optim.getLongValue(row1.Item("PozitieInArticol"))
                                codLista = Optim.getLongValue(row1.Item("codLista"))

                                ' Each link moves to the new group with its original
                                ' PozitieInArticol, quantity and list code.
                                utilEdDev.AtasareResursaLaGrupResursa(cmdSql, 0, row.codDeviz, newCodGrupResursa, row.PozitieInDeviz, codResursa, PozitieInArticol, cantitate, "L", "", codLista)
                            Next

                        End If

                        ' The old group is removed only after its links have been copied above.
                        utilEdDev.StergereGrupResursaDinDeviz(cmdSql, 0, row.codDeviz, row.PozitieInDeviz, row.codGrupResursa)

                        ' Collects each affected estimate once for the recalculation pass.
                        If Not listaDevize.Contains(row.codDeviz) Then
                            listaDevize.Add(row.codDeviz)
                        End If

                        ' Rows are kept and removed from the grid only after commit, so a failed
                        ' run leaves the grid unchanged.
                        randuriInlocuite.Add(row)

                    Next

                    Dim codStructura As Long
                    Dim codStructuraParinte As Long
                    Dim codStructuraSuperioara As Long
                    Dim lSqlUpdate As String
                    Dim listacodStrInvestCalculata As New List(Of Long)
                    ' Climbs estimate → structure → parent → grandparent. With the joins of
                    ' FillGridArticoleDeviz (StrDev → StrOb → StrInv), the grandparent is the
                    ' investment-level node. Example: estimate in structure 40, parent 30,
                    ' grandparent 20 gives codStructuraSuperioara 20.
                    For Each codDeviz As Long In listaDevize
                        codStructura = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & codDeviz, conSQL, traSQL))
                        codStructuraParinte = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura, conSQL, traSQL))
                        codStructuraSuperioara = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructuraParinte, conSQL, traSQL))

                        ' Estimates sharing a top structure trigger its recalculation or flagging
                        ' only once.
                        If Not listacodStrInvestCalculata.Contains(codStructuraSuperioara) Then
                            listacodStrInvestCalculata.Add(codStructuraSuperioara)
                            ' With automatic calculation on, every estimate under the top
                            ' structure is recalculated inside the transaction; otherwise the
                            ' structure is marked InvestitieCalculata=0.
                            If SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.CalculareInvestitie) Then
                                ' Joins the top code with its sub-structure codes, then turns that
                                ' list into estimate codes for CalculareDevize.
                                Dim coduriStructuri As String = UtilInv.getCoduriDeviz(codStructuraSuperioara & UtilInv.getCoduriSubStructuri(codStructuraSuperioara.ToString, conSQL, traSQL, True), conSQL, traSQL)
                                utilCalculDecontDeviz.CalculareDevize(coduriStructuri, cmdSql, True)
                            Else
                                lSqlUpdate = "       UPDATE Structura " & vbCrLf & _
                                "       SET InvestitieCalculata=0 " & vbCrLf & _
                                "       WHERE codStructura=" & codStructuraSuperioara
                                utilDB.executeNonQuery(lSqlUpdate, conSQL, traSQL)
                            End If

                        End If

                    Next

                    traSQL.Commit()
                    ' Deleting after Commit drops the replaced rows from the bound grid.
                    For Each rowInlocuit As dsDeviz.CautareArticoleInDevizRow In randuriInlocuite
                        rowInlocuit.Delete()
                    Next
                    MessageBox.Show("Inlocuire cu succes")
                Catch ex As Exception
                    MessageBox.Show("Inlocuirea nu a fost efectuata: " & ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Runs on both paths. After a successful Commit, Rollback throws and is
                    ' swallowed here; after a failure it undoes the whole batch.
                    Try
                        traSQL.Rollback() 'ceea ce este deja comis, nu va fi anulat la rollback (!!!)
                    Catch ex2 As Exception
                    End Try
                    conSQL.Close()
                End Try


            End If

        End If

    End Sub

    Private Sub btnCautaInDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCautaInDeviz.Click
        FillGridArticoleDeviz()
    End Sub

    ''' <summary>
    ''' The computed Pozitie expression is removed while the table is cleared and refilled, and set
    ''' again once the new rows are in.
    ''' </summary>
    Private Sub FillGridArticoleDeviz()
        dgvArticole.DataSource = Nothing

        Me._dsInlocuire.CautareArticoleInDeviz.PozitieColumn.Expression = ""
        Me._dsInlocuire.Clear()

        Dim SQlSir As String
        ' Inner joins need three ancestor levels above each estimate's structure, so estimates
        ' with a shorter chain are not found. The text filter on Simbol and DenumireAlternativa
        ' comes from the typed criterion and search type, and SelectatInlocuire starts unticked.
        SQlSir = "	SELECT  D.codStructura, GR.codDeviz, GR.PozitieInDeviz, GR.codGrupResursa" & vbCrLf & _
                 "			, StrCol.Pozitie AS PozCol, StrInv.Pozitie AS PozInv, StrOb.Pozitie AS PozOb, StrDev.Pozitie AS PozDev, LDGR.Poz_SF" & vbCrLf & _
                 "			, CAST(0 AS BIT) AS SelectatInlocuire, GR.Simbol, GR.Denumire, GR.DenumireAlternativa, GR.UM, LDGR.Cantitate" & vbCrLf & _
                 "	FROM    Deviz AS D" & vbCrLf & _
                 "			INNER JOIN Link_Deviz_GrupResursa AS LDGR" & vbCrLf & _
                 "				 ON D.codDeviz = LDGR.codDeviz" & vbCrLf & _
                 "			INNER JOIN GrupResursa AS GR" & vbCrLf & _
                 "				 ON LDGR.codDeviz = GR.codDeviz " & vbCrLf & _
                 "				AND LDGR.PozitieInDeviz = GR.PozitieInDeviz " & vbCrLf & _
                 "				AND LDGR.codGrupResursa = GR.codGrupResursa" & vbCrLf & _
                 "			INNER JOIN Structura AS StrDev" & vbCrLf & _
                 "				 ON D.codStructura = StrDev.codStructura" & vbCrLf & _
                 "			INNER JOIN Structura AS StrOb" & vbCrLf & _
                 "				 ON StrDev.codParinte = StrOb.codStructura " & vbCrLf & _
                 "			INNER JOIN Structura AS StrInv" & vbCrLf & _
                 "				 ON StrOb.codParinte = StrInv.codStructura" & vbCrLf & _
                 "			INNER JOIN Structura AS StrCol" & vbCrLf & _
                 "				 ON StrInv.codParinte = StrCol.codStructura" & vbCrLf & _
                 "	WHERE D.codStructura IN(" & Me._coduriStructuri & ") AND " & _
                 getConditieFiltru("GR.Simbol", "GR.DenumireAlternativa", cmbCriteriuCautare.Text, cmbTipCautare)

        Dim dbAdd As New SqlDataAdapter(SQlSir, dataBaseConnectionString)
        dbAdd.Fill(Me._dsInlocuire.CautareArticoleInDeviz)

        ' Builds "[Inv.Ob.Dev].SF" from positions left-padded to 3 characters, so a text sort
        ' follows numeric order. Example: PozInv 1, PozOb 2, PozDev 3, Poz_SF 12 gives "[  1.  2.
        ' 3]. 12".
        Me._dsInlocuire.CautareArticoleInDeviz.PozitieColumn.Expression = "'['+" & getPozitieFormatat("PozInv", 3) & "+'.'+" & getPozitieFormatat("PozOb", 3) & "+'.'+" & getPozitieFormatat("PozDev", 3) & "+']'+'.'+" & getPozitieFormatat("Poz_SF", 3)
        Me.dgvArticole.DataSource = Me._dsInlocuire.CautareArticoleInDeviz
        '
        'Autoajustare columna
        '
        Me.dgvArticole.AutoResizeColumn(dgc_Pozitie.Index)
        Me.dgvArticole.AutoResizeColumn(dgc_Simbol.Index)
        Me.dgvArticole.Sort(dgc_Pozitie, System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    ''' <summary>
    ''' Adds one conditional space for each width from 2 to nrCaractere that the value falls short
    ''' of. For nrCaractere 3, a value of 7 gets two spaces and 12 gets one; longer values and
    ''' nrCaractere 1 get no padding.
    ''' </summary>
    Private Function getPozitieFormatat(ByVal denumireColoanaPozitie As String, ByVal nrCaractere As Integer) As String
        Dim lRet As String = ""
        Dim i As Integer
        For i = 2 To nrCaractere
            lRet += "IIF(LEN(CONVERT(" & denumireColoanaPozitie & ", 'System.String'))< " & i & ", ' ', '')+"
        Next
        Return lRet & denumireColoanaPozitie
    End Function

    ''' <summary>
    ''' Selects the current row's structure in the tree. The empty Catch absorbs the case where
    ''' there is no current cell, such as while the grid is being rebound.
    ''' </summary>
    Private Sub dgvArticole_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvArticole.CurrentCellChanged
        Try
            Dim rowView As DataGridViewRow = DirectCast(dgvArticole.CurrentCell.OwningRow, DataGridViewRow)
            Dim dataRowView As DataRowView = DirectCast(rowView.DataBoundItem, DataRowView)
            Dim dataRow As dsDeviz.CautareArticoleInDevizRow = DirectCast(dataRowView.Row, dsDeviz.CautareArticoleInDevizRow)
            Me.treeInvestitii.selectNod(dataRow.codStructura, True)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub tsb___Expand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Expand.Click
        treeInvestitii.ExpandAll()

    End Sub

    Private Sub tsb___Colapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Colapse.Click
        treeInvestitii.CollapseAll()
    End Sub

    Private Sub tsbTreeDeselectare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbTreeDeselectare.Click
        SelecteazaLiniGrid(False, tipBifareGrid.CeluleSelectate)
    End Sub

    Private Sub tsbSelectAllCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSelectAllCheck.Click
        SelecteazaLiniGrid(True, tipBifareGrid.CeluleSelectate)
    End Sub

    ''' <summary>
    ''' Sets the flag on the bound data rows. With CeluleSelectate, a row with several selected
    ''' cells is simply set more than once.
    ''' </summary>
    Private Sub SelecteazaLiniGrid(ByVal selectat As Boolean, ByVal tip As tipBifareGrid)

        Select Case tip
            Case tipBifareGrid.CeluleSelectate
                Dim rowView As DataGridViewCell
                For Each rowView In Me.dgvArticole.SelectedCells
                    Dim dataRowView As DataGridViewRow = DirectCast(rowView.OwningRow, DataGridViewRow)
                    Dim selRow As dsDeviz.CautareArticoleInDevizRow = DirectCast(dataRowView.DataBoundItem, DataRowView).Row
                    selRow.SelectatInlocuire = selectat
                Next

            Case tipBifareGrid.LiniiSelectate
                Dim rowView As DataGridViewRow
                For Each rowView In Me.dgvArticole.SelectedRows
                    Dim dataRowView As DataRow = DirectCast(rowView.DataBoundItem, DataRowView).Row
                    Dim selRow As dsDeviz.CautareArticoleInDevizRow = DirectCast(dataRowView, dsDeviz.CautareArticoleInDevizRow)
                    selRow.SelectatInlocuire = selectat
                Next

            Case tipBifareGrid.Toate
                Dim selRow As dsDeviz.CautareArticoleInDevizRow
                For Each selRow In Me._dsInlocuire.CautareArticoleInDeviz
                    selRow.SelectatInlocuire = selectat
                Next

        End Select

    End Sub

    Private Sub tsbtnAfisare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAfisare.Click
        ' Toggles the left panel between shown and collapsed.
        Me.SplitContainer1.Panel1Collapsed = Not Me.SplitContainer1.Panel1Collapsed
    End Sub

    ''' <summary>
    ''' Each click on the check column flips the bound row's flag directly, and btnInlocuieste_Click
    ''' reads that flag.
    ''' </summary>
    Private Sub dgvArticole_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvArticole.CellContentClick
        If e.ColumnIndex = Me.dgc_SelectatInlocuire.Index Then
            Dim selRow As dsDeviz.CautareArticoleInDevizRow = DirectCast(DirectCast(Me.dgvArticole.Rows(e.RowIndex).DataBoundItem, System.Data.DataRowView).Row, dsDeviz.CautareArticoleInDevizRow)
            selRow.SelectatInlocuire = Not selRow.SelectatInlocuire
        End If
    End Sub

    ''' <summary>
    ''' Re-renders the label so list resources appear or disappear with the checkbox.
    ''' </summary>
    Private Sub chkInlocuiesteResurseleDinLista_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInlocuiesteResurseleDinLista.CheckedChanged
        SeteazaTextLabelArticolDeInlocuit()
    End Sub

    ''' <summary>
    ''' Enter in the criterion box runs the same search as the button.
    ''' </summary>
    Private Sub cmbCriteriuCautare_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCriteriuCautare.KeyDown
        If e.KeyCode = Keys.Enter Then
            FillGridArticoleDeviz()
        End If

    End Sub
End Class
