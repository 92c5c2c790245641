Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeviz))
        Me.tsmiNouResursaManopera.Image = My.Resources.Resources.Resurse_Adaugare_2_Manopera
        Me.tsmiNouResursaManopera.Name = "tsmiNouResursaManopera"
        Me.tsmiNouResursaManopera.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.tsmiNouResursaManopera.Size = New System.Drawing.Size(174, 22)
        Me.tsmiNouResursaManopera.Text = "Manopera"
        '
        'tsmiNouResursaUtilaj
        '
        Me.tsmiNouResursaUtilaj.Image = My.Resources.Resources.Resurse_Adaugare_3_Utilaj
        Me.tsmiNouResursaUtilaj.Name = "tsmiNouResursaUtilaj"
        Me.tsmiNouResursaUtilaj.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.tsmiNouResursaUtilaj.Size = New System.Drawing.Size(174, 22)
        Me.tsmiNouResursaUtilaj.Text = "Utilaj"
        '
        'tsmiNouResursaTransport
        '
        Me.tsmiNouResursaTransport.Image = My.Resources.Resources.Resurse_Adaugare_4_Transport
        Me.tsmiNouResursaTransport.Name = "tsmiNouResursaTransport"
        Me.tsmiNouResursaTransport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmiNouResursaTransport.Size = New System.Drawing.Size(174, 22)
        Me.tsmiNouResursaTransport.Text = "Transport"
        '
        'tsmiNouResursaListaResurse
        '
        Me.tsmiNouResursaListaResurse.Image = My.Resources.Resources.Resurse_5_ListaResurse
        Me.tsmiNouResursaListaResurse.Name = "tsmiNouResursaListaResurse"
        Me.tsmiNouResursaListaResurse.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.tsmiNouResursaListaResurse.Size = New System.Drawing.Size(174, 22)
        Me.tsmiNouResursaListaResurse.Text = "Lista resurse"
        '
        'tsmiNouResursaMijlocDeTransport
        '
        Me.tsmiNouResursaMijlocDeTransport.Image = My.Resources.Resources.Resurse_Adaugare_4_Transport
        Me.tsmiNouResursaMijlocDeTransport.Name = "tsmiNouResursaMijlocDeTransport"
        Me.tsmiNouResursaMijlocDeTransport.Size = New System.Drawing.Size(174, 22)
        Me.tsmiNouResursaMijlocDeTransport.Text = "Mijloc de transport"
        '
        'tsmiNouPartener
        '
        Me.tsmiNouPartener.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNouPartenerBeneficiar, Me.tsmiNouPartenerExecutant, Me.tsmiNouPartenerProiectant, Me.tsmiNouPartenerFurnizor, Me.tsmiNouPartenerAsociat, Me.tsmiNouPartenerSubcontractant})
        Me.tsmiNouPartener.Name = "tsmiNouPartener"
        Me.tsmiNouPartener.Size = New System.Drawing.Size(144, 22)
        Me.tsmiNouPartener.Text = "Partener nou"
        '
        'tsmiNouPartenerBeneficiar
        '
        Me.tsmiNouPartenerBeneficiar.Name = "tsmiNouPartenerBeneficiar"
        Me.tsmiNouPartenerBeneficiar.Size = New System.Drawing.Size(155, 22)
        Me.tsmiNouPartenerBeneficiar.Text = "Beneficiar"
        '
        'tsmiNouPartenerExecutant
        '
        Me.tsmiNouPartenerExecutant.Name = "tsmiNouPartenerExecutant"
        Me.tsmiNouPartenerExecutant.Size = New System.Drawing.Size(155, 22)
        Me.tsmiNouPartenerExecutant.Text = "Executant"
        '
        'tsmiNouPartenerProiectant
        '
        Me.tsmiNouPartenerProiectant.Name = "tsmiNouPartenerProiectant"
        Me.tsmiNouPartenerProiectant.Size = New System.Drawing.Size(155, 22)
        Me.tsmiNouPartenerProiectant.Text = "Proiectant"
        '
        'tsmiNouPartenerFurnizor
        '
        Me.tsmiNouPartenerFurnizor.Name = "tsmiNouPartenerFurnizor"
        Me.tsmiNouPartenerFurnizor.Size = New System.Drawing.Size(155, 22)
        Me.tsmiNouPartenerFurnizor.Text = "Furnizor"
        '
        'tsmiNouPartenerAsociat
        '
        Me.tsmiNouPartenerAsociat.Name = "tsmiNouPartenerAsociat"
        Me.tsmiNouPartenerAsociat.Size = New System.Drawing.Size(155, 22)
        Me.tsmiNouPartenerAsociat.Text = "Asociat"
        '
        'tsmiNouPartenerSubcontractant
        '
        Me.tsmiNouPartenerSubcontractant.Name = "tsmiNouPartenerSubcontractant"
        Me.tsmiNouPartenerSubcontractant.Size = New System.Drawing.Size(155, 22)
        Me.tsmiNouPartenerSubcontractant.Text = "Subcontractant"
        '
        'tsmiImportLCLInDeviz
        '
        Me.tsmiImportLCLInDeviz.Name = "tsmiImportLCLInDeviz"
        Me.tsmiImportLCLInDeviz.Size = New System.Drawing.Size(176, 22)
        Me.tsmiImportLCLInDeviz.Text = "Import LCL in deviz"
        '
        'tsmiNouDeviz
        '
        Me.tsmiNouDeviz.Name = "tsmiNouDeviz"
        Me.tsmiNouDeviz.Size = New System.Drawing.Size(176, 22)
        Me.tsmiNouDeviz.Text = "Deviz"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(215, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = My.Resources.Resources.Editare_CUT
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources.Editare_COPY
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.DropDown = Me.cmsOptiuniPaste
        Me.PasteToolStripMenuItem.Enabled = False
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.Editare_PASTE
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'cmsOptiuniPaste
        '
        Me.cmsOptiuniPaste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPasteDeasupraPozitiei, Me.tsmiPasteSubPozitie, Me.tsmiPasteUltimaPozitie, Me.tsmiPasteInlocuire})
        Me.cmsOptiuniPaste.Name = "cmsAfiseazaDetaliiArticolContainer"
        Me.cmsOptiuniPaste.OwnerItem = Me.ctmPaste
        Me.cmsOptiuniPaste.Size = New System.Drawing.Size(165, 92)
        '
        'tsmiPasteDeasupraPozitiei
        '
        Me.tsmiPasteDeasupraPozitiei.Name = "tsmiPasteDeasupraPozitiei"
        Me.tsmiPasteDeasupraPozitiei.Size = New System.Drawing.Size(164, 22)
        Me.tsmiPasteDeasupraPozitiei.Text = "Deasupra Pozitiei"
        '
        'tsmiPasteSubPozitie
        '
        Me.tsmiPasteSubPozitie.Name = "tsmiPasteSubPozitie"
        Me.tsmiPasteSubPozitie.Size = New System.Drawing.Size(164, 22)
        Me.tsmiPasteSubPozitie.Text = "Sub Pozitie"
        '
        'tsmiPasteUltimaPozitie
        '
        Me.tsmiPasteUltimaPozitie.Name = "tsmiPasteUltimaPozitie"
        Me.tsmiPasteUltimaPozitie.Size = New System.Drawing.Size(164, 22)
        Me.tsmiPasteUltimaPozitie.Text = "Ultima Pozitie"
        '
        'tsmiPasteInlocuire
        '
        Me.tsmiPasteInlocuire.Name = "tsmiPasteInlocuire"
        Me.tsmiPasteInlocuire.Size = New System.Drawing.Size(164, 22)
        Me.tsmiPasteInlocuire.Text = "Inlocuire"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = My.Resources.Resources.Editare_DELETE
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(215, 6)
        '
        'tsmiMoveUp
        '
        Me.tsmiMoveUp.Image = My.Resources.Resources.Editare_Move_UP
        Me.tsmiMoveUp.Name = "tsmiMoveUp"
        Me.tsmiMoveUp.Size = New System.Drawing.Size(218, 22)
        Me.tsmiMoveUp.Text = "Muta linia sus"
        '
        'tsmiMoveDown
        '
        Me.tsmiMoveDown.Image = My.Resources.Resources.Editare_Move_DOWN
        Me.tsmiMoveDown.Name = "tsmiMoveDown"
        Me.tsmiMoveDown.Size = New System.Drawing.Size(218, 22)
        Me.tsmiMoveDown.Text = "Muta linia jos"
        '
        'tsmiAfisareReteta
        '
        Me.tsmiAfisareReteta.Image = My.Resources.Resources.Vizualizare_Expand
        Me.tsmiAfisareReteta.Name = "tsmiAfisareReteta"
        Me.tsmiAfisareReteta.Size = New System.Drawing.Size(218, 22)
        Me.tsmiAfisareReteta.Text = "Afisare reteta"
        '
        'tsmiRestrangeReteta
        '
        Me.tsmiRestrangeReteta.Image = My.Resources.Resources.Vizualizare_Collapse
        Me.tsmiRestrangeReteta.Name = "tsmiRestrangeReteta"
        Me.tsmiRestrangeReteta.Size = New System.Drawing.Size(218, 22)
        Me.tsmiRestrangeReteta.Text = "Restrange reteta"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(215, 6)
        '
        'tsmiCautare
        '
        Me.tsmiCautare.Image = My.Resources.Resources.Editare_Cautare_1
        Me.tsmiCautare.Name = "tsmiCautare"
        Me.tsmiCautare.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.tsmiCautare.Size = New System.Drawing.Size(218, 22)
        Me.tsmiCautare.Text = "Cautare"
        '
        'tsmiSelecteazaAG
        '
        Me.tsmiSelecteazaAG.Image = My.Resources.Resources.EditorDeviz_SelectareArticoleGenerice
        Me.tsmiSelecteazaAG.Name = "tsmiSelecteazaAG"
        Me.tsmiSelecteazaAG.Size = New System.Drawing.Size(218, 22)
        Me.tsmiSelecteazaAG.Text = "Selecteaza articole generice"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(215, 6)
        '
        'tsmiAdaugare
        '
        Me.tsmiAdaugare.Image = My.Resources.Resources.EditorDeviz_Adaugare_ArticolSurse
        Me.tsmiAdaugare.Name = "tsmiAdaugare"
        Me.tsmiAdaugare.Size = New System.Drawing.Size(218, 22)
        Me.tsmiAdaugare.Text = "Adaugare articol"
        '
        'tsmiAdaugareArticolGeneric
        '
        Me.tsmiAdaugareArticolGeneric.Image = My.Resources.Resources.EditorDeviz_Adaugare_ArticolGeneric
        Me.tsmiAdaugareArticolGeneric.Name = "tsmiAdaugareArticolGeneric"
        Me.tsmiAdaugareArticolGeneric.Size = New System.Drawing.Size(218, 22)
        Me.tsmiAdaugareArticolGeneric.Text = "Adaugare articol generic"
        '
        'tsmiAdaugareSF_meniu
        '
        Me.tsmiAdaugareSF_meniu.Image = My.Resources.Resources.EditorDeviz_Adaugare_StadiuFizic
        Me.tsmiAdaugareSF_meniu.Name = "tsmiAdaugareSF_meniu"
        Me.tsmiAdaugareSF_meniu.Size = New System.Drawing.Size(218, 22)
        Me.tsmiAdaugareSF_meniu.Text = "Adaugare stadiu fizic"
        '
        'tsmiGrupare
        '
        Me.tsmiGrupare.Image = My.Resources.Resources.Diverse_Grupare
        Me.tsmiGrupare.Name = "tsmiGrupare"
        Me.tsmiGrupare.Size = New System.Drawing.Size(218, 22)
        Me.tsmiGrupare.Text = "Grupare"
        '
        'tsmiDegrupare
        '
        Me.tsmiDegrupare.Image = My.Resources.Resources.Diverse_Degrupare
        Me.tsmiDegrupare.Name = "tsmiDegrupare"
        Me.tsmiDegrupare.Size = New System.Drawing.Size(218, 22)
        Me.tsmiDegrupare.Text = "Degrupare"
        '
        'EditareRetetaToolStripMenuItem
        '
        Me.EditareRetetaToolStripMenuItem.Image = My.Resources.Resources.Diverse_Editare
        Me.EditareRetetaToolStripMenuItem.Name = "EditareRetetaToolStripMenuItem"
        Me.EditareRetetaToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.EditareRetetaToolStripMenuItem.Text = "Editare reteta"
        '
        'tsmiListeResurse
        '
        Me.tsmiListeResurse.Image = My.Resources.Resources.aaaaaa___Modificare
        Me.tsmiListeResurse.Name = "tsmiListeResurse"
        Me.tsmiListeResurse.Size = New System.Drawing.Size(218, 22)
        Me.tsmiListeResurse.Text = "Liste de resurse"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(215, 6)
        '
        'SirCalculCantitateToolStripMenuItem
        '
        Me.SirCalculCantitateToolStripMenuItem.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.SirCalculCantitateToolStripMenuItem.Name = "SirCalculCantitateToolStripMenuItem"
        Me.SirCalculCantitateToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.SirCalculCantitateToolStripMenuItem.Text = "Calcul cantitate"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDown = Me.cmsCalculSporuri
        Me.ToolStripMenuItem10.Image = My.Resources.Resources.Vizualizare_PreluareFormula
        Me.ToolStripMenuItem10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem10.Text = "Spor pret, Spor consum"
        Me.ToolStripMenuItem10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmsCalculSporuri
        '
        Me.cmsCalculSporuri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCalculeazaSporuriCantitate, Me.tsmiCalculeazaSporuriPret, Me.ToolStripSeparator2, Me.tsmiCalculeazaIndexConsum, Me.tsmiCalculeazaIndexCantitateArticole, Me.ToolStripMenuItem11, Me.tsmiEliminaSporuriCantitate, Me.tsmiEliminaSporuriPret})
        Me.cmsCalculSporuri.Name = "cmsTotaluri"
        Me.cmsCalculSporuri.OwnerItem = Me.btnCalculInves
        Me.cmsCalculSporuri.Size = New System.Drawing.Size(234, 148)
        '
        'tsmiCalculeazaSporuriCantitate
        '
        Me.tsmiCalculeazaSporuriCantitate.Image = My.Resources.Resources.CalculSporuri_Cantitate_Calculeaza
        Me.tsmiCalculeazaSporuriCantitate.Name = "tsmiCalculeazaSporuriCantitate"
        Me.tsmiCalculeazaSporuriCantitate.Size = New System.Drawing.Size(233, 22)
        Me.tsmiCalculeazaSporuriCantitate.Text = "Spor consum de resurse"
        '
        'tsmiCalculeazaSporuriPret
        '
        Me.tsmiCalculeazaSporuriPret.Image = My.Resources.Resources.CalculSporuri_Pret_Calculeaza
        Me.tsmiCalculeazaSporuriPret.Name = "tsmiCalculeazaSporuriPret"
        Me.tsmiCalculeazaSporuriPret.Size = New System.Drawing.Size(233, 22)
        Me.tsmiCalculeazaSporuriPret.Text = "Spor preturi resurse"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(230, 6)
        '
        'tsmiCalculeazaIndexConsum
        '
        Me.tsmiCalculeazaIndexConsum.Image = My.Resources.Resources.CalculSporuri_Cantitate_Calculeaza
        Me.tsmiCalculeazaIndexConsum.Name = "tsmiCalculeazaIndexConsum"
        Me.tsmiCalculeazaIndexConsum.Size = New System.Drawing.Size(233, 22)
        Me.tsmiCalculeazaIndexConsum.Text = "Modificare consum de resurse"
        '
        'tsmiCalculeazaIndexCantitateArticole
        '
        Me.tsmiCalculeazaIndexCantitateArticole.Image = My.Resources.Resources.CalculSporuri_Cantitate_Calculeaza
        Me.tsmiCalculeazaIndexCantitateArticole.Name = "tsmiCalculeazaIndexCantitateArticole"
        Me.tsmiCalculeazaIndexCantitateArticole.Size = New System.Drawing.Size(233, 22)
        Me.tsmiCalculeazaIndexCantitateArticole.Text = "Modificare cantitati articole"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(230, 6)
        '
        'tsmiEliminaSporuriCantitate
        '
        Me.tsmiEliminaSporuriCantitate.Image = My.Resources.Resources.CalculSporuri_Cantitate_Elimina
        Me.tsmiEliminaSporuriCantitate.Name = "tsmiEliminaSporuriCantitate"
        Me.tsmiEliminaSporuriCantitate.Size = New System.Drawing.Size(233, 22)
        Me.tsmiEliminaSporuriCantitate.Text = "Elimina spor consum"
        '
        'tsmiEliminaSporuriPret
        '
        Me.tsmiEliminaSporuriPret.Image = My.Resources.Resources.CalculSporuri_Pret_Elimina
        Me.tsmiEliminaSporuriPret.Name = "tsmiEliminaSporuriPret"
        Me.tsmiEliminaSporuriPret.Size = New System.Drawing.Size(233, 22)
        Me.tsmiEliminaSporuriPret.Text = "Elimina spor pret"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDown = Me.cmsCalculSporuri
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.Vizualizare_PreluareFormula
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripDropDownButton1.Text = "Calcul invers"
        Me.ToolStripDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CalculareToolStripMenuItem
        '
        Me.CalculareToolStripMenuItem.DropDown = Me.cmsOptiuniCalculare
        Me.CalculareToolStripMenuItem.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.CalculareToolStripMenuItem.Name = "CalculareToolStripMenuItem"
        Me.CalculareToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.CalculareToolStripMenuItem.Text = "Calculare"
        '
        'cmsOptiuniCalculare
        '
        Me.cmsOptiuniCalculare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCalculeazaInLei, Me.tsmiCalculeazaInEuro})
        Me.cmsOptiuniCalculare.Name = "cmsOptiuniCalculare"
        Me.cmsOptiuniCalculare.OwnerItem = Me.tsbtnOptiuniCalculare
        Me.cmsOptiuniCalculare.Size = New System.Drawing.Size(171, 48)
        '
        'tsmiCalculeazaInLei
        '
        Me.tsmiCalculeazaInLei.Checked = True
        Me.tsmiCalculeazaInLei.CheckOnClick = True
        Me.tsmiCalculeazaInLei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiCalculeazaInLei.Name = "tsmiCalculeazaInLei"
        Me.tsmiCalculeazaInLei.Size = New System.Drawing.Size(170, 22)
        Me.tsmiCalculeazaInLei.Text = "Calculeaza in lei"
        '
        'tsmiCalculeazaInEuro
        '
        Me.tsmiCalculeazaInEuro.Name = "tsmiCalculeazaInEuro"
        Me.tsmiCalculeazaInEuro.Size = New System.Drawing.Size(170, 22)
        Me.tsmiCalculeazaInEuro.Text = "Calculeaza in euro"
        '
        'ctmCalcul
        '
        Me.ctmCalcul.DropDown = Me.cmsOptiuniCalculare
        Me.ctmCalcul.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.ctmCalcul.Name = "ctmCalcul"
        Me.ctmCalcul.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.ctmCalcul.Size = New System.Drawing.Size(218, 22)
        Me.ctmCalcul.Text = "Calculare"
        '
        'tsmiReindexarePozitii
        '
        Me.tsmiReindexarePozitii.Image = My.Resources.Resources.General_Recalculare_Pozitie
        Me.tsmiReindexarePozitii.Name = "tsmiReindexarePozitii"
        Me.tsmiReindexarePozitii.Size = New System.Drawing.Size(218, 22)
        Me.tsmiReindexarePozitii.Text = "Reindexare pozitii"
        '
        'tsmiRaportAM
        '
        Me.tsmiRaportAM.DropDown = Me.cmsRapoarteAM
        Me.tsmiRaportAM.Image = My.Resources.Resources.General_Printer
        Me.tsmiRaportAM.Name = "tsmiRaportAM"
        Me.tsmiRaportAM.Size = New System.Drawing.Size(218, 22)
        Me.tsmiRaportAM.Text = "Rapoarte"
        '
        'cmsRapoarteAM
        '
        Me.cmsRapoarteAM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsC5AM, Me.cmsC6AM, Me.cmsC7AM, Me.cmsC8AM, Me.cmsC9AM, Me.ToolStripSeparator9, Me.cmsOptiuniRaportareAM})
        Me.cmsRapoarteAM.Name = "cmsRapoarteDeviz"
        Me.cmsRapoarteAM.OwnerItem = Me.tsmiRaportAM
        Me.cmsRapoarteAM.Size = New System.Drawing.Size(185, 142)
        '
        'cmsC5AM
        '
        Me.cmsC5AM.Image = CType(resources.GetObject("cmsC5AM.Image"), System.Drawing.Image)
        Me.cmsC5AM.Name = "cmsC5AM"
        Me.cmsC5AM.Size = New System.Drawing.Size(184, 22)
        Me.cmsC5AM.Text = "AM"
        '
        'cmsC6AM
        '
        Me.cmsC6AM.Image = CType(resources.GetObject("cmsC6AM.Image"), System.Drawing.Image)
        Me.cmsC6AM.Name = "cmsC6AM"
        Me.cmsC6AM.Size = New System.Drawing.Size(184, 22)
        Me.cmsC6AM.Text = "C6"
        '
        'cmsC7AM
        '
        Me.cmsC7AM.Image = CType(resources.GetObject("cmsC7AM.Image"), System.Drawing.Image)
        Me.cmsC7AM.Name = "cmsC7AM"
        Me.cmsC7AM.Size = New System.Drawing.Size(184, 22)
        Me.cmsC7AM.Text = "C7"
        '
        'cmsC8AM
        '
        Me.cmsC8AM.Image = CType(resources.GetObject("cmsC8AM.Image"), System.Drawing.Image)
        Me.cmsC8AM.Name = "cmsC8AM"
        Me.cmsC8AM.Size = New System.Drawing.Size(184, 22)
        Me.cmsC8AM.Text = "C8"
        '
        'cmsC9AM
        '
        Me.cmsC9AM.Image = CType(resources.GetObject("cmsC9AM.Image"), System.Drawing.Image)
        Me.cmsC9AM.Name = "cmsC9AM"
        Me.cmsC9AM.Size = New System.Drawing.Size(184, 22)
        Me.cmsC9AM.Text = "C9"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(181, 6)
        '
        'cmsOptiuniRaportareAM
        '
        Me.cmsOptiuniRaportareAM.Image = My.Resources.Resources.Investitii_OptiuniRaportare
        Me.cmsOptiuniRaportareAM.Name = "cmsOptiuniRaportareAM"
        Me.cmsOptiuniRaportareAM.Size = New System.Drawing.Size(184, 22)
        Me.cmsOptiuniRaportareAM.Text = "Configurare rapoarte"
        '
        'tsddbRapoarteAM
        '
        Me.tsddbRapoarteAM.AutoSize = False
        Me.tsddbRapoarteAM.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsddbRapoarteAM.DropDown = Me.cmsRapoarteAM
        Me.tsddbRapoarteAM.Image = My.Resources.Resources.General_Printer
        Me.tsddbRapoarteAM.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbRapoarteAM.Name = "tsddbRapoarteAM"
        Me.tsddbRapoarteAM.Size = New System.Drawing.Size(42, 36)
        Me.tsddbRapoarteAM.Text = "Rapoarte"
        Me.tsddbRapoarteAM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiRaportDeviz
        '
        Me.tsmiRaportDeviz.DropDown = Me.cmsRapoarteDeviz
        Me.tsmiRaportDeviz.Image = My.Resources.Resources.General_Printer
        Me.tsmiRaportDeviz.Name = "tsmiRaportDeviz"
        Me.tsmiRaportDeviz.Size = New System.Drawing.Size(218, 22)
        Me.tsmiRaportDeviz.Text = "Rapoarte"
        '
        'cmsRapoarteDeviz
        '
        Me.cmsRapoarteDeviz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuC4, Me.mnuC5, Me.mnuC6, Me.mnuC7, Me.mnuC8, Me.mnuC9, Me.mnuLA4, Me.mnuLA5, Me.mnuP5, Me.MenuItem1, Me.MenuItem11})
        Me.cmsRapoarteDeviz.Name = "cmsRapoarteDeviz"
        Me.cmsRapoarteDeviz.OwnerItem = Me.tsddbRapoarteDeviz
        Me.cmsRapoarteDeviz.Size = New System.Drawing.Size(185, 230)
        '
        'mnuC4
        '
        Me.mnuC4.Image = CType(resources.GetObject("mnuC4.Image"), System.Drawing.Image)
        Me.mnuC4.Name = "mnuC4"
        Me.mnuC4.Size = New System.Drawing.Size(184, 22)
        Me.mnuC4.Text = "C4"
        '
        'mnuC5
        '
        Me.mnuC5.Image = CType(resources.GetObject("mnuC5.Image"), System.Drawing.Image)
        Me.mnuC5.Name = "mnuC5"
        Me.mnuC5.Size = New System.Drawing.Size(184, 22)
        Me.mnuC5.Text = "C5"
        '
        'mnuC6
        '
        Me.mnuC6.Image = CType(resources.GetObject("mnuC6.Image"), System.Drawing.Image)
        Me.mnuC6.Name = "mnuC6"
        Me.mnuC6.Size = New System.Drawing.Size(184, 22)
        Me.mnuC6.Text = "C6"
        '
        'mnuC7
        '
        Me.mnuC7.Image = CType(resources.GetObject("mnuC7.Image"), System.Drawing.Image)
        Me.mnuC7.Name = "mnuC7"
        Me.mnuC7.Size = New System.Drawing.Size(184, 22)
        Me.mnuC7.Text = "C7"
        '
        'mnuC8
        '
        Me.mnuC8.Image = CType(resources.GetObject("mnuC8.Image"), System.Drawing.Image)
        Me.mnuC8.Name = "mnuC8"
        Me.mnuC8.Size = New System.Drawing.Size(184, 22)
        Me.mnuC8.Text = "C8"
        '
        'mnuC9
        '
        Me.mnuC9.Image = CType(resources.GetObject("mnuC9.Image"), System.Drawing.Image)
        Me.mnuC9.Name = "mnuC9"
        Me.mnuC9.Size = New System.Drawing.Size(184, 22)
        Me.mnuC9.Text = "C9"
        '
        'mnuLA4
        '
        Me.mnuLA4.Image = CType(resources.GetObject("mnuLA4.Image"), System.Drawing.Image)
        Me.mnuLA4.Name = "mnuLA4"
        Me.mnuLA4.Size = New System.Drawing.Size(184, 22)
        Me.mnuLA4.Text = "LA4"
        '
        'mnuLA5
        '
        Me.mnuLA5.Image = CType(resources.GetObject("mnuLA5.Image"), System.Drawing.Image)
        Me.mnuLA5.Name = "mnuLA5"
        Me.mnuLA5.Size = New System.Drawing.Size(184, 22)
        Me.mnuLA5.Text = "LA5"
        '
        'mnuP5
        '
        Me.mnuP5.Image = CType(resources.GetObject("mnuP5.Image"), System.Drawing.Image)
        Me.mnuP5.Name = "mnuP5"
        Me.mnuP5.Size = New System.Drawing.Size(184, 22)
        Me.mnuP5.Text = "P5"
        '
        'MenuItem1
        '
        Me.MenuItem1.Name = "MenuItem1"
        Me.MenuItem1.Size = New System.Drawing.Size(181, 6)
        '
        'MenuItem11
        '
        Me.MenuItem11.Image = My.Resources.Resources.Investitii_OptiuniRaportare
        Me.MenuItem11.Name = "MenuItem11"
        Me.MenuItem11.Size = New System.Drawing.Size(184, 22)
        Me.MenuItem11.Text = "Configurare rapoarte"
        '
        'tsmiRaportDecont
        '
        Me.tsmiRaportDecont.DropDown = Me.cmsRapoarteDecont
        Me.tsmiRaportDecont.Image = My.Resources.Resources.General_Printer
        Me.tsmiRaportDecont.Name = "tsmiRaportDecont"
        Me.tsmiRaportDecont.Size = New System.Drawing.Size(218, 22)
        Me.tsmiRaportDecont.Text = "Rapoarte"
        '
        'cmsRapoarteDecont
        '
        Me.cmsRapoarteDecont.Name = "cmsRapoarteDeviz"
        Me.cmsRapoarteDecont.OwnerItem = Me.tsmiRaportDecont
        Me.cmsRapoarteDecont.Size = New System.Drawing.Size(61, 4)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(215, 6)
        '
        'tsmiIstoricEditariDeviz
        '
        Me.tsmiIstoricEditariDeviz.Name = "tsmiIstoricEditariDeviz"
        Me.tsmiIstoricEditariDeviz.Size = New System.Drawing.Size(218, 22)
        Me.tsmiIstoricEditariDeviz.Text = "Istoric editari deviz"
        '
        'tsmiSalvare
        '
        Me.tsmiSalvare.Image = My.Resources.Resources.General_Salvare
        Me.tsmiSalvare.Name = "tsmiSalvare"
        Me.tsmiSalvare.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiSalvare.Size = New System.Drawing.Size(218, 22)
        Me.tsmiSalvare.Text = "Salvare"
        '
        'tsmiSalvareCa
        '
        Me.tsmiSalvareCa.Image = My.Resources.Resources.General_SalvareCa
        Me.tsmiSalvareCa.Name = "tsmiSalvareCa"
        Me.tsmiSalvareCa.ShortcutKeys = CType(((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Control) _
                        Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiSalvareCa.Size = New System.Drawing.Size(218, 22)
        Me.tsmiSalvareCa.Text = "Salvare ca"
        '
        'tsmiExit
        '
        Me.tsmiExit.Image = My.Resources.Resources.General_Iesire
        Me.tsmiExit.Name = "tsmiExit"
        Me.tsmiExit.Size = New System.Drawing.Size(218, 22)
        Me.tsmiExit.Text = "Iesire"
        '
        'VizualizareToolStripMenuItem
        '
        Me.VizualizareToolStripMenuItem.DropDown = Me.cmsColoaneCorpDeviz
        Me.VizualizareToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.VizualizareToolStripMenuItem.MergeIndex = 1
        Me.VizualizareToolStripMenuItem.Name = "VizualizareToolStripMenuItem"
        Me.VizualizareToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.VizualizareToolStripMenuItem.Text = "Vizualizare"
        '
        'cmsColoaneCorpDeviz
        '
        Me.cmsColoaneCorpDeviz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAfiseazaDetaliiArticol, Me.AfiseazaPozitieToolStripMenuItem, Me.tsmiCapTabelAbreviat, Me.ToolStripMenuItem5, Me.tssep1, Me.tsmi_Vizibilitate_Pozitie, Me.tsmi_Vizibilitate_PozitieRaport, Me.tsmi_Vizibilitate_Pe_aceeasi_pozitie, Me.tsmi_Vizibilitate_Simbol, Me.tsmi_Vizibilitate_Denumire, Me.tsmi_Vizibilitate_UM, Me.tsmi_Vizibilitate_PuncteContainer, Me.tsmi_Vizibilitate_GreutateContainer, Me.tsmi_Vizibilitate_CantitateContainer, Me.tsmi_Vizibilitate_Ofertat, Me.tsmi_Vizibilitate_RenuntatAnterior, Me.tsmi_Vizibilitate_Renuntat, Me.tsmi_Vizibilitate_RealizatAnterior, Me.tsmi_Vizibilitate_Realizat, Me.tsmi_Vizibilitate_Nerealizat, Me.tsmi_Vizibilitate_Suplimentat, Me.tsmi_Vizibilitate_SporConsumContainer, Me.tssep2, Me.tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer, Me.tsmi_Vizibilitate_IndexContainer, Me.tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer, Me.tsmi_Vizibilitate_PretTotalContainer, Me.tsmi_Vizibilitate_Pondere, Me.ToolStripSeparator8, Me.tsmi_Vizibilitate_NoteDeSubsol, Me.tsmi_Vizibilitate_ObservatiiInterne, Me.tsmi_Vizibilitate_Explicitat, Me.tssep3, Me.tsmiPanouRecapitulatie, Me.tsmiPanouTotaluri, Me.tsmiPanouActualizariDecontare, Me.tssep4, Me.tsmiSalvareSetariColoane})
        Me.cmsColoaneCorpDeviz.Name = "cmsColoaneCorpDeviz"
        Me.cmsColoaneCorpDeviz.OwnerItem = Me.VizualizareToolStripMenuItem
        Me.cmsColoaneCorpDeviz.Size = New System.Drawing.Size(290, 726)
        '
        'tsmiAfiseazaDetaliiArticol
        '
        Me.tsmiAfiseazaDetaliiArticol.DropDown = Me.cmsAfiseazaDetaliiArticolContainer
        Me.tsmiAfiseazaDetaliiArticol.Name = "tsmiAfiseazaDetaliiArticol"
        Me.tsmiAfiseazaDetaliiArticol.Size = New System.Drawing.Size(289, 22)
        Me.tsmiAfiseazaDetaliiArticol.Tag = "Afisare detalii articol privind …"
        Me.tsmiAfiseazaDetaliiArticol.Text = "Afisare detalii articol privind …"
        '
        'cmsAfiseazaDetaliiArticolContainer
        '
        Me.cmsAfiseazaDetaliiArticolContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAfiAscCalculCantitate, Me.tsmiReteta, Me.tsmiListeExplicitate})
        Me.cmsAfiseazaDetaliiArticolContainer.Name = "cmsAfiseazaDetaliiArticolContainer"
        Me.cmsAfiseazaDetaliiArticolContainer.OwnerItem = Me.tsmiAfiseazaDetaliiArticol
        Me.cmsAfiseazaDetaliiArticolContainer.Size = New System.Drawing.Size(157, 70)
        '
        'tsmiAfiAscCalculCantitate
        '
        Me.tsmiAfiAscCalculCantitate.Checked = True
        Me.tsmiAfiAscCalculCantitate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiAfiAscCalculCantitate.Name = "tsmiAfiAscCalculCantitate"
        Me.tsmiAfiAscCalculCantitate.Size = New System.Drawing.Size(156, 22)
        Me.tsmiAfiAscCalculCantitate.Tag = "Calcul cantitate"
        Me.tsmiAfiAscCalculCantitate.Text = "Calcul cantitate"
        Me.tsmiAfiAscCalculCantitate.Visible = False
        '
        'tsmiReteta
        '
        Me.tsmiReteta.Name = "tsmiReteta"
        Me.tsmiReteta.Size = New System.Drawing.Size(156, 22)
        Me.tsmiReteta.Tag = "Reteta"
        Me.tsmiReteta.Text = "Reteta"
        '
        'tsmiListeExplicitate
        '
        Me.tsmiListeExplicitate.Checked = True
        Me.tsmiListeExplicitate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiListeExplicitate.Name = "tsmiListeExplicitate"
        Me.tsmiListeExplicitate.Size = New System.Drawing.Size(156, 22)
        Me.tsmiListeExplicitate.Tag = "Liste explicitate"
        Me.tsmiListeExplicitate.Text = "Liste explicitate"
        '
        'AfiseazaPozitieToolStripMenuItem
        '
        Me.AfiseazaPozitieToolStripMenuItem.DropDown = Me.cmsAfiseazaPozitiiContainer
        Me.AfiseazaPozitieToolStripMenuItem.Name = "AfiseazaPozitieToolStripMenuItem"
        Me.AfiseazaPozitieToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.AfiseazaPozitieToolStripMenuItem.Tag = "Afisare pozitie pe liniile …"
        Me.AfiseazaPozitieToolStripMenuItem.Text = "Afisare pozitie pe liniile …"
        '
        'cmsAfiseazaPozitiiContainer
        '
        Me.cmsAfiseazaPozitiiContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetaliiCalculCantitateToolStripMenuItem, Me.ResurseDinReteteToolStripMenuItem, Me.ResurseDinListaToolStripMenuItem})
        Me.cmsAfiseazaPozitiiContainer.Name = "cmsAfiseazaPozitiiContainer"
        Me.cmsAfiseazaPozitiiContainer.OwnerItem = Me.AfiseazaPozitieToolStripMenuItem
        Me.cmsAfiseazaPozitiiContainer.Size = New System.Drawing.Size(191, 70)
        '
        'DetaliiCalculCantitateToolStripMenuItem
        '
        Me.DetaliiCalculCantitateToolStripMenuItem.Name = "DetaliiCalculCantitateToolStripMenuItem"
        Me.DetaliiCalculCantitateToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.DetaliiCalculCantitateToolStripMenuItem.Tag = "Detalii calcul cantitate"
        Me.DetaliiCalculCantitateToolStripMenuItem.Text = "Detalii calcul cantitate"
        Me.DetaliiCalculCantitateToolStripMenuItem.Visible = False
        '
        'ResurseDinReteteToolStripMenuItem
        '
        Me.ResurseDinReteteToolStripMenuItem.Name = "ResurseDinReteteToolStripMenuItem"
        Me.ResurseDinReteteToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ResurseDinReteteToolStripMenuItem.Tag = "Resurse din retete"
        Me.ResurseDinReteteToolStripMenuItem.Text = "Resurse din retete"
        '
        'ResurseDinListaToolStripMenuItem
        '
        Me.ResurseDinListaToolStripMenuItem.Name = "ResurseDinListaToolStripMenuItem"
        Me.ResurseDinListaToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ResurseDinListaToolStripMenuItem.Tag = "Resurse din lista"
        Me.ResurseDinListaToolStripMenuItem.Text = "Resurse din lista"
        '
        'tsmiCapTabelAbreviat
        '
        Me.tsmiCapTabelAbreviat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscmbTipAfisareCapTabel, Me.tsmiModificareDenumireParticularizata})
        Me.tsmiCapTabelAbreviat.Name = "tsmiCapTabelAbreviat"
        Me.tsmiCapTabelAbreviat.Size = New System.Drawing.Size(289, 22)
        Me.tsmiCapTabelAbreviat.Tag = ""
        Me.tsmiCapTabelAbreviat.Text = "Afiseaza denumiri cap de tabel"
        '
        'tscmbTipAfisareCapTabel
        '
        Me.tscmbTipAfisareCapTabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbTipAfisareCapTabel.Name = "tscmbTipAfisareCapTabel"
        Me.tscmbTipAfisareCapTabel.Size = New System.Drawing.Size(121, 23)
        '
        'tsmiModificareDenumireParticularizata
        '
        Me.tsmiModificareDenumireParticularizata.Enabled = False
        Me.tsmiModificareDenumireParticularizata.Name = "tsmiModificareDenumireParticularizata"
        Me.tsmiModificareDenumireParticularizata.Size = New System.Drawing.Size(260, 22)
        Me.tsmiModificareDenumireParticularizata.Tag = "Modificare Denumiri Particularizate"
        Me.tsmiModificareDenumireParticularizata.Text = "Modificare Denumiri Particularizate"
        Me.tsmiModificareDenumireParticularizata.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDown = Me.cmsGrosimeLiniiContainer
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(289, 22)
        Me.ToolStripMenuItem5.Tag = "Setarea grosimii liniilor"
        Me.ToolStripMenuItem5.Text = "Setarea grosimii liniilor"
        '
        'cmsGrosimeLiniiContainer
        '
        Me.cmsGrosimeLiniiContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiGrosimeLinieAutomatContinut, Me.tsmiGrosimeLinieArticolePredefinit, Me.tsmiGrosimeLinieDetaliiCalculPredefinit})
        Me.cmsGrosimeLiniiContainer.Name = "cmsGrosimeLiniiContainer"
        Me.cmsGrosimeLiniiContainer.OwnerItem = Me.ToolStripMenuItem5
        Me.cmsGrosimeLiniiContainer.Size = New System.Drawing.Size(217, 70)
        '
        'tsmiGrosimeLinieAutomatContinut
        '
        Me.tsmiGrosimeLinieAutomatContinut.Name = "tsmiGrosimeLinieAutomatContinut"
        Me.tsmiGrosimeLinieAutomatContinut.Size = New System.Drawing.Size(216, 22)
        Me.tsmiGrosimeLinieAutomatContinut.Tag = "Automat dupa dimensiune"
        Me.tsmiGrosimeLinieAutomatContinut.Text = "Automat dupa dimensiune"
        '
        'tsmiGrosimeLinieArticolePredefinit
        '
        Me.tsmiGrosimeLinieArticolePredefinit.Name = "tsmiGrosimeLinieArticolePredefinit"
        Me.tsmiGrosimeLinieArticolePredefinit.Size = New System.Drawing.Size(216, 22)
        Me.tsmiGrosimeLinieArticolePredefinit.Tag = "Articole predefinit"
        Me.tsmiGrosimeLinieArticolePredefinit.Text = "Articole predefinit"
        '
        'tsmiGrosimeLinieDetaliiCalculPredefinit
        '
        Me.tsmiGrosimeLinieDetaliiCalculPredefinit.Name = "tsmiGrosimeLinieDetaliiCalculPredefinit"
        Me.tsmiGrosimeLinieDetaliiCalculPredefinit.Size = New System.Drawing.Size(216, 22)
        Me.tsmiGrosimeLinieDetaliiCalculPredefinit.Tag = "Detalii calcul predefinit"
        Me.tsmiGrosimeLinieDetaliiCalculPredefinit.Text = "Detalii calcul predefinit"
        Me.tsmiGrosimeLinieDetaliiCalculPredefinit.Visible = False
        '
        'tssep1
        '
        Me.tssep1.Name = "tssep1"
        Me.tssep1.Size = New System.Drawing.Size(286, 6)
        '
        'tsmi_Vizibilitate_Pozitie
        '
        Me.tsmi_Vizibilitate_Pozitie.Name = "tsmi_Vizibilitate_Pozitie"
        Me.tsmi_Vizibilitate_Pozitie.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Pozitie.Tag = "Pozitie"
        Me.tsmi_Vizibilitate_Pozitie.Text = "Pozitie"
        '
        'tsmi_Vizibilitate_PozitieRaport
        '
        Me.tsmi_Vizibilitate_PozitieRaport.Checked = True
        Me.tsmi_Vizibilitate_PozitieRaport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_PozitieRaport.Name = "tsmi_Vizibilitate_PozitieRaport"
        Me.tsmi_Vizibilitate_PozitieRaport.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_PozitieRaport.Tag = "Pozitie raport"
        Me.tsmi_Vizibilitate_PozitieRaport.Text = "Pozitie raport"
        '
        'tsmi_Vizibilitate_Pe_aceeasi_pozitie
        '
        Me.tsmi_Vizibilitate_Pe_aceeasi_pozitie.Name = "tsmi_Vizibilitate_Pe_aceeasi_pozitie"
        Me.tsmi_Vizibilitate_Pe_aceeasi_pozitie.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Pe_aceeasi_pozitie.Tag = "Pe aceeasi pozitie"
        Me.tsmi_Vizibilitate_Pe_aceeasi_pozitie.Text = "Pe aceeasi pozitie"
        '
        'tsmi_Vizibilitate_Simbol
        '
        Me.tsmi_Vizibilitate_Simbol.Checked = True
        Me.tsmi_Vizibilitate_Simbol.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_Simbol.Name = "tsmi_Vizibilitate_Simbol"
        Me.tsmi_Vizibilitate_Simbol.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Simbol.Tag = "Simbol"
        Me.tsmi_Vizibilitate_Simbol.Text = "Simbol"
        '
        'tsmi_Vizibilitate_Denumire
        '
        Me.tsmi_Vizibilitate_Denumire.Checked = True
        Me.tsmi_Vizibilitate_Denumire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_Denumire.Name = "tsmi_Vizibilitate_Denumire"
        Me.tsmi_Vizibilitate_Denumire.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Denumire.Tag = "Denumire"
        Me.tsmi_Vizibilitate_Denumire.Text = "Denumire"
        '
        'tsmi_Vizibilitate_UM
        '
        Me.tsmi_Vizibilitate_UM.Checked = True
        Me.tsmi_Vizibilitate_UM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_UM.Name = "tsmi_Vizibilitate_UM"
        Me.tsmi_Vizibilitate_UM.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_UM.Tag = "UM"
        Me.tsmi_Vizibilitate_UM.Text = "UM"
        '
        'tsmi_Vizibilitate_PuncteContainer
        '
        Me.tsmi_Vizibilitate_PuncteContainer.DropDown = Me.cmsPuncteContainer
        Me.tsmi_Vizibilitate_PuncteContainer.Name = "tsmi_Vizibilitate_PuncteContainer"
        Me.tsmi_Vizibilitate_PuncteContainer.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_PuncteContainer.Tag = "Puncte"
        Me.tsmi_Vizibilitate_PuncteContainer.Text = "Puncte"
        '
        'cmsPuncteContainer
        '
        Me.cmsPuncteContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Vizibilitate_NumarPuncte, Me.tsmi_Vizibilitate_TotalNumarPuncte, Me.tsmi_Vizibilitate_ValoarePunct, Me.tsmi_Vizibilitate_TotalValoarePuncte})
        Me.cmsPuncteContainer.Name = "cmsGreutateContainer"
        Me.cmsPuncteContainer.OwnerItem = Me.tsmi_Vizibilitate_PuncteContainer
        Me.cmsPuncteContainer.Size = New System.Drawing.Size(183, 92)
        '
        'tsmi_Vizibilitate_NumarPuncte
        '
        Me.tsmi_Vizibilitate_NumarPuncte.Name = "tsmi_Vizibilitate_NumarPuncte"
        Me.tsmi_Vizibilitate_NumarPuncte.Size = New System.Drawing.Size(182, 22)
        Me.tsmi_Vizibilitate_NumarPuncte.Tag = "Numar Puncte"
        Me.tsmi_Vizibilitate_NumarPuncte.Text = "Numar puncte"
        '
        'tsmi_Vizibilitate_TotalNumarPuncte
        '
        Me.tsmi_Vizibilitate_TotalNumarPuncte.Name = "tsmi_Vizibilitate_TotalNumarPuncte"
        Me.tsmi_Vizibilitate_TotalNumarPuncte.Size = New System.Drawing.Size(182, 22)
        Me.tsmi_Vizibilitate_TotalNumarPuncte.Tag = "Total numar puncte"
        Me.tsmi_Vizibilitate_TotalNumarPuncte.Text = "Total numar puncte"
        '
        'tsmi_Vizibilitate_ValoarePunct
        '
        Me.tsmi_Vizibilitate_ValoarePunct.Name = "tsmi_Vizibilitate_ValoarePunct"
        Me.tsmi_Vizibilitate_ValoarePunct.Size = New System.Drawing.Size(182, 22)
        Me.tsmi_Vizibilitate_ValoarePunct.Tag = "Valoare punct"
        Me.tsmi_Vizibilitate_ValoarePunct.Text = "Valoare punct"
        '
        'tsmi_Vizibilitate_TotalValoarePuncte
        '
        Me.tsmi_Vizibilitate_TotalValoarePuncte.Name = "tsmi_Vizibilitate_TotalValoarePuncte"
        Me.tsmi_Vizibilitate_TotalValoarePuncte.Size = New System.Drawing.Size(182, 22)
        Me.tsmi_Vizibilitate_TotalValoarePuncte.Tag = "Total valoare puncte"
        Me.tsmi_Vizibilitate_TotalValoarePuncte.Text = "Total valoare puncte"
        '
        'tsmi_Vizibilitate_GreutateContainer
        '
        Me.tsmi_Vizibilitate_GreutateContainer.DropDown = Me.cmsGreutateContainer
        Me.tsmi_Vizibilitate_GreutateContainer.Name = "tsmi_Vizibilitate_GreutateContainer"
        Me.tsmi_Vizibilitate_GreutateContainer.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_GreutateContainer.Tag = "Greutate / Ore"
        Me.tsmi_Vizibilitate_GreutateContainer.Text = "Greutate / Ore"
        '
        'cmsGreutateContainer
        '
        Me.cmsGreutateContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Vizibilitate_GreutateUnitar, Me.tsmi_Vizibilitate_GreutateTotala, Me.tsmi_Vizibilitate_OreManoperaTotal})
        Me.cmsGreutateContainer.Name = "cmsGreutateContainer"
        Me.cmsGreutateContainer.OwnerItem = Me.tsmi_Vizibilitate_GreutateContainer
        Me.cmsGreutateContainer.Size = New System.Drawing.Size(179, 70)
        '
        'tsmi_Vizibilitate_GreutateUnitar
        '
        Me.tsmi_Vizibilitate_GreutateUnitar.Name = "tsmi_Vizibilitate_GreutateUnitar"
        Me.tsmi_Vizibilitate_GreutateUnitar.Size = New System.Drawing.Size(178, 22)
        Me.tsmi_Vizibilitate_GreutateUnitar.Tag = "Greutate unitara"
        Me.tsmi_Vizibilitate_GreutateUnitar.Text = "Greutate unitara"
        '
        'tsmi_Vizibilitate_GreutateTotala
        '
        Me.tsmi_Vizibilitate_GreutateTotala.Name = "tsmi_Vizibilitate_GreutateTotala"
        Me.tsmi_Vizibilitate_GreutateTotala.Size = New System.Drawing.Size(178, 22)
        Me.tsmi_Vizibilitate_GreutateTotala.Tag = "Greutate totala"
        Me.tsmi_Vizibilitate_GreutateTotala.Text = "Greutate totala"
        '
        'tsmi_Vizibilitate_OreManoperaTotal
        '
        Me.tsmi_Vizibilitate_OreManoperaTotal.Name = "tsmi_Vizibilitate_OreManoperaTotal"
        Me.tsmi_Vizibilitate_OreManoperaTotal.Size = New System.Drawing.Size(178, 22)
        Me.tsmi_Vizibilitate_OreManoperaTotal.Tag = "Total ore manopera"
        Me.tsmi_Vizibilitate_OreManoperaTotal.Text = "Total ore manopera"
        '
        'tsmi_Vizibilitate_CantitateContainer
        '
        Me.tsmi_Vizibilitate_CantitateContainer.DropDown = Me.cmsCantitateContainer
        Me.tsmi_Vizibilitate_CantitateContainer.Name = "tsmi_Vizibilitate_CantitateContainer"
        Me.tsmi_Vizibilitate_CantitateContainer.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_CantitateContainer.Tag = "Cantitate"
        Me.tsmi_Vizibilitate_CantitateContainer.Text = "Cantitate"
        '
        'cmsCantitateContainer
        '
        Me.cmsCantitateContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Vizibilitate_Consumuri, Me.tsmi_Vizibilitate_CantitateFaraSpor, Me.tsmi_Vizibilitate_CantitateCuSpor})
        Me.cmsCantitateContainer.Name = "cmsCantitateContainer"
        Me.cmsCantitateContainer.OwnerItem = Me.tsmi_Vizibilitate_CantitateContainer
        Me.cmsCantitateContainer.Size = New System.Drawing.Size(172, 70)
        '
        'tsmi_Vizibilitate_Consumuri
        '
        Me.tsmi_Vizibilitate_Consumuri.Checked = True
        Me.tsmi_Vizibilitate_Consumuri.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_Consumuri.Name = "tsmi_Vizibilitate_Consumuri"
        Me.tsmi_Vizibilitate_Consumuri.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Vizibilitate_Consumuri.Tag = "Consum unitar"
        Me.tsmi_Vizibilitate_Consumuri.Text = "Consum unitar"
        '
        'tsmi_Vizibilitate_CantitateFaraSpor
        '
        Me.tsmi_Vizibilitate_CantitateFaraSpor.Name = "tsmi_Vizibilitate_CantitateFaraSpor"
        Me.tsmi_Vizibilitate_CantitateFaraSpor.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Vizibilitate_CantitateFaraSpor.Tag = "Cantitate fara spor"
        Me.tsmi_Vizibilitate_CantitateFaraSpor.Text = "Cantitate fara spor"
        '
        'tsmi_Vizibilitate_CantitateCuSpor
        '
        Me.tsmi_Vizibilitate_CantitateCuSpor.Checked = True
        Me.tsmi_Vizibilitate_CantitateCuSpor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_CantitateCuSpor.Name = "tsmi_Vizibilitate_CantitateCuSpor"
        Me.tsmi_Vizibilitate_CantitateCuSpor.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Vizibilitate_CantitateCuSpor.Tag = "Cantitate totala"
        Me.tsmi_Vizibilitate_CantitateCuSpor.Text = "Cantitate totala"
        '
        'tsmi_Vizibilitate_Ofertat
        '
        Me.tsmi_Vizibilitate_Ofertat.Checked = True
        Me.tsmi_Vizibilitate_Ofertat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_Ofertat.Name = "tsmi_Vizibilitate_Ofertat"
        Me.tsmi_Vizibilitate_Ofertat.ShowShortcutKeys = False
        Me.tsmi_Vizibilitate_Ofertat.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Ofertat.Tag = "Ofertat"
    End Sub


End Class
