' Replaces or re-frames the lines selected in the estimate grid, one selected row at a time, over
' a single shared SQL connection held by the loop. Under "Incadrare", a priced Normativ line whose
' symbol matches a technological material or a variant is swapped automatically, and its quantity
' string is moved to the new entry. Any other row opens the frmAddArtNew picker, preset with the
' resource type, the quantity and a filter word. For list-sourced rows the picked offers become
' linked resources inside a transaction. Afterwards the quantity-calculation rows are copied to
' each added article, the grid is refilled and the touched positions are reselected.
Option Compare Text

Imports System.Data.Sql
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.dsDeviz
Imports GarneTo.Utilitare
Imports System.Windows.Forms

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Variabile"
#End Region


#Region "ProprietatiNumaiImagine"
#End Region

#Region "PrivateMethods"
#End Region


    ''' <summary>
    ''' Inlocuire accepts every processed row. Incadrare accepts only rows with Sursa "G" and a
    ''' positive CantitateCuSpor. Because of Option Compare Text, the "G" test and the
    ''' "L"/"kg"/"tona" tests below ignore letter case.
    ''' </summary>
    Private Sub Inlocuire_Incadrare(ByVal tipInlocuire_Incadrare As enum_TipAdaugareResursa)
        ' This one connection is shared by every query in the loop. The transaction for list rows
        ' and the copying of calculation strings both run on it through sqlC.
        Dim sql_Connection1 As New SqlConnection(_EdDevizDataBaseConnectionString)
        Dim sqlC As New SqlCommand("", sql_Connection1)
        ' The command waits as many seconds as the connection's own timeout allows.
        sqlC.CommandTimeout = sql_Connection1.ConnectionTimeout

        sql_Connection1.Open()

        ' Collects each estimate position touched, from automatic swaps or from the dialog. The
        ' Contains checks keep each position once, so the final reselection gets a list without
        ' duplicates.
        Dim listaPozitiiModificate As New List(Of Long)
        Dim pozitieSelectat, primaLinieVizibila As Integer
        ' The current row and the first visible row are captured before fillCorpDeviz rebuilds the
        ' grid, so SelecteazaLiniiGrid can restore the cursor and the scroll afterwards.
        pozitieSelectat = dgvCorpDeviz.CurrentCell.RowIndex
        primaLinieVizibila = dgvCorpDeviz.FirstDisplayedCell.RowIndex
        ' The level ceiling starts above any real level. A row is handled only when its Nivel is
        ' less than or equal to the smallest level seen so far, in the order
        ' getSelectedCorpDevizGridRows returns rows. For example, levels 2, 3, 2 handle the first
        ' and third rows and skip the level-3 row.
        Dim NivelMin As Long = 100000

        ' Set when the user cancels the picker. It ends the row loop after the current row
        ' finishes.
        Dim dontShow As Boolean = False

        For Each row As DataGridViewRow In Me.getSelectedCorpDevizGridRows(False)
            ' The grid row is bound to a DataRowView, so the typed corpDevizRow is reached through
            ' its Row property.
            Dim corpDevizRow As corpDevizRow = CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, corpDevizRow)

            If NivelMin >= corpDevizRow.Nivel Then
                NivelMin = corpDevizRow.Nivel

                If tipInlocuire_Incadrare = enum_TipAdaugareResursa.Inlocuire OrElse _
                   (tipInlocuire_Incadrare = enum_TipAdaugareResursa.Incadrare And corpDevizRow.Sursa = "G" And Optim.getDecimalValue(corpDevizRow.Item("CantitateCuSpor")) > 0) _
                    Then
                    Dim adaugatMaterialOferta As Boolean = False
                    ' Poz_0 is the row's top-level estimate position. It is stored through
                    ' setPozitieAdaugare before any insertion, and the later copy of calculation
                    ' rows reads back getPozitieAdaugare.
                    Dim pozitie As Long = corpDevizRow.Poz_0
                    Me.setPozitieAdaugare = pozitie
                    ' CR_0 identifies the old top-level resource group. It selects the source rows
                    ' in sirCalculCantitate and the group removed at the end.
                    Dim CR_0 As Long = CType(corpDevizRow.Item("CR_0"), Long)

                    'default
                    Dim cantitateActualaSelectataARM As Decimal = 0.0

                    If tipInlocuire_Incadrare = enum_TipAdaugareResursa.Incadrare Then
                        ' Only Normativ lines get the automatic swap. Other types under Incadrare
                        ' fall through to the picker dialog.
                        If corpDevizRow.Tip = enum_TipResursaSelectat.Normativ Then
                            'vedem daca este asociat cu articol
                            Dim sql_DA As New SqlDataAdapter(sqlC)
                            Dim retArt As String
                            ' A numeric symbol is matched against MaterialTehnologic.codEx and
                            ' returned as Material. Any other symbol is matched against
                            ' Variante.Simbol and returned as Articol. The enum value is written
                            ' into the SELECT as a literal, so the Tip column carries the resource
                            ' type back.
                            If IsNumeric(corpDevizRow.Simbol) Then
                                retArt = "SELECT codMaterial AS codResursa, " + CStr(enum_TipArticol.Material) + " AS Tip FROM MaterialTehnologic WHERE codEx=@Simbol"
                            Else
                                retArt = "SELECT codVarianta AS codResursa, " + CStr(enum_TipResursaSelectat.Articol) + " AS Tip FROM Variante WHERE Simbol=@Simbol"
                            End If

                            sql_DA.SelectCommand.CommandText = retArt
                            ' The symbol is trimmed before matching, so padded values still find
                            ' their record.
                            sql_DA.SelectCommand.Parameters.AddWithValue("@Simbol", corpDevizRow.Simbol.Trim)

                            Dim dtArt As DataTable = New DataTable
                            sql_DA.Fill(dtArt)
                            ' Clearing the parameters lets sqlC be reused by the later queries
                            ' without a leftover @Simbol.
                            sql_DA.SelectCommand.Parameters.Clear()
                            ' When several records match, only the first one is used.
                            If dtArt.Rows.Count > 0 Then
                                SetCurrentRowLiniiSelectateGridPunctUndo()
                                ' The new resource is inserted at the old line's position and
                                ' takes the old quantity from Cnt_0.
                                clsAddInDeviz.AdaugareInDeviz(sqlC, _
                                                              getcodDecontAdaugare, _
                                                              getcodDevizAdaugare, _
                                                              Optim.getLongValue(dtArt.Rows(0).Item("codResursa")), _
                                                              CType(dtArt.Rows(0).Item("Tip"), enum_TipResursaSelectat), _
                                                              pozitie, _
                                                              getNivelAdaugare, _
                                                              Optim.getDecimalValue(corpDevizRow.Item("Cnt_0")), _
                                                              getcodBazaPretAdaugare, _
                                                              True)

                                ' CopiereSirCalculCantitate takes a list of targets. Here the only
                                ' target is the position just filled.
                                Dim listaPozitiaAdaugata As New List(Of Long)
                                listaPozitiaAdaugata.Add(pozitie)

                                If Not listaPozitiiModificate.Contains(pozitie) Then
                                    listaPozitiiModificate.Add(pozitie)
                                End If

                                'mutam cantitatea
                                utilEdDev.CopiereSirCalculCantitate(sqlC, _codDeviz, pozitie, CR_0, _codDeviz, listaPozitiaAdaugata)
                                'stergem sirul vechi
                                utilEdDev.StergereGrupResursaDinDeviz(sqlC, _codDecont, _codDeviz, pozitie, CR_0)
                                ' After a swap, the stored insertion position moves one past the
                                ' handled line.
                                setPozitieAdaugare = pozitie + 1
                                adaugatMaterialOferta = True
                                SetSaveRequired = True
                                Me.addUndoPoint("Inlocuire")
                                ' The swap consumed the whole quantity, so nothing remains to
                                ' carry over.
                                cantitateActualaSelectataARM = 0
                            End If
                        End If
                    End If


                    ' Reached by every Inlocuire row, and by every Incadrare row that got no
                    ' automatic swap: no match, or not a Normativ line.
                    If adaugatMaterialOferta = False Then

                        ' Only "L" rows switch the working mode to ModificareLista. The original
                        ' mode still picks the filter text below.
                        Dim tipInlocuire_IncadrareTmp As enum_TipAdaugareResursa = tipInlocuire_Incadrare
                        Dim tipResursaActuala As enum_TipResursaSelectat
                        Select Case corpDevizRow.Sursa
                            Case "NC"
                                tipResursaActuala = enum_TipResursaSelectat.NC
                            Case "A"
                                tipResursaActuala = enum_TipResursaSelectat.ArticolCatalog
                            ' "D" rows take their type from the first matching row in the full
                            ' table _dtCorpDeviz with a non-zero Tip at the same Poz_0 and CR_0.
                            ' Indexing with (0) requires at least one such row.
                            Case "D"

                                Dim corpDevizFullRow As corpDevizRow = CType(_dtCorpDeviz.Select("Tip<>0 AND Poz_0=" + pozitie.ToString + " AND CR_0=" + CR_0.ToString)(0), corpDevizRow)
                                tipResursaActuala = corpDevizFullRow.Tip

                            Case "L"
                                tipInlocuire_IncadrareTmp = enum_TipAdaugareResursa.ModificareLista
                                tipResursaActuala = corpDevizRow.Tip
                            Case Else
                                tipResursaActuala = corpDevizRow.Tip
                        End Select

                        Dim frmAddArtDeviz As frmAddArtNew

                        ' List rows open the picker on their resource list, using 0 when codLista
                        ' is null, with the caption "Pozitie  Simbol". Other rows open it in
                        ' add-to-estimate mode. In both cases the last flag is true unless the
                        ' editor is the list-structure editor.
                        If corpDevizRow.Sursa = "L" Then
                            Dim lID As Long
                            If corpDevizRow.IscodListaNull Then
                                lID = 0
                            Else
                                lID = corpDevizRow.codLista
                            End If
                            frmAddArtDeviz = frmAddArtNew.getInstanceResursaLista(lID, corpDevizRow.Pozitie.ToString + "  " + corpDevizRow.Simbol.ToString, tipEditor <> enum_TipEditor.StucturaLista)
                            frmAddArtDeviz.General_Checked = True
                        Else
                            frmAddArtDeviz = frmAddArtNew.getInstanceAdaugareInDeviz(Me, tipInlocuire_IncadrareTmp, False, tipEditor <> enum_TipEditor.StucturaLista)
                        End If

                        frmAddArtDeviz.PermiteSelectareMultiplaCheckBox = False

                        If corpDevizRow.Sursa <> "L" Then

                            ' Preselects the picker tab that matches the old resource type. Types
                            ' not listed here keep the dialog's default tab.
                            Select Case tipResursaActuala
                                Case enum_TipResursaSelectat.Manopera
                                    frmAddArtDeviz.initialPreviuosButton = frmAddArtDeviz.rdbListeResurse
                                Case enum_TipResursaSelectat.Normativ
                                    frmAddArtDeviz.initialPreviuosButton = frmAddArtDeviz.rdbListeResurse
                                Case enum_TipResursaSelectat.NC
                                    frmAddArtDeviz.initialPreviuosButton = frmAddArtDeviz.rdbNC
                                Case enum_TipResursaSelectat.Material
                                    frmAddArtDeviz.initialPreviuosButton = frmAddArtDeviz.rdbOferta
                                Case enum_TipResursaSelectat.Utilaj
                                    frmAddArtDeviz.initialPreviuosButton = frmAddArtDeviz.rdbOfertaUt
                                Case enum_TipResursaSelectat.Transport
                                    frmAddArtDeviz.initialPreviuosButton = frmAddArtDeviz.rdbTransport
                                Case enum_TipResursaSelectat.ListaResurse
                                    ' Exit For leaves the row loop, so the remaining rows are
                                    ' skipped; the connection is still closed and the grid refilled.
                                    MessageBox.Show("Operatie realizabila pentru resurse")
                                    Exit For
                            End Select
                        End If


                        frmAddArtDeviz.PermiteSelectareMultiplaCheckBox = False

                        If corpDevizRow.Sursa <> "L" Then
                            ' Only non-list rows hand their grid row to the dialog.
                            frmAddArtDeviz.LinieGridDevizResursaSelectat = corpDevizRow
                        End If

                        ' CntDB is the quantity shown and edited in the dialog. After the dialog
                        ' closes, its final value decides whether the old line stays.
                        frmAddArtDeviz.cantitateResursaSelectat = Optim.getDecimalValue(corpDevizRow.Item("CntDB"))
                        ' A resource picked with no quantity of its own takes the old line's.
                        frmAddArtDeviz.CantitateDefault = frmAddArtDeviz.cantitateResursaSelectat

                        ' Presets the search word. Inlocuire uses the first word of the
                        ' alternative name, on non-list rows only. Incadrare falls back to the
                        ' whole symbol when the alternative name is empty. For example, "Beton
                        ' C16/20 turnat" gives "Beton".
                        Select Case tipInlocuire_Incadrare
                            Case enum_TipAdaugareResursa.Inlocuire
                                If corpDevizRow.Sursa <> "L" AndAlso Not corpDevizRow.IsDenumireAlternativaNull Then
                                    frmAddArtDeviz.cmbFiltrare_Text = corpDevizRow.DenumireAlternativa.Trim.Split(" ")(0).Trim
                                End If
                            Case enum_TipAdaugareResursa.Incadrare
                                If Not corpDevizRow.IsDenumireAlternativaNull AndAlso corpDevizRow.DenumireAlternativa.Trim.Length > 0 Then
                                    frmAddArtDeviz.cmbFiltrare_Text = corpDevizRow.DenumireAlternativa.Trim.Split(" ")(0).Trim
                                ElseIf Not corpDevizRow.IsSimbolNull AndAlso corpDevizRow.Simbol.Trim.Length > 0 Then
                                    frmAddArtDeviz.cmbFiltrare_Text = corpDevizRow.Simbol
                                End If
                        End Select

                        ' Shown as a modal dialog, so the loop waits here until the user closes
                        ' it.
                        Dim dlgRezultat As System.Windows.Forms.DialogResult = frmAddArtDeviz.ShowDialog

                        ' Positions the dialog reports as added are merged even when the dialog
                        ' was cancelled.
                        For Each lp As Long In frmAddArtDeviz.listaPozitiiAdaugate
                            If Not listaPozitiiModificate.Contains(lp) Then
                                listaPozitiiModificate.Add(lp)
                            End If
                        Next

                        ' A cancel only marks the loop to stop. The rest of this row's steps still
                        ' run.
                        If dlgRezultat = Windows.Forms.DialogResult.Cancel Then dontShow = True

                        If tipInlocuire_IncadrareTmp = enum_TipAdaugareResursa.ModificareLista Then

                            ' Assigning the transaction to sqlC makes every later command on sqlC
                            ' run inside it until Commit.
                            sqlC.Transaction = sqlC.Connection.BeginTransaction

                            For Each art As frmAddArtNew.ResurseSelectate In frmAddArtDeviz.getResurseSelectate

                                Dim codResursaOferta As Long = art.codResursa, tipResursa As Long, _
                                pozitiaAd As Long, _
                                codResursa As Long, _
                                codListaResurse As Long

                                ' A missing list code becomes 0, and that 0 is used in the
                                ' membership checks and the inserts below.
                                If corpDevizRow.IscodListaNull Then
                                    codListaResurse = 0
                                Else
                                    codListaResurse = corpDevizRow.codLista
                                End If

                                ' Offer items are turned into estimate resources. Materials and
                                ' equipment are first resolved from their offer price codes, and
                                ' other types use the selected code as it is.
                                Select Case art.tipResursa
                                    Case enum_TipResursaSelectat.Material
                                        Dim retStr As String

                                        retStr = "SELECT     codMaterialOferta" + vbCrLf + _
                                        "FROM         PretMaterialOferta" + vbCrLf + _
                                        "WHERE     (codPretMaterialOferta = " + CStr(codResursaOferta) + ")"
                                        ' Turns the offer price code into the offer material code
                                        ' that the link table needs.
                                        Dim codMaterialOferta As Long = CType(utilDB.executeScalar(retStr, sqlC), Long)

                                        ' The inner joins return a row only for offer materials
                                        ' that have a CPSA link. With no row, the loop over
                                        ' selected resources is left.
                                        retStr = "	SELECT Link_MaterialOferta_CPSA.codCAEN, Link_MaterialOferta_CPSA.codCPSA, " + vbCrLf + _
                                        "		MaterialOferta.codEx, MaterialOferta.codPartener, MaterialOferta.Denumire, " + vbCrLf + _
                                        "		MaterialOferta.UM, PretMaterialOferta.*" + vbCrLf + _
                                        "	FROM MaterialOferta INNER JOIN" + vbCrLf + _
                                        "		PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta INNER JOIN" + vbCrLf + _
                                        "		Link_MaterialOferta_CPSA ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta" + vbCrLf + _
                                        "	WHERE PretMaterialOferta.codPretMaterialOferta=" + CStr(codResursaOferta)


                                        ' This adapter opens its own connection from
                                        ' utilDB.dataBaseConnectionString rather than using sqlC.
                                        Dim sqlD As New SqlDataAdapter(retStr, utilDB.dataBaseConnectionString)
                                        Dim tbl As New DataTable
                                        sqlD.Fill(tbl)
                                        If tbl.Rows.Count = 0 Then
                                            Exit For
                                        End If

                                        Dim rowOferta As DataRow = tbl.Rows(0)

                                        Dim codCAEN As Long = Optim.getLongValue(rowOferta.Item("codCAEN"), 0)
                                        Dim codCPSA As Long = Optim.getLongValue(rowOferta.Item("codCPSA"), 0)

                                        ' Prefills the material-creation wizard from the offer:
                                        ' name, unit, reference price, currency and code. The
                                        ' list, offer-attachment and add-in options are locked.
                                        _frmMatDinOfe = New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterial, "Creare material tehnologic")
                                        _frmMatDinOfe.btnAdauga.Visible = False
                                        _frmMatDinOfe.btnAdauga.Enabled = False
                                        _frmMatDinOfe.txtDenMatTeh.Text = art.Denumire.ToString
                                        _frmMatDinOfe.txtDenMatTeh.Enabled = True 'pt listeResurse tep=1
                                        _frmMatDinOfe.cboUMMatTeh.Text = rowOferta.Item("UM").ToString
                                        _frmMatDinOfe.cboUMMatTeh.Enabled = True 'pt listeResurse tep=1
                                        _frmMatDinOfe.txtPretRef.Text = CStr(rowOferta.Item("Pret"))
                                        _frmMatDinOfe.cboMoneda.Text = CStr(rowOferta.Item("Moneda"))
                                        _frmMatDinOfe.txtCod.Text = Optim.getStringValue(rowOferta.Item("codEx"))

                                        'caz special greutate
                                        If rowOferta.Item("UM").ToString.ToLower.ToLower = "kg" Then
                                            _frmMatDinOfe.txtGreutate.Text = "1"
                                        End If

                                        If rowOferta.Item("UM").ToString.ToLower.ToLower = "tona" Then
                                            _frmMatDinOfe.txtGreutate.Text = "1000"
                                        End If

                                        _frmMatDinOfe.cboLista.Enabled = False
                                        _frmMatDinOfe.ckbAtasareOferta.Enabled = False
                                        _frmMatDinOfe.chkAdaugIn.Enabled = False

                                        ' Closing the wizard without OK leaves the loop over
                                        ' selected resources.
                                        Dim rezultatDialog As DialogResult = _frmMatDinOfe.ShowDialog
                                        If rezultatDialog <> Windows.Forms.DialogResult.OK Then
                                            Exit For
                                        End If

                                        ' getRaportUM compares the names and units of the wizard
                                        ' material and the offer. A result of -1 skips the insert
                                        ' of the material/offer link row.
                                        Dim frmDevRatio As Decimal = clsAddInDeviz.getRaportUM(_frmMatDinOfe.txtDenMatTeh.Text, _
                                        _frmMatDinOfe.cboUMMatTeh.Text, art.Denumire.ToString, _
                                        rowOferta.Item("UM").ToString)

                                        ' codResursa is the material the wizard created or chose.
                                        ' It is used for the link, the list membership and the
                                        ' estimate insert.
                                        codResursa = _frmMatDinOfe.codResursa

                                        If frmDevRatio <> -1 Then
                                        retStr = " INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " + vbCrLf + _
                                        " VALUES (" + CStr(codResursa) + ", " + CStr(codMaterialOferta) + ", " + _
                                        utilDB.VirgulaInPunctDec(frmDevRatio) + ") "

                                        utilDB.executeNonQuery(retStr, sqlC)
                                        End If

                                        'verificam daca exista in lista
                                        If CType(utilDB.executeScalar("SELECT COUNT(*) FROM Link_ListaResurse_Material WHERE codListaResurse = " + CStr(codListaResurse) + " AND codMaterial = " + CStr(codResursa), sqlC), Long) = 0 Then

                                            If MessageBox.Show("Doriti adaugarea materialului '" + art.Denumire + "' in lista de materiale?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                                                retStr = "INSERT INTO Link_ListaResurse_Material" + vbCrLf + _
                                                "                      (codListaResurse, codMaterial, Pozitie, Raport, Tip)" + vbCrLf + _
                                                "SELECT     " + CStr(codListaResurse) + " AS codListaResurse, " + CStr(codResursa) + " AS codMaterial," + vbCrLf + _
                                                "   ISNULL(MAX(Link_ListaResurse_Material_1.Pozitie),0) + 1 AS Pozitie, 1 AS Raport, 0 AS Tip" + vbCrLf + _
                                                "FROM         Link_ListaResurse_Material AS Link_ListaResurse_Material_1" + vbCrLf + _
                                                "WHERE     (codListaResurse = " + CStr(codListaResurse) + ")"

                                                utilDB.executeNonQuery(retStr, sqlC)
                                            End If

                                        End If
                                        tipResursa = enum_TipResursaSelectat.Material

                                    Case enum_TipResursaSelectat.Utilaj
                                        Dim retStr As String
                                        retStr = "SELECT     codUtilajOferta" + vbCrLf + _
                                        "FROM         PretUtilajOferta" + vbCrLf + _
                                        "WHERE     (codPretUtilajOferta = " + CStr(codResursaOferta) + ")"
                                        ' Turns the offer price code into the offer equipment
                                        ' code. adaugareUtilajOferta gets the same connection and
                                        ' transaction, so its writes commit or roll back with
                                        ' these.
                                        Dim codUtilajOferta As Long = CType(utilDB.executeScalar(retStr, sqlC), Long)

                                        codResursa = frmResurse.adaugareUtilajOferta(codUtilajOferta, _
                                                                               codResursaOferta, _
                                                                               art.Denumire, _
                                                                               sqlC.Connection, sqlC.Transaction)

                                        'verificam daca exista in lista
                                        If CType(utilDB.executeScalar("SELECT COUNT(*) FROM Link_ListaResurse_Utilaj WHERE codListaResurse = " + CStr(codListaResurse) + " AND codUtilaj = " + CStr(codResursa), sqlC), Long) = 0 Then
                                            If MessageBox.Show("Doriti adaugarea utilajului '" + art.Denumire + "' in lista de utilaje?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                                                retStr = "INSERT INTO Link_ListaResurse_Utilaj" + vbCrLf + _
                                                "                  (codListaResurse, codUtilaj, Pozitie, Raport, Tip)" + vbCrLf + _
                                                "SELECT     " + CStr(codListaResurse) + " AS codListaResurse, " + CStr(codResursa) + " AS codUtilaj," + vbCrLf + _
                                                "   		ISNULL(MAX(Link_ListaResurse_Utilaj_1.Pozitie),0) + 1 AS Pozitie, 1 AS Raport, 0 AS Tip" + vbCrLf + _
                                                "FROM         Link_ListaResurse_Utilaj AS Link_ListaResurse_Utilaj_1" + vbCrLf + _
                                                "WHERE     (codListaResurse = " + CStr(codListaResurse) + ")"

                                                utilDB.executeNonQuery(retStr, sqlC)
                                            End If

                                        End If
                                        tipResursa = enum_TipResursaSelectat.Utilaj
                                    Case Else
                                        ' Other types are added directly with the code the dialog
                                        ' returned.
                                        codResursa = codResursaOferta
                                        tipResursa = CType(art.tipResursa, enum_TipResursaSelectat)
                                End Select

                                ' The new resource goes into the estimate first. The position
                                ' returned is what gets attached to the parent group.
                                pozitiaAd = utilEdDev.AdaugareResursaInDeviz(sqlC, _
                                                                              _codDecont, _
                                                                              _codDeviz, _
                                                                              codResursa, _
                                                                              tipResursa, _
                                                                              getcodBazaPretAdaugare, False)

                                ' Column names are built from the row's level. At Nivel 3, the
                                ' parent group is read from CR_1 and the parent position from
                                ' Poz_2. The quantity is the one picked in the dialog, and the
                                ' attachment is tagged "L" with the list code.
                                utilEdDev.AtasareResursaLaGrupResursa(sqlC, _
                                                                        _codDecont, _
                                                                        _codDeviz, _
                                                                        CType(corpDevizRow.Item("CR_" + (corpDevizRow.Nivel - 2).ToString), Long), _
                                                                        corpDevizRow.Poz_0, _
                                                                        pozitiaAd, _
                                                                        CType(corpDevizRow.Item("Poz_" + (corpDevizRow.Nivel - 1).ToString), Long), _
                                                                        art.Cantitate, _
                                                                        "L", "", _
                                                                        codListaResurse)

                                ' Removes the old resource from the same parent article, addressed
                                ' by CR and Poz columns built from the level in the same way.
                                utilEdDev.StergereResursaDinArticol(sqlC, _
                                                                          _codDecont, _
                                                                          _codDeviz, _
                                                                          corpDevizRow.Poz_0, _
                                                                          Optim.getLongValue(corpDevizRow.Item("CR_" + (corpDevizRow.Nivel - 2).ToString())), _
                                                                          Optim.getLongValue(corpDevizRow.Item("CR_" + (corpDevizRow.Nivel - 1).ToString())), _
                                                                          Optim.getLongValue(corpDevizRow.Item("Poz_" + (corpDevizRow.Nivel - 1).ToString())))

                            Next

                            ' Committed only after every selected resource has been processed.
                            sqlC.Transaction.Commit()
                        End If

                        'copiem sirul de calcul
                        Dim columnList As String = ""
                        ' The column list of sirCalculCantitate comes from the cached schema. It
                        ' is built as ", a, b", and Substring(2) removes the leading ", ".
                        For Each columnName As dsUtileAplicatie.information_schema___columnsRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name ='sirCalculCantitate'")
                            columnList += ", " + columnName.Item("column_name").ToString
                        Next

                        columnList = columnList.Substring(2)
                        ' For each article the dialog added, the source rows (CR_0 at the stored
                        ' insertion position) are duplicated. String.Replace ignores Option
                        ' Compare Text, so only lowercase codgrupresursa and pozitieindeviz in the
                        ' list become the new group and position literals.
                        For Each newGrupResursaRow As frmAddArtNew.ResurseSelectate In frmAddArtDeviz.getArticoleAdaugateInDeviz

                            Dim sir As String
                            sir = "   INSERT INTO sirCalculCantitate (" + columnList + ")" + vbCrLf + _
                                  "   SELECT " + columnList.Replace("codGrupResursa".ToLower, newGrupResursaRow.codGrupResursaAdaugare.ToString).Replace("PozitieInDeviz".ToLower, newGrupResursaRow.pozitieAdaugare.ToString) + vbCrLf + _
                                  "   FROM sirCalculCantitate" + vbCrLf + _
                                  "   WHERE codDeviz = " + _codDeviz.ToString + vbCrLf + _
                                  "       AND codGrupResursa = " + CR_0.ToString + vbCrLf + _
                                  "       AND PozitieInDeviz = " + getPozitieAdaugare.ToString
                            utilDB.executeNonQuery(sir, sqlC)

                            ' The self-join on codDeviz copies the sirCalcul text from the source
                            ' group row to the newly added group row.
                            sir = "   UPDATE GrupResursa_Destinatie" + vbCrLf + _
                                  "   SET GrupResursa_Destinatie.sirCalcul = GrupResursa_Sursa.sirCalcul" + vbCrLf + _
                                  "   FROM GrupResursa AS GrupResursa_Destinatie " + vbCrLf + _
                                  "       INNER JOIN GrupResursa AS GrupResursa_Sursa " + vbCrLf + _
                                  "            ON GrupResursa_Destinatie.codDeviz = GrupResursa_Sursa.codDeviz " + vbCrLf + _
                                  "   WHERE GrupResursa_Destinatie.codDeviz = " + _codDeviz.ToString + vbCrLf + _
                                  "       AND GrupResursa_Destinatie.PozitieInDeviz = " + newGrupResursaRow.pozitieAdaugare.ToString + vbCrLf + _
                                  "       AND GrupResursa_Destinatie.codGrupResursa = " + newGrupResursaRow.codGrupResursaAdaugare.ToString + vbCrLf + _
                                  "       AND GrupResursa_Sursa.PozitieInDeviz = " + getPozitieAdaugare.ToString + vbCrLf + _
                                  "       AND GrupResursa_Sursa.codGrupResursa = " + CR_0.ToString
                            utilDB.executeNonQuery(sir, sqlC)

                        Next

                        ' The dialog reports the quantity left on the old line, and whether it
                        ' placed the resource under an existing article.
                        cantitateActualaSelectataARM = frmAddArtDeviz.cantitateResursaSelectat
                        adaugatMaterialOferta = frmAddArtDeviz.incadratInAM

                        If adaugatMaterialOferta = True Then
                            ' When nothing is left, the old group is deleted and the positions
                            ' from it up to getPozitieMaxGrid shift by -1 to close the gap.
                            ' Otherwise the remainder is kept: for example, 10 with 6 placed
                            ' elsewhere leaves cntDB 4.
                            If cantitateActualaSelectataARM <= 0 Then
                                utilEdDev.StergereGrupResursaDinDeviz(sqlC, _codDecont, _codDeviz, getPozitieAdaugare, CR_0)
                                IncrementarePozitieInDeviz(sqlC, getPozitieAdaugare, getPozitieMaxGrid, -1)
                            Else
                                corpDevizRow.cntDB = cantitateActualaSelectataARM
                            End If

                            Me.SetSaveRequired = True
                        End If

                    End If

                End If
                ' The cancel check sits inside the level test, so the loop stops right after the
                ' cancelled row.
                If dontShow Then Exit For
            End If
        Next

        ' Closed before the refill, which reloads the grid without the per-row connection.
        sql_Connection1.Close()

        fillCorpDeviz(False, "")

        ' The -1 arguments are passed together with the collected positions and the saved cursor
        ' and scroll rows, so the grid reselects what changed.
        SelecteazaLiniiGrid(-1, -1, listaPozitiiModificate, pozitieSelectat, primaLinieVizibila)
    End Sub

End Class
