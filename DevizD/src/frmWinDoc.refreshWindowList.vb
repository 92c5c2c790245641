' Rebuilds the window bar tsFerestreActive from the open MDI children and refills the "compare
' with similar" menu with the other children of the active child's type. Each child gets a large
' button, and its dependent windows (add-article, resource lists, characteristic editors, the
' editors opened from a payment situation) get extra buttons. Every button goes into a sorted list
' keyed by the level that getPozitieButon works out, so the buttons for related windows end up
' next to each other. The buttons are then shown or hidden according to ModulDeschis. If none is
' left visible, the module is reset and the list is rebuilt. getTextButon shortens the captions.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Imports GarneTo.Utilitare
Imports GarneTo.DataProvider
Imports GarneTo.ConstantePublice

Imports System.Management
Imports GarneTo.dalreNor
Imports ICSharpCode.SharpZipLib.Zip

Imports GarneTo.ConstructPM
Imports GarneTo.CrystalReports
Imports GarneTo.DevizGeneral
Imports ICSharpCode.SharpZipLib
Imports ICSharpCode.SharpZipLib.BZip2
Imports ComparativInvestitii
Imports BusinessLogic
Imports ConstanteBackupAutomat
Imports CommonControlsSharp
Imports ICSharpCode.SharpZipLib.Tar

Partial Public Class frmWinDoc
    Inherits frmWinDocBase

