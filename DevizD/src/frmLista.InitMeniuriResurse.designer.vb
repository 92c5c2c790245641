Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(frmLista))
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsmiPretulMeu_PeCategorieManopera.Text = "Pe Categorie"
        '
        'tsmiIndexarePreturiManopera
        '
        Me.tsmiIndexarePreturiManopera.Image = My.Resources.Resources.CalculSporuri_Pret_Calculeaza
        Me.tsmiIndexarePreturiManopera.Name = "tsmiIndexarePreturiManopera"
        Me.tsmiIndexarePreturiManopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiIndexarePreturiManopera.Text = "Indexare Preturi"
        '
        'tsmiCalculIndexPretManopera
        '
        Me.tsmiCalculIndexPretManopera.Image = My.Resources.Resources.CalculSporuri_Pret_Calculeaza
        Me.tsmiCalculIndexPretManopera.Name = "tsmiCalculIndexPretManopera"
        Me.tsmiCalculIndexPretManopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCalculIndexPretManopera.Text = "Calcul invers de pret"
        '
        'tsmiSalvareInBPManopera
        '
        Me.tsmiSalvareInBPManopera.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsmiSalvareInBPManopera.Name = "tsmiSalvareInBPManopera"
        Me.tsmiSalvareInBPManopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiSalvareInBPManopera.Text = "Salvare preturi intr-o baza de pret"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(254, 6)
        '
        'tsmiCaracteristiciManopera_Modificare
        '
        Me.tsmiCaracteristiciManopera_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiCaracteristiciManopera_Modificare.Name = "tsmiCaracteristiciManopera_Modificare"
        Me.tsmiCaracteristiciManopera_Modificare.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCaracteristiciManopera_Modificare.Text = "Modificare manopera"
        '
        'tsmiAliasManopera
        '
        Me.tsmiAliasManopera.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreluareAliasManopera, Me.tsmiPreluareAliasAutomatManopera, Me.tsmiResetareAliasManopera})
        Me.tsmiAliasManopera.Name = "tsmiAliasManopera"
        Me.tsmiAliasManopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiAliasManopera.Text = "Alias"
        '
        'tsmiPreluareAliasManopera
        '
        Me.tsmiPreluareAliasManopera.Name = "tsmiPreluareAliasManopera"
        Me.tsmiPreluareAliasManopera.Size = New System.Drawing.Size(171, 22)
        Me.tsmiPreluareAliasManopera.Text = "Consultare"
        '
        'tsmiPreluareAliasAutomatManopera
        '
        Me.tsmiPreluareAliasAutomatManopera.Name = "tsmiPreluareAliasAutomatManopera"
        Me.tsmiPreluareAliasAutomatManopera.Size = New System.Drawing.Size(171, 22)
        Me.tsmiPreluareAliasAutomatManopera.Text = "Preluare automata"
        '
        'tsmiResetareAliasManopera
        '
        Me.tsmiResetareAliasManopera.Name = "tsmiResetareAliasManopera"
        Me.tsmiResetareAliasManopera.Size = New System.Drawing.Size(171, 22)
        Me.tsmiResetareAliasManopera.Text = "Resetare"
        '
        'tsmiInlocuiesteManopera
        '
        Me.tsmiInlocuiesteManopera.Image = My.Resources.Resources.Editare_Inlocuire
        Me.tsmiInlocuiesteManopera.Name = "tsmiInlocuiesteManopera"
        Me.tsmiInlocuiesteManopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiInlocuiesteManopera.Text = "Inlocuire manopera"
        '
        'tsmiManoperaStergere
        '
        Me.tsmiManoperaStergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmiManoperaStergere.Name = "tsmiManoperaStergere"
        Me.tsmiManoperaStergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiManoperaStergere.Size = New System.Drawing.Size(257, 22)
        Me.tsmiManoperaStergere.Text = "Stergere Manopera"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(254, 6)
        '
        'tsmiSeteazaFiltruColMan
        '
        Me.tsmiSeteazaFiltruColMan.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmiSeteazaFiltruColMan.Name = "tsmiSeteazaFiltruColMan"
        Me.tsmiSeteazaFiltruColMan.Size = New System.Drawing.Size(257, 22)
        Me.tsmiSeteazaFiltruColMan.Text = "Filtru"
        '
        'tsmiEliminaFiltruColMan
        '
        Me.tsmiEliminaFiltruColMan.Image = CType(resources.GetObject("tsmiEliminaFiltruColMan.Image"), System.Drawing.Image)
        Me.tsmiEliminaFiltruColMan.Name = "tsmiEliminaFiltruColMan"
        Me.tsmiEliminaFiltruColMan.Size = New System.Drawing.Size(257, 22)
        Me.tsmiEliminaFiltruColMan.Text = "Elimina filtru coloana"
        '
        'tsmiEliminaFiltruTotMan
        '
        Me.tsmiEliminaFiltruTotMan.Image = CType(resources.GetObject("tsmiEliminaFiltruTotMan.Image"), System.Drawing.Image)
        Me.tsmiEliminaFiltruTotMan.Name = "tsmiEliminaFiltruTotMan"
        Me.tsmiEliminaFiltruTotMan.Size = New System.Drawing.Size(257, 22)
        Me.tsmiEliminaFiltruTotMan.Text = "Elimina filtru"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(254, 6)
        '
        'tsmiCaracteristiciManopera_ArticoleDeProvenienta
        '
        Me.tsmiCaracteristiciManopera_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmiCaracteristiciManopera_ArticoleDeProvenienta.Name = "tsmiCaracteristiciManopera_ArticoleDeProvenienta"
        Me.tsmiCaracteristiciManopera_ArticoleDeProvenienta.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCaracteristiciManopera_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'tsmiReinitializareManopera
        '
        Me.tsmiReinitializareManopera.Name = "tsmiReinitializareManopera"
        Me.tsmiReinitializareManopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiReinitializareManopera.Text = "Reinitializare culori"
        '
        'tsmiManoperaAdaugare
        '
        Me.tsmiManoperaAdaugare.Name = "tsmiManoperaAdaugare"
        Me.tsmiManoperaAdaugare.Size = New System.Drawing.Size(257, 22)
        Me.tsmiManoperaAdaugare.Text = "Adaugare Resursa"
        Me.tsmiManoperaAdaugare.Visible = False
        '
        'tsmiCaracteristiciManopera
        '
        Me.tsmiCaracteristiciManopera.Name = "tsmiCaracteristiciManopera"
        Me.tsmiCaracteristiciManopera.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCaracteristiciManopera.Text = "Caracteristici"
        Me.tsmiCaracteristiciManopera.Visible = False
        '
        'cmsListaPreturiUtilaje
        '
        Me.cmsListaPreturiUtilaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreluareAutomataPreturiUtilaje, Me.PreluarePreturiDinToolStripMenuItem, Me.tsmiPretulMeuUtilaje, Me.tsmiIndexarePreturiUtilaje, Me.tsmiCalculIndexPretUtilaj, Me.tsmiSalveazaInBPUtilaj, Me.ToolStripMenuItem4, Me.tsmiCaracteristiciUtilaj_Modificare, Me.tsmiAliasUtilaje, Me.tsmiInlocuiesteUtilaje, Me.tsmiUtilajStergere, Me.ToolStripSeparator37, Me.tsmiSeteazaFiltruColUti, Me.tsmiEliminaFiltruColUti, Me.tsmiEliminaFiltruTotUtilaj, Me.ToolStripSeparator21, Me.tsmiCaracteristiciUtilaj_ArticoleDeProvenienta, Me.tsmiReinitializareUtilaj, Me.tsmiUtilajAdaugare, Me.tsmiCaracteristiciUtilaj})
        Me.cmsListaPreturiUtilaje.Name = "cmsListaPreturiUtilaje"
        Me.cmsListaPreturiUtilaje.Size = New System.Drawing.Size(250, 396)
        '
        'tsmiPreluareAutomataPreturiUtilaje
        '
        Me.tsmiPreluareAutomataPreturiUtilaje.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreturiReferintaUtilaj, Me.tsmiPreturiFavoriteUtilaj, Me.tsmiPreluareDinBPUtilaj})
        Me.tsmiPreluareAutomataPreturiUtilaje.Name = "tsmiPreluareAutomataPreturiUtilaje"
        Me.tsmiPreluareAutomataPreturiUtilaje.Size = New System.Drawing.Size(249, 22)
        Me.tsmiPreluareAutomataPreturiUtilaje.Text = "Preluare automata preturi din ..."
        '
        'tsmiPreturiReferintaUtilaj
        '
        Me.tsmiPreturiReferintaUtilaj.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualReferintaUtilaj, Me.tsmiPretMaximReferintaUtilaj, Me.tsmiPretMediuReferintaUtilaj, Me.tsmiPretMinimReferintaUtilaj, Me.ToolStripSeparator32, Me.tsmiPretReferintaLimitareDataUtilaj})
        Me.tsmiPreturiReferintaUtilaj.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmiPreturiReferintaUtilaj.Name = "tsmiPreturiReferintaUtilaj"
        Me.tsmiPreturiReferintaUtilaj.Size = New System.Drawing.Size(184, 22)
        Me.tsmiPreturiReferintaUtilaj.Text = "Preturi de referinta"
        '
        'tsmiPretActualReferintaUtilaj
        '
        Me.tsmiPretActualReferintaUtilaj.Name = "tsmiPretActualReferintaUtilaj"
        Me.tsmiPretActualReferintaUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretActualReferintaUtilaj.Text = "Actual"
        '
        'tsmiPretMaximReferintaUtilaj
        '
        Me.tsmiPretMaximReferintaUtilaj.Name = "tsmiPretMaximReferintaUtilaj"
        Me.tsmiPretMaximReferintaUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMaximReferintaUtilaj.Text = "Maxim"
        '
        'tsmiPretMediuReferintaUtilaj
        '
        Me.tsmiPretMediuReferintaUtilaj.Name = "tsmiPretMediuReferintaUtilaj"
        Me.tsmiPretMediuReferintaUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMediuReferintaUtilaj.Text = "Mediu"
        '
        'tsmiPretMinimReferintaUtilaj
        '
        Me.tsmiPretMinimReferintaUtilaj.Name = "tsmiPretMinimReferintaUtilaj"
        Me.tsmiPretMinimReferintaUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMinimReferintaUtilaj.Text = "Minim"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiPretReferintaLimitareDataUtilaj
        '
        Me.tsmiPretReferintaLimitareDataUtilaj.Name = "tsmiPretReferintaLimitareDataUtilaj"
        Me.tsmiPretReferintaLimitareDataUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretReferintaLimitareDataUtilaj.Text = "Fara Limite"
        '
        'tsmiPreturiFavoriteUtilaj
        '
        Me.tsmiPreturiFavoriteUtilaj.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualFavoriteUtilaj, Me.tsmiPretMaximFavoriteUtilaj, Me.tsmiPretMediuFavoriteUtilaj, Me.tsmiPretMinimFavoriteUtilaj, Me.ToolStripSeparator12, Me.tsmiPretFavoriteLimitareDataUtilaj})
        Me.tsmiPreturiFavoriteUtilaj.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmiPreturiFavoriteUtilaj.Name = "tsmiPreturiFavoriteUtilaj"
        Me.tsmiPreturiFavoriteUtilaj.Size = New System.Drawing.Size(184, 22)
        Me.tsmiPreturiFavoriteUtilaj.Text = "Oferte reprezentative"
        '
        'tsmiPretActualFavoriteUtilaj
        '
        Me.tsmiPretActualFavoriteUtilaj.Name = "tsmiPretActualFavoriteUtilaj"
        Me.tsmiPretActualFavoriteUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretActualFavoriteUtilaj.Text = "Actual"
        '
        'tsmiPretMaximFavoriteUtilaj
        '
        Me.tsmiPretMaximFavoriteUtilaj.Name = "tsmiPretMaximFavoriteUtilaj"
        Me.tsmiPretMaximFavoriteUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMaximFavoriteUtilaj.Text = "Maxim"
        '
        'tsmiPretMediuFavoriteUtilaj
        '
        Me.tsmiPretMediuFavoriteUtilaj.Name = "tsmiPretMediuFavoriteUtilaj"
        Me.tsmiPretMediuFavoriteUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMediuFavoriteUtilaj.Text = "Mediu"
        '
        'tsmiPretMinimFavoriteUtilaj
        '
        Me.tsmiPretMinimFavoriteUtilaj.Name = "tsmiPretMinimFavoriteUtilaj"
        Me.tsmiPretMinimFavoriteUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMinimFavoriteUtilaj.Text = "Minim"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiPretFavoriteLimitareDataUtilaj
        '
        Me.tsmiPretFavoriteLimitareDataUtilaj.Name = "tsmiPretFavoriteLimitareDataUtilaj"
        Me.tsmiPretFavoriteLimitareDataUtilaj.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretFavoriteLimitareDataUtilaj.Text = "Fara Limite"
        '
        'tsmiPreluareDinBPUtilaj
        '
        Me.tsmiPreluareDinBPUtilaj.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsmiPreluareDinBPUtilaj.Name = "tsmiPreluareDinBPUtilaj"
        Me.tsmiPreluareDinBPUtilaj.Size = New System.Drawing.Size(184, 22)
        Me.tsmiPreluareDinBPUtilaj.Text = "Baze de pret"
        '
        'PreluarePreturiDinToolStripMenuItem
        '
        Me.PreluarePreturiDinToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCaracteristiciUtilaj_PreturiDeReferinta, Me.tsmiCaracteristiciUtilaj_PreturiFavorite, Me.tsmiCaracteristiciUtilaj_FurnizoriDeUtilaje})
        Me.PreluarePreturiDinToolStripMenuItem.Name = "PreluarePreturiDinToolStripMenuItem"
        Me.PreluarePreturiDinToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.PreluarePreturiDinToolStripMenuItem.Text = "Preluare preturi din ..."
        '
        'tsmiCaracteristiciUtilaj_PreturiDeReferinta
        '
        Me.tsmiCaracteristiciUtilaj_PreturiDeReferinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmiCaracteristiciUtilaj_PreturiDeReferinta.Name = "tsmiCaracteristiciUtilaj_PreturiDeReferinta"
        Me.tsmiCaracteristiciUtilaj_PreturiDeReferinta.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCaracteristiciUtilaj_PreturiDeReferinta.Text = "Preturi de referinta"
        '
        'tsmiCaracteristiciUtilaj_PreturiFavorite
        '
        Me.tsmiCaracteristiciUtilaj_PreturiFavorite.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmiCaracteristiciUtilaj_PreturiFavorite.Name = "tsmiCaracteristiciUtilaj_PreturiFavorite"
        Me.tsmiCaracteristiciUtilaj_PreturiFavorite.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCaracteristiciUtilaj_PreturiFavorite.Text = "Oferte reprezentative"
        '
        'tsmiCaracteristiciUtilaj_FurnizoriDeUtilaje
        '
        Me.tsmiCaracteristiciUtilaj_FurnizoriDeUtilaje.Name = "tsmiCaracteristiciUtilaj_FurnizoriDeUtilaje"
        Me.tsmiCaracteristiciUtilaj_FurnizoriDeUtilaje.Size = New System.Drawing.Size(184, 22)
        Me.tsmiCaracteristiciUtilaj_FurnizoriDeUtilaje.Text = "Oferte de la furnizori"
        '
        'tsmiPretulMeuUtilaje
        '
        Me.tsmiPretulMeuUtilaje.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretulMeuPeSelectieUtilaj, Me.tsmiPretulMeuCalculatUtilaj})
        Me.tsmiPretulMeuUtilaje.Name = "tsmiPretulMeuUtilaje"
        Me.tsmiPretulMeuUtilaje.Size = New System.Drawing.Size(249, 22)
        Me.tsmiPretulMeuUtilaje.Text = "Pretul meu"
        '
        'tsmiPretulMeuPeSelectieUtilaj
        '
        Me.tsmiPretulMeuPeSelectieUtilaj.Name = "tsmiPretulMeuPeSelectieUtilaj"
        Me.tsmiPretulMeuPeSelectieUtilaj.Size = New System.Drawing.Size(139, 22)
        Me.tsmiPretulMeuPeSelectieUtilaj.Text = "Pe Selectie"
        '
        'tsmiPretulMeuCalculatUtilaj
        '
        Me.tsmiPretulMeuCalculatUtilaj.Name = "tsmiPretulMeuCalculatUtilaj"
        Me.tsmiPretulMeuCalculatUtilaj.Size = New System.Drawing.Size(139, 22)
        Me.tsmiPretulMeuCalculatUtilaj.Text = "Pret calculat"
        '
        'tsmiIndexarePreturiUtilaje
        '
        Me.tsmiIndexarePreturiUtilaje.Image = CType(resources.GetObject("tsmiIndexarePreturiUtilaje.Image"), System.Drawing.Image)
        Me.tsmiIndexarePreturiUtilaje.Name = "tsmiIndexarePreturiUtilaje"
        Me.tsmiIndexarePreturiUtilaje.Size = New System.Drawing.Size(249, 22)
        Me.tsmiIndexarePreturiUtilaje.Text = "Indexare Preturi"
        '
        'tsmiCalculIndexPretUtilaj
        '
        Me.tsmiCalculIndexPretUtilaj.Image = CType(resources.GetObject("tsmiCalculIndexPretUtilaj.Image"), System.Drawing.Image)
        Me.tsmiCalculIndexPretUtilaj.Name = "tsmiCalculIndexPretUtilaj"
        Me.tsmiCalculIndexPretUtilaj.Size = New System.Drawing.Size(249, 22)
        Me.tsmiCalculIndexPretUtilaj.Text = "Calcul invers de pret"
        '
        'tsmiSalveazaInBPUtilaj
        '
        Me.tsmiSalveazaInBPUtilaj.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsmiSalveazaInBPUtilaj.Name = "tsmiSalveazaInBPUtilaj"
        Me.tsmiSalveazaInBPUtilaj.Size = New System.Drawing.Size(249, 22)
        Me.tsmiSalveazaInBPUtilaj.Text = "Salvare preturi intr-o baza de pret"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(246, 6)
        '
        'tsmiCaracteristiciUtilaj_Modificare
        '
        Me.tsmiCaracteristiciUtilaj_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiCaracteristiciUtilaj_Modificare.Name = "tsmiCaracteristiciUtilaj_Modificare"
        Me.tsmiCaracteristiciUtilaj_Modificare.Size = New System.Drawing.Size(249, 22)
        Me.tsmiCaracteristiciUtilaj_Modificare.Text = "Modificare Utilaj"
        '
        'tsmiAliasUtilaje
        '
        Me.tsmiAliasUtilaje.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreluareAliasUtilaje, Me.tsmiPreluareAutomataAliasUtilaje, Me.tsmiResetareAliasUtilaje})
        Me.tsmiAliasUtilaje.Name = "tsmiAliasUtilaje"
        Me.tsmiAliasUtilaje.Size = New System.Drawing.Size(249, 22)
        Me.tsmiAliasUtilaje.Text = "Alias"
        '
        'tsmiPreluareAliasUtilaje
        '
        Me.tsmiPreluareAliasUtilaje.Name = "tsmiPreluareAliasUtilaje"
        Me.tsmiPreluareAliasUtilaje.Size = New System.Drawing.Size(171, 22)
        Me.tsmiPreluareAliasUtilaje.Text = "Consultare"
        '
        'tsmiPreluareAutomataAliasUtilaje
        '
        Me.tsmiPreluareAutomataAliasUtilaje.Name = "tsmiPreluareAutomataAliasUtilaje"
        Me.tsmiPreluareAutomataAliasUtilaje.Size = New System.Drawing.Size(171, 22)
        Me.tsmiPreluareAutomataAliasUtilaje.Text = "Preluare automata"
        '
        'tsmiResetareAliasUtilaje
        '
        Me.tsmiResetareAliasUtilaje.Name = "tsmiResetareAliasUtilaje"
        Me.tsmiResetareAliasUtilaje.Size = New System.Drawing.Size(171, 22)
        Me.tsmiResetareAliasUtilaje.Text = "Resetare"
        '
        'tsmiInlocuiesteUtilaje
        '
        Me.tsmiInlocuiesteUtilaje.Image = My.Resources.Resources.Editare_Inlocuire
        Me.tsmiInlocuiesteUtilaje.Name = "tsmiInlocuiesteUtilaje"
        Me.tsmiInlocuiesteUtilaje.Size = New System.Drawing.Size(249, 22)
        Me.tsmiInlocuiesteUtilaje.Text = "Inlocuire utilaj"
        '
        'tsmiUtilajStergere
        '
        Me.tsmiUtilajStergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmiUtilajStergere.Name = "tsmiUtilajStergere"
        Me.tsmiUtilajStergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiUtilajStergere.Size = New System.Drawing.Size(249, 22)
        Me.tsmiUtilajStergere.Text = "Stergere Utilaj"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(246, 6)
        '
        'tsmiSeteazaFiltruColUti
        '
        Me.tsmiSeteazaFiltruColUti.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmiSeteazaFiltruColUti.Name = "tsmiSeteazaFiltruColUti"
        Me.tsmiSeteazaFiltruColUti.Size = New System.Drawing.Size(249, 22)
        Me.tsmiSeteazaFiltruColUti.Text = "Filtru"
        '
        'tsmiEliminaFiltruColUti
        '
        Me.tsmiEliminaFiltruColUti.Image = CType(resources.GetObject("tsmiEliminaFiltruColUti.Image"), System.Drawing.Image)
        Me.tsmiEliminaFiltruColUti.Name = "tsmiEliminaFiltruColUti"
        Me.tsmiEliminaFiltruColUti.Size = New System.Drawing.Size(249, 22)
        Me.tsmiEliminaFiltruColUti.Text = "Elimina filtru coloana"
        '
        'tsmiEliminaFiltruTotUtilaj
        '
        Me.tsmiEliminaFiltruTotUtilaj.Image = CType(resources.GetObject("tsmiEliminaFiltruTotUtilaj.Image"), System.Drawing.Image)
        Me.tsmiEliminaFiltruTotUtilaj.Name = "tsmiEliminaFiltruTotUtilaj"
        Me.tsmiEliminaFiltruTotUtilaj.Size = New System.Drawing.Size(249, 22)
        Me.tsmiEliminaFiltruTotUtilaj.Text = "Elimina filtru"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(246, 6)
        '
        'tsmiCaracteristiciUtilaj_ArticoleDeProvenienta
        '
        Me.tsmiCaracteristiciUtilaj_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmiCaracteristiciUtilaj_ArticoleDeProvenienta.Name = "tsmiCaracteristiciUtilaj_ArticoleDeProvenienta"
        Me.tsmiCaracteristiciUtilaj_ArticoleDeProvenienta.Size = New System.Drawing.Size(249, 22)
        Me.tsmiCaracteristiciUtilaj_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'tsmiReinitializareUtilaj
        '
        Me.tsmiReinitializareUtilaj.Name = "tsmiReinitializareUtilaj"
        Me.tsmiReinitializareUtilaj.Size = New System.Drawing.Size(249, 22)
        Me.tsmiReinitializareUtilaj.Text = "Reinitializare culori"
        '
        'tsmiUtilajAdaugare
        '
        Me.tsmiUtilajAdaugare.Name = "tsmiUtilajAdaugare"
        Me.tsmiUtilajAdaugare.Size = New System.Drawing.Size(249, 22)
        Me.tsmiUtilajAdaugare.Text = "Adaugare Resursa"
        Me.tsmiUtilajAdaugare.Visible = False
        '
        'tsmiCaracteristiciUtilaj
        '
        Me.tsmiCaracteristiciUtilaj.Name = "tsmiCaracteristiciUtilaj"
        Me.tsmiCaracteristiciUtilaj.Size = New System.Drawing.Size(249, 22)
        Me.tsmiCaracteristiciUtilaj.Text = "Caracteristici"
        Me.tsmiCaracteristiciUtilaj.Visible = False
        '
        'cmsListaPreturiTransport
        '
        Me.cmsListaPreturiTransport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreluareAutomataDePreturiDinToolStripMenuItem, Me.PreluarePreturiDinToolStripMenuItem1, Me.tsmiPretulMeuTransport, Me.tsmiIndexarePreturiTransport, Me.tsmiCalculIndexPretTransport, Me.tsmiSalveazaInBPTransport, Me.ToolStripSeparator14, Me.tsmiCaracteristiciTransport_Modificare, Me.tsmiAliasTransport, Me.tsmiInlocuiesteTransport, Me.tsmiTransportStergere, Me.ToolStripSeparator4, Me.tsmiSeteazaFiltruColTra, Me.tsmiEliminaFiltruColTra, Me.tsmiEliminaFiltruTotTra, Me.ToolStripSeparator22, Me.tsmiCaracteristiciTransport_ArticoleDeProvenienta, Me.tsmiReinitializareTransport, Me.tsmiTransportAdaugare, Me.tsmiCaracteristiciTransport})
        Me.cmsListaPreturiTransport.Name = "cmsListaPreturiTransport"
        Me.cmsListaPreturiTransport.Size = New System.Drawing.Size(258, 396)
        '
        'PreluareAutomataDePreturiDinToolStripMenuItem
        '
        Me.PreluareAutomataDePreturiDinToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreturiReferintaTransport, Me.tsmiPreturiFavoriteTransport, Me.tsmiPreluareDinBPTransport})
        Me.PreluareAutomataDePreturiDinToolStripMenuItem.Name = "PreluareAutomataDePreturiDinToolStripMenuItem"
        Me.PreluareAutomataDePreturiDinToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.PreluareAutomataDePreturiDinToolStripMenuItem.Text = "Preluare automata de preturi din ..."
        '
        'tsmiPreturiReferintaTransport
        '
        Me.tsmiPreturiReferintaTransport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualReferintaTransport, Me.tsmiPretMaximReferintaTransport, Me.tsmiPretMediuReferintaTransport, Me.tsmiPretMinimReferintaTransport, Me.ToolStripSeparator29, Me.tsmiPretReferintaLimitareDataTransport})
        Me.tsmiPreturiReferintaTransport.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmiPreturiReferintaTransport.Name = "tsmiPreturiReferintaTransport"
        Me.tsmiPreturiReferintaTransport.Size = New System.Drawing.Size(186, 22)
        Me.tsmiPreturiReferintaTransport.Text = "Preturi de referinta"
        '
        'tsmiPretActualReferintaTransport
        '
        Me.tsmiPretActualReferintaTransport.Name = "tsmiPretActualReferintaTransport"
        Me.tsmiPretActualReferintaTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretActualReferintaTransport.Text = "Actual"
        '
        'tsmiPretMaximReferintaTransport
        '
        Me.tsmiPretMaximReferintaTransport.Name = "tsmiPretMaximReferintaTransport"
        Me.tsmiPretMaximReferintaTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMaximReferintaTransport.Text = "Maxim"
        '
        'tsmiPretMediuReferintaTransport
        '
        Me.tsmiPretMediuReferintaTransport.Name = "tsmiPretMediuReferintaTransport"
        Me.tsmiPretMediuReferintaTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMediuReferintaTransport.Text = "Mediu"
        '
        'tsmiPretMinimReferintaTransport
        '
        Me.tsmiPretMinimReferintaTransport.Name = "tsmiPretMinimReferintaTransport"
        Me.tsmiPretMinimReferintaTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMinimReferintaTransport.Text = "Minim"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiPretReferintaLimitareDataTransport
        '
        Me.tsmiPretReferintaLimitareDataTransport.Name = "tsmiPretReferintaLimitareDataTransport"
        Me.tsmiPretReferintaLimitareDataTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretReferintaLimitareDataTransport.Text = "Fara Limite"
        '
        'tsmiPreturiFavoriteTransport
        '
        Me.tsmiPreturiFavoriteTransport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualFavoriteTransport, Me.tsmiPretMaximFavoriteTransport, Me.tsmiPretMediuFavoriteTransport, Me.tsmiPretMinimFavoriteTransport, Me.ToolStripSeparator15, Me.tsmiPretFavoriteLimitareDataTransport})
        Me.tsmiPreturiFavoriteTransport.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmiPreturiFavoriteTransport.Name = "tsmiPreturiFavoriteTransport"
        Me.tsmiPreturiFavoriteTransport.Size = New System.Drawing.Size(186, 22)
        Me.tsmiPreturiFavoriteTransport.Text = "Preturi reprezentative"
        '
        'tsmiPretActualFavoriteTransport
        '
        Me.tsmiPretActualFavoriteTransport.Name = "tsmiPretActualFavoriteTransport"
        Me.tsmiPretActualFavoriteTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretActualFavoriteTransport.Text = "Actual"
        '
        'tsmiPretMaximFavoriteTransport
        '
        Me.tsmiPretMaximFavoriteTransport.Name = "tsmiPretMaximFavoriteTransport"
        Me.tsmiPretMaximFavoriteTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMaximFavoriteTransport.Text = "Maxim"
        '
        'tsmiPretMediuFavoriteTransport
        '
        Me.tsmiPretMediuFavoriteTransport.Name = "tsmiPretMediuFavoriteTransport"
        Me.tsmiPretMediuFavoriteTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMediuFavoriteTransport.Text = "Mediu"
        '
        'tsmiPretMinimFavoriteTransport
        '
        Me.tsmiPretMinimFavoriteTransport.Name = "tsmiPretMinimFavoriteTransport"
        Me.tsmiPretMinimFavoriteTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretMinimFavoriteTransport.Text = "Minim"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiPretFavoriteLimitareDataTransport
        '
        Me.tsmiPretFavoriteLimitareDataTransport.Name = "tsmiPretFavoriteLimitareDataTransport"
        Me.tsmiPretFavoriteLimitareDataTransport.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPretFavoriteLimitareDataTransport.Text = "Fara Limite"
        '
        'tsmiPreluareDinBPTransport
        '
        Me.tsmiPreluareDinBPTransport.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsmiPreluareDinBPTransport.Name = "tsmiPreluareDinBPTransport"
        Me.tsmiPreluareDinBPTransport.Size = New System.Drawing.Size(186, 22)
        Me.tsmiPreluareDinBPTransport.Text = "Baze de pret"
        '
        'PreluarePreturiDinToolStripMenuItem1
        '
        Me.PreluarePreturiDinToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCaracteristiciTransport_PreturiDeReferinta, Me.tsmiCaracteristiciTransport_PreturiFavorite})
        Me.PreluarePreturiDinToolStripMenuItem1.Name = "PreluarePreturiDinToolStripMenuItem1"
        Me.PreluarePreturiDinToolStripMenuItem1.Size = New System.Drawing.Size(257, 22)
        Me.PreluarePreturiDinToolStripMenuItem1.Text = "Preluare preturi din ..."
        '
        'tsmiCaracteristiciTransport_PreturiDeReferinta
        '
        Me.tsmiCaracteristiciTransport_PreturiDeReferinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmiCaracteristiciTransport_PreturiDeReferinta.Name = "tsmiCaracteristiciTransport_PreturiDeReferinta"
        Me.tsmiCaracteristiciTransport_PreturiDeReferinta.Size = New System.Drawing.Size(186, 22)
        Me.tsmiCaracteristiciTransport_PreturiDeReferinta.Text = "Preturi de referinta"
        '
        'tsmiCaracteristiciTransport_PreturiFavorite
        '
        Me.tsmiCaracteristiciTransport_PreturiFavorite.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmiCaracteristiciTransport_PreturiFavorite.Name = "tsmiCaracteristiciTransport_PreturiFavorite"
        Me.tsmiCaracteristiciTransport_PreturiFavorite.Size = New System.Drawing.Size(186, 22)
        Me.tsmiCaracteristiciTransport_PreturiFavorite.Text = "Preturi reprezentative"
        '
        'tsmiPretulMeuTransport
        '
        Me.tsmiPretulMeuTransport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretulMeu_PeSelectieTransport, Me.tsmiPretulMeu_PeToataTransport, Me.tsmiPretCalculatTransport})
        Me.tsmiPretulMeuTransport.Name = "tsmiPretulMeuTransport"
        Me.tsmiPretulMeuTransport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiPretulMeuTransport.Text = "Pretul meu"
        '
        'tsmiPretulMeu_PeSelectieTransport
        '
        Me.tsmiPretulMeu_PeSelectieTransport.Name = "tsmiPretulMeu_PeSelectieTransport"
        Me.tsmiPretulMeu_PeSelectieTransport.Size = New System.Drawing.Size(228, 22)
        Me.tsmiPretulMeu_PeSelectieTransport.Text = "Pe Selectie"
        '
        'tsmiPretulMeu_PeToataTransport
        '
        Me.tsmiPretulMeu_PeToataTransport.Name = "tsmiPretulMeu_PeToataTransport"
        Me.tsmiPretulMeu_PeToataTransport.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.tsmiPretulMeu_PeToataTransport.Size = New System.Drawing.Size(228, 22)
        Me.tsmiPretulMeu_PeToataTransport.Text = "Pe toate transporturile"
        '
        'tsmiPretCalculatTransport
        '
        Me.tsmiPretCalculatTransport.Name = "tsmiPretCalculatTransport"
        Me.tsmiPretCalculatTransport.Size = New System.Drawing.Size(228, 22)
        Me.tsmiPretCalculatTransport.Text = "Calculat"
        '
        'tsmiIndexarePreturiTransport
        '
        Me.tsmiIndexarePreturiTransport.Image = CType(resources.GetObject("tsmiIndexarePreturiTransport.Image"), System.Drawing.Image)
        Me.tsmiIndexarePreturiTransport.Name = "tsmiIndexarePreturiTransport"
        Me.tsmiIndexarePreturiTransport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiIndexarePreturiTransport.Text = "Indexare Preturi"
        '
        'tsmiCalculIndexPretTransport
        '
        Me.tsmiCalculIndexPretTransport.Image = CType(resources.GetObject("tsmiCalculIndexPretTransport.Image"), System.Drawing.Image)
        Me.tsmiCalculIndexPretTransport.Name = "tsmiCalculIndexPretTransport"
        Me.tsmiCalculIndexPretTransport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCalculIndexPretTransport.Text = "Calcul invers pret"
        '
        'tsmiSalveazaInBPTransport
        '
        Me.tsmiSalveazaInBPTransport.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsmiSalveazaInBPTransport.Name = "tsmiSalveazaInBPTransport"
        Me.tsmiSalveazaInBPTransport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiSalveazaInBPTransport.Text = "Salvare preturi intr-o baza de pret"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(254, 6)
        '
        'tsmiCaracteristiciTransport_Modificare
        '
        Me.tsmiCaracteristiciTransport_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiCaracteristiciTransport_Modificare.Name = "tsmiCaracteristiciTransport_Modificare"
        Me.tsmiCaracteristiciTransport_Modificare.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCaracteristiciTransport_Modificare.Text = "Modificare transport"
        '
        'tsmiAliasTransport
        '
        Me.tsmiAliasTransport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreluareAliasTransport, Me.tsmiPreluareAutomataAliasTransport, Me.tsmiResetareAliasTransport})
        Me.tsmiAliasTransport.Name = "tsmiAliasTransport"
        Me.tsmiAliasTransport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiAliasTransport.Text = "Alias"
        '
        'tsmiPreluareAliasTransport
        '
        Me.tsmiPreluareAliasTransport.Name = "tsmiPreluareAliasTransport"
        Me.tsmiPreluareAliasTransport.Size = New System.Drawing.Size(171, 22)
        Me.tsmiPreluareAliasTransport.Text = "Consultare"
        '
        'tsmiPreluareAutomataAliasTransport
        '
        Me.tsmiPreluareAutomataAliasTransport.Name = "tsmiPreluareAutomataAliasTransport"
        Me.tsmiPreluareAutomataAliasTransport.Size = New System.Drawing.Size(171, 22)
        Me.tsmiPreluareAutomataAliasTransport.Text = "Preluare automata"
        '
        'tsmiResetareAliasTransport
        '
        Me.tsmiResetareAliasTransport.Name = "tsmiResetareAliasTransport"
        Me.tsmiResetareAliasTransport.Size = New System.Drawing.Size(171, 22)
        Me.tsmiResetareAliasTransport.Text = "Resetare"
        '
        'tsmiInlocuiesteTransport
        '
        Me.tsmiInlocuiesteTransport.Image = My.Resources.Resources.Editare_Inlocuire
        Me.tsmiInlocuiesteTransport.Name = "tsmiInlocuiesteTransport"
        Me.tsmiInlocuiesteTransport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiInlocuiesteTransport.Text = "Inlocuire transport"
        '
        'tsmiTransportStergere
        '
        Me.tsmiTransportStergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmiTransportStergere.Name = "tsmiTransportStergere"
        Me.tsmiTransportStergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiTransportStergere.Size = New System.Drawing.Size(257, 22)
        Me.tsmiTransportStergere.Text = "Stergere Transporturi"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(254, 6)
        '
        'tsmiSeteazaFiltruColTra
        '
        Me.tsmiSeteazaFiltruColTra.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmiSeteazaFiltruColTra.Name = "tsmiSeteazaFiltruColTra"
        Me.tsmiSeteazaFiltruColTra.Size = New System.Drawing.Size(257, 22)
        Me.tsmiSeteazaFiltruColTra.Text = "Filtru"
        '
        'tsmiEliminaFiltruColTra
        '
        Me.tsmiEliminaFiltruColTra.Image = CType(resources.GetObject("tsmiEliminaFiltruColTra.Image"), System.Drawing.Image)
        Me.tsmiEliminaFiltruColTra.Name = "tsmiEliminaFiltruColTra"
        Me.tsmiEliminaFiltruColTra.Size = New System.Drawing.Size(257, 22)
        Me.tsmiEliminaFiltruColTra.Text = "Elimina filtru coloana"
        '
        'tsmiEliminaFiltruTotTra
        '
        Me.tsmiEliminaFiltruTotTra.Image = CType(resources.GetObject("tsmiEliminaFiltruTotTra.Image"), System.Drawing.Image)
        Me.tsmiEliminaFiltruTotTra.Name = "tsmiEliminaFiltruTotTra"
        Me.tsmiEliminaFiltruTotTra.Size = New System.Drawing.Size(257, 22)
        Me.tsmiEliminaFiltruTotTra.Text = "Elimina filtru"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(254, 6)
        '
        'tsmiCaracteristiciTransport_ArticoleDeProvenienta
        '
        Me.tsmiCaracteristiciTransport_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmiCaracteristiciTransport_ArticoleDeProvenienta.Name = "tsmiCaracteristiciTransport_ArticoleDeProvenienta"
        Me.tsmiCaracteristiciTransport_ArticoleDeProvenienta.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCaracteristiciTransport_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'tsmiReinitializareTransport
        '
        Me.tsmiReinitializareTransport.Name = "tsmiReinitializareTransport"
        Me.tsmiReinitializareTransport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiReinitializareTransport.Text = "Reinitializare culori"
        '
        'tsmiTransportAdaugare
        '
        Me.tsmiTransportAdaugare.Name = "tsmiTransportAdaugare"
        Me.tsmiTransportAdaugare.Size = New System.Drawing.Size(257, 22)
        Me.tsmiTransportAdaugare.Text = "Adaugare Resursa"
        Me.tsmiTransportAdaugare.Visible = False
        '
        'tsmiCaracteristiciTransport
        '
        Me.tsmiCaracteristiciTransport.Name = "tsmiCaracteristiciTransport"
        Me.tsmiCaracteristiciTransport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCaracteristiciTransport.Text = "Caracteristici"
        Me.tsmiCaracteristiciTransport.Visible = False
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
        'tsbtnOptiuniCalculare
        '
        Me.tsbtnOptiuniCalculare.AutoSize = False
        Me.tsbtnOptiuniCalculare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tsbtnOptiuniCalculare.DropDown = Me.cmsOptiuniCalculare
        Me.tsbtnOptiuniCalculare.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.tsbtnOptiuniCalculare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOptiuniCalculare.Name = "tsbtnOptiuniCalculare"
        Me.tsbtnOptiuniCalculare.Size = New System.Drawing.Size(10, 36)
        '
        'cmsTotaluri
        '
        Me.cmsTotaluri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAfiseazaLinii, Me.tsmiAfiseazaColoane})
        Me.cmsTotaluri.Name = "cmsTotaluri"
        Me.cmsTotaluri.Size = New System.Drawing.Size(165, 48)
        '
        'tsmiAfiseazaLinii
        '
        Me.tsmiAfiseazaLinii.DropDown = Me.cmsTotaluriAfiseazaLinii
        Me.tsmiAfiseazaLinii.Name = "tsmiAfiseazaLinii"
        Me.tsmiAfiseazaLinii.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAfiseazaLinii.Text = "Afiseaza Linii"
        '
        'cmsTotaluriAfiseazaLinii
        '
        Me.cmsTotaluriAfiseazaLinii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestLiniiToolStripMenuItem})
        Me.cmsTotaluriAfiseazaLinii.Name = "cmsTotaluri"
        Me.cmsTotaluriAfiseazaLinii.OwnerItem = Me.tsmiAfiseazaLinii
        Me.cmsTotaluriAfiseazaLinii.Size = New System.Drawing.Size(116, 26)
        '
        'TestLiniiToolStripMenuItem
        '
        Me.TestLiniiToolStripMenuItem.Name = "TestLiniiToolStripMenuItem"
        Me.TestLiniiToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.TestLiniiToolStripMenuItem.Text = "testLinii"
        '
        'tsmiAfiseazaColoane
        '
        Me.tsmiAfiseazaColoane.DropDown = Me.cmsTotaluriAfiseazaColoane
        Me.tsmiAfiseazaColoane.Name = "tsmiAfiseazaColoane"
        Me.tsmiAfiseazaColoane.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAfiseazaColoane.Text = "Afiseaza Coloane"
        '
        'cmsTotaluriAfiseazaColoane
        '
        Me.cmsTotaluriAfiseazaColoane.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestColoaneToolStripMenuItem})
        Me.cmsTotaluriAfiseazaColoane.Name = "cmsTotaluri"
        Me.cmsTotaluriAfiseazaColoane.OwnerItem = Me.tsmiAfiseazaColoane
        Me.cmsTotaluriAfiseazaColoane.Size = New System.Drawing.Size(138, 26)
        '
        'TestColoaneToolStripMenuItem
        '
        Me.TestColoaneToolStripMenuItem.Name = "TestColoaneToolStripMenuItem"
        Me.TestColoaneToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.TestColoaneToolStripMenuItem.Text = "testColoane"
        '
        'linie3Man
        '
        Me.linie3Man.Index = -1
        Me.linie3Man.Text = "-"
        '
        'linie2Uti
        '
        Me.linie2Uti.Index = -1
        Me.linie2Uti.Text = "-"
        '
        'DataGridTextBoxColumn14
        '
        Me.DataGridTextBoxColumn14.Format = ""
        Me.DataGridTextBoxColumn14.FormatInfo = Nothing
        Me.DataGridTextBoxColumn14.Width = 75
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(107, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 515)
        Me.Splitter1.TabIndex = 21
        Me.Splitter1.TabStop = False
        Me.Splitter1.Visible = False
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.DataPropertyName = "DenumirePartener"
        Me.DataGridViewComboBoxColumn1.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.ReadOnly = True
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn1.Width = 150
        '
        'DataGridViewComboBoxColumn2
        '
        Me.DataGridViewComboBoxColumn2.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn2.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewComboBoxColumn2.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        Me.DataGridViewComboBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn2.Width = 150
        '
        'DataGridViewComboBoxColumn3
        '
        Me.DataGridViewComboBoxColumn3.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn3.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewComboBoxColumn3.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn3.Name = "DataGridViewComboBoxColumn3"
        Me.DataGridViewComboBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn3.Width = 150
        '
        'DataGridViewComboBoxColumn4
        '
        Me.DataGridViewComboBoxColumn4.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn4.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewComboBoxColumn4.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn4.Name = "DataGridViewComboBoxColumn4"
        Me.DataGridViewComboBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn4.Width = 150
        '
        'DataGridViewComboBoxColumn5
        '
        Me.DataGridViewComboBoxColumn5.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn5.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewComboBoxColumn5.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn5.Name = "DataGridViewComboBoxColumn5"
        Me.DataGridViewComboBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn5.Width = 150
        '
        'DataGridViewComboBoxColumn8
        '
        Me.DataGridViewComboBoxColumn8.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn8.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewComboBoxColumn8.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn8.Name = "DataGridViewComboBoxColumn8"
        Me.DataGridViewComboBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn8.Width = 150
        '
        'DataGridViewComboBoxColumn11
        '
        Me.DataGridViewComboBoxColumn11.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn11.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewComboBoxColumn11.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn11.Name = "DataGridViewComboBoxColumn11"
        Me.DataGridViewComboBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn11.Width = 150
        '
        'DataGridViewComboBoxColumn6
        '
        Me.DataGridViewComboBoxColumn6.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn6.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewComboBoxColumn6.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn6.Name = "DataGridViewComboBoxColumn6"
        Me.DataGridViewComboBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn6.Width = 150
        '
        'dgtbcDecCAENPretDecontare
        '
        Me.dgtbcDecCAENPretDecontare.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcDecCAENPretDecontare.Format = ""
        Me.dgtbcDecCAENPretDecontare.FormatInfo = Nothing
        Me.dgtbcDecCAENPretDecontare.HeaderText = "Pret Actualizat"
        Me.dgtbcDecCAENPretDecontare.MappingName = "PretDecontMonedaRaport"
        Me.dgtbcDecCAENPretDecontare.NullText = ""
        Me.dgtbcDecCAENPretDecontare.Width = 75
        '
        'dgtbcDecCAENIndiceDecontare
        '
        Me.dgtbcDecCAENIndiceDecontare.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcDecCAENIndiceDecontare.Format = ""
        Me.dgtbcDecCAENIndiceDecontare.FormatInfo = Nothing
        Me.dgtbcDecCAENIndiceDecontare.HeaderText = "Ind.Decontare"
        Me.dgtbcDecCAENIndiceDecontare.MappingName = "ValoareIndiceDecontare"
        Me.dgtbcDecCAENIndiceDecontare.NullText = ""
        Me.dgtbcDecCAENIndiceDecontare.Width = 75
        '
        'dgtbcDecCAENIndiceOfertare
        '
        Me.dgtbcDecCAENIndiceOfertare.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcDecCAENIndiceOfertare.Format = ""
        Me.dgtbcDecCAENIndiceOfertare.FormatInfo = Nothing
        Me.dgtbcDecCAENIndiceOfertare.HeaderText = "Ind. Ofertare"
        Me.dgtbcDecCAENIndiceOfertare.MappingName = "ValoareIndiceOfertare"
        Me.dgtbcDecCAENIndiceOfertare.NullText = ""
        Me.dgtbcDecCAENIndiceOfertare.Width = 75
        '
        'dgtbcDecCAENPretOfertare
        '
        Me.dgtbcDecCAENPretOfertare.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcDecCAENPretOfertare.Format = ""
        Me.dgtbcDecCAENPretOfertare.FormatInfo = Nothing
        Me.dgtbcDecCAENPretOfertare.HeaderText = "Pret Ofertare"
        Me.dgtbcDecCAENPretOfertare.MappingName = "PretMonedaRaport"
        Me.dgtbcDecCAENPretOfertare.NullText = ""
    End Sub

#End Region

End Class
