' Adds the resources selected in the search form's buffer to whichever target the form was opened
' for: the current estimate, a recipe, a compound norm, or just a dialog result for the caller. In
' the estimate path, each selected item is written inside one SQL transaction. Offer materials and
' offer equipment are first resolved to technological resources, through a lookup or a creation
' wizard, and then linked to their offer records. Each direct item opens a new resource group at
' the next position, and list-derived items after it attach to that group. Offer prices are then
' copied onto the estimate's resource rows. Once the selection is processed, the buffer is cleared
' or kept according to the permanent-buffer setting, and the search panel is reset.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.DataSourceComponents.DSDate

Partial Public Class frmAddArtNew
    Inherits Form

#Region "Pleaca din SplitContainer1 ArticoleAlese"

    ''' <summary>
    ''' Returns True only when at least one selected item was fully processed by an adding branch.
    ''' The modes that only set DialogResult to OK exit early and return False, leaving the buffer
    ''' and the search controls untouched.
    ''' </summary>
    Private Function adaugareResurse() As Boolean
        ' Stays False when every item is skipped by a Continue For, for example when the offer
        ' price row is missing or the user cancels a wizard.
        Dim adaugareReusita As Boolean = False

        ' Marks every row of the buffer dataset as unchanged before the selection is read. After
        ' this, the Original row version equals the current values.
        _dsSursaAdaugare.AcceptChanges()


        Me._storedLocation = Me.Location ''salvam pozitia ferestrei inainte de a adauga resursa
        ' Branches on the mode the form was opened with. The simple, replace and framing modes
        ' come back into this method recursively with the mode set to AdaugareDeviz.
        Select Case _tipCautare

            Case enum_TipAdaugareResursa.AdaugareDeviz
                Using cnAdd As New SqlConnection(dataBaseConnectionString)
                    Dim cmd As SqlCommand
                    Dim pozitieCAlcul As Long
                    Dim pretNouExista As Boolean

                    ' -1 means no position recorded yet. It is set to the first position where a
                    ' direct item lands, and that value is passed to SelecteazaLiniiGrid when the
                    ' grid is refilled.
                    pozitieCAlcul = -1

                    ' The recursive simple-add call turns this flag off, so positions added over
                    ' several calls accumulate in one list for the final grid selection.
                    If _resetListaPozitiiAdaugate Then
                        _listaPozitiiAdaugate = New List(Of Long)
                    End If

                    ' Reset to 0 so that list-derived items attach only to a group created during
                    ' this call. Items whose codResursaDinLista is non-zero depend on an earlier
                    ' direct item in the same selection. If none came before, they are attached to
                    ' group 0 at the starting position minus one.
                    _codGrupResursaAdaugat = 0

                    Dim pozitieDeCalcul, pozitieMaxPartiala As Long

                    ' The insertion position and the grid's current maximum position are read
                    ' once. Both are then advanced locally by one for each direct item, and the
                    ' final position is written back after the commit.
                    pozitieDeCalcul = _EditorDevizAdaugare.getPozitieAdaugare
                    pozitieMaxPartiala = _EditorDevizAdaugare.getPozitieMaxGrid
                    Dim codResursa As Long

                    cnAdd.Open()

                    Dim tr As SqlTransaction
                    ' Every write through cmd belongs to this transaction. The lookups and link
                    ' inserts made through utilDB.executeScalar and executeNonQuery receive
                    ' neither cnAdd nor tr.
                    tr = cnAdd.BeginTransaction()

                    cmd = New SqlCommand("", cnAdd, tr)
                    ' The command gets the same number of seconds as the connection's open
                    ' timeout, not the SqlCommand default.
                    cmd.CommandTimeout = cnAdd.ConnectionTimeout

                    Try
                        ' Called before the first row is written, while the grid still shows the
                        ' state that precedes this add.
                        _EditorDevizAdaugare.SetCurrentRowLiniiSelectateGridPunctUndo()

                        Me.Cursor = Cursors.WaitCursor

                        ' Filled with each direct item after its group code and position are
                        ' stored on it. List-derived items are not added here.
                        _ArticoleAdaugateInDeviz = New List(Of ResurseSelectate)

                        Dim listaSelectate As List(Of ResurseSelectate) = getResurseSelectate

                        Dim dsProg As ProgressBarSourceDataTable = New ProgressBarSourceDataTable
                        ' A single progress row drives MultiProgressBar1. The selection count is
                        ' passed in, and ValoareActuala later advances to the item counter, so
                        ' skipped items leave the bar short of the count.
                        dsProg.AddProgressBarSourceRow(0, 20, "", 150, 0, 0, listaSelectate.Count, "Green", "Silver")
                        frmWinDoc.getUniqueInstance.MultiProgressBar1.dataSource = dsProg
                        frmWinDoc.getUniqueInstance.MultiProgressBar1.Refresh()
                        Dim counterResursa As Integer = 0


                        For Each resSel As ResurseSelectate In listaSelectate
                            counterResursa += 1

                            Dim codMatOf, codMatTeh, codPretMatOf As Long
                            codMatOf = 0
                            codMatTeh = 0
                            codPretMatOf = 0

                            codResursa = resSel.codResursa
                            ' The codes 11 and 12 are offer items that must first be turned into
                            ' technological resources. Any other type goes straight to the add
                            ' with its own code.
                            Select Case resSel.tipResursa

                                Case 11 'material oferta
                                    ' Loads the offer material, its CAEN/CPSA link and the chosen
                                    ' price row. Here resSel.codResursa is a price-row code
                                    ' (codPretMaterialOferta), not a material code.
                                    Dim sqlPretNou As String = "	SELECT Link_MaterialOferta_CPSA.codCAEN, Link_MaterialOferta_CPSA.codCPSA, " & vbCrLf & _
                                                    "		MaterialOferta.codEx, MaterialOferta.codPartener, MaterialOferta.Denumire, " & vbCrLf & _
                                                    "		MaterialOferta.UM, PretMaterialOferta.*" & vbCrLf & _
                                                    "	FROM MaterialOferta INNER JOIN" & vbCrLf & _
                                                    "		PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                                                    "		Link_MaterialOferta_CPSA ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta" & vbCrLf & _
                                                    "	WHERE PretMaterialOferta.codPretMaterialOferta=" & resSel.codResursa & ""
                                    Dim daNou As New SqlDataAdapter(sqlPretNou, dataBaseConnectionString)
                                    Dim tbNou As New DataTable
                                    daNou.Fill(tbNou)

                                    ' With no price row, or no CAEN/CPSA link because of the inner
                                    ' joins, the item is skipped entirely. Nothing is written and
                                    ' the progress bar is not updated for it.
                                    If tbNou.Rows.Count > 0 Then
                                        pretNouExista = True
                                        Dim drNou As DataRow = tbNou.Rows(0)

                                        ' An existing technological material is matched on both
                                        ' name and unit, with quotes doubled so the values fit the
                                        ' SQL literals. Because Option Compare Text is on, name
                                        ' casing does not matter when VB compares strings, but
                                        ' here the matching is done by SQL Server.
                                        If getLongValue(utilDB.executeScalar("SELECT COUNT(codMaterial) FROM MaterialTehnologic WHERE Denumire='" & CStr(drNou("Denumire")).Replace("'", "''") & "' AND UM = '" & CStr(drNou("UM")).Replace("'", "''") & "'")) > 0 Then
                                            ' Count and code are read in two separate queries. If
                                            ' several materials share the name and unit, the code
                                            ' is whichever row the scalar query returns first.
                                            codResursa = getLongValue(utilDB.executeScalar("SELECT codMaterial FROM MaterialTehnologic WHERE Denumire='" & CStr(drNou("Denumire")).Replace("'", "''") & "' AND UM = '" & CStr(drNou("UM")).Replace("'", "''") & "'"))

                                            ' All three codes are set together. Later this enables
                                            ' the price UPDATE using this exact price row, and the
                                            ' price and currency are copied because pretNouExista
                                            ' is True.
                                            codMatTeh = codResursa
                                            codMatOf = getLongValue(drNou!codMaterialOferta)
                                            codPretMatOf = getLongValue(drNou!codPretMaterialOferta)

                                            ' Inserts the material-to-offer link only when it does
                                            ' not exist yet. The one-row derived table qNoutati is
                                            ' right-joined to the link table, and only rows with
                                            ' no match (codMaterial IS NULL) are inserted, so
                                            ' repeated adds make no duplicate link.
                                            sqlPretNou = "INSERT INTO Link_MaterialTehnologic_MaterialOferta" & vbCrLf & _
                                                          "                      (codMaterial, codMaterialOferta, Raport)" & vbCrLf & _
                                                          "SELECT     qNoutati.codMaterial, qNoutati.codMaterialOferta, qNoutati.Raport" & vbCrLf & _
                                                          "FROM         Link_MaterialTehnologic_MaterialOferta AS LMTMO RIGHT OUTER JOIN" & vbCrLf & _
                                                          "                          (SELECT     " & codResursa & " AS codMaterial, " & codMatOf & " AS codMaterialOferta, 1 AS Raport) AS qNoutati ON LMTMO.codMaterial = qNoutati.codMaterial AND " & vbCrLf & _
                                                          "                      LMTMO.codMaterialOferta = qNoutati.codMaterialOferta" & vbCrLf & _
                                                          "WHERE     (LMTMO.codMaterial IS NULL)"

                                            utilDB.executeNonQuery(sqlPretNou)

                                        Else
                                            'daca nu exista material tehnologic asociat materialului ofertei selectate
                                            pretNouExista = False
                                            ' The wizard creates a new technological material
                                            ' prefilled from the offer row, including its CAEN and
                                            ' CPSA codes. The list chooser is shown and the
                                            ' wizard's own add button is hidden.
                                            Dim wizMat As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterial, "Adaugare material din oferta", CLng(drNou("codCAEN")), CLng(drNou("codCPSA")))
                                            wizMat.lblLista.Visible = True
                                            wizMat.cboLista.Visible = True
                                            wizMat.btnAdauga.Visible = False
                                            wizMat.btnAdauga.Enabled = False

                                            wizMat.txtDenMatTeh.Text = CStr(drNou("Denumire"))
                                            wizMat.cboUMMatTeh.Text = CStr(drNou("UM"))
                                            Dim pretMatSugerat As Decimal = getDecimalValue(drNou("Pret"))
                                            wizMat.txtPretRef.Text = CStr(pretMatSugerat)
                                            wizMat.cboMoneda.Text = CStr(drNou("Moneda"))
                                            wizMat.txtCod.Text = getStringValue(drNou("codEx"))
                                            ' A unit of "kg" prefills a weight of 1 and "tona"
                                            ' prefills 1000. Any other unit leaves the weight
                                            ' field as the wizard set it.
                                            If drNou("UM").ToString.ToLower = "kg" Then
                                                wizMat.txtGreutate.Text = "1"
                                            End If
                                            If drNou("UM").ToString.ToLower = "tona" Then
                                                wizMat.txtGreutate.Text = "1000"
                                            End If

                                            If wizMat.ShowDialog = DialogResult.OK Then
                                                'daca s-a facut adaugare material si exista translate 

                                                Dim raportMaterial As Decimal = getRaportUM(wizMat.txtDenMatTeh.Text, wizMat.cboUMMatTeh.Text, resSel.Denumire.ToString, drNou("UM").ToString)
                                                codResursa = wizMat.codResursa
                                                codMatTeh = codResursa

                                                sqlPretNou = "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbCrLf & _
                                                             "	VALUES (" & codResursa & ", " & drNou("codMaterialOferta").ToString & ", " & utilDB.VirgulaInPunctDec(raportMaterial) & ") "

                                                ' When the ratio is -1, codMatOf is still set. The
                                                ' later UPDATE then matches no rows, because it
                                                ' joins through the link table on both codes, unless
                                                ' that link already existed.
                                                If raportMaterial <> -1 Then utilDB.executeNonQuery(sqlPretNou)
                                                codMatOf = getLongValue(drNou!codMaterialOferta)
                                                codPretMatOf = getLongValue(drNou!codPretMaterialOferta)
                                            Else
                                                ' Cancelling the wizard skips this item, with no add
                                                ' and no progress update.
                                                Continue For
                                            End If

                                        End If
                                    Else
                                        Continue For
                                    End If

                                Case 12 'utilaj oferta
                                    ' Here resSel.codResursa is a price code of the equipment
                                    ' offer (codPretUtilajOferta). There is no lookup for an
                                    ' existing equipment, so the wizard is always shown.
                                    Dim sqlPretNou As String = "	SELECT UtilajOferta.*, PretUtilajOferta.Data, PretUtilajOferta.Moneda, PretUtilajOferta.Pret" & vbCrLf & _
                                                               "	FROM UtilajOferta INNER JOIN" & vbCrLf & _
                                                               "			PretUtilajOferta ON UtilajOferta.codUtilajOferta = PretUtilajOferta.codUtilajOferta" & vbCrLf & _
                                                               "	WHERE PretUtilajOferta.codPretUtilajOferta = " & resSel.codResursa
                                    Dim daNou As New SqlDataAdapter(sqlPretNou, dataBaseConnectionString)
                                    Dim tbNou As New DataTable
                                    daNou.Fill(tbNou)

                                    If tbNou.Rows.Count > 0 Then

                                        Dim drNou As DataRow = tbNou.Rows(0)

                                        ' The wizard is prefilled with the offer's name, unit,
                                        ' price and currency. The unit, the list chooser and the
                                        ' offer-attachment checkbox are locked.
                                        Dim wizUtilaj As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addutilaj, "")

                                        wizUtilaj.txtDenUti.Text = CStr(drNou("Denumire"))
                                        wizUtilaj.txtUMUti.Text = CStr(drNou("UM"))
                                        wizUtilaj.txtUMUti.Enabled = False
                                        wizUtilaj.txtPretUti.Text = CStr(drNou("Pret"))
                                        wizUtilaj.cboMonedaUti.Text = CStr(drNou("Moneda"))
                                        wizUtilaj.cboLista.Enabled = False
                                        wizUtilaj.ckbAtasareOferta.Enabled = False

                                        If wizUtilaj.ShowDialog = DialogResult.OK Then

                                            codResursa = wizUtilaj.codResursa
                                            ' The equipment-to-offer link is inserted without a
                                            ' duplicate check. codMatOf stays 0, so no price
                                            ' UPDATE follows for equipment.
                                            sqlPretNou = "INSERT INTO Link_Utilaj_UtilajOferta (codUtilaj, codUtilajOferta)    " & vbCrLf & _
                                                         "	VALUES (" & codResursa & ", " & drNou("codUtilajOferta").ToString & ") "

                                            utilDB.executeNonQuery(sqlPretNou)
                                        Else
                                            Continue For
                                        End If
                                    Else
                                        Continue For
                                    End If

                                Case Else
                                    'adaugare normala din oferta

                            End Select

                            ' The label shows the current item's name before it is written.
                            DirectCast(dsProg.Select()(0), ProgressBarSourceRow).Label = resSel.Denumire
                            frmWinDoc.getUniqueInstance.MultiProgressBar1.Refresh()

                            ' An item with codResursaDinLista = 0 is a direct add that opens a new
                            ' group. Other items are components from a resource list that attach
                            ' to the group opened most recently.
                            If resSel.codResursaDinLista = 0 Then
                                ' Called with the current position, the current maximum and a
                                ' count of 1 before the insert at pozitieDeCalcul. Both local
                                ' counters are then advanced after the insert, so they keep in
                                ' step with what was written.
                                _EditorDevizAdaugare.IncrementarePozitieInDeviz(cmd, pozitieDeCalcul, pozitieMaxPartiala, 1)
                                ' The returned group code is kept in _codGrupResursaAdaugat. Every
                                ' list-derived item that follows attaches to this group until the
                                ' next direct item replaces it.
                                _codGrupResursaAdaugat = clsAddInDeviz.AdaugareInDeviz(cmd, _EditorDevizAdaugare.getcodDecontAdaugare, _EditorDevizAdaugare.getcodDevizAdaugare, codResursa, resSel.tipResursa, pozitieDeCalcul, _EditorDevizAdaugare.getNivelAdaugare, resSel.Cantitate, _EditorDevizAdaugare.getcodBazaPretAdaugare, False)
                                'Resursa adaugata direct in deviz
                                'scoate cantitatea pentru resursa
                                If Not _listaPozitiiAdaugate.Contains(pozitieDeCalcul) Then
                                    _listaPozitiiAdaugate.Add(pozitieDeCalcul)
                                End If

                                ' Only the first direct item sets this, because the value starts
                                ' at -1. For example, adding at positions 5 and 6 leaves it at 5.
                                If pozitieCAlcul < 0 Then pozitieCAlcul = pozitieDeCalcul

                                ' The property is assigned from the field, so the remaining
                                ' quantity drops by each direct item's quantity. The recursive
                                ' simple-add caller closes the form once it reaches zero or less.
                                cantitateResursaSelectat = _cantitateResursaSelectat - resSel.Cantitate

                                resSel.codGrupResursaAdaugare = _codGrupResursaAdaugat
                                resSel.pozitieAdaugare = pozitieDeCalcul
                                _ArticoleAdaugateInDeviz.Add(resSel)
                                ' For example, a start position of 5 gives 5 to the first direct
                                ' item and 6 to the next. List items that come after the first one
                                ' use 5, which is pozitieDeCalcul - 1.
                                pozitieDeCalcul += 1
                                pozitieMaxPartiala += 1
                            Else
                                ' A list-derived item whose list type converts to 0 is a recipe
                                ' variant. It is added as a whole under the current group at the
                                ' previous position, with the item's quantity.
                                If resSel.codResursaDinLista <> 0 AndAlso DirectCast(resSel.TipResursaDinLista, enum_TipResursaSelectat) = 0 Then
                                    Dim codResursaDinLista As Long = resSel.codResursaDinLista
                                    Dim tipResursaDinLista As Long = resSel.TipResursaDinLista

                                    Dim codLista As Long = resSel.codListaResurse
                                    Dim dblCantitate As Decimal = resSel.Cantitate
                                    clsAddInDeviz.AdaugareRetetaVariantaDinListaInDeviz(cmd, _EditorDevizAdaugare.getcodDecontAdaugare, _EditorDevizAdaugare.getcodDevizAdaugare, codResursaDinLista, _codGrupResursaAdaugat, pozitieDeCalcul - 1, dblCantitate, 0, _EditorDevizAdaugare.getcodBazaPretAdaugare)
                                Else
                                    Dim codMaterialDinLista As Long = resSel.codResursaDinLista
                                    Dim tipMaterialDinLista As Long = resSel.TipResursaDinLista
                                    Dim codLista As Long = resSel.codListaResurse
                                    Dim dblCantitate As Decimal = resSel.Cantitate

                                    ' An offer material inside a list is resolved like a direct
                                    ' offer material, then added as type 1. Here
                                    ' codResursaDinLista is a price code of the material offer.
                                    If tipMaterialDinLista = 11 Then
                                        tipMaterialDinLista = 1

                                        Dim sqlPretNou As String = "	SELECT Link_MaterialOferta_CPSA.codCAEN, Link_MaterialOferta_CPSA.codCPSA, " & vbCrLf & _
                                          "		MaterialOferta.codEx, MaterialOferta.codPartener, MaterialOferta.Denumire, " & vbCrLf & _
                                          "		MaterialOferta.UM, PretMaterialOferta.*" & vbCrLf & _
                                          "	FROM MaterialOferta INNER JOIN" & vbCrLf & _
                                          "		PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta INNER JOIN" & vbCrLf & _
                                          "		Link_MaterialOferta_CPSA ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta" & vbCrLf & _
                                          "	WHERE PretMaterialOferta.codPretMaterialOferta=" & resSel.codResursaDinLista & ""
                                        Dim daNou As New SqlDataAdapter(sqlPretNou, dataBaseConnectionString)
                                        Dim tbNou As New DataTable
                                        daNou.Fill(tbNou)

                                        If tbNou.Rows.Count > 0 Then
                                            Dim drNou As DataRow = tbNou.Rows(0)
                                            ' Unlike the direct branch, this match uses the name
                                            ' only, not the unit. When a match is found, codMatTeh
                                            ' stays 0, so no price UPDATE is done for this item.
                                            If getLongValue(utilDB.executeScalar("SELECT COUNT(codMaterial) FROM MaterialTehnologic WHERE Denumire='" & CStr(drNou("Denumire")).Replace("'", "''") & "'")) > 0 Then
                                                codMaterialDinLista = getLongValue(utilDB.executeScalar("SELECT codMaterial FROM MaterialTehnologic WHERE Denumire='" & CStr(drNou("Denumire")).Replace("'", "''") & "'"))
                                            Else

                                                ' The wizard opens with the list chooser preset and
                                                ' enabled for the item's list. The offer-attachment
                                                ' and add-in checkboxes are disabled.
                                                Dim wizMat As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterial, "Creare material tehnologic")
                                                wizMat.btnAdauga.Visible = False
                                                wizMat.btnAdauga.Enabled = False

                                                wizMat.txtDenMatTeh.Text = drNou("Denumire").ToString
                                                wizMat.cboUMMatTeh.Text = drNou("UM").ToString
                                                wizMat.txtPretRef.Text = CStr(drNou("Pret"))
                                                wizMat.cboMoneda.Text = CStr(drNou("Moneda"))
                                                wizMat.txtCod.Text = getStringValue(drNou("codEx"))
                                                If drNou("UM").ToString.ToLower = "kg" Then
                                                    wizMat.txtGreutate.Text = "1"
                                                End If
                                                If drNou("UM").ToString.ToLower = "tona" Then
                                                    wizMat.txtGreutate.Text = "1000"
                                                End If
                                                wizMat.lblLista.Visible = True
                                                wizMat.cboLista.Visible = True
                                                wizMat.cboLista.Enabled = True
                                                wizMat.cboLista.SelectedValue = codLista
                                                wizMat._codLista = codLista
                                                wizMat.ckbAtasareOferta.Enabled = False
                                                wizMat.chkAdaugIn.Enabled = False

                                                If wizMat.ShowDialog = DialogResult.OK Then
                                                    'daca s-a facut adaugare material si exista translate 

                                                    Dim raportMaterial As Decimal = getRaportUM(wizMat.txtDenMatTeh.Text, wizMat.cboUMMatTeh.Text, drNou("Denumire").ToString, drNou("UM").ToString)
                                                    codMaterialDinLista = wizMat.codResursa
                                                    sqlPretNou = "INSERT INTO Link_MaterialTehnologic_MaterialOferta (codMaterial, codMaterialOferta, Raport)    " & vbCrLf & _
                                                                 "	VALUES (" & codMaterialDinLista & ", " & drNou("codMaterialOferta").ToString & ", " & utilDB.VirgulaInPunctDec(raportMaterial) & ") "

                                                    ' Only codMatTeh and codMatOf are set here, never
                                                    ' codPretMatOf. The UPDATE below therefore takes the
                                                    ' offer's most recent price rather than a specific
                                                    ' price row.
                                                    If raportMaterial <> -1 Then utilDB.executeNonQuery(sqlPretNou)
                                                    codMatTeh = codMaterialDinLista
                                                    codMatOf = getLongValue(drNou!codMaterialOferta)
                                                Else
                                                    Continue For
                                                End If
                                            End If
                                        Else
                                            Continue For
                                        End If

                                    End If

                                    Dim codResursaAdaugata As Long

                                    ' The resource is created in the estimate first. Its returned
                                    ' code is then attached to the current group at the previous
                                    ' position, together with the list code and the item's
                                    ' quantity.
                                    codResursaAdaugata = utilEdDev.AdaugareResursaInDeviz(cmd, _EditorDevizAdaugare.getcodDecontAdaugare, _EditorDevizAdaugare.getcodDevizAdaugare, codMaterialDinLista, tipMaterialDinLista, _EditorDevizAdaugare.getcodBazaPretAdaugare, False)
                                    utilEdDev.AtasareResursaLaGrupResursa(cmd, _EditorDevizAdaugare.getcodDecontAdaugare, _EditorDevizAdaugare.getcodDevizAdaugare, _codGrupResursaAdaugat, pozitieDeCalcul - 1, codResursaAdaugata, codLista, dblCantitate, "L", "", codLista)

                                End If

                            End If

                            ' Offer prices are copied only when both codes are known. That holds
                            ' for a direct offer material, or for a list offer material created
                            ' through the wizard.
                            If codMatOf <> 0 AndAlso codMatTeh <> 0 Then

                                Dim sqlPretNou As String
                                If codPretMatOf <> 0 Then
                                    ' The UPDATE affects every Resursa row of the current estimate
                                    ' whose source is this technological material and that is
                                    ' linked to this offer. It is not limited to the row just
                                    ' added.
                                    sqlPretNou = "   UPDATE Resursa" & vbCrLf & _
                                                      "   SET   codPartener = MaterialOferta.codPartener" & vbCrLf & _
                                                      "       , codPretSursa = PretMaterialOferta.codPretMaterialOferta" & vbCrLf & _
                                                      "		, codGrup1Oferta = Link_MaterialOferta_CPSA.codCAEN" & vbCrLf & _
                                                      "		, codGrup2Oferta = Link_MaterialOferta_CPSA.codCPSA " & vbCrLf & _
                                                      "		, DataPret = PretMaterialOferta.Data" & vbCrLf & _
                                                      "		, DenumireGrup1Oferta = CAEN.Denumire" & vbCrLf & _
                                                      "		, DenumireGrup2Oferta = CPSA.Denumire" & vbCrLf & _
                                                      "		, DenumirePartener = Parteneri.Denumire" & vbCrLf & _
                                                      "		, IndexPretReferinta = 0" & vbCrLf
                                    ' The price and currency are copied only when the
                                    ' technological material already existed. A material just
                                    ' created keeps what was entered in the wizard.
                                    If pretNouExista Then
                                        sqlPretNou = sqlPretNou & _
                                                                 "		, Moneda = PretMaterialOferta.Moneda" & vbCrLf & _
                                                                 "		, Pret = PretMaterialOferta.Pret" & vbCrLf
                                    End If
                                    sqlPretNou = sqlPretNou & _
                                                      "		, SimbolOferta = MaterialOferta.codEx" & vbCrLf & _
                                                      "		, SursaPret = '" & utilListePreturi.SursaPret.materialDinOferta.ToString & "'" & vbCrLf & _
                                                      "   FROM Link_MaterialTehnologic_MaterialOferta " & vbCrLf & _
                                                      "			INNER JOIN MaterialTehnologic " & vbCrLf & _
                                                      "			     ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
                                                      "			INNER JOIN Resursa" & vbCrLf & _
                                                      "			     ON MaterialTehnologic.codMaterial = Resursa.codSursa" & vbCrLf & _
                                                      "           INNER JOIN MaterialOferta" & vbCrLf & _
                                                      "			     ON Link_MaterialTehnologic_MaterialOferta.codMaterialOferta = MaterialOferta.codMaterialOferta" & vbCrLf & _
                                                      "			INNER JOIN Link_MaterialOferta_CPSA" & vbCrLf & _
                                                      "			     ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta " & vbCrLf & _
                                                      "           INNER JOIN CPSA" & vbCrLf & _
                                                      "			     ON Link_MaterialOferta_CPSA.codCAEN = CPSA.codCAEN" & vbCrLf & _
                                                      "			    AND Link_MaterialOferta_CPSA.codCPSA = CPSA.codCPSA" & vbCrLf & _
                                                      "           INNER JOIN CAEN" & vbCrLf & _
                                                      "			     ON CPSA.codCAEN = CAEN.codCAEN" & vbCrLf & _
                                                      "           INNER JOIN Parteneri" & vbCrLf & _
                                                      "			     ON MaterialOferta.codPartener = Parteneri.codPartener" & vbCrLf & _
                                                      "           INNER JOIN PretMaterialOferta AS PretMaterialOferta" & vbCrLf & _
                                                      "			     ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf & _
                                                      "   WHERE (Link_MaterialTehnologic_MaterialOferta.codMaterial = " & codMatTeh & ") " & vbCrLf & _
                                                      "       AND (Link_MaterialTehnologic_MaterialOferta.codMaterialOferta = " & codMatOf & ")" & vbCrLf & _
                                                      "       AND (PretMaterialOferta.codPretMaterialOferta = " & codPretMatOf & ")" & vbCrLf & _
                                                      "       AND Resursa.codDeviz = " & _EditorDevizAdaugare.getcodDevizAdaugare
                                Else

                                    ' With no specific price row, the joined subquery takes each
                                    ' offer material's latest price date. Resursa rows then
                                    ' receive the price, currency and date from that row.
                                    sqlPretNou = "   UPDATE    Resursa" & vbCrLf & _
                                                      "   SET	  codPartener = MaterialOferta.codPartener" & vbCrLf & _
                                                      "		, codPretSursa = PretMaterialOferta_1.codPretMaterialOferta" & vbCrLf & _
                                                      "		, codGrup1Oferta = Link_MaterialOferta_CPSA.codCAEN" & vbCrLf & _
                                                      "		, codGrup2Oferta = Link_MaterialOferta_CPSA.codCPSA" & vbCrLf & _
                                                      "		, DataPret = PretMaterialOferta_1.Data" & vbCrLf & _
                                                      "		, DenumireGrup1Oferta = CAEN.Denumire" & vbCrLf & _
                                                      "		, DenumireGrup2Oferta = CPSA.Denumire" & vbCrLf & _
                                                      "		, DenumirePartener = Parteneri.Denumire" & vbCrLf & _
                                                      "		, IndexPretReferinta = 0" & vbCrLf & _
                                                      "		, Moneda = PretMaterialOferta_1.Moneda" & vbCrLf & _
                                                      "		, Pret = PretMaterialOferta_1.Pret" & vbCrLf & _
                                                      "		, SimbolOferta = MaterialOferta.codEx" & vbCrLf & _
                                                      "		, SursaPret = '" & utilListePreturi.SursaPret.materialDinOferta.ToString & "'" & vbCrLf & _
                                                      "   FROM         Link_MaterialTehnologic_MaterialOferta" & vbCrLf & _
                                                      "           INNER JOIN MaterialTehnologic" & vbCrLf & _
                                                      "                ON Link_MaterialTehnologic_MaterialOferta.codMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
                                                      "           INNER JOIN Resursa" & vbCrLf & _
                                                      "                ON MaterialTehnologic.codMaterial = Resursa.codSursa" & vbCrLf & _
                                                      "           INNER JOIN MaterialOferta" & vbCrLf & _
                                                      "                ON Link_MaterialTehnologic_MaterialOferta.codMaterialOferta = MaterialOferta.codMaterialOferta" & vbCrLf & _
                                                      "           INNER JOIN Link_MaterialOferta_CPSA" & vbCrLf & _
                                                      "                ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta" & vbCrLf & _
                                                      "           INNER JOIN CPSA" & vbCrLf & _
                                                      "                ON Link_MaterialOferta_CPSA.codCAEN = CPSA.codCAEN " & vbCrLf & _
                                                      "               AND Link_MaterialOferta_CPSA.codCPSA = CPSA.codCPSA" & vbCrLf & _
                                                      "           INNER JOIN CAEN " & vbCrLf & _
                                                      "               ON CPSA.codCAEN = CAEN.codCAEN" & vbCrLf & _
                                                      "           INNER JOIN Parteneri" & vbCrLf & _
                                                      "                ON MaterialOferta.codPartener = Parteneri.codPartener " & vbCrLf & _
                                                      "           INNER JOIN    " & vbCrLf & _
                                                      "               (   SELECT     codMaterialOferta, MAX(Data) AS DataMax" & vbCrLf & _
                                                      "                   FROM          PretMaterialOferta" & vbCrLf & _
                                                      "                   GROUP BY codMaterialOferta" & vbCrLf & _
                                                      "               ) AS DataRecenta" & vbCrLf & _
                                                      "                ON MaterialOferta.codMaterialOferta = DataRecenta.codMaterialOferta" & vbCrLf & _
                                                      "            INNER JOIN PretMaterialOferta AS PretMaterialOferta_1" & vbCrLf & _
                                                      "                ON DataRecenta.DataMax = PretMaterialOferta_1.Data " & vbCrLf & _
                                                      "               AND DataRecenta.codMaterialOferta = PretMaterialOferta_1.codMaterialOferta" & vbCrLf & _
                                                      "   WHERE     (Link_MaterialTehnologic_MaterialOferta.codMaterial = " & codMatTeh & ") " & vbCrLf & _
                                                      "       AND (Link_MaterialTehnologic_MaterialOferta.codMaterialOferta = " & codMatOf & ")" & vbCrLf & _
                                                      "       AND Resursa.codDeviz = " & _EditorDevizAdaugare.getcodDevizAdaugare
                                End If

                                ' Unlike the link inserts, this UPDATE runs on cnAdd inside tr, so
                                ' it sees the rows this transaction has added and is rolled back
                                ' along with them.
                                Dim retVal As Integer = executeNonQuery(sqlPretNou, cnAdd, tr)
                            End If

                            'cauta articoul dupa codPretMaterialOferta 
                            'daca nu-l gaseste  cauta dupa codMaterialOferta astfel incat sa obtii un nou pret

                            DirectCast(dsProg.Select()(0), ProgressBarSourceRow).ValoareActuala = counterResursa
                            frmWinDoc.getUniqueInstance.MultiProgressBar1.Refresh()

                            ' Reached only by items that were not skipped, so a selection made up
                            ' entirely of skipped items returns False.
                            adaugareReusita = True

                        Next

                        ' Committed only after the whole loop. An exception on any item leaves the
                        ' Try without committing, and the Finally rolls back every estimate write
                        ' made through cmd.
                        tr.Commit()

                        _EditorDevizAdaugare.SetSaveRequired = True
                        _EditorDevizAdaugare.addUndoPoint("Adaugare resurse in deviz")

                        ' Written back only after a successful commit, so the next add continues
                        ' after the last direct item.
                        _EditorDevizAdaugare.setPozitieAdaugare = pozitieDeCalcul

                    Finally
                        ' The Finally detaches the progress bar whether the loop succeeded or
                        ' failed.
                        frmWinDoc.getUniqueInstance.MultiProgressBar1.Refresh()

                        frmWinDoc.getUniqueInstance.MultiProgressBar1.dataSource = Nothing

                        Try
                            ' After a commit, Rollback throws, and the empty Catch swallows that
                            ' exception. After a failure, Rollback undoes the transaction, and the
                            ' original exception still propagates after the Finally.
                            tr.Rollback()
                        Catch

                        End Try

                        ' The grid is refilled only when a group was created and refilling is
                        ' allowed. The recursive simple-add call turns refilling off.
                        If _codGrupResursaAdaugat <> 0 AndAlso _FillCorpDevizDacaENevoie Then

                            _EditorDevizAdaugare.fillCorpDeviz(False, "")
                            ' The grid is refilled and the selection is built from the added
                            ' positions. The row to show is the last one, or the first displayed
                            ' row when inserting into the middle of the estimate.
                            Dim pozitieIndexSelect As Integer = _EditorDevizAdaugare.dgvCorpDeviz.Rows.Count - 1
                            If _InserareInDeviz Then
                                pozitieIndexSelect = _EditorDevizAdaugare.dgvCorpDeviz.FirstDisplayedCell.RowIndex

                            End If
                            _EditorDevizAdaugare.SelecteazaLiniiGrid(-1, -1, _listaPozitiiAdaugate, pozitieCAlcul, pozitieIndexSelect)

                        End If


                        ' The connection is closed and the form's controls are reset even when the
                        ' add failed.
                        cnAdd.Close()
                        mySetup()
                        Me.Cursor = Cursors.Default

                    End Try


                    ' Skipped when an exception leaves the Try, because the exception propagates
                    ' from the Finally and ends the method here.
                    reinitializareCantitate()

                End Using

            ' Simple adds, and the estimate editor's replace and framing (frmDeviz.Inlocuire_Incadrare,
            ' which then removes the old line), reuse the estimate branch. The mode is switched for one
            ' recursive call, with no grid refill and no reset of the added positions, then restored.
            ' The form closes with OK once the remaining quantity is used up.
            Case enum_TipAdaugareResursa.AdaugareSimpla, enum_TipAdaugareResursa.AdaugareCuCautareRapida, enum_TipAdaugareResursa.Inlocuire, enum_TipAdaugareResursa.Incadrare

                ' The current mode is kept so it can be restored after the inner call runs with
                ' AdaugareDeviz.
                Dim tipCautareAnterior As enum_TipAdaugareResursa = _tipCautare
                _tipCautare = enum_TipAdaugareResursa.AdaugareDeviz
                cmbFiltrare_Text = ""
                _FillCorpDevizDacaENevoie = False
                'daca adaugarea piatra cu piatra nu reseteaza lista de resurse adaugate
                _resetListaPozitiiAdaugate = False
                adaugareReusita = adaugareResurse()
                ' The inner call has already run the buffer and focus reset at the end of the
                ' method, and the outer call runs it again after this Select.
                _dsSursaAdaugare.Clear()
                _tipCautare = tipCautareAnterior
                _incadratInAM = True
                If cantitateResursaSelectat <= 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If

            Case enum_TipAdaugareResursa.AdaugareCuCautareRapidaReteta, enum_TipAdaugareResursa.AdaugareRetetaInVariantaCompozitie
                'adaugare articol in reteta 

                Try
                    ' If the recipe editor window is gone, a message is shown and Exit Select
                    ' moves on to the buffer reset. The Finally still restores the cursor.
                    If IsNothing(frmRetArt) Then
                        MessageBox.Show("A fost inchisa fereastra cu editorul de reteta")
                        Exit Select

                    End If
                    Me.Cursor = Cursors.WaitCursor

                    Dim artSel As ResurseSelectate = Nothing
                    Dim pozitieAdaugata As Long
                    ' Each selected item is added to the recipe. Only the last item's returned
                    ' position is kept, for use by the variant-composition step.
                    For Each resSel As ResurseSelectate In getResurseSelectate
                        pozitieAdaugata = frmRetArt.adaugareInRetetaNew(resSel)
                        artSel = resSel
                        adaugareReusita = True
                    Next
                    If adaugareReusita AndAlso _tipCautare = enum_TipAdaugareResursa.AdaugareRetetaInVariantaCompozitie Then

                        ' The row at the last added position must exist in the recipe grid's
                        ' table, because element 0 of the Select result is read directly.
                        Dim tbResurseDeviz As DataTable = CType(frmRetArt.dgvReteta.DataSource, DataTable)
                        Dim drResursa As DataRow = tbResurseDeviz.Select("Pozitie = " & pozitieAdaugata)(0)

                        For Each col As DataColumn In tbResurseDeviz.Columns
                            ' The new row takes the original row's position, and for every
                            ' Cantitate column where the new value is 0, the original quantity.
                            ' For example, an original 2.5 with a new 0 becomes 2.5, while a new 3
                            ' stays 3.
                            If col.ColumnName = "Pozitie" OrElse (col.ColumnName.StartsWith("Cantitate") AndAlso getDecimalValue(drResursa(col.ColumnName)) = 0) Then
                                drResursa(col.ColumnName) = drOriginal(col.ColumnName, DataRowVersion.Original)
                            End If
                        Next

                        ' The original row is deleted once its values are copied, and the
                        ' positions are renumbered, so the new row takes its place.
                        drOriginal.Delete()
                        frmRetArt.reinitializarePozitie()

                    End If


                    ' Variant composition closes with OK right away and skips the buffer and panel
                    ' reset below.
                    If _tipCautare = enum_TipAdaugareResursa.AdaugareRetetaInVariantaCompozitie Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Exit Function
                    End If

                    mySetup()
                    reinitializareCantitate()
                Finally
                    Me.Cursor = Cursors.Default
                End Try
            Case enum_TipAdaugareResursa.AdaugareInNormaCompusa
                ' The compound-norm form is looked up first by _cod, then by the estimate, group,
                ' position and level. An exception is thrown when neither lookup finds an open
                ' form.
                Dim frmNorma As frmEditareNormaCompusa = frmEditareNormaCompusa.getInstanceIfExists(_cod)
                If IsNothing(frmNorma) Then
                    frmNorma = frmEditareNormaCompusa.getInstanceIfExists(_codDeviz, _codGrupResursa, _pozitieInDeviz, _nivel)
                    If IsNothing(frmNorma) Then
                        Throw New Exception("Nu mai exista niciun formular care sa realizeze adaugarea in norma compusa")
                    End If
                End If
                ' The whole selection is passed to the norm form in one call, and its result
                ' becomes the return value.
                adaugareReusita = frmNorma.adaugaResursaNew(getResurseSelectate)
                ClearBuffer()
                mySetup()
                reinitializareCantitate()

            ' In these pass-through modes, nothing is written here. The form closes with OK and
            ' returns False, with the buffer left as it is.
            Case enum_TipAdaugareResursa.GestionareResurse
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Function

            Case enum_TipAdaugareResursa.CautareResursa
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Function

            Case enum_TipAdaugareResursa.InlocuireMaterial
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Function

            Case enum_TipAdaugareResursa.InlocuireUtilaj
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Function

            Case enum_TipAdaugareResursa.InlocuireManopera
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Function

            Case enum_TipAdaugareResursa.InlocuireTransport
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Function

            Case enum_TipAdaugareResursa.AdaugareOferteResurse
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Function

            Case enum_TipAdaugareResursa.AdaugareImagini,
                 enum_TipAdaugareResursa.SelectieImagini,
                 enum_TipAdaugareResursa.AdaugareFoto3D,
                 enum_TipAdaugareResursa.InlocuireFoto3D

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Function

            Case enum_TipAdaugareResursa.InlocuireInOferte
                ' With more than one buffered item, the user must confirm that the first item is
                ' used. Answering No returns False with no dialog result set, and the form stays
                ' open.
                If _dsSursaAdaugare.CautareResurse.Count > 1 Then

                    If MessageBox.Show("In buffer aveti mai multe articole." & vbCrLf & _
                                       "Trebue sa aveti doar unul pentru a putea inlocui...." & vbCrLf & _
                                       "Daca alegeti sa continuati articolele din devize vor fi inlocuite cu primul articol din buffer." & vbCrLf & _
                                       "Continuati?", "Inlocuire", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Exit Function

                    End If
                Else
                    ' With one item, or an empty buffer, the form closes with OK without asking.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Exit Function

                End If
                Return False

        End Select
        ' Every branch that reaches this point empties the add buffer, whatever the
        ' permanent-buffer setting.
        _dsSursaAdaugare.Clear()

        ' Without a permanent buffer, the search results are also cleared, the criteria box gets
        ' focus and flashes, and the buffer panel collapses below. With a permanent buffer, the
        ' results grid keeps the focus.
        If Not SetariFormatare.AddArt_BufferPermanent Then
            _dsSursaAdaugare.Clear()
            _dsSursaCautare.Clear()
            _flashWindowComponentaSelectata = True
            Me.componentaSelectata = Me.cmbCriteriuCautare
        Else
            Me.componentaSelectata = Me.dtgvRezultatCautare
        End If
        ' Moves the current cell to the first visible cell of the results grid. If the grid has no
        ' rows, FirstDisplayedCell is Nothing, and the current cell is cleared.
        dtgvRezultatCautare.CurrentCell = dtgvRezultatCautare.FirstDisplayedCell
        SetNumarArticoleBuffer()
        ' The buffer panel stays open only when the buffer is permanent, matching the focus choice
        ' above.
        SplitContainer1.Panel2Collapsed = Not SetariFormatare.AddArt_BufferPermanent

        Return adaugareReusita

    End Function


#End Region

End Class