#Region "Tool structure"


    ''' <summary>
    ''' Must run again whenever the set of MDI children, the active child or ModulDeschis changes,
    ''' because it discards and recreates every bar button and every compare menu item. An exception
    ''' anywhere in the outer Try is only shown in a message box, so the bar can be left empty or
    ''' half filled, since it is cleared before any button is added.
    ''' </summary>
    Public Sub refreshWindowList()

        Try
            _timeTickAnt = Now()

            Me.stpFunctie.Text = ""
            Dim j As Integer = 0
            ' Both collections are emptied first so that repeated calls never duplicate items.
            ' Buttons are added to tsFerestreActive only in the final loop.
            Me.tsmiComparCuSimilar.DropDownItems.Clear()
            Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(frmWinDoc))

            Me.tsFerestreActive.Items.Clear()

            ' Holds every button built in this pass, keyed by its position. Keys must be unique,
            ' so each insertion first moves up to the next free integer, and because it is a
            ' SortedList the final loop adds the buttons to the bar in ascending key order. The
            ' list also serves as a lookup of which forms already have a button.
            Dim _ferestreStergere As New SortedList(Of Integer, ToolStripButton)

            For Each frm As Form In Me.MdiChildren

                ' Only other children of exactly the same runtime type as the active child are
                ' offered. With no active child, the menu stays empty.
                If Me.ActiveMdiChild IsNot Nothing AndAlso Me.ActiveMdiChild IsNot frm Then
                    If Me.ActiveMdiChild.GetType() Is frm.GetType() Then
                        Dim tsi As New System.Windows.Forms.ToolStripMenuItem
                        tsi.Size = New System.Drawing.Size(177, 22)
                        ' The menu item carries the target form in Tag rather than by name, so two
                        ' windows with the same caption stay distinct.
                        tsi.Tag = frm
                        tsi.Text = frm.Text
                        Me.tsmiComparCuSimilar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {tsi})
                    End If
                End If
                ' Recomputed on every iteration, so the value left after the loop reflects the
                ' whole set. The menu is disabled when no other window of the active child's type
                ' exists.
                Me.tsmiComparCuSimilar.Enabled = (Me.tsmiComparCuSimilar.DropDownItems.Count <> 0)

                ' j counts every child, including those skipped below, so button names can have
                ' gaps. For example, if the second child is skipped, the third child's button is
                ' named ToolStripButton3.
                j += 1
                Dim tsb As New ToolStripButton
                ' Main buttons pass copilDeviz False. In the shown getPozitieButon this flag is
                ' only forwarded to recursive calls and never changes the level by itself.
                Dim pozitie As Integer = getPozitieButon(frm, False)

                ' Collision rule: if two editors both resolve to level k, the first takes key k
                ' and the second takes k+1, or the next integer above it that is free.
                While _ferestreStergere.ContainsKey(pozitie)
                    pozitie += 1
                End While
                Dim tts As New tsFerestreActiveTag(frm, pozitie)

                tsb.Tag = tts
                tsb.AutoSize = False

                ' A list or editor whose owning window already got a button earlier in this pass
                ' is skipped, because the owner's branch below has already added a button for it.
                ' The check depends on the order of MdiChildren: an owner that appears later does
                ' not cause a skip.
                Dim exista As Boolean = False
                If (TypeOf frm Is frmLista) Then
                    For Each alta As KeyValuePair(Of Integer, ToolStripButton) In _ferestreStergere
                        If (CType(frm, frmLista)._formularDeviz Is CType(alta.Value.Tag, tsFerestreActiveTag).Formular) Then
                            exista = True
                        End If
                    Next
                End If

                If (TypeOf frm Is frmLista_2012) Then
                    For Each alta As KeyValuePair(Of Integer, ToolStripButton) In _ferestreStergere
                        If (CType(frm, frmLista_2012)._formularDeviz Is CType(alta.Value.Tag, tsFerestreActiveTag).Formular) Then
                            exista = True
                        End If
                    Next
                End If

                If (TypeOf frm Is frmDeviz) Then
                    For Each alta As KeyValuePair(Of Integer, ToolStripButton) In _ferestreStergere
                        ' An editor opened from a payment situation is skipped if the situation is
                        ' already listed, because the frmSituatiiPlata branch adds a large button
                        ' for each of its editors.
                        If (CType(frm, frmDeviz).Get_frmSituatiiPlata Is CType(alta.Value.Tag, tsFerestreActiveTag).Formular) Then
                            exista = True
                        End If
                    Next
                End If

                If (TypeOf frm Is frmAtasareEchipamente) Then
                    For Each alta As KeyValuePair(Of Integer, ToolStripButton) In _ferestreStergere
                        If (CType(frm, frmAtasareEchipamente).Get_frmSituatiiPlata Is CType(alta.Value.Tag, tsFerestreActiveTag).Formular) Then
                            exista = True
                        End If
                    Next
                End If

                ' A skipped child adds nothing to the sorted list, even though a tag and a
                ' position were computed for it.
                If (exista) Then
                    Continue For
                End If


                ' Main windows use DimensiuneButonMare, and dependent windows use
                ' DimensiuneButonMic, except the ones added under a payment situation.
                tsb.Size = DimensiuneButonMare
                tsb.TextAlign = ContentAlignment.BottomLeft
                tsb.ImageTransparentColor = Color.Magenta

                ' The main button is inserted before its dependents, so it claims its level first
                ' and the dependents fall onto the next free keys right after it.
                _ferestreStergere.Add(tts.Pozitie, tsb)
                ' The active child is marked both by Checked and by red text. All other children
                ' are unchecked and black.
                If Me.ActiveMdiChild IsNot frm Then
                    tsb.Checked = False
                    tsb.ForeColor = Color.Black
                Else
                    tsb.Checked = True
                    tsb.ForeColor = Color.Red
                End If


                If TypeOf frm Is frmDeviz Then
                    Dim frmDeviz = CType(frm, frmDeviz)

                    ' A button is added only if an add-article window exists for this editor's
                    ' tipAdaugareResursa and cod. getInstance is given the same key, plus a flag
                    ' that is True for every editor type other than AM.
                    If frmAddArtNew.IsInstanced(frmDeviz.tipAdaugareResursa, frmDeviz.cod, True) Then
                        Dim tsAddArt As New ToolStripButton

                        Dim _frmDeviz As frmAddArtNew = frmAddArtNew.getInstance(frmDeviz.tipAdaugareResursa, frmDeviz.cod, True, frmDeviz.tipEditor <> enum_TipEditor.AM)
                        ' getPozitieButon resolves an add-article window to its editor's level
                        ' through _EditorDevizAdaugare. With the editor at key k, this button
                        ' therefore lands at k+1 if that key is free.
                        pozitie = getPozitieButon(_frmDeviz, True)
                        While _ferestreStergere.ContainsKey(pozitie)
                            pozitie += 1
                        End While
                        Dim tsAddArtTTS As New tsFerestreActiveTag(_frmDeviz, pozitie)
                        tsAddArt.Tag = tsAddArtTTS

                        _ferestreStergere.Add(tsAddArtTTS.Pozitie, tsAddArt)

                        tsAddArt.DisplayStyle = ToolStripItemDisplayStyle.Image
                        tsAddArt.Image = My.Resources.EditorDeviz_Adaugare_ArticolSurse
                        tsAddArt.ImageTransparentColor = Color.Magenta
                        tsAddArt.Size = DimensiuneButonMic
                        ' The display style is image only, so this text is not drawn, and no
                        ' tooltip is set for this button.
                        tsAddArt.Text = "btnAddArt"
                    End If

                    ' Looks up the 2012 resource list bound to this editor. Its level also
                    ' resolves through _formularDeviz to the editor's level, so it sits beside the
                    ' editor's button.
                    Dim frmLista As frmLista_2012 = frmLista_2012.getInstanceIfExistsEditorDeviz(CType(frm, frmDeviz))
                    If Not IsNothing(frmLista) Then
                        Dim tslReturneaza As New ToolStripButton
                        pozitie = getPozitieButon(frmLista, True)
                        While _ferestreStergere.ContainsKey(pozitie)
                            pozitie += 1
                        End While
                        Dim btnLstTTS As New tsFerestreActiveTag(frmLista, pozitie)
                        tslReturneaza.Tag = btnLstTTS

                        _ferestreStergere.Add(btnLstTTS.Pozitie, tslReturneaza)

                        tslReturneaza.DisplayStyle = ToolStripItemDisplayStyle.Image
                        tslReturneaza.Image = getImagineButon(frmLista)
                        tslReturneaza.ImageTransparentColor = Color.Magenta
                        tslReturneaza.Size = DimensiuneButonMic
                        tslReturneaza.Text = ""
                        tslReturneaza.ToolTipText = frmLista.Text
                    End If

                    ' A legacy list bound to this editor also gets a small button next to it,
                    ' unless it already has a button from earlier in this pass.
                    For Each lstVeche As Form In Me.MdiChildren
                        ' A match needs both the legacy list type and reference identity between
                        ' the list's _formularDeviz and this editor.
                        If TypeOf lstVeche Is frmLista AndAlso CType(lstVeche, frmLista)._formularDeviz Is frm Then
                            Dim areButon As Boolean = False
                            ' The scan checks the whole list, so a legacy list that got its own
                            ' large button earlier in this pass is not added a second time.
                            For Each alta As KeyValuePair(Of Integer, ToolStripButton) In _ferestreStergere
                                If CType(alta.Value.Tag, tsFerestreActiveTag).Formular Is lstVeche Then
                                    areButon = True
                                End If
                            Next
                            If Not areButon Then
                                Dim tsLstVeche As New ToolStripButton
                                pozitie = getPozitieButon(lstVeche, True)
                                While _ferestreStergere.ContainsKey(pozitie)
                                    pozitie += 1
                                End While
                                Dim tsLstVecheTTS As New tsFerestreActiveTag(lstVeche, pozitie)
                                tsLstVeche.Tag = tsLstVecheTTS

                                _ferestreStergere.Add(tsLstVecheTTS.Pozitie, tsLstVeche)

                                tsLstVeche.DisplayStyle = ToolStripItemDisplayStyle.Image
                                tsLstVeche.Image = getImagineButon(lstVeche)
                                tsLstVeche.ImageTransparentColor = Color.Magenta
                                tsLstVeche.Size = DimensiuneButonMic
                                tsLstVeche.Text = ""
                                tsLstVeche.ToolTipText = lstVeche.Text
                            End If
                        End If
                    Next


                ElseIf TypeOf frm Is frmLista Then
                    ' For a legacy list, a small button is added for its resource-editing window,
                    ' if one is open for that list.
                    Dim frmLista = CType(frm, frmLista)
                    'Button ff editare Resursa Noua
                    If frmEditareResursaLista.isInstanced(frmLista) Then
                        Dim tslEdtRes As New ToolStripButton
                        Dim _frmEditareResursaLista As frmEditareResursaLista = frmEditareResursaLista.getInstance(frmLista)


                        ' frmEditareResursaLista resolves through its Lista to the list's level,
                        ' and from there possibly on to the editor, so this button follows the
                        ' list's button.
                        pozitie = getPozitieButon(_frmEditareResursaLista, True)
                        While _ferestreStergere.ContainsKey(pozitie)
                            pozitie += 1
                        End While
                        Dim tsEdtRisTTS As New tsFerestreActiveTag(_frmEditareResursaLista, pozitie)
                        tslEdtRes.Tag = tsEdtRisTTS

                        _ferestreStergere.Add(tsEdtRisTTS.Pozitie, tslEdtRes)

                        tslEdtRes.DisplayStyle = ToolStripItemDisplayStyle.Image
                        tslEdtRes.Image = My.Resources.EditorDeviz_Adaugare_ArticolSurse
                        tslEdtRes.ImageTransparentColor = Color.Magenta
                        tslEdtRes.Size = DimensiuneButonMic
                        tslEdtRes.Text = ""
                        ' The tooltip shows the list's caption, not the caption of the editing
                        ' window.
                        tslEdtRes.ToolTipText = frmLista.Text
                    End If
                ElseIf TypeOf frm Is frmLista_2012 Then
                    ' Same pattern as the legacy list, but for frm_Caracteristici_2012, which
                    ' resolves through _lista.
                    Dim frmLista = CType(frm, frmLista_2012)
                    'Buton ff editare Resursa Noua
                    If frm_Caracteristici_2012.isInstanced(frmLista) Then
                        Dim tslEdtRes As New ToolStripButton
                        Dim _frmEditareResursaLista As frm_Caracteristici_2012 = frm_Caracteristici_2012.getInstance(frmLista)


                        pozitie = getPozitieButon(_frmEditareResursaLista, True)
                        While _ferestreStergere.ContainsKey(pozitie)
                            pozitie += 1
                        End While
                        Dim tsEdtRisTTS As New tsFerestreActiveTag(_frmEditareResursaLista, pozitie)
                        tslEdtRes.Tag = tsEdtRisTTS

                        _ferestreStergere.Add(tsEdtRisTTS.Pozitie, tslEdtRes)

                        tslEdtRes.DisplayStyle = ToolStripItemDisplayStyle.Image
                        tslEdtRes.Image = My.Resources.EditorDeviz_Adaugare_ArticolSurse
                        tslEdtRes.ImageTransparentColor = Color.Magenta
                        tslEdtRes.Size = DimensiuneButonMic
                        tslEdtRes.Text = ""
                        tslEdtRes.ToolTipText = frmLista.Text
                    End If
                ElseIf TypeOf frm Is frmSituatiiPlata Then
                    ' Every editor and equipment window opened from this situation gets a large,
                    ' captioned button placed after the situation. A Decont editor whose
                    ' Get_frmSituatiiPlata is set resolves to the situation's level,
                    ' DecEditorDecInv, so these buttons take the following free keys.
                    Dim frmSitPlata As frmSituatiiPlata = CType(frm, frmSituatiiPlata)
                    ' The matching checks at the top of the loop skip such editors when they
                    ' appear later in MdiChildren, so each editor normally gets only this button.
                    For Each frmEdDev As frmDeviz In frmDeviz.getInstances(frmSitPlata)
                        Dim tsbEdDv As ToolStripButton
                        Dim tsbEdDvTTS As tsFerestreActiveTag
                        pozitie = getPozitieButon(frmEdDev, True)
                        While _ferestreStergere.ContainsKey(pozitie)
                            pozitie += 1
                        End While
                        tsbEdDvTTS = New tsFerestreActiveTag(frmEdDev, pozitie)
                        tsbEdDv = New ToolStripButton
                        tsbEdDv.Tag = tsbEdDvTTS

                        _ferestreStergere.Add(tsbEdDvTTS.Pozitie, tsbEdDv)
                        tsbEdDv.Image = getImagineButon(frmEdDev)
                        tsbEdDv.ImageTransparentColor = Color.Magenta
                        tsbEdDv.Size = DimensiuneButonMare
                        ' Captions go through getTextButon just like main buttons, because these
                        ' buttons are full size.
                        tsbEdDv.Text = Me.getTextButon(frmEdDev.Text)
                        tsbEdDv.ToolTipText = frmEdDev.Text
                    Next

                    ' Same handling for equipment windows. getPozitieButon maps a Decont one with
                    ' a situation to the situation's level as well.
                    For Each frmEUD As frmAtasareEchipamente In frmAtasareEchipamente.getInstances(CType(frm, frmSituatiiPlata))
                        Dim tsbEUD As ToolStripButton
                        Dim tsbEUDTTS As tsFerestreActiveTag
                        pozitie = getPozitieButon(frmEUD, True)
                        While _ferestreStergere.ContainsKey(pozitie)
                            pozitie += 1
                        End While
                        tsbEUDTTS = New tsFerestreActiveTag(frmEUD, pozitie)
                        tsbEUD = New ToolStripButton
                        tsbEUD.Tag = tsbEUDTTS

                        _ferestreStergere.Add(tsbEUDTTS.Pozitie, tsbEUD)
                        tsbEUD.Image = getImagineButon(frmEUD)
                        tsbEUD.ImageTransparentColor = Color.Magenta
                        tsbEUD.Size = DimensiuneButonMare
                        tsbEUD.Text = Me.getTextButon(frmEUD.Text)

                        tsbEUD.ToolTipText = frmEUD.Text
                    Next
                End If


                ' The main button's caption, image and name are set last. The button was already
                ' placed in the sorted list, so the order of these assignments does not affect its
                ' position.
                tsb.Text = getTextButon(frm.Text)
                tsb.ToolTipText = frm.Text
                tsb.Image = getImagineButon(frm)
                tsb.Name = String.Concat("ToolStripButton", j.ToString())

            Next


            ' Counts only the buttons that belong to one of the five named modules and stay
            ' visible. These counts drive the reset below.
            Dim nrButoaneVizibile As Integer = 0
            ' Values come out in ascending key order, which becomes the left-to-right order on the
            ' bar.
            For Each frm As ToolStripButton In _ferestreStergere.Values
                With frm
                    ' A button of module X is hidden exactly when ModulDeschis is one of the other
                    ' four named modules. It stays visible when ModulDeschis is X, Nedeterminat or
                    ' any other value. For example, with ModulDeschis = Deviz, a Deviz button is
                    ' visible and counted, while an Investitii button is hidden.
                    Select Case CType(frm.Tag, tsFerestreActiveTag).Modul
                        Case enum_ModululFerestrei.Investitii
                            Select Case ModulDeschis
                                Case enum_ModululFerestrei.Deviz, enum_ModululFerestrei.Dictionar, enum_ModululFerestrei.Indicatoare, enum_ModululFerestrei.Resurse
                                    .Visible = False
                                Case Else
                                    nrButoaneVizibile += 1
                                    .Visible = True
                            End Select
                        Case enum_ModululFerestrei.Deviz
                            Select Case ModulDeschis
                                Case enum_ModululFerestrei.Investitii, enum_ModululFerestrei.Dictionar, enum_ModululFerestrei.Indicatoare, enum_ModululFerestrei.Resurse
                                    .Visible = False
                                Case Else
                                    nrButoaneVizibile += 1
                                    .Visible = True
                            End Select
                        Case enum_ModululFerestrei.Dictionar
                            Select Case ModulDeschis
                                Case enum_ModululFerestrei.Investitii, enum_ModululFerestrei.Deviz, enum_ModululFerestrei.Indicatoare, enum_ModululFerestrei.Resurse
                                    .Visible = False
                                Case Else
                                    nrButoaneVizibile += 1
                                    .Visible = True
                            End Select
                        Case enum_ModululFerestrei.Indicatoare
                            Select Case ModulDeschis
                                Case enum_ModululFerestrei.Investitii, enum_ModululFerestrei.Deviz, enum_ModululFerestrei.Dictionar, enum_ModululFerestrei.Resurse
                                    .Visible = False
                                Case Else
                                    nrButoaneVizibile += 1
                                    .Visible = True
                            End Select
                        Case enum_ModululFerestrei.Resurse
                            Select Case ModulDeschis
                                Case enum_ModululFerestrei.Investitii, enum_ModululFerestrei.Deviz, enum_ModululFerestrei.Dictionar, enum_ModululFerestrei.Indicatoare
                                    .Visible = False
                                Case Else
                                    nrButoaneVizibile += 1
                                    .Visible = True
                            End Select
                        ' Buttons of any other module are always visible but are not counted, so
                        ' they alone cannot prevent the reset.
                        Case Else
                            .Visible = True
                    End Select
                End With
                ' Hidden buttons are still added to the bar, so changing Visible later shows them
                ' without a rebuild.
                Me.tsFerestreActive.Items.Add(frm)
            Next

            ' If the open module has no visible button, ModulDeschis falls back to Nedeterminat
            ' and the list is rebuilt. The inner call sees Nedeterminat, so this condition is
            ' false there and the recursion stops after one level. The outer call then continues,
            ' so activareFerestreCopii and the formatting below run again.
            If nrButoaneVizibile = 0 AndAlso ModulDeschis <> enum_ModululFerestrei.Nedeterminat Then
                ModulDeschis = enum_ModululFerestrei.Nedeterminat
                refreshWindowList()
            End If

            ' Kept in its own Try so that a failure here still lets the four tool strips below be
            ' formatted.
            Try
                activareFerestreCopii()

            Catch ex As Exception
                MessageBox.Show("Eroarea fatala ToolStrip: " & ex.ToString)
            End Try

            ' The four tool strips are re-styled on every refresh, including the refresh reached
            ' through the recursive call.
            SetariFormatare.FormateazaToolStrip(cpm_tlsActivitatiResurse)
            SetariFormatare.FormateazaToolStrip(cpm_tlsResurse)
            SetariFormatare.FormateazaToolStrip(cpm_tlsProiect)
            SetariFormatare.FormateazaToolStrip(cpm_tlsRapoarte)
        Catch ex As Exception
            MessageBox.Show("Eroarea fatala ToolStrip: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Limits captions to 17 characters. A longer caption keeps its first 14 characters followed by
    ''' "...", for a total of 17. For example, "Deviz Estimativ Nr 12" (21 characters) becomes
    ''' "Deviz Estimati...", while a caption of exactly 17 characters is returned unchanged.
    ''' </summary>
    Private ReadOnly Property getTextButon(ByVal numeComplet As String) As String

        Get
            Dim nrCaractere As Integer = 17

            If numeComplet.Length > nrCaractere Then
                Return numeComplet.Substring(0, nrCaractere - 3) + "..."
            End If
            Return numeComplet
        End Get
    End Property

    ''' <summary>
    ''' Maps a form to its button level. Select Case True takes the first TypeOf branch that
    ''' matches, so branch order matters for derived types. Dependent windows recurse to their
    ''' owner: for example, frmEditareResursaLista goes to its Lista, then to that list's
    ''' _formularDeviz editor, and returns EstEditor for an estimate editor. copilDeviz is passed
    ''' unchanged through each recursive call.
    ''' </summary>
    Private ReadOnly Property getPozitieButon(ByVal frm As Form, Optional ByVal copilDeviz As Boolean = False) As NivelButoaneBara

        Get
            Dim pozitie As NivelButoaneBara = NivelButoaneBara.Nedefinit

            Select Case True

                Case TypeOf frm Is frmInvestitii_2011
                    Dim frmInv As frmInvestitii_2011 = CType(frm, frmInvestitii_2011)
                    ' A TipFereastra value not listed here leaves the level at Nedefinit, which
                    ' triggers the message below.
                    Select Case frmInv.TipFereastra
                        Case enum_TipFereastraInvestitii.AM
                            pozitie = NivelButoaneBara.AMInvestitii
                        Case enum_TipFereastraInvestitii.Estimativ
                            pozitie = NivelButoaneBara.EstInvestitii
                        Case enum_TipFereastraInvestitii.Decont
                            pozitie = NivelButoaneBara.DecInvestitii
                        Case enum_TipFereastraInvestitii.DG
                            pozitie = NivelButoaneBara.DGSabloane
                    End Select

                Case TypeOf frm Is frmConfigurareInvestitie2
                    Dim frmConfig As frmConfigurareInvestitie2 = CType(frm, frmConfigurareInvestitie2)
                    Select Case frmConfig._tipFereastra
                        Case enum_TipFereastraInvestitii.AM
                            pozitie = NivelButoaneBara.AMConfigurare
                        Case enum_TipFereastraInvestitii.Estimativ
                            pozitie = NivelButoaneBara.EstConfigurare
                        Case enum_TipFereastraInvestitii.Decont
                            pozitie = NivelButoaneBara.DecConfigurare
                        ' If these kinds have no _formularDeviz, the level stays Nedefinit and the
                        ' message is shown.
                        Case enum_TipFereastraInvestitii.Investitii, enum_TipFereastraInvestitii.edCorect
                            ' Opened from an estimate's or a settlement's editor: that editor's level.
                            If Not IsNothing(frmConfig._formularDeviz) Then
                                pozitie = getPozitieButon(frmConfig._formularDeviz, copilDeviz)
                            End If
                    End Select
                Case TypeOf frm Is frmDeviz
                    Dim frmDV As frmDeviz = CType(frm, frmDeviz)
                    Select Case frmDV.tipEditor
                        Case enum_TipEditor.AM
                            pozitie = NivelButoaneBara.AMEditor
                        Case enum_TipEditor.Estimativ
                            pozitie = NivelButoaneBara.EstEditor
                        Case enum_TipEditor.Decont
                            ' A settlement editor opened from a payment situation takes the
                            ' situation's level, DecEditorDecInv, so it groups with the situation.
                            ' Otherwise it gets its own DecEditor level.
                            If Not IsNothing(frmDV.Get_frmSituatiiPlata) Then

                                pozitie = getPozitieButon(frmDV.Get_frmSituatiiPlata, copilDeviz)

                            Else
                                pozitie = NivelButoaneBara.DecEditor
                            End If
                    End Select
                ' An add-article window with no _EditorDevizAdaugare falls through to Nedefinit.
                Case TypeOf frm Is frmAddArtNew
                    Dim frmAddArtNew As frmAddArtNew = CType(frm, frmAddArtNew)
                    If Not IsNothing(frmAddArtNew._EditorDevizAdaugare) Then
                        pozitie = getPozitieButon(frmAddArtNew._EditorDevizAdaugare, copilDeviz)
                    End If
                Case TypeOf frm Is frmEditareNormaCompusa
                    Dim frmNorma As frmEditareNormaCompusa = CType(frm, frmEditareNormaCompusa)
                    If Not IsNothing(frmNorma._formularDeviz) Then
                        pozitie = getPozitieButon(frmNorma._formularDeviz, copilDeviz)
                    End If
                Case TypeOf frm Is frmLista
                    Dim frmLista As frmLista = CType(frm, frmLista)
                    ' A list bound to an editor takes the editor's level. An unbound list is
                    ' placed by _tipLista, and any other list type yields Nedefinit.
                    If Not IsNothing(frmLista._formularDeviz) Then
                        pozitie = getPozitieButon(frmLista._formularDeviz, copilDeviz)
                    Else
                        Select Case frmLista._tipLista
                            Case enum_TipEditor.Estimativ
                                pozitie = NivelButoaneBara.EstListaResurse
                            Case enum_TipEditor.Decont
                                pozitie = NivelButoaneBara.DecListaResurse
                            Case enum_TipEditor.frmProfile
                                pozitie = NivelButoaneBara.EstBazaPret
                        End Select
                    End If
                Case TypeOf frm Is frmLista_2012
                    Dim frmLista As frmLista_2012 = CType(frm, frmLista_2012)
                    If Not IsNothing(frmLista._formularDeviz) Then
                        pozitie = getPozitieButon(frmLista._formularDeviz, copilDeviz)
                    Else
                        Select Case frmLista._tipLista
                            Case enum_TipEditor.Estimativ
                                pozitie = NivelButoaneBara.EstListaResurse
                            Case enum_TipEditor.Decont
                                pozitie = NivelButoaneBara.DecListaResurse
                            Case enum_TipEditor.frmProfile
                                pozitie = NivelButoaneBara.EstBazaPret
                        End Select
                    End If

                Case TypeOf frm Is frmAtasareEchipamente
                    Dim frmAtasareEchipamente As frmAtasareEchipamente = CType(frm, frmAtasareEchipamente)
                    Select Case frmAtasareEchipamente._tipFereastra
                        Case enum_TipFereastraInvestitii.Estimativ
                            pozitie = NivelButoaneBara.EstEditorUtilajeDotari
                        Case enum_TipFereastraInvestitii.Decont
                            If Not IsNothing(frmAtasareEchipamente.Get_frmSituatiiPlata) Then
                                pozitie = getPozitieButon(frmAtasareEchipamente.Get_frmSituatiiPlata, copilDeviz)
                            Else
                                pozitie = NivelButoaneBara.DecEditorUtilajeDotari
                            End If
                        ' The AM kind maps to AMInvestitii, the same level as an AM investment
                        ' window, so the caller's collision loop moves one of them to the next
                        ' free key.
                        Case enum_TipFereastraInvestitii.AM
                            pozitie = NivelButoaneBara.AMInvestitii
                    End Select

                Case TypeOf frm Is frmDosarRaportare1
                    Dim frmDosarRaportare1 As frmDosarRaportare1 = CType(frm, frmDosarRaportare1)
                    Select Case frmDosarRaportare1._tipFereastra
                        Case enum_TipFereastraInvestitii.AM
                            pozitie = NivelButoaneBara.AMDosarRaportare
                        Case enum_TipFereastraInvestitii.Estimativ
                            pozitie = NivelButoaneBara.EstDosarRaportare
                        Case enum_TipFereastraInvestitii.Decont
                            pozitie = NivelButoaneBara.DecDosarRaportare
                    End Select
                Case TypeOf frm Is frmDosarRaportare_2012
                    Dim frmDosarRaportare1 As frmDosarRaportare_2012 = CType(frm, frmDosarRaportare_2012)
                    Select Case frmDosarRaportare1._tipFereastra
                        Case enum_TipFereastraInvestitii.AM
                            pozitie = NivelButoaneBara.AMDosarRaportare
                        Case enum_TipFereastraInvestitii.Estimativ
                            pozitie = NivelButoaneBara.EstDosarRaportare
                        Case enum_TipFereastraInvestitii.Decont
                            pozitie = NivelButoaneBara.DecDosarRaportare
                    End Select
                Case TypeOf frm Is frmSabloaneDevizGeneral
                    pozitie = NivelButoaneBara.DGSablon
                Case TypeOf frm Is frmIndicatoare
                    pozitie = NivelButoaneBara.Indicatoare
                Case TypeOf frm Is frmResurse
                    pozitie = NivelButoaneBara.Resurse
                Case TypeOf frm Is GarneTo.ConstructPM.frmActivitati
                    pozitie = NivelButoaneBara.PMActivitati

                ' Both resource-editing windows resolve through their list. A missing list leaves
                ' Nedefinit.
                Case TypeOf frm Is frmEditareResursaLista

                    Dim frmEditRes As frmEditareResursaLista = CType(frm, frmEditareResursaLista)
                    Dim frmLista As frmLista = frmEditRes.Lista

                    If Not IsNothing(frmLista) Then
                        pozitie = getPozitieButon(frmLista, copilDeviz)
                    End If

                Case TypeOf frm Is frm_Caracteristici_2012

                    Dim frmEditRes As frm_Caracteristici_2012 = CType(frm, frm_Caracteristici_2012)
                    Dim frmLista As frmLista_2012 = frmEditRes._lista

                    If Not IsNothing(frmLista) Then
                        pozitie = getPozitieButon(frmLista, copilDeviz)
                    End If

                Case TypeOf frm Is frmDictionare
                    pozitie = NivelButoaneBara.Dictionare
                ' Both comparison windows share one level, so the collision loop orders them by
                ' their order in MdiChildren.
                Case TypeOf frm Is ComparativInvestitii.frmComparativ, TypeOf frm Is ComparativInvestitii.frmRaportComparativ
                    pozitie = NivelButoaneBara.EstComparativInvestitie
                Case TypeOf frm Is frmWebBrowser
                    pozitie = NivelButoaneBara.WebBrowser
                Case TypeOf frm Is frmSituatiiPlata
                    pozitie = NivelButoaneBara.DecEditorDecInv
                Case TypeOf frm Is GarneTo.DevizGeneral.frmEditareDevizGeneral
                    pozitie = NivelButoaneBara.EstDevizGeneral

                Case TypeOf frm Is frmPM
                    pozitie = NivelButoaneBara.EstPM

            End Select

            ' This check runs on every call, including recursive ones and every refresh. An
            ' unmapped form therefore shows this message each time the bar is rebuilt, and its
            ' button is still added at the Nedefinit level.
            If pozitie = NivelButoaneBara.Nedefinit Then
                MessageBox.Show("Nesetat pozitie buton pentru tipul " & frm.GetType().ToString())
            End If

            Return pozitie
        End Get

    End Property


#End Region

End Class
