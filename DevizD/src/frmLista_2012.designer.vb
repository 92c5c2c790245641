Partial Class frmLista_2012
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLista_2012))
        Me.cms_Material = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Material_Pret_Automat = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Referinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Referinta_Actual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Referinta_Maxim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Referinta_Mediu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Referinta_Minim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Referinta_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Material_Pret_Automat_Referinta_LimitareData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Favorit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Favorit_Actual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Favorit_Maxim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Favorit_Mediu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Favorit_Minim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_Favorit_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Material_Pret_Automat_Favorit_LimitareData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Automat_BazaDePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Manual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Manual_Referinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Manual_Favorit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Pret_Manual_Oferta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Alias = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Alias_Consultare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Alias_PreluareAutomata = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Alias_Resetare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_ConversiePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_ConversiePret_Lei = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_ConversiePret_Euro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_IndexarePreturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_CalculInversPret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_SalveazaInBP = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_PreluareDateExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Material_Modificare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_PreluareFurnizori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Adaugare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Inlocuire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Stergere = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Material_Filtru = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Filtru_Elimina_Coloana = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Filtru_Elimina_Toate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Material_ArticoleDeProvenienta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_Reinitializare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_ReinitializareCulori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_ReinitializareParametri = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Material_InlocuireInDenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_Manopera = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Manopera_Pret_Automat = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Referinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Referinta_Actual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Referinta_Maxim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Referinta_Mediu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Referinta_Minim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Referinta_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Manopera_Pret_Automat_Referinta_LimitareData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Favorit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Favorit_Actual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Favorit_Maxim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Favorit_Mediu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Favorit_Minim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_Favorit_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Manopera_Pret_Automat_Favorit_LimitareData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Automat_BazaDePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Manual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Manual_Referinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Manual_Favorit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Alias = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Alias_Consultare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Alias_PreluareAutomata = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Alias_Resetare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Pret_Meu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretulMeu_PeSelectieManopera = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretulMeu_PeGrupaManopera = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretulMeu_PeToataManopera = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretulMeu_PeCategorieManopera = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_ConversiePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_ConversiePret_Lei = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_ConversiePret_Euro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_IndexarePreturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_CalculInversPret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_SalveazaInBP = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_PreluareDateExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Manopera_Modificare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Adaugare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Inlocuire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Stergere = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Manopera_Filtru = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Filtru_Elimina_Coloana = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Filtru_Elimina_Toate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Manopera_ArticoleDeProvenienta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_ReinitializareCulori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Manopera_InlocuireInDenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_Utilaj = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Utilaj_Pret_Automat = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Referinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Actual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Maxim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Mediu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Minim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Utilaj_Pret_Automat_Referinta_LimitareData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Favorit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Actual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Maxim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Mediu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Minim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Utilaj_Pret_Automat_Favorit_LimitareData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Automat_BazaDePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Manual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Manual_Referinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Manual_Favorit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Manual_Oferta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Alias = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Alias_Consultare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Alias_PreluareAutomata = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Alias_Resetare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Pret_Meu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretulMeuPeSelectieUtilaj = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretulMeuCalculatUtilaj = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_ConversiePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_ConversiePret_Lei = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_ConversiePret_Euro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_IndexarePreturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_CalculInversPret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_SalveazaInBP = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_PreluareDateExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Utilaj_Modificare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_PreluareFurnizori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Adaugare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Inlocuire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Stergere = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Utilaj_Filtru = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Filtru_Elimina_Coloana = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Filtru_Elimina_Toate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Utilaj_ArticoleDeProvenienta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_ReinitializareCulori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Utilaj_InlocuireInDenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_Transport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Transport_Pret_Automat = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Referinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Referinta_Actual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Referinta_Maxim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Referinta_Mediu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Referinta_Minim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Referinta_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Transport_Pret_Automat_Referinta_LimitareData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Favorit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Favorit_Actual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Favorit_Maxim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Favorit_Mediu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Favorit_Minim = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_Favorit_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Transport_Pret_Automat_Favorit_LimitareData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Automat_BazaDePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Manual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Manual_Referinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Manual_Favorit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Alias = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Alias_Consultare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Alias_PreluareAutomata = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Alias_Resetare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Meu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Meu_Selectie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Meu_Tot = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Pret_Meu_Calculat = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_ConversiePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_ConversiePret_Lei = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_ConversiePret_Euro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_IndexarePreturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_CalculInversPret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_SalveazaInBP = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_PreluareDateExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Transport_Modificare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Adaugare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Inlocuire = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Stergere = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Transport_Filtru = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Filtru_Elimina_Coloana = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Filtru_Elimina_Toate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Transport_ArticoleDeProvenienta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_ReinitializareCulori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Transport_InlocuireInDenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_OptiuniCalculare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_OptiuniCalculare_Lei = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_OptiuniCalculare_Euro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnOptiuniCalculare = New System.Windows.Forms.ToolStripSplitButton()
        Me.cms_Totaluri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Totaluri_Linii = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_Totaluri_Afiseaza_Linii = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TestLiniiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Totaluri_Coloane = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_Totaluri_Afiseaza_Coloane = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TestColoaneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        Me.bgwSalvare = New System.ComponentModel.BackgroundWorker()
        Me.cms_Fraht = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Fraht_Pret_Automat = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_Pret_Automat_Referinta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_Pret_Automat_Referinta_Actual = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_ConversiePret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_ConversiePret_Lei = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_ConversiePret_Euro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_Pret_Calculat = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_IndexarePreturi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_CalculInversPret = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_PreluareDateExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Fraht_Modificare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Fraht_Filtru = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_Filtru_Elimina_Coloana = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_Filtru_Elimina_Toate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Fraht_ArticoleDeProvenienta = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Fraht_ReinitializareGreutate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox()
        Me.dvw_Totaluri = New System.Data.DataView()
        Me.tsLista = New System.Windows.Forms.ToolStrip()
        Me.tsbtnAfisare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnAfisareDuplicate = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnAfisareResurseCantitateZero = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCaracteristici = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCalculeazaPonderiPreturi = New System.Windows.Forms.ToolStripButton()
        Me.tsbUndo = New System.Windows.Forms.ToolStripButton()
        Me.tssUndo = New System.Windows.Forms.ToolStripSplitButton()
        Me.cmsUndo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsbRedo = New System.Windows.Forms.ToolStripButton()
        Me.tssRedo = New System.Windows.Forms.ToolStripSplitButton()
        Me.cmsRedo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnAdaugare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnStergere = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPreturiReferintaResursa = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiPretActualReferintaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMaximReferintaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMediuReferintaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMinimReferintaResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbPreturiFavoriteResursa = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiPretActualFavoriteResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMaximFavoriteResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMediuFavoriteResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPretMinimFavoriteResursa = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnResursaBeneficiar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsbtnResursaBeneficiarComplet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnResursaBeneficiarPartial = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEliminaMaterialBeneficiarArticoleSterse = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbtnSalvarePreturiInBP = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnPreluarePretDinBazaPret = New System.Windows.Forms.ToolStripButton()
        Me.tsbUniformizarePreturi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnCautare = New System.Windows.Forms.ToolStripButton()
        Me.tsb___Cautare___btnAnterior = New System.Windows.Forms.ToolStripButton()
        Me.tsb___Cautare___tstbCautare = New System.Windows.Forms.ToolStripTextBox()
        Me.tsb___Cautare___btnUrmator = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnCopytoclipboard = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnImportDinExcel = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnExportToExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnAfiseazaSumare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnCalcul = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSalvare = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnIesire = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.trvDevize = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.panRes = New System.Windows.Forms.Panel()
        Me.tsGrupuriColoane = New System.Windows.Forms.ToolStrip()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dgv_Material = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgv_Manopera = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgv_Beneficiar = New GarneTo.Utilitare.DataGridViewExport()
        Me.cms_Beneficiar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Beneficiar_Integral = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Beneficiar_PreluareDateExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Beneficiar_Filtru = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Beneficiar_Filtru_Elimina_Coloana = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_Beneficiar_Filtru_Elimina_Toate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_Beneficiar_ArticoleDeProvenienta = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgv_Utilaj = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgv_Transport = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgv_Fraht = New GarneTo.Utilitare.DataGridViewExport()
        Me.dgv_Totaluri = New GarneTo.Utilitare.DataGridViewExport()
        Me.stbLista = New System.Windows.Forms.StatusBar()
        Me.stpNumarRes = New System.Windows.Forms.StatusBarPanel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.tsColoane = New System.Windows.Forms.ToolStrip()
        Me.rbtMateriale = New System.Windows.Forms.ToolStripButton()
        Me.rbtManopera = New System.Windows.Forms.ToolStripButton()
        Me.rbtUtilaj = New System.Windows.Forms.ToolStripButton()
        Me.rbtTransport = New System.Windows.Forms.ToolStripButton()
        Me.rbtFraht = New System.Windows.Forms.ToolStripButton()
        Me.rbtBeneficiar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnConfigurareSP_AutosizeColoane = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnConfigurareSP_Salvare = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbConfigurareGrupuriColoaneConfigurareSP = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.saveFile = New System.Windows.Forms.SaveFileDialog()
        Me.bgwUniformizare = New System.ComponentModel.BackgroundWorker()
        Me.timCalculareSumare = New System.Windows.Forms.Timer(Me.components)
        Me.cms_Material.SuspendLayout()
        Me.cms_Manopera.SuspendLayout()
        Me.cms_Utilaj.SuspendLayout()
        Me.cms_Transport.SuspendLayout()
        Me.cms_OptiuniCalculare.SuspendLayout()
        Me.cms_Totaluri.SuspendLayout()
        Me.cms_Totaluri_Afiseaza_Linii.SuspendLayout()
        Me.cms_Totaluri_Afiseaza_Coloane.SuspendLayout()
        Me.cms_Fraht.SuspendLayout()
        CType(Me.dvw_Totaluri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsLista.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.panRes.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgv_Material, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Manopera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Beneficiar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cms_Beneficiar.SuspendLayout()
        CType(Me.dgv_Utilaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Transport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Fraht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Totaluri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stpNumarRes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsColoane.SuspendLayout()
        Me.SuspendLayout()
        '
        'cms_Material
        '
        Me.cms_Material.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Material_Pret_Automat, Me.tsmi_Material_Pret_Manual, Me.tsmi_Material_Alias, Me.tsmi_Material_ConversiePret, Me.tsmi_Material_IndexarePreturi, Me.tsmi_Material_CalculInversPret, Me.tsmi_Material_SalveazaInBP, Me.tsmi_Material_PreluareDateExcel, Me.tsmi_Material_Separator1, Me.tsmi_Material_Modificare, Me.tsmi_Material_PreluareFurnizori, Me.tsmi_Material_Adaugare, Me.tsmi_Material_Inlocuire, Me.tsmi_Material_Stergere, Me.tsmi_Material_Separator2, Me.tsmi_Material_Filtru, Me.tsmi_Material_Filtru_Elimina_Coloana, Me.tsmi_Material_Filtru_Elimina_Toate, Me.tsmi_Material_Separator3, Me.tsmi_Material_ArticoleDeProvenienta, Me.tsmi_Material_Reinitializare, Me.tsmi_Material_InlocuireInDenumire})
        Me.cms_Material.Name = "cmsListaPreturi"
        Me.cms_Material.Size = New System.Drawing.Size(258, 462)
        '
        'tsmi_Material_Pret_Automat
        '
        Me.tsmi_Material_Pret_Automat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Material_Pret_Automat_Referinta, Me.tsmi_Material_Pret_Automat_Favorit, Me.tsmi_Material_Pret_Automat_BazaDePret})
        Me.tsmi_Material_Pret_Automat.Name = "tsmi_Material_Pret_Automat"
        Me.tsmi_Material_Pret_Automat.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Pret_Automat.Text = "Preluare automata de preturi din ..."
        '
        'tsmi_Material_Pret_Automat_Referinta
        '
        Me.tsmi_Material_Pret_Automat_Referinta.BackColor = System.Drawing.SystemColors.Control
        Me.tsmi_Material_Pret_Automat_Referinta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tsmi_Material_Pret_Automat_Referinta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Material_Pret_Automat_Referinta_Actual, Me.tsmi_Material_Pret_Automat_Referinta_Maxim, Me.tsmi_Material_Pret_Automat_Referinta_Mediu, Me.tsmi_Material_Pret_Automat_Referinta_Minim, Me.tsmi_Material_Pret_Automat_Referinta_Separator, Me.tsmi_Material_Pret_Automat_Referinta_LimitareData})
        Me.tsmi_Material_Pret_Automat_Referinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmi_Material_Pret_Automat_Referinta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsmi_Material_Pret_Automat_Referinta.Name = "tsmi_Material_Pret_Automat_Referinta"
        Me.tsmi_Material_Pret_Automat_Referinta.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Material_Pret_Automat_Referinta.Text = "Preturi de referinta"
        '
        'tsmi_Material_Pret_Automat_Referinta_Actual
        '
        Me.tsmi_Material_Pret_Automat_Referinta_Actual.Name = "tsmi_Material_Pret_Automat_Referinta_Actual"
        Me.tsmi_Material_Pret_Automat_Referinta_Actual.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Referinta_Actual.Text = "Actual"
        '
        'tsmi_Material_Pret_Automat_Referinta_Maxim
        '
        Me.tsmi_Material_Pret_Automat_Referinta_Maxim.Name = "tsmi_Material_Pret_Automat_Referinta_Maxim"
        Me.tsmi_Material_Pret_Automat_Referinta_Maxim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Referinta_Maxim.Text = "Maxim"
        '
        'tsmi_Material_Pret_Automat_Referinta_Mediu
        '
        Me.tsmi_Material_Pret_Automat_Referinta_Mediu.Name = "tsmi_Material_Pret_Automat_Referinta_Mediu"
        Me.tsmi_Material_Pret_Automat_Referinta_Mediu.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Referinta_Mediu.Text = "Mediu"
        '
        'tsmi_Material_Pret_Automat_Referinta_Minim
        '
        Me.tsmi_Material_Pret_Automat_Referinta_Minim.Name = "tsmi_Material_Pret_Automat_Referinta_Minim"
        Me.tsmi_Material_Pret_Automat_Referinta_Minim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Referinta_Minim.Text = "Minim"
        '
        'tsmi_Material_Pret_Automat_Referinta_Separator
        '
        Me.tsmi_Material_Pret_Automat_Referinta_Separator.Name = "tsmi_Material_Pret_Automat_Referinta_Separator"
        Me.tsmi_Material_Pret_Automat_Referinta_Separator.Size = New System.Drawing.Size(129, 6)
        '
        'tsmi_Material_Pret_Automat_Referinta_LimitareData
        '
        Me.tsmi_Material_Pret_Automat_Referinta_LimitareData.Name = "tsmi_Material_Pret_Automat_Referinta_LimitareData"
        Me.tsmi_Material_Pret_Automat_Referinta_LimitareData.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Referinta_LimitareData.Text = "Fara Limite"
        '
        'tsmi_Material_Pret_Automat_Favorit
        '
        Me.tsmi_Material_Pret_Automat_Favorit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Material_Pret_Automat_Favorit_Actual, Me.tsmi_Material_Pret_Automat_Favorit_Maxim, Me.tsmi_Material_Pret_Automat_Favorit_Mediu, Me.tsmi_Material_Pret_Automat_Favorit_Minim, Me.tsmi_Material_Pret_Automat_Favorit_Separator, Me.tsmi_Material_Pret_Automat_Favorit_LimitareData})
        Me.tsmi_Material_Pret_Automat_Favorit.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmi_Material_Pret_Automat_Favorit.Name = "tsmi_Material_Pret_Automat_Favorit"
        Me.tsmi_Material_Pret_Automat_Favorit.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Material_Pret_Automat_Favorit.Text = "Oferte reprezentative"
        '
        'tsmi_Material_Pret_Automat_Favorit_Actual
        '
        Me.tsmi_Material_Pret_Automat_Favorit_Actual.Name = "tsmi_Material_Pret_Automat_Favorit_Actual"
        Me.tsmi_Material_Pret_Automat_Favorit_Actual.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Favorit_Actual.Text = "Actual"
        '
        'tsmi_Material_Pret_Automat_Favorit_Maxim
        '
        Me.tsmi_Material_Pret_Automat_Favorit_Maxim.Name = "tsmi_Material_Pret_Automat_Favorit_Maxim"
        Me.tsmi_Material_Pret_Automat_Favorit_Maxim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Favorit_Maxim.Text = "Maxim"
        '
        'tsmi_Material_Pret_Automat_Favorit_Mediu
        '
        Me.tsmi_Material_Pret_Automat_Favorit_Mediu.Name = "tsmi_Material_Pret_Automat_Favorit_Mediu"
        Me.tsmi_Material_Pret_Automat_Favorit_Mediu.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Favorit_Mediu.Text = "Mediu"
        '
        'tsmi_Material_Pret_Automat_Favorit_Minim
        '
        Me.tsmi_Material_Pret_Automat_Favorit_Minim.Name = "tsmi_Material_Pret_Automat_Favorit_Minim"
        Me.tsmi_Material_Pret_Automat_Favorit_Minim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Favorit_Minim.Text = "Minim"
        '
        'tsmi_Material_Pret_Automat_Favorit_Separator
        '
        Me.tsmi_Material_Pret_Automat_Favorit_Separator.Name = "tsmi_Material_Pret_Automat_Favorit_Separator"
        Me.tsmi_Material_Pret_Automat_Favorit_Separator.Size = New System.Drawing.Size(129, 6)
        '
        'tsmi_Material_Pret_Automat_Favorit_LimitareData
        '
        Me.tsmi_Material_Pret_Automat_Favorit_LimitareData.Name = "tsmi_Material_Pret_Automat_Favorit_LimitareData"
        Me.tsmi_Material_Pret_Automat_Favorit_LimitareData.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Material_Pret_Automat_Favorit_LimitareData.Text = "Fara Limite"
        '
        'tsmi_Material_Pret_Automat_BazaDePret
        '
        Me.tsmi_Material_Pret_Automat_BazaDePret.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsmi_Material_Pret_Automat_BazaDePret.Name = "tsmi_Material_Pret_Automat_BazaDePret"
        Me.tsmi_Material_Pret_Automat_BazaDePret.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Material_Pret_Automat_BazaDePret.Text = "Baze de pret"
        '
        'tsmi_Material_Pret_Manual
        '
        Me.tsmi_Material_Pret_Manual.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Material_Pret_Manual_Referinta, Me.tsmi_Material_Pret_Manual_Favorit, Me.tsmi_Material_Pret_Manual_Oferta})
        Me.tsmi_Material_Pret_Manual.Name = "tsmi_Material_Pret_Manual"
        Me.tsmi_Material_Pret_Manual.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Pret_Manual.Text = "Preluare preturi din ..."
        '
        'tsmi_Material_Pret_Manual_Referinta
        '
        Me.tsmi_Material_Pret_Manual_Referinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmi_Material_Pret_Manual_Referinta.Name = "tsmi_Material_Pret_Manual_Referinta"
        Me.tsmi_Material_Pret_Manual_Referinta.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Material_Pret_Manual_Referinta.Text = "Preturi de referinta"
        '
        'tsmi_Material_Pret_Manual_Favorit
        '
        Me.tsmi_Material_Pret_Manual_Favorit.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmi_Material_Pret_Manual_Favorit.Name = "tsmi_Material_Pret_Manual_Favorit"
        Me.tsmi_Material_Pret_Manual_Favorit.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Material_Pret_Manual_Favorit.Text = "Oferte reprezentative"
        '
        'tsmi_Material_Pret_Manual_Oferta
        '
        Me.tsmi_Material_Pret_Manual_Oferta.Image = My.Resources.Resources.BazaPret_Setare_PretOferta
        Me.tsmi_Material_Pret_Manual_Oferta.Name = "tsmi_Material_Pret_Manual_Oferta"
        Me.tsmi_Material_Pret_Manual_Oferta.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Material_Pret_Manual_Oferta.Text = "Oferte de la furnizori"
        '
        'tsmi_Material_Alias
        '
        Me.tsmi_Material_Alias.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Material_Alias_Consultare, Me.tsmi_Material_Alias_PreluareAutomata, Me.tsmi_Material_Alias_Resetare})
        Me.tsmi_Material_Alias.Name = "tsmi_Material_Alias"
        Me.tsmi_Material_Alias.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Alias.Text = "Preluare alias ..."
        '
        'tsmi_Material_Alias_Consultare
        '
        Me.tsmi_Material_Alias_Consultare.Name = "tsmi_Material_Alias_Consultare"
        Me.tsmi_Material_Alias_Consultare.Size = New System.Drawing.Size(173, 22)
        Me.tsmi_Material_Alias_Consultare.Text = "Consultare"
        '
        'tsmi_Material_Alias_PreluareAutomata
        '
        Me.tsmi_Material_Alias_PreluareAutomata.Name = "tsmi_Material_Alias_PreluareAutomata"
        Me.tsmi_Material_Alias_PreluareAutomata.Size = New System.Drawing.Size(173, 22)
        Me.tsmi_Material_Alias_PreluareAutomata.Text = "Preluare Automata"
        '
        'tsmi_Material_Alias_Resetare
        '
        Me.tsmi_Material_Alias_Resetare.Name = "tsmi_Material_Alias_Resetare"
        Me.tsmi_Material_Alias_Resetare.Size = New System.Drawing.Size(173, 22)
        Me.tsmi_Material_Alias_Resetare.Text = "Resetare"
        '
        'tsmi_Material_ConversiePret
        '
        Me.tsmi_Material_ConversiePret.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Material_ConversiePret_Lei, Me.tsmi_Material_ConversiePret_Euro})
        Me.tsmi_Material_ConversiePret.Name = "tsmi_Material_ConversiePret"
        Me.tsmi_Material_ConversiePret.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_ConversiePret.Text = "Conversie preturi in"
        '
        'tsmi_Material_ConversiePret_Lei
        '
        Me.tsmi_Material_ConversiePret_Lei.Name = "tsmi_Material_ConversiePret_Lei"
        Me.tsmi_Material_ConversiePret_Lei.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Material_ConversiePret_Lei.Text = "lei"
        '
        'tsmi_Material_ConversiePret_Euro
        '
        Me.tsmi_Material_ConversiePret_Euro.Name = "tsmi_Material_ConversiePret_Euro"
        Me.tsmi_Material_ConversiePret_Euro.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Material_ConversiePret_Euro.Text = "euro"
        '
        'tsmi_Material_IndexarePreturi
        '
        Me.tsmi_Material_IndexarePreturi.Image = My.Resources.Resources.CalculSporuri_Pret_Calculeaza
        Me.tsmi_Material_IndexarePreturi.Name = "tsmi_Material_IndexarePreturi"
        Me.tsmi_Material_IndexarePreturi.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_IndexarePreturi.Text = "Indexare Preturi"
        '
        'tsmi_Material_CalculInversPret
        '
        Me.tsmi_Material_CalculInversPret.Image = My.Resources.Resources.CalculSporuri_Pret_Calculeaza
        Me.tsmi_Material_CalculInversPret.Name = "tsmi_Material_CalculInversPret"
        Me.tsmi_Material_CalculInversPret.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_CalculInversPret.Text = "Calcul invers de pret"
        '
        'tsmi_Material_SalveazaInBP
        '
        Me.tsmi_Material_SalveazaInBP.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsmi_Material_SalveazaInBP.Name = "tsmi_Material_SalveazaInBP"
        Me.tsmi_Material_SalveazaInBP.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_SalveazaInBP.Text = "Salvare preturi intr-o baza de pret"
        '
        'tsmi_Material_PreluareDateExcel
        '
        Me.tsmi_Material_PreluareDateExcel.Name = "tsmi_Material_PreluareDateExcel"
        Me.tsmi_Material_PreluareDateExcel.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_PreluareDateExcel.Text = "Preluare date din Excel"
        '
        'tsmi_Material_Separator1
        '
        Me.tsmi_Material_Separator1.Name = "tsmi_Material_Separator1"
        Me.tsmi_Material_Separator1.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Material_Modificare
        '
        Me.tsmi_Material_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmi_Material_Modificare.Name = "tsmi_Material_Modificare"
        Me.tsmi_Material_Modificare.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Modificare.Text = "Modificare material"
        '
        'tsmi_Material_PreluareFurnizori
        '
        Me.tsmi_Material_PreluareFurnizori.Name = "tsmi_Material_PreluareFurnizori"
        Me.tsmi_Material_PreluareFurnizori.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_PreluareFurnizori.Text = "Preluare denumire furnizori"
        '
        'tsmi_Material_Adaugare
        '
        Me.tsmi_Material_Adaugare.Image = My.Resources.Resources.Editare_Adaugare
        Me.tsmi_Material_Adaugare.Name = "tsmi_Material_Adaugare"
        Me.tsmi_Material_Adaugare.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Adaugare.Text = "Adaugare material"
        '
        'tsmi_Material_Inlocuire
        '
        Me.tsmi_Material_Inlocuire.Image = My.Resources.Resources.Editare_Inlocuire
        Me.tsmi_Material_Inlocuire.Name = "tsmi_Material_Inlocuire"
        Me.tsmi_Material_Inlocuire.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Inlocuire.Text = "Inlocuire material"
        '
        'tsmi_Material_Stergere
        '
        Me.tsmi_Material_Stergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmi_Material_Stergere.Name = "tsmi_Material_Stergere"
        Me.tsmi_Material_Stergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmi_Material_Stergere.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Stergere.Text = "Stergere material"
        '
        'tsmi_Material_Separator2
        '
        Me.tsmi_Material_Separator2.Name = "tsmi_Material_Separator2"
        Me.tsmi_Material_Separator2.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Material_Filtru
        '
        Me.tsmi_Material_Filtru.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmi_Material_Filtru.Name = "tsmi_Material_Filtru"
        Me.tsmi_Material_Filtru.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Filtru.Text = "Filtru"
        '
        'tsmi_Material_Filtru_Elimina_Coloana
        '
        Me.tsmi_Material_Filtru_Elimina_Coloana.Image = My.Resources.Resources.Vizualizare_Filtru_Eliminare
        Me.tsmi_Material_Filtru_Elimina_Coloana.Name = "tsmi_Material_Filtru_Elimina_Coloana"
        Me.tsmi_Material_Filtru_Elimina_Coloana.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Filtru_Elimina_Coloana.Text = "Elimina filtru coloana"
        '
        'tsmi_Material_Filtru_Elimina_Toate
        '
        Me.tsmi_Material_Filtru_Elimina_Toate.Image = My.Resources.Resources.Vizualizare_Filtru_Eliminare
        Me.tsmi_Material_Filtru_Elimina_Toate.Name = "tsmi_Material_Filtru_Elimina_Toate"
        Me.tsmi_Material_Filtru_Elimina_Toate.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Filtru_Elimina_Toate.Text = "Elimina filtru"
        '
        'tsmi_Material_Separator3
        '
        Me.tsmi_Material_Separator3.Name = "tsmi_Material_Separator3"
        Me.tsmi_Material_Separator3.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Material_ArticoleDeProvenienta
        '
        Me.tsmi_Material_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmi_Material_ArticoleDeProvenienta.Name = "tsmi_Material_ArticoleDeProvenienta"
        Me.tsmi_Material_ArticoleDeProvenienta.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'tsmi_Material_Reinitializare
        '
        Me.tsmi_Material_Reinitializare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Material_ReinitializareCulori, Me.tsmi_Material_ReinitializareParametri})
        Me.tsmi_Material_Reinitializare.Name = "tsmi_Material_Reinitializare"
        Me.tsmi_Material_Reinitializare.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_Reinitializare.Text = "Reinitializare"
        '
        'tsmi_Material_ReinitializareCulori
        '
        Me.tsmi_Material_ReinitializareCulori.Name = "tsmi_Material_ReinitializareCulori"
        Me.tsmi_Material_ReinitializareCulori.Size = New System.Drawing.Size(240, 22)
        Me.tsmi_Material_ReinitializareCulori.Text = "Culori"
        '
        'tsmi_Material_ReinitializareParametri
        '
        Me.tsmi_Material_ReinitializareParametri.Name = "tsmi_Material_ReinitializareParametri"
        Me.tsmi_Material_ReinitializareParametri.Size = New System.Drawing.Size(240, 22)
        Me.tsmi_Material_ReinitializareParametri.Text = "Parametri (Denumire, UM, Pret)"
        '
        'tsmi_Material_InlocuireInDenumire
        '
        Me.tsmi_Material_InlocuireInDenumire.Name = "tsmi_Material_InlocuireInDenumire"
        Me.tsmi_Material_InlocuireInDenumire.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Material_InlocuireInDenumire.Text = "Inlocuire in denumire"
        '
        'cms_Manopera
        '
        Me.cms_Manopera.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Manopera_Pret_Automat, Me.tsmi_Manopera_Pret_Manual, Me.tsmi_Manopera_Alias, Me.tsmi_Manopera_Pret_Meu, Me.tsmi_Manopera_ConversiePret, Me.tsmi_Manopera_IndexarePreturi, Me.tsmi_Manopera_CalculInversPret, Me.tsmi_Manopera_SalveazaInBP, Me.tsmi_Manopera_PreluareDateExcel, Me.tsmi_Manopera_Separator1, Me.tsmi_Manopera_Modificare, Me.tsmi_Manopera_Adaugare, Me.tsmi_Manopera_Inlocuire, Me.tsmi_Manopera_Stergere, Me.tsmi_Manopera_Separator2, Me.tsmi_Manopera_Filtru, Me.tsmi_Manopera_Filtru_Elimina_Coloana, Me.tsmi_Manopera_Filtru_Elimina_Toate, Me.tsmi_Manopera_Separator3, Me.tsmi_Manopera_ArticoleDeProvenienta, Me.tsmi_Manopera_ReinitializareCulori, Me.tsmi_Manopera_InlocuireInDenumire})
        Me.cms_Manopera.Name = "cmsListaPreturiManopera"
        Me.cms_Manopera.Size = New System.Drawing.Size(258, 440)
        '
        'tsmi_Manopera_Pret_Automat
        '
        Me.tsmi_Manopera_Pret_Automat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Manopera_Pret_Automat_Referinta, Me.tsmi_Manopera_Pret_Automat_Favorit, Me.tsmi_Manopera_Pret_Automat_BazaDePret})
        Me.tsmi_Manopera_Pret_Automat.Name = "tsmi_Manopera_Pret_Automat"
        Me.tsmi_Manopera_Pret_Automat.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Pret_Automat.Text = "Preluare automata de preturi din ..."
        '
        'tsmi_Manopera_Pret_Automat_Referinta
        '
        Me.tsmi_Manopera_Pret_Automat_Referinta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Manopera_Pret_Automat_Referinta_Actual, Me.tsmi_Manopera_Pret_Automat_Referinta_Maxim, Me.tsmi_Manopera_Pret_Automat_Referinta_Mediu, Me.tsmi_Manopera_Pret_Automat_Referinta_Minim, Me.tsmi_Manopera_Pret_Automat_Referinta_Separator, Me.tsmi_Manopera_Pret_Automat_Referinta_LimitareData})
        Me.tsmi_Manopera_Pret_Automat_Referinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmi_Manopera_Pret_Automat_Referinta.Name = "tsmi_Manopera_Pret_Automat_Referinta"
        Me.tsmi_Manopera_Pret_Automat_Referinta.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Manopera_Pret_Automat_Referinta.Text = "Preturi de referinta"
        '
        'tsmi_Manopera_Pret_Automat_Referinta_Actual
        '
        Me.tsmi_Manopera_Pret_Automat_Referinta_Actual.Name = "tsmi_Manopera_Pret_Automat_Referinta_Actual"
        Me.tsmi_Manopera_Pret_Automat_Referinta_Actual.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Referinta_Actual.Text = "Actual"
        '
        'tsmi_Manopera_Pret_Automat_Referinta_Maxim
        '
        Me.tsmi_Manopera_Pret_Automat_Referinta_Maxim.Name = "tsmi_Manopera_Pret_Automat_Referinta_Maxim"
        Me.tsmi_Manopera_Pret_Automat_Referinta_Maxim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Referinta_Maxim.Text = "Maxim"
        '
        'tsmi_Manopera_Pret_Automat_Referinta_Mediu
        '
        Me.tsmi_Manopera_Pret_Automat_Referinta_Mediu.Name = "tsmi_Manopera_Pret_Automat_Referinta_Mediu"
        Me.tsmi_Manopera_Pret_Automat_Referinta_Mediu.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Referinta_Mediu.Text = "Mediu"
        '
        'tsmi_Manopera_Pret_Automat_Referinta_Minim
        '
        Me.tsmi_Manopera_Pret_Automat_Referinta_Minim.Name = "tsmi_Manopera_Pret_Automat_Referinta_Minim"
        Me.tsmi_Manopera_Pret_Automat_Referinta_Minim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Referinta_Minim.Text = "Minim"
        '
        'tsmi_Manopera_Pret_Automat_Referinta_Separator
        '
        Me.tsmi_Manopera_Pret_Automat_Referinta_Separator.Name = "tsmi_Manopera_Pret_Automat_Referinta_Separator"
        Me.tsmi_Manopera_Pret_Automat_Referinta_Separator.Size = New System.Drawing.Size(129, 6)
        '
        'tsmi_Manopera_Pret_Automat_Referinta_LimitareData
        '
        Me.tsmi_Manopera_Pret_Automat_Referinta_LimitareData.Name = "tsmi_Manopera_Pret_Automat_Referinta_LimitareData"
        Me.tsmi_Manopera_Pret_Automat_Referinta_LimitareData.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Referinta_LimitareData.Text = "Fara Limite"
        '
        'tsmi_Manopera_Pret_Automat_Favorit
        '
        Me.tsmi_Manopera_Pret_Automat_Favorit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Manopera_Pret_Automat_Favorit_Actual, Me.tsmi_Manopera_Pret_Automat_Favorit_Maxim, Me.tsmi_Manopera_Pret_Automat_Favorit_Mediu, Me.tsmi_Manopera_Pret_Automat_Favorit_Minim, Me.tsmi_Manopera_Pret_Automat_Favorit_Separator, Me.tsmi_Manopera_Pret_Automat_Favorit_LimitareData})
        Me.tsmi_Manopera_Pret_Automat_Favorit.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmi_Manopera_Pret_Automat_Favorit.Name = "tsmi_Manopera_Pret_Automat_Favorit"
        Me.tsmi_Manopera_Pret_Automat_Favorit.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Manopera_Pret_Automat_Favorit.Text = "Preturi reprezentative"
        '
        'tsmi_Manopera_Pret_Automat_Favorit_Actual
        '
        Me.tsmi_Manopera_Pret_Automat_Favorit_Actual.Name = "tsmi_Manopera_Pret_Automat_Favorit_Actual"
        Me.tsmi_Manopera_Pret_Automat_Favorit_Actual.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Favorit_Actual.Text = "Actual"
        '
        'tsmi_Manopera_Pret_Automat_Favorit_Maxim
        '
        Me.tsmi_Manopera_Pret_Automat_Favorit_Maxim.Name = "tsmi_Manopera_Pret_Automat_Favorit_Maxim"
        Me.tsmi_Manopera_Pret_Automat_Favorit_Maxim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Favorit_Maxim.Text = "Maxim"
        '
        'tsmi_Manopera_Pret_Automat_Favorit_Mediu
        '
        Me.tsmi_Manopera_Pret_Automat_Favorit_Mediu.Name = "tsmi_Manopera_Pret_Automat_Favorit_Mediu"
        Me.tsmi_Manopera_Pret_Automat_Favorit_Mediu.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Favorit_Mediu.Text = "Mediu"
        '
        'tsmi_Manopera_Pret_Automat_Favorit_Minim
        '
        Me.tsmi_Manopera_Pret_Automat_Favorit_Minim.Name = "tsmi_Manopera_Pret_Automat_Favorit_Minim"
        Me.tsmi_Manopera_Pret_Automat_Favorit_Minim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Favorit_Minim.Text = "Minim"
        '
        'tsmi_Manopera_Pret_Automat_Favorit_Separator
        '
        Me.tsmi_Manopera_Pret_Automat_Favorit_Separator.Name = "tsmi_Manopera_Pret_Automat_Favorit_Separator"
        Me.tsmi_Manopera_Pret_Automat_Favorit_Separator.Size = New System.Drawing.Size(129, 6)
        '
        'tsmi_Manopera_Pret_Automat_Favorit_LimitareData
        '
        Me.tsmi_Manopera_Pret_Automat_Favorit_LimitareData.Name = "tsmi_Manopera_Pret_Automat_Favorit_LimitareData"
        Me.tsmi_Manopera_Pret_Automat_Favorit_LimitareData.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Manopera_Pret_Automat_Favorit_LimitareData.Text = "Fara Limite"
        '
        'tsmi_Manopera_Pret_Automat_BazaDePret
        '
        Me.tsmi_Manopera_Pret_Automat_BazaDePret.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsmi_Manopera_Pret_Automat_BazaDePret.Name = "tsmi_Manopera_Pret_Automat_BazaDePret"
        Me.tsmi_Manopera_Pret_Automat_BazaDePret.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Manopera_Pret_Automat_BazaDePret.Text = "Baze de pret"
        '
        'tsmi_Manopera_Pret_Manual
        '
        Me.tsmi_Manopera_Pret_Manual.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Manopera_Pret_Manual_Referinta, Me.tsmi_Manopera_Pret_Manual_Favorit})
        Me.tsmi_Manopera_Pret_Manual.Name = "tsmi_Manopera_Pret_Manual"
        Me.tsmi_Manopera_Pret_Manual.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Pret_Manual.Text = "Preluare preturi din ..."
        '
        'tsmi_Manopera_Pret_Manual_Referinta
        '
        Me.tsmi_Manopera_Pret_Manual_Referinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmi_Manopera_Pret_Manual_Referinta.Name = "tsmi_Manopera_Pret_Manual_Referinta"
        Me.tsmi_Manopera_Pret_Manual_Referinta.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Manopera_Pret_Manual_Referinta.Text = "Preturi de referinta"
        '
        'tsmi_Manopera_Pret_Manual_Favorit
        '
        Me.tsmi_Manopera_Pret_Manual_Favorit.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmi_Manopera_Pret_Manual_Favorit.Name = "tsmi_Manopera_Pret_Manual_Favorit"
        Me.tsmi_Manopera_Pret_Manual_Favorit.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Manopera_Pret_Manual_Favorit.Text = "Preturi reprezentative"
        '
        'tsmi_Manopera_Alias
        '
        Me.tsmi_Manopera_Alias.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Manopera_Alias_Consultare, Me.tsmi_Manopera_Alias_PreluareAutomata, Me.tsmi_Manopera_Alias_Resetare})
        Me.tsmi_Manopera_Alias.Name = "tsmi_Manopera_Alias"
        Me.tsmi_Manopera_Alias.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Alias.Text = "Alias"
        '
        'tsmi_Manopera_Alias_Consultare
        '
        Me.tsmi_Manopera_Alias_Consultare.Name = "tsmi_Manopera_Alias_Consultare"
        Me.tsmi_Manopera_Alias_Consultare.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Manopera_Alias_Consultare.Text = "Consultare"
        '
        'tsmi_Manopera_Alias_PreluareAutomata
        '
        Me.tsmi_Manopera_Alias_PreluareAutomata.Name = "tsmi_Manopera_Alias_PreluareAutomata"
        Me.tsmi_Manopera_Alias_PreluareAutomata.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Manopera_Alias_PreluareAutomata.Text = "Preluare automata"
        '
        'tsmi_Manopera_Alias_Resetare
        '
        Me.tsmi_Manopera_Alias_Resetare.Name = "tsmi_Manopera_Alias_Resetare"
        Me.tsmi_Manopera_Alias_Resetare.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Manopera_Alias_Resetare.Text = "Resetare"
        '
        'tsmi_Manopera_Pret_Meu
        '
        Me.tsmi_Manopera_Pret_Meu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretulMeu_PeSelectieManopera, Me.tsmiPretulMeu_PeGrupaManopera, Me.tsmiPretulMeu_PeToataManopera, Me.tsmiPretulMeu_PeCategorieManopera})
        Me.tsmi_Manopera_Pret_Meu.Name = "tsmi_Manopera_Pret_Meu"
        Me.tsmi_Manopera_Pret_Meu.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Pret_Meu.Text = "Pretul meu"
        '
        'tsmiPretulMeu_PeSelectieManopera
        '
        Me.tsmiPretulMeu_PeSelectieManopera.Name = "tsmiPretulMeu_PeSelectieManopera"
        Me.tsmiPretulMeu_PeSelectieManopera.Size = New System.Drawing.Size(211, 22)
        Me.tsmiPretulMeu_PeSelectieManopera.Text = "Pe Selectie"
        '
        'tsmiPretulMeu_PeGrupaManopera
        '
        Me.tsmiPretulMeu_PeGrupaManopera.Name = "tsmiPretulMeu_PeGrupaManopera"
        Me.tsmiPretulMeu_PeGrupaManopera.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.tsmiPretulMeu_PeGrupaManopera.Size = New System.Drawing.Size(211, 22)
        Me.tsmiPretulMeu_PeGrupaManopera.Text = "Pe grupa"
        '
        'tsmiPretulMeu_PeToataManopera
        '
        Me.tsmiPretulMeu_PeToataManopera.Name = "tsmiPretulMeu_PeToataManopera"
        Me.tsmiPretulMeu_PeToataManopera.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.tsmiPretulMeu_PeToataManopera.Size = New System.Drawing.Size(211, 22)
        Me.tsmiPretulMeu_PeToataManopera.Text = "Pe toata manopera"
        '
        'tsmiPretulMeu_PeCategorieManopera
        '
        Me.tsmiPretulMeu_PeCategorieManopera.Name = "tsmiPretulMeu_PeCategorieManopera"
        Me.tsmiPretulMeu_PeCategorieManopera.Size = New System.Drawing.Size(211, 22)
        Me.tsmiPretulMeu_PeCategorieManopera.Text = "Pe Categorie"
        '
        'tsmi_Manopera_ConversiePret
        '
        Me.tsmi_Manopera_ConversiePret.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Manopera_ConversiePret_Lei, Me.tsmi_Manopera_ConversiePret_Euro})
        Me.tsmi_Manopera_ConversiePret.Name = "tsmi_Manopera_ConversiePret"
        Me.tsmi_Manopera_ConversiePret.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_ConversiePret.Text = "Conversie preturi in"
        '
        'tsmi_Manopera_ConversiePret_Lei
        '
        Me.tsmi_Manopera_ConversiePret_Lei.Name = "tsmi_Manopera_ConversiePret_Lei"
        Me.tsmi_Manopera_ConversiePret_Lei.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Manopera_ConversiePret_Lei.Text = "lei"
        '
        'tsmi_Manopera_ConversiePret_Euro
        '
        Me.tsmi_Manopera_ConversiePret_Euro.Name = "tsmi_Manopera_ConversiePret_Euro"
        Me.tsmi_Manopera_ConversiePret_Euro.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Manopera_ConversiePret_Euro.Text = "euro"
        '
        'tsmi_Manopera_IndexarePreturi
        '
        Me.tsmi_Manopera_IndexarePreturi.Image = My.Resources.Resources.CalculSporuri_Pret_Calculeaza
        Me.tsmi_Manopera_IndexarePreturi.Name = "tsmi_Manopera_IndexarePreturi"
        Me.tsmi_Manopera_IndexarePreturi.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_IndexarePreturi.Text = "Indexare Preturi"
        '
        'tsmi_Manopera_CalculInversPret
        '
        Me.tsmi_Manopera_CalculInversPret.Image = My.Resources.Resources.CalculSporuri_Pret_Calculeaza
        Me.tsmi_Manopera_CalculInversPret.Name = "tsmi_Manopera_CalculInversPret"
        Me.tsmi_Manopera_CalculInversPret.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_CalculInversPret.Text = "Calcul invers de pret"
        '
        'tsmi_Manopera_SalveazaInBP
        '
        Me.tsmi_Manopera_SalveazaInBP.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsmi_Manopera_SalveazaInBP.Name = "tsmi_Manopera_SalveazaInBP"
        Me.tsmi_Manopera_SalveazaInBP.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_SalveazaInBP.Text = "Salvare preturi intr-o baza de pret"
        '
        'tsmi_Manopera_PreluareDateExcel
        '
        Me.tsmi_Manopera_PreluareDateExcel.Name = "tsmi_Manopera_PreluareDateExcel"
        Me.tsmi_Manopera_PreluareDateExcel.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_PreluareDateExcel.Text = "Preluare date din Excel"
        '
        'tsmi_Manopera_Separator1
        '
        Me.tsmi_Manopera_Separator1.Name = "tsmi_Manopera_Separator1"
        Me.tsmi_Manopera_Separator1.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Manopera_Modificare
        '
        Me.tsmi_Manopera_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmi_Manopera_Modificare.Name = "tsmi_Manopera_Modificare"
        Me.tsmi_Manopera_Modificare.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Modificare.Text = "Modificare manopera"
        '
        'tsmi_Manopera_Adaugare
        '
        Me.tsmi_Manopera_Adaugare.Image = My.Resources.Resources.Editare_Adaugare
        Me.tsmi_Manopera_Adaugare.Name = "tsmi_Manopera_Adaugare"
        Me.tsmi_Manopera_Adaugare.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Adaugare.Text = "Adaugare Resursa"
        Me.tsmi_Manopera_Adaugare.Visible = False
        '
        'tsmi_Manopera_Inlocuire
        '
        Me.tsmi_Manopera_Inlocuire.Image = My.Resources.Resources.Editare_Inlocuire
        Me.tsmi_Manopera_Inlocuire.Name = "tsmi_Manopera_Inlocuire"
        Me.tsmi_Manopera_Inlocuire.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Inlocuire.Text = "Inlocuire manopera"
        '
        'tsmi_Manopera_Stergere
        '
        Me.tsmi_Manopera_Stergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmi_Manopera_Stergere.Name = "tsmi_Manopera_Stergere"
        Me.tsmi_Manopera_Stergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmi_Manopera_Stergere.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Stergere.Text = "Stergere Manopera"
        '
        'tsmi_Manopera_Separator2
        '
        Me.tsmi_Manopera_Separator2.Name = "tsmi_Manopera_Separator2"
        Me.tsmi_Manopera_Separator2.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Manopera_Filtru
        '
        Me.tsmi_Manopera_Filtru.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmi_Manopera_Filtru.Name = "tsmi_Manopera_Filtru"
        Me.tsmi_Manopera_Filtru.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Filtru.Text = "Filtru"
        '
        'tsmi_Manopera_Filtru_Elimina_Coloana
        '
        Me.tsmi_Manopera_Filtru_Elimina_Coloana.Image = CType(resources.GetObject("tsmi_Manopera_Filtru_Elimina_Coloana.Image"), System.Drawing.Image)
        Me.tsmi_Manopera_Filtru_Elimina_Coloana.Name = "tsmi_Manopera_Filtru_Elimina_Coloana"
        Me.tsmi_Manopera_Filtru_Elimina_Coloana.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Filtru_Elimina_Coloana.Text = "Elimina filtru coloana"
        '
        'tsmi_Manopera_Filtru_Elimina_Toate
        '
        Me.tsmi_Manopera_Filtru_Elimina_Toate.Image = CType(resources.GetObject("tsmi_Manopera_Filtru_Elimina_Toate.Image"), System.Drawing.Image)
        Me.tsmi_Manopera_Filtru_Elimina_Toate.Name = "tsmi_Manopera_Filtru_Elimina_Toate"
        Me.tsmi_Manopera_Filtru_Elimina_Toate.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_Filtru_Elimina_Toate.Text = "Elimina filtru"
        '
        'tsmi_Manopera_Separator3
        '
        Me.tsmi_Manopera_Separator3.Name = "tsmi_Manopera_Separator3"
        Me.tsmi_Manopera_Separator3.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Manopera_ArticoleDeProvenienta
        '
        Me.tsmi_Manopera_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmi_Manopera_ArticoleDeProvenienta.Name = "tsmi_Manopera_ArticoleDeProvenienta"
        Me.tsmi_Manopera_ArticoleDeProvenienta.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'tsmi_Manopera_ReinitializareCulori
        '
        Me.tsmi_Manopera_ReinitializareCulori.Name = "tsmi_Manopera_ReinitializareCulori"
        Me.tsmi_Manopera_ReinitializareCulori.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_ReinitializareCulori.Text = "Reinitializare culori"
        '
        'tsmi_Manopera_InlocuireInDenumire
        '
        Me.tsmi_Manopera_InlocuireInDenumire.Name = "tsmi_Manopera_InlocuireInDenumire"
        Me.tsmi_Manopera_InlocuireInDenumire.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Manopera_InlocuireInDenumire.Text = "Inlocuire in denumire"
        '
        'cms_Utilaj
        '
        Me.cms_Utilaj.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Utilaj_Pret_Automat, Me.tsmi_Utilaj_Pret_Manual, Me.tsmi_Utilaj_Alias, Me.tsmi_Utilaj_Pret_Meu, Me.tsmi_Utilaj_ConversiePret, Me.tsmi_Utilaj_IndexarePreturi, Me.tsmi_Utilaj_CalculInversPret, Me.tsmi_Utilaj_SalveazaInBP, Me.tsmi_Utilaj_PreluareDateExcel, Me.tsmi_Utilaj_Separator1, Me.tsmi_Utilaj_Modificare, Me.tsmi_Utilaj_PreluareFurnizori, Me.tsmi_Utilaj_Adaugare, Me.tsmi_Utilaj_Inlocuire, Me.tsmi_Utilaj_Stergere, Me.tsmi_Utilaj_Separator2, Me.tsmi_Utilaj_Filtru, Me.tsmi_Utilaj_Filtru_Elimina_Coloana, Me.tsmi_Utilaj_Filtru_Elimina_Toate, Me.tsmi_Utilaj_Separator3, Me.tsmi_Utilaj_ArticoleDeProvenienta, Me.tsmi_Utilaj_ReinitializareCulori, Me.tsmi_Utilaj_InlocuireInDenumire})
        Me.cms_Utilaj.Name = "cmsListaPreturiUtilaje"
        Me.cms_Utilaj.Size = New System.Drawing.Size(250, 462)
        '
        'tsmi_Utilaj_Pret_Automat
        '
        Me.tsmi_Utilaj_Pret_Automat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Utilaj_Pret_Automat_Referinta, Me.tsmi_Utilaj_Pret_Automat_Favorit, Me.tsmi_Utilaj_Pret_Automat_BazaDePret})
        Me.tsmi_Utilaj_Pret_Automat.Name = "tsmi_Utilaj_Pret_Automat"
        Me.tsmi_Utilaj_Pret_Automat.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Pret_Automat.Text = "Preluare automata preturi din ..."
        '
        'tsmi_Utilaj_Pret_Automat_Referinta
        '
        Me.tsmi_Utilaj_Pret_Automat_Referinta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Utilaj_Pret_Automat_Referinta_Actual, Me.tsmi_Utilaj_Pret_Automat_Referinta_Maxim, Me.tsmi_Utilaj_Pret_Automat_Referinta_Mediu, Me.tsmi_Utilaj_Pret_Automat_Referinta_Minim, Me.tsmi_Utilaj_Pret_Automat_Referinta_Separator, Me.tsmi_Utilaj_Pret_Automat_Referinta_LimitareData})
        Me.tsmi_Utilaj_Pret_Automat_Referinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmi_Utilaj_Pret_Automat_Referinta.Name = "tsmi_Utilaj_Pret_Automat_Referinta"
        Me.tsmi_Utilaj_Pret_Automat_Referinta.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Utilaj_Pret_Automat_Referinta.Text = "Preturi de referinta"
        '
        'tsmi_Utilaj_Pret_Automat_Referinta_Actual
        '
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Actual.Name = "tsmi_Utilaj_Pret_Automat_Referinta_Actual"
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Actual.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Actual.Text = "Actual"
        '
        'tsmi_Utilaj_Pret_Automat_Referinta_Maxim
        '
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Maxim.Name = "tsmi_Utilaj_Pret_Automat_Referinta_Maxim"
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Maxim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Maxim.Text = "Maxim"
        '
        'tsmi_Utilaj_Pret_Automat_Referinta_Mediu
        '
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Mediu.Name = "tsmi_Utilaj_Pret_Automat_Referinta_Mediu"
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Mediu.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Mediu.Text = "Mediu"
        '
        'tsmi_Utilaj_Pret_Automat_Referinta_Minim
        '
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Minim.Name = "tsmi_Utilaj_Pret_Automat_Referinta_Minim"
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Minim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Minim.Text = "Minim"
        '
        'tsmi_Utilaj_Pret_Automat_Referinta_Separator
        '
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Separator.Name = "tsmi_Utilaj_Pret_Automat_Referinta_Separator"
        Me.tsmi_Utilaj_Pret_Automat_Referinta_Separator.Size = New System.Drawing.Size(129, 6)
        '
        'tsmi_Utilaj_Pret_Automat_Referinta_LimitareData
        '
        Me.tsmi_Utilaj_Pret_Automat_Referinta_LimitareData.Name = "tsmi_Utilaj_Pret_Automat_Referinta_LimitareData"
        Me.tsmi_Utilaj_Pret_Automat_Referinta_LimitareData.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Referinta_LimitareData.Text = "Fara Limite"
        '
        'tsmi_Utilaj_Pret_Automat_Favorit
        '
        Me.tsmi_Utilaj_Pret_Automat_Favorit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Utilaj_Pret_Automat_Favorit_Actual, Me.tsmi_Utilaj_Pret_Automat_Favorit_Maxim, Me.tsmi_Utilaj_Pret_Automat_Favorit_Mediu, Me.tsmi_Utilaj_Pret_Automat_Favorit_Minim, Me.tsmi_Utilaj_Pret_Automat_Favorit_Separator, Me.tsmi_Utilaj_Pret_Automat_Favorit_LimitareData})
        Me.tsmi_Utilaj_Pret_Automat_Favorit.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmi_Utilaj_Pret_Automat_Favorit.Name = "tsmi_Utilaj_Pret_Automat_Favorit"
        Me.tsmi_Utilaj_Pret_Automat_Favorit.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Utilaj_Pret_Automat_Favorit.Text = "Oferte reprezentative"
        '
        'tsmi_Utilaj_Pret_Automat_Favorit_Actual
        '
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Actual.Name = "tsmi_Utilaj_Pret_Automat_Favorit_Actual"
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Actual.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Actual.Text = "Actual"
        '
        'tsmi_Utilaj_Pret_Automat_Favorit_Maxim
        '
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Maxim.Name = "tsmi_Utilaj_Pret_Automat_Favorit_Maxim"
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Maxim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Maxim.Text = "Maxim"
        '
        'tsmi_Utilaj_Pret_Automat_Favorit_Mediu
        '
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Mediu.Name = "tsmi_Utilaj_Pret_Automat_Favorit_Mediu"
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Mediu.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Mediu.Text = "Mediu"
        '
        'tsmi_Utilaj_Pret_Automat_Favorit_Minim
        '
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Minim.Name = "tsmi_Utilaj_Pret_Automat_Favorit_Minim"
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Minim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Minim.Text = "Minim"
        '
        'tsmi_Utilaj_Pret_Automat_Favorit_Separator
        '
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Separator.Name = "tsmi_Utilaj_Pret_Automat_Favorit_Separator"
        Me.tsmi_Utilaj_Pret_Automat_Favorit_Separator.Size = New System.Drawing.Size(129, 6)
        '
        'tsmi_Utilaj_Pret_Automat_Favorit_LimitareData
        '
        Me.tsmi_Utilaj_Pret_Automat_Favorit_LimitareData.Name = "tsmi_Utilaj_Pret_Automat_Favorit_LimitareData"
        Me.tsmi_Utilaj_Pret_Automat_Favorit_LimitareData.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Utilaj_Pret_Automat_Favorit_LimitareData.Text = "Fara Limite"
        '
        'tsmi_Utilaj_Pret_Automat_BazaDePret
        '
        Me.tsmi_Utilaj_Pret_Automat_BazaDePret.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsmi_Utilaj_Pret_Automat_BazaDePret.Name = "tsmi_Utilaj_Pret_Automat_BazaDePret"
        Me.tsmi_Utilaj_Pret_Automat_BazaDePret.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Utilaj_Pret_Automat_BazaDePret.Text = "Baze de pret"
        '
        'tsmi_Utilaj_Pret_Manual
        '
        Me.tsmi_Utilaj_Pret_Manual.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Utilaj_Pret_Manual_Referinta, Me.tsmi_Utilaj_Pret_Manual_Favorit, Me.tsmi_Utilaj_Pret_Manual_Oferta})
        Me.tsmi_Utilaj_Pret_Manual.Name = "tsmi_Utilaj_Pret_Manual"
        Me.tsmi_Utilaj_Pret_Manual.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Pret_Manual.Text = "Preluare preturi din ..."
        '
        'tsmi_Utilaj_Pret_Manual_Referinta
        '
        Me.tsmi_Utilaj_Pret_Manual_Referinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmi_Utilaj_Pret_Manual_Referinta.Name = "tsmi_Utilaj_Pret_Manual_Referinta"
        Me.tsmi_Utilaj_Pret_Manual_Referinta.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Utilaj_Pret_Manual_Referinta.Text = "Preturi de referinta"
        '
        'tsmi_Utilaj_Pret_Manual_Favorit
        '
        Me.tsmi_Utilaj_Pret_Manual_Favorit.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmi_Utilaj_Pret_Manual_Favorit.Name = "tsmi_Utilaj_Pret_Manual_Favorit"
        Me.tsmi_Utilaj_Pret_Manual_Favorit.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Utilaj_Pret_Manual_Favorit.Text = "Oferte reprezentative"
        '
        'tsmi_Utilaj_Pret_Manual_Oferta
        '
        Me.tsmi_Utilaj_Pret_Manual_Oferta.Name = "tsmi_Utilaj_Pret_Manual_Oferta"
        Me.tsmi_Utilaj_Pret_Manual_Oferta.Size = New System.Drawing.Size(184, 22)
        Me.tsmi_Utilaj_Pret_Manual_Oferta.Text = "Oferte de la furnizori"
        '
        'tsmi_Utilaj_Alias
        '
        Me.tsmi_Utilaj_Alias.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Utilaj_Alias_Consultare, Me.tsmi_Utilaj_Alias_PreluareAutomata, Me.tsmi_Utilaj_Alias_Resetare})
        Me.tsmi_Utilaj_Alias.Name = "tsmi_Utilaj_Alias"
        Me.tsmi_Utilaj_Alias.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Alias.Text = "Alias"
        '
        'tsmi_Utilaj_Alias_Consultare
        '
        Me.tsmi_Utilaj_Alias_Consultare.Name = "tsmi_Utilaj_Alias_Consultare"
        Me.tsmi_Utilaj_Alias_Consultare.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Utilaj_Alias_Consultare.Text = "Consultare"
        '
        'tsmi_Utilaj_Alias_PreluareAutomata
        '
        Me.tsmi_Utilaj_Alias_PreluareAutomata.Name = "tsmi_Utilaj_Alias_PreluareAutomata"
        Me.tsmi_Utilaj_Alias_PreluareAutomata.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Utilaj_Alias_PreluareAutomata.Text = "Preluare automata"
        '
        'tsmi_Utilaj_Alias_Resetare
        '
        Me.tsmi_Utilaj_Alias_Resetare.Name = "tsmi_Utilaj_Alias_Resetare"
        Me.tsmi_Utilaj_Alias_Resetare.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Utilaj_Alias_Resetare.Text = "Resetare"
        '
        'tsmi_Utilaj_Pret_Meu
        '
        Me.tsmi_Utilaj_Pret_Meu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretulMeuPeSelectieUtilaj, Me.tsmiPretulMeuCalculatUtilaj})
        Me.tsmi_Utilaj_Pret_Meu.Name = "tsmi_Utilaj_Pret_Meu"
        Me.tsmi_Utilaj_Pret_Meu.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Pret_Meu.Text = "Pretul meu"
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
        'tsmi_Utilaj_ConversiePret
        '
        Me.tsmi_Utilaj_ConversiePret.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Utilaj_ConversiePret_Lei, Me.tsmi_Utilaj_ConversiePret_Euro})
        Me.tsmi_Utilaj_ConversiePret.Name = "tsmi_Utilaj_ConversiePret"
        Me.tsmi_Utilaj_ConversiePret.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_ConversiePret.Text = "Conversie preturi in"
        '
        'tsmi_Utilaj_ConversiePret_Lei
        '
        Me.tsmi_Utilaj_ConversiePret_Lei.Name = "tsmi_Utilaj_ConversiePret_Lei"
        Me.tsmi_Utilaj_ConversiePret_Lei.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Utilaj_ConversiePret_Lei.Text = "lei"
        '
        'tsmi_Utilaj_ConversiePret_Euro
        '
        Me.tsmi_Utilaj_ConversiePret_Euro.Name = "tsmi_Utilaj_ConversiePret_Euro"
        Me.tsmi_Utilaj_ConversiePret_Euro.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Utilaj_ConversiePret_Euro.Text = "euro"
        '
        'tsmi_Utilaj_IndexarePreturi
        '
        Me.tsmi_Utilaj_IndexarePreturi.Image = CType(resources.GetObject("tsmi_Utilaj_IndexarePreturi.Image"), System.Drawing.Image)
        Me.tsmi_Utilaj_IndexarePreturi.Name = "tsmi_Utilaj_IndexarePreturi"
        Me.tsmi_Utilaj_IndexarePreturi.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_IndexarePreturi.Text = "Indexare Preturi"
        '
        'tsmi_Utilaj_CalculInversPret
        '
        Me.tsmi_Utilaj_CalculInversPret.Image = CType(resources.GetObject("tsmi_Utilaj_CalculInversPret.Image"), System.Drawing.Image)
        Me.tsmi_Utilaj_CalculInversPret.Name = "tsmi_Utilaj_CalculInversPret"
        Me.tsmi_Utilaj_CalculInversPret.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_CalculInversPret.Text = "Calcul invers de pret"
        '
        'tsmi_Utilaj_SalveazaInBP
        '
        Me.tsmi_Utilaj_SalveazaInBP.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsmi_Utilaj_SalveazaInBP.Name = "tsmi_Utilaj_SalveazaInBP"
        Me.tsmi_Utilaj_SalveazaInBP.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_SalveazaInBP.Text = "Salvare preturi intr-o baza de pret"
        '
        'tsmi_Utilaj_PreluareDateExcel
        '
        Me.tsmi_Utilaj_PreluareDateExcel.Name = "tsmi_Utilaj_PreluareDateExcel"
        Me.tsmi_Utilaj_PreluareDateExcel.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_PreluareDateExcel.Text = "Preluare date din Excel"
        '
        'tsmi_Utilaj_Separator1
        '
        Me.tsmi_Utilaj_Separator1.Name = "tsmi_Utilaj_Separator1"
        Me.tsmi_Utilaj_Separator1.Size = New System.Drawing.Size(246, 6)
        '
        'tsmi_Utilaj_Modificare
        '
        Me.tsmi_Utilaj_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmi_Utilaj_Modificare.Name = "tsmi_Utilaj_Modificare"
        Me.tsmi_Utilaj_Modificare.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Modificare.Text = "Modificare Utilaj"
        '
        'tsmi_Utilaj_PreluareFurnizori
        '
        Me.tsmi_Utilaj_PreluareFurnizori.Name = "tsmi_Utilaj_PreluareFurnizori"
        Me.tsmi_Utilaj_PreluareFurnizori.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_PreluareFurnizori.Text = "Preluare denumire furnizori"
        '
        'tsmi_Utilaj_Adaugare
        '
        Me.tsmi_Utilaj_Adaugare.Image = My.Resources.Resources.Editare_Adaugare
        Me.tsmi_Utilaj_Adaugare.Name = "tsmi_Utilaj_Adaugare"
        Me.tsmi_Utilaj_Adaugare.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Adaugare.Text = "Adaugare Resursa"
        Me.tsmi_Utilaj_Adaugare.Visible = False
        '
        'tsmi_Utilaj_Inlocuire
        '
        Me.tsmi_Utilaj_Inlocuire.Image = My.Resources.Resources.Editare_Inlocuire
        Me.tsmi_Utilaj_Inlocuire.Name = "tsmi_Utilaj_Inlocuire"
        Me.tsmi_Utilaj_Inlocuire.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Inlocuire.Text = "Inlocuire utilaj"
        '
        'tsmi_Utilaj_Stergere
        '
        Me.tsmi_Utilaj_Stergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmi_Utilaj_Stergere.Name = "tsmi_Utilaj_Stergere"
        Me.tsmi_Utilaj_Stergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmi_Utilaj_Stergere.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Stergere.Text = "Stergere Utilaj"
        '
        'tsmi_Utilaj_Separator2
        '
        Me.tsmi_Utilaj_Separator2.Name = "tsmi_Utilaj_Separator2"
        Me.tsmi_Utilaj_Separator2.Size = New System.Drawing.Size(246, 6)
        '
        'tsmi_Utilaj_Filtru
        '
        Me.tsmi_Utilaj_Filtru.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmi_Utilaj_Filtru.Name = "tsmi_Utilaj_Filtru"
        Me.tsmi_Utilaj_Filtru.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Filtru.Text = "Filtru"
        '
        'tsmi_Utilaj_Filtru_Elimina_Coloana
        '
        Me.tsmi_Utilaj_Filtru_Elimina_Coloana.Image = CType(resources.GetObject("tsmi_Utilaj_Filtru_Elimina_Coloana.Image"), System.Drawing.Image)
        Me.tsmi_Utilaj_Filtru_Elimina_Coloana.Name = "tsmi_Utilaj_Filtru_Elimina_Coloana"
        Me.tsmi_Utilaj_Filtru_Elimina_Coloana.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Filtru_Elimina_Coloana.Text = "Elimina filtru coloana"
        '
        'tsmi_Utilaj_Filtru_Elimina_Toate
        '
        Me.tsmi_Utilaj_Filtru_Elimina_Toate.Image = CType(resources.GetObject("tsmi_Utilaj_Filtru_Elimina_Toate.Image"), System.Drawing.Image)
        Me.tsmi_Utilaj_Filtru_Elimina_Toate.Name = "tsmi_Utilaj_Filtru_Elimina_Toate"
        Me.tsmi_Utilaj_Filtru_Elimina_Toate.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_Filtru_Elimina_Toate.Text = "Elimina filtru"
        '
        'tsmi_Utilaj_Separator3
        '
        Me.tsmi_Utilaj_Separator3.Name = "tsmi_Utilaj_Separator3"
        Me.tsmi_Utilaj_Separator3.Size = New System.Drawing.Size(246, 6)
        '
        'tsmi_Utilaj_ArticoleDeProvenienta
        '
        Me.tsmi_Utilaj_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmi_Utilaj_ArticoleDeProvenienta.Name = "tsmi_Utilaj_ArticoleDeProvenienta"
        Me.tsmi_Utilaj_ArticoleDeProvenienta.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'tsmi_Utilaj_ReinitializareCulori
        '
        Me.tsmi_Utilaj_ReinitializareCulori.Name = "tsmi_Utilaj_ReinitializareCulori"
        Me.tsmi_Utilaj_ReinitializareCulori.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_ReinitializareCulori.Text = "Reinitializare culori"
        '
        'tsmi_Utilaj_InlocuireInDenumire
        '
        Me.tsmi_Utilaj_InlocuireInDenumire.Name = "tsmi_Utilaj_InlocuireInDenumire"
        Me.tsmi_Utilaj_InlocuireInDenumire.Size = New System.Drawing.Size(249, 22)
        Me.tsmi_Utilaj_InlocuireInDenumire.Text = "Inlocuire in denumire"
        '
        'cms_Transport
        '
        Me.cms_Transport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Transport_Pret_Automat, Me.tsmi_Transport_Pret_Manual, Me.tsmi_Transport_Alias, Me.tsmi_Transport_Pret_Meu, Me.tsmi_Transport_ConversiePret, Me.tsmi_Transport_IndexarePreturi, Me.tsmi_Transport_CalculInversPret, Me.tsmi_Transport_SalveazaInBP, Me.tsmi_Transport_PreluareDateExcel, Me.tsmi_Transport_Separator1, Me.tsmi_Transport_Modificare, Me.tsmi_Transport_Adaugare, Me.tsmi_Transport_Inlocuire, Me.tsmi_Transport_Stergere, Me.tsmi_Transport_Separator2, Me.tsmi_Transport_Filtru, Me.tsmi_Transport_Filtru_Elimina_Coloana, Me.tsmi_Transport_Filtru_Elimina_Toate, Me.tsmi_Transport_Separator3, Me.tsmi_Transport_ArticoleDeProvenienta, Me.tsmi_Transport_ReinitializareCulori, Me.tsmi_Transport_InlocuireInDenumire})
        Me.cms_Transport.Name = "cmsListaPreturiTransport"
        Me.cms_Transport.Size = New System.Drawing.Size(258, 440)
        '
        'tsmi_Transport_Pret_Automat
        '
        Me.tsmi_Transport_Pret_Automat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Transport_Pret_Automat_Referinta, Me.tsmi_Transport_Pret_Automat_Favorit, Me.tsmi_Transport_Pret_Automat_BazaDePret})
        Me.tsmi_Transport_Pret_Automat.Name = "tsmi_Transport_Pret_Automat"
        Me.tsmi_Transport_Pret_Automat.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Pret_Automat.Text = "Preluare automata de preturi din ..."
        '
        'tsmi_Transport_Pret_Automat_Referinta
        '
        Me.tsmi_Transport_Pret_Automat_Referinta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Transport_Pret_Automat_Referinta_Actual, Me.tsmi_Transport_Pret_Automat_Referinta_Maxim, Me.tsmi_Transport_Pret_Automat_Referinta_Mediu, Me.tsmi_Transport_Pret_Automat_Referinta_Minim, Me.tsmi_Transport_Pret_Automat_Referinta_Separator, Me.tsmi_Transport_Pret_Automat_Referinta_LimitareData})
        Me.tsmi_Transport_Pret_Automat_Referinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmi_Transport_Pret_Automat_Referinta.Name = "tsmi_Transport_Pret_Automat_Referinta"
        Me.tsmi_Transport_Pret_Automat_Referinta.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Transport_Pret_Automat_Referinta.Text = "Preturi de referinta"
        '
        'tsmi_Transport_Pret_Automat_Referinta_Actual
        '
        Me.tsmi_Transport_Pret_Automat_Referinta_Actual.Name = "tsmi_Transport_Pret_Automat_Referinta_Actual"
        Me.tsmi_Transport_Pret_Automat_Referinta_Actual.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Referinta_Actual.Text = "Actual"
        '
        'tsmi_Transport_Pret_Automat_Referinta_Maxim
        '
        Me.tsmi_Transport_Pret_Automat_Referinta_Maxim.Name = "tsmi_Transport_Pret_Automat_Referinta_Maxim"
        Me.tsmi_Transport_Pret_Automat_Referinta_Maxim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Referinta_Maxim.Text = "Maxim"
        '
        'tsmi_Transport_Pret_Automat_Referinta_Mediu
        '
        Me.tsmi_Transport_Pret_Automat_Referinta_Mediu.Name = "tsmi_Transport_Pret_Automat_Referinta_Mediu"
        Me.tsmi_Transport_Pret_Automat_Referinta_Mediu.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Referinta_Mediu.Text = "Mediu"
        '
        'tsmi_Transport_Pret_Automat_Referinta_Minim
        '
        Me.tsmi_Transport_Pret_Automat_Referinta_Minim.Name = "tsmi_Transport_Pret_Automat_Referinta_Minim"
        Me.tsmi_Transport_Pret_Automat_Referinta_Minim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Referinta_Minim.Text = "Minim"
        '
        'tsmi_Transport_Pret_Automat_Referinta_Separator
        '
        Me.tsmi_Transport_Pret_Automat_Referinta_Separator.Name = "tsmi_Transport_Pret_Automat_Referinta_Separator"
        Me.tsmi_Transport_Pret_Automat_Referinta_Separator.Size = New System.Drawing.Size(129, 6)
        '
        'tsmi_Transport_Pret_Automat_Referinta_LimitareData
        '
        Me.tsmi_Transport_Pret_Automat_Referinta_LimitareData.Name = "tsmi_Transport_Pret_Automat_Referinta_LimitareData"
        Me.tsmi_Transport_Pret_Automat_Referinta_LimitareData.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Referinta_LimitareData.Text = "Fara Limite"
        '
        'tsmi_Transport_Pret_Automat_Favorit
        '
        Me.tsmi_Transport_Pret_Automat_Favorit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Transport_Pret_Automat_Favorit_Actual, Me.tsmi_Transport_Pret_Automat_Favorit_Maxim, Me.tsmi_Transport_Pret_Automat_Favorit_Mediu, Me.tsmi_Transport_Pret_Automat_Favorit_Minim, Me.tsmi_Transport_Pret_Automat_Favorit_Separator, Me.tsmi_Transport_Pret_Automat_Favorit_LimitareData})
        Me.tsmi_Transport_Pret_Automat_Favorit.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmi_Transport_Pret_Automat_Favorit.Name = "tsmi_Transport_Pret_Automat_Favorit"
        Me.tsmi_Transport_Pret_Automat_Favorit.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Transport_Pret_Automat_Favorit.Text = "Preturi reprezentative"
        '
        'tsmi_Transport_Pret_Automat_Favorit_Actual
        '
        Me.tsmi_Transport_Pret_Automat_Favorit_Actual.Name = "tsmi_Transport_Pret_Automat_Favorit_Actual"
        Me.tsmi_Transport_Pret_Automat_Favorit_Actual.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Favorit_Actual.Text = "Actual"
        '
        'tsmi_Transport_Pret_Automat_Favorit_Maxim
        '
        Me.tsmi_Transport_Pret_Automat_Favorit_Maxim.Name = "tsmi_Transport_Pret_Automat_Favorit_Maxim"
        Me.tsmi_Transport_Pret_Automat_Favorit_Maxim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Favorit_Maxim.Text = "Maxim"
        '
        'tsmi_Transport_Pret_Automat_Favorit_Mediu
        '
        Me.tsmi_Transport_Pret_Automat_Favorit_Mediu.Name = "tsmi_Transport_Pret_Automat_Favorit_Mediu"
        Me.tsmi_Transport_Pret_Automat_Favorit_Mediu.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Favorit_Mediu.Text = "Mediu"
        '
        'tsmi_Transport_Pret_Automat_Favorit_Minim
        '
        Me.tsmi_Transport_Pret_Automat_Favorit_Minim.Name = "tsmi_Transport_Pret_Automat_Favorit_Minim"
        Me.tsmi_Transport_Pret_Automat_Favorit_Minim.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Favorit_Minim.Text = "Minim"
        '
        'tsmi_Transport_Pret_Automat_Favorit_Separator
        '
        Me.tsmi_Transport_Pret_Automat_Favorit_Separator.Name = "tsmi_Transport_Pret_Automat_Favorit_Separator"
        Me.tsmi_Transport_Pret_Automat_Favorit_Separator.Size = New System.Drawing.Size(129, 6)
        '
        'tsmi_Transport_Pret_Automat_Favorit_LimitareData
        '
        Me.tsmi_Transport_Pret_Automat_Favorit_LimitareData.Name = "tsmi_Transport_Pret_Automat_Favorit_LimitareData"
        Me.tsmi_Transport_Pret_Automat_Favorit_LimitareData.Size = New System.Drawing.Size(132, 22)
        Me.tsmi_Transport_Pret_Automat_Favorit_LimitareData.Text = "Fara Limite"
        '
        'tsmi_Transport_Pret_Automat_BazaDePret
        '
        Me.tsmi_Transport_Pret_Automat_BazaDePret.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsmi_Transport_Pret_Automat_BazaDePret.Name = "tsmi_Transport_Pret_Automat_BazaDePret"
        Me.tsmi_Transport_Pret_Automat_BazaDePret.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Transport_Pret_Automat_BazaDePret.Text = "Baze de pret"
        '
        'tsmi_Transport_Pret_Manual
        '
        Me.tsmi_Transport_Pret_Manual.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Transport_Pret_Manual_Referinta, Me.tsmi_Transport_Pret_Manual_Favorit})
        Me.tsmi_Transport_Pret_Manual.Name = "tsmi_Transport_Pret_Manual"
        Me.tsmi_Transport_Pret_Manual.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Pret_Manual.Text = "Preluare preturi din ..."
        '
        'tsmi_Transport_Pret_Manual_Referinta
        '
        Me.tsmi_Transport_Pret_Manual_Referinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmi_Transport_Pret_Manual_Referinta.Name = "tsmi_Transport_Pret_Manual_Referinta"
        Me.tsmi_Transport_Pret_Manual_Referinta.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Transport_Pret_Manual_Referinta.Text = "Preturi de referinta"
        '
        'tsmi_Transport_Pret_Manual_Favorit
        '
        Me.tsmi_Transport_Pret_Manual_Favorit.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsmi_Transport_Pret_Manual_Favorit.Name = "tsmi_Transport_Pret_Manual_Favorit"
        Me.tsmi_Transport_Pret_Manual_Favorit.Size = New System.Drawing.Size(186, 22)
        Me.tsmi_Transport_Pret_Manual_Favorit.Text = "Preturi reprezentative"
        '
        'tsmi_Transport_Alias
        '
        Me.tsmi_Transport_Alias.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Transport_Alias_Consultare, Me.tsmi_Transport_Alias_PreluareAutomata, Me.tsmi_Transport_Alias_Resetare})
        Me.tsmi_Transport_Alias.Name = "tsmi_Transport_Alias"
        Me.tsmi_Transport_Alias.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Alias.Text = "Alias"
        '
        'tsmi_Transport_Alias_Consultare
        '
        Me.tsmi_Transport_Alias_Consultare.Name = "tsmi_Transport_Alias_Consultare"
        Me.tsmi_Transport_Alias_Consultare.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Transport_Alias_Consultare.Text = "Consultare"
        '
        'tsmi_Transport_Alias_PreluareAutomata
        '
        Me.tsmi_Transport_Alias_PreluareAutomata.Name = "tsmi_Transport_Alias_PreluareAutomata"
        Me.tsmi_Transport_Alias_PreluareAutomata.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Transport_Alias_PreluareAutomata.Text = "Preluare automata"
        '
        'tsmi_Transport_Alias_Resetare
        '
        Me.tsmi_Transport_Alias_Resetare.Name = "tsmi_Transport_Alias_Resetare"
        Me.tsmi_Transport_Alias_Resetare.Size = New System.Drawing.Size(171, 22)
        Me.tsmi_Transport_Alias_Resetare.Text = "Resetare"
        '
        'tsmi_Transport_Pret_Meu
        '
        Me.tsmi_Transport_Pret_Meu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Transport_Pret_Meu_Selectie, Me.tsmi_Transport_Pret_Meu_Tot, Me.tsmi_Transport_Pret_Meu_Calculat})
        Me.tsmi_Transport_Pret_Meu.Name = "tsmi_Transport_Pret_Meu"
        Me.tsmi_Transport_Pret_Meu.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Pret_Meu.Text = "Pretul meu"
        '
        'tsmi_Transport_Pret_Meu_Selectie
        '
        Me.tsmi_Transport_Pret_Meu_Selectie.Name = "tsmi_Transport_Pret_Meu_Selectie"
        Me.tsmi_Transport_Pret_Meu_Selectie.Size = New System.Drawing.Size(228, 22)
        Me.tsmi_Transport_Pret_Meu_Selectie.Text = "Pe Selectie"
        '
        'tsmi_Transport_Pret_Meu_Tot
        '
        Me.tsmi_Transport_Pret_Meu_Tot.Name = "tsmi_Transport_Pret_Meu_Tot"
        Me.tsmi_Transport_Pret_Meu_Tot.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.tsmi_Transport_Pret_Meu_Tot.Size = New System.Drawing.Size(228, 22)
        Me.tsmi_Transport_Pret_Meu_Tot.Text = "Pe toate transporturile"
        '
        'tsmi_Transport_Pret_Meu_Calculat
        '
        Me.tsmi_Transport_Pret_Meu_Calculat.Name = "tsmi_Transport_Pret_Meu_Calculat"
        Me.tsmi_Transport_Pret_Meu_Calculat.Size = New System.Drawing.Size(228, 22)
        Me.tsmi_Transport_Pret_Meu_Calculat.Text = "Calculat"
        '
        'tsmi_Transport_ConversiePret
        '
        Me.tsmi_Transport_ConversiePret.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Transport_ConversiePret_Lei, Me.tsmi_Transport_ConversiePret_Euro})
        Me.tsmi_Transport_ConversiePret.Name = "tsmi_Transport_ConversiePret"
        Me.tsmi_Transport_ConversiePret.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_ConversiePret.Text = "Conversie preturi in"
        '
        'tsmi_Transport_ConversiePret_Lei
        '
        Me.tsmi_Transport_ConversiePret_Lei.Name = "tsmi_Transport_ConversiePret_Lei"
        Me.tsmi_Transport_ConversiePret_Lei.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Transport_ConversiePret_Lei.Text = "lei"
        '
        'tsmi_Transport_ConversiePret_Euro
        '
        Me.tsmi_Transport_ConversiePret_Euro.Name = "tsmi_Transport_ConversiePret_Euro"
        Me.tsmi_Transport_ConversiePret_Euro.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Transport_ConversiePret_Euro.Text = "euro"
        '
        'tsmi_Transport_IndexarePreturi
        '
        Me.tsmi_Transport_IndexarePreturi.Image = CType(resources.GetObject("tsmi_Transport_IndexarePreturi.Image"), System.Drawing.Image)
        Me.tsmi_Transport_IndexarePreturi.Name = "tsmi_Transport_IndexarePreturi"
        Me.tsmi_Transport_IndexarePreturi.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_IndexarePreturi.Text = "Indexare Preturi"
        '
        'tsmi_Transport_CalculInversPret
        '
        Me.tsmi_Transport_CalculInversPret.Image = CType(resources.GetObject("tsmi_Transport_CalculInversPret.Image"), System.Drawing.Image)
        Me.tsmi_Transport_CalculInversPret.Name = "tsmi_Transport_CalculInversPret"
        Me.tsmi_Transport_CalculInversPret.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_CalculInversPret.Text = "Calcul invers pret"
        '
        'tsmi_Transport_SalveazaInBP
        '
        Me.tsmi_Transport_SalveazaInBP.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsmi_Transport_SalveazaInBP.Name = "tsmi_Transport_SalveazaInBP"
        Me.tsmi_Transport_SalveazaInBP.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_SalveazaInBP.Text = "Salvare preturi intr-o baza de pret"
        '
        'tsmi_Transport_PreluareDateExcel
        '
        Me.tsmi_Transport_PreluareDateExcel.Name = "tsmi_Transport_PreluareDateExcel"
        Me.tsmi_Transport_PreluareDateExcel.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_PreluareDateExcel.Text = "Preluare date din Excel"
        '
        'tsmi_Transport_Separator1
        '
        Me.tsmi_Transport_Separator1.Name = "tsmi_Transport_Separator1"
        Me.tsmi_Transport_Separator1.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Transport_Modificare
        '
        Me.tsmi_Transport_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmi_Transport_Modificare.Name = "tsmi_Transport_Modificare"
        Me.tsmi_Transport_Modificare.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Modificare.Text = "Modificare transport"
        '
        'tsmi_Transport_Adaugare
        '
        Me.tsmi_Transport_Adaugare.Image = My.Resources.Resources.Editare_Adaugare
        Me.tsmi_Transport_Adaugare.Name = "tsmi_Transport_Adaugare"
        Me.tsmi_Transport_Adaugare.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Adaugare.Text = "Adaugare Resursa"
        Me.tsmi_Transport_Adaugare.Visible = False
        '
        'tsmi_Transport_Inlocuire
        '
        Me.tsmi_Transport_Inlocuire.Image = My.Resources.Resources.Editare_Inlocuire
        Me.tsmi_Transport_Inlocuire.Name = "tsmi_Transport_Inlocuire"
        Me.tsmi_Transport_Inlocuire.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Inlocuire.Text = "Inlocuire transport"
        '
        'tsmi_Transport_Stergere
        '
        Me.tsmi_Transport_Stergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmi_Transport_Stergere.Name = "tsmi_Transport_Stergere"
        Me.tsmi_Transport_Stergere.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmi_Transport_Stergere.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Stergere.Text = "Stergere Transporturi"
        '
        'tsmi_Transport_Separator2
        '
        Me.tsmi_Transport_Separator2.Name = "tsmi_Transport_Separator2"
        Me.tsmi_Transport_Separator2.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Transport_Filtru
        '
        Me.tsmi_Transport_Filtru.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmi_Transport_Filtru.Name = "tsmi_Transport_Filtru"
        Me.tsmi_Transport_Filtru.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Filtru.Text = "Filtru"
        '
        'tsmi_Transport_Filtru_Elimina_Coloana
        '
        Me.tsmi_Transport_Filtru_Elimina_Coloana.Image = CType(resources.GetObject("tsmi_Transport_Filtru_Elimina_Coloana.Image"), System.Drawing.Image)
        Me.tsmi_Transport_Filtru_Elimina_Coloana.Name = "tsmi_Transport_Filtru_Elimina_Coloana"
        Me.tsmi_Transport_Filtru_Elimina_Coloana.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Filtru_Elimina_Coloana.Text = "Elimina filtru coloana"
        '
        'tsmi_Transport_Filtru_Elimina_Toate
        '
        Me.tsmi_Transport_Filtru_Elimina_Toate.Image = CType(resources.GetObject("tsmi_Transport_Filtru_Elimina_Toate.Image"), System.Drawing.Image)
        Me.tsmi_Transport_Filtru_Elimina_Toate.Name = "tsmi_Transport_Filtru_Elimina_Toate"
        Me.tsmi_Transport_Filtru_Elimina_Toate.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_Filtru_Elimina_Toate.Text = "Elimina filtru"
        '
        'tsmi_Transport_Separator3
        '
        Me.tsmi_Transport_Separator3.Name = "tsmi_Transport_Separator3"
        Me.tsmi_Transport_Separator3.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Transport_ArticoleDeProvenienta
        '
        Me.tsmi_Transport_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmi_Transport_ArticoleDeProvenienta.Name = "tsmi_Transport_ArticoleDeProvenienta"
        Me.tsmi_Transport_ArticoleDeProvenienta.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'tsmi_Transport_ReinitializareCulori
        '
        Me.tsmi_Transport_ReinitializareCulori.Name = "tsmi_Transport_ReinitializareCulori"
        Me.tsmi_Transport_ReinitializareCulori.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_ReinitializareCulori.Text = "Reinitializare culori"
        '
        'tsmi_Transport_InlocuireInDenumire
        '
        Me.tsmi_Transport_InlocuireInDenumire.Name = "tsmi_Transport_InlocuireInDenumire"
        Me.tsmi_Transport_InlocuireInDenumire.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Transport_InlocuireInDenumire.Text = "Inlocuire in denumire"
        '
        'cms_OptiuniCalculare
        '
        Me.cms_OptiuniCalculare.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_OptiuniCalculare_Lei, Me.tsmi_OptiuniCalculare_Euro})
        Me.cms_OptiuniCalculare.Name = "cmsOptiuniCalculare"
        Me.cms_OptiuniCalculare.OwnerItem = Me.tsbtnOptiuniCalculare
        Me.cms_OptiuniCalculare.Size = New System.Drawing.Size(171, 48)
        '
        'tsmi_OptiuniCalculare_Lei
        '
        Me.tsmi_OptiuniCalculare_Lei.Checked = True
        Me.tsmi_OptiuniCalculare_Lei.CheckOnClick = True
        Me.tsmi_OptiuniCalculare_Lei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_OptiuniCalculare_Lei.Name = "tsmi_OptiuniCalculare_Lei"
        Me.tsmi_OptiuniCalculare_Lei.Size = New System.Drawing.Size(170, 22)
        Me.tsmi_OptiuniCalculare_Lei.Text = "Calculeaza in lei"
        '
        'tsmi_OptiuniCalculare_Euro
        '
        Me.tsmi_OptiuniCalculare_Euro.Name = "tsmi_OptiuniCalculare_Euro"
        Me.tsmi_OptiuniCalculare_Euro.Size = New System.Drawing.Size(170, 22)
        Me.tsmi_OptiuniCalculare_Euro.Text = "Calculeaza in euro"
        '
        'tsbtnOptiuniCalculare
        '
        Me.tsbtnOptiuniCalculare.AutoSize = False
        Me.tsbtnOptiuniCalculare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tsbtnOptiuniCalculare.DropDown = Me.cms_OptiuniCalculare
        Me.tsbtnOptiuniCalculare.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.tsbtnOptiuniCalculare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOptiuniCalculare.Name = "tsbtnOptiuniCalculare"
        Me.tsbtnOptiuniCalculare.Size = New System.Drawing.Size(10, 36)
        '
        'cms_Totaluri
        '
        Me.cms_Totaluri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Totaluri_Linii, Me.tsmi_Totaluri_Coloane})
        Me.cms_Totaluri.Name = "cmsTotaluri"
        Me.cms_Totaluri.Size = New System.Drawing.Size(165, 48)
        '
        'tsmi_Totaluri_Linii
        '
        Me.tsmi_Totaluri_Linii.DropDown = Me.cms_Totaluri_Afiseaza_Linii
        Me.tsmi_Totaluri_Linii.Name = "tsmi_Totaluri_Linii"
        Me.tsmi_Totaluri_Linii.Size = New System.Drawing.Size(164, 22)
        Me.tsmi_Totaluri_Linii.Text = "Afiseaza Linii"
        '
        'cms_Totaluri_Afiseaza_Linii
        '
        Me.cms_Totaluri_Afiseaza_Linii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestLiniiToolStripMenuItem})
        Me.cms_Totaluri_Afiseaza_Linii.Name = "cmsTotaluri"
        Me.cms_Totaluri_Afiseaza_Linii.OwnerItem = Me.tsmi_Totaluri_Linii
        Me.cms_Totaluri_Afiseaza_Linii.Size = New System.Drawing.Size(116, 26)
        '
        'TestLiniiToolStripMenuItem
        '
        Me.TestLiniiToolStripMenuItem.Name = "TestLiniiToolStripMenuItem"
        Me.TestLiniiToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.TestLiniiToolStripMenuItem.Text = "testLinii"
        '
        'tsmi_Totaluri_Coloane
        '
        Me.tsmi_Totaluri_Coloane.DropDown = Me.cms_Totaluri_Afiseaza_Coloane
        Me.tsmi_Totaluri_Coloane.Name = "tsmi_Totaluri_Coloane"
        Me.tsmi_Totaluri_Coloane.Size = New System.Drawing.Size(164, 22)
        Me.tsmi_Totaluri_Coloane.Text = "Afiseaza Coloane"
        '
        'cms_Totaluri_Afiseaza_Coloane
        '
        Me.cms_Totaluri_Afiseaza_Coloane.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestColoaneToolStripMenuItem})
        Me.cms_Totaluri_Afiseaza_Coloane.Name = "cmsTotaluri"
        Me.cms_Totaluri_Afiseaza_Coloane.OwnerItem = Me.tsmi_Totaluri_Coloane
        Me.cms_Totaluri_Afiseaza_Coloane.Size = New System.Drawing.Size(138, 26)
        '
        'TestColoaneToolStripMenuItem
        '
        Me.TestColoaneToolStripMenuItem.Name = "TestColoaneToolStripMenuItem"
        Me.TestColoaneToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.TestColoaneToolStripMenuItem.Text = "testColoane"
        '
        'cms_Fraht
        '
        Me.cms_Fraht.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Fraht_Pret_Automat, Me.tsmi_Fraht_ConversiePret, Me.tsmi_Fraht_Pret_Calculat, Me.tsmi_Fraht_IndexarePreturi, Me.tsmi_Fraht_CalculInversPret, Me.tsmi_Fraht_PreluareDateExcel, Me.tsmi_Fraht_Separator1, Me.tsmi_Fraht_Modificare, Me.tsmi_Fraht_Separator2, Me.tsmi_Fraht_Filtru, Me.tsmi_Fraht_Filtru_Elimina_Coloana, Me.tsmi_Fraht_Filtru_Elimina_Toate, Me.tsmi_Fraht_Separator3, Me.tsmi_Fraht_ArticoleDeProvenienta, Me.tsmi_Fraht_ReinitializareGreutate})
        Me.cms_Fraht.Name = "cmsListaPreturi"
        Me.cms_Fraht.Size = New System.Drawing.Size(258, 286)
        '
        'tsmi_Fraht_Pret_Automat
        '
        Me.tsmi_Fraht_Pret_Automat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Fraht_Pret_Automat_Referinta})
        Me.tsmi_Fraht_Pret_Automat.Name = "tsmi_Fraht_Pret_Automat"
        Me.tsmi_Fraht_Pret_Automat.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_Pret_Automat.Text = "Preluare automata de preturi din ..."
        '
        'tsmi_Fraht_Pret_Automat_Referinta
        '
        Me.tsmi_Fraht_Pret_Automat_Referinta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Fraht_Pret_Automat_Referinta_Actual})
        Me.tsmi_Fraht_Pret_Automat_Referinta.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsmi_Fraht_Pret_Automat_Referinta.Name = "tsmi_Fraht_Pret_Automat_Referinta"
        Me.tsmi_Fraht_Pret_Automat_Referinta.Size = New System.Drawing.Size(172, 22)
        Me.tsmi_Fraht_Pret_Automat_Referinta.Text = "Preturi de referinta"
        '
        'tsmi_Fraht_Pret_Automat_Referinta_Actual
        '
        Me.tsmi_Fraht_Pret_Automat_Referinta_Actual.Name = "tsmi_Fraht_Pret_Automat_Referinta_Actual"
        Me.tsmi_Fraht_Pret_Automat_Referinta_Actual.Size = New System.Drawing.Size(108, 22)
        Me.tsmi_Fraht_Pret_Automat_Referinta_Actual.Text = "Actual"
        '
        'tsmi_Fraht_ConversiePret
        '
        Me.tsmi_Fraht_ConversiePret.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Fraht_ConversiePret_Lei, Me.tsmi_Fraht_ConversiePret_Euro})
        Me.tsmi_Fraht_ConversiePret.Name = "tsmi_Fraht_ConversiePret"
        Me.tsmi_Fraht_ConversiePret.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_ConversiePret.Text = "Conversie preturi in"
        '
        'tsmi_Fraht_ConversiePret_Lei
        '
        Me.tsmi_Fraht_ConversiePret_Lei.Name = "tsmi_Fraht_ConversiePret_Lei"
        Me.tsmi_Fraht_ConversiePret_Lei.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Fraht_ConversiePret_Lei.Text = "lei"
        '
        'tsmi_Fraht_ConversiePret_Euro
        '
        Me.tsmi_Fraht_ConversiePret_Euro.Name = "tsmi_Fraht_ConversiePret_Euro"
        Me.tsmi_Fraht_ConversiePret_Euro.Size = New System.Drawing.Size(98, 22)
        Me.tsmi_Fraht_ConversiePret_Euro.Text = "euro"
        '
        'tsmi_Fraht_Pret_Calculat
        '
        Me.tsmi_Fraht_Pret_Calculat.Name = "tsmi_Fraht_Pret_Calculat"
        Me.tsmi_Fraht_Pret_Calculat.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_Pret_Calculat.Text = "Pret calculat auto"
        '
        'tsmi_Fraht_IndexarePreturi
        '
        Me.tsmi_Fraht_IndexarePreturi.Image = CType(resources.GetObject("tsmi_Fraht_IndexarePreturi.Image"), System.Drawing.Image)
        Me.tsmi_Fraht_IndexarePreturi.Name = "tsmi_Fraht_IndexarePreturi"
        Me.tsmi_Fraht_IndexarePreturi.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_IndexarePreturi.Text = "Indexare Preturi"
        '
        'tsmi_Fraht_CalculInversPret
        '
        Me.tsmi_Fraht_CalculInversPret.Image = CType(resources.GetObject("tsmi_Fraht_CalculInversPret.Image"), System.Drawing.Image)
        Me.tsmi_Fraht_CalculInversPret.Name = "tsmi_Fraht_CalculInversPret"
        Me.tsmi_Fraht_CalculInversPret.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_CalculInversPret.Text = "Calcul invers de pret"
        '
        'tsmi_Fraht_PreluareDateExcel
        '
        Me.tsmi_Fraht_PreluareDateExcel.Name = "tsmi_Fraht_PreluareDateExcel"
        Me.tsmi_Fraht_PreluareDateExcel.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_PreluareDateExcel.Text = "Preluare date din Excel"
        '
        'tsmi_Fraht_Separator1
        '
        Me.tsmi_Fraht_Separator1.Name = "tsmi_Fraht_Separator1"
        Me.tsmi_Fraht_Separator1.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Fraht_Modificare
        '
        Me.tsmi_Fraht_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmi_Fraht_Modificare.Name = "tsmi_Fraht_Modificare"
        Me.tsmi_Fraht_Modificare.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_Modificare.Text = "Modificare"
        '
        'tsmi_Fraht_Separator2
        '
        Me.tsmi_Fraht_Separator2.Name = "tsmi_Fraht_Separator2"
        Me.tsmi_Fraht_Separator2.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Fraht_Filtru
        '
        Me.tsmi_Fraht_Filtru.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmi_Fraht_Filtru.Name = "tsmi_Fraht_Filtru"
        Me.tsmi_Fraht_Filtru.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_Filtru.Text = "Filtru"
        '
        'tsmi_Fraht_Filtru_Elimina_Coloana
        '
        Me.tsmi_Fraht_Filtru_Elimina_Coloana.Image = CType(resources.GetObject("tsmi_Fraht_Filtru_Elimina_Coloana.Image"), System.Drawing.Image)
        Me.tsmi_Fraht_Filtru_Elimina_Coloana.Name = "tsmi_Fraht_Filtru_Elimina_Coloana"
        Me.tsmi_Fraht_Filtru_Elimina_Coloana.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_Filtru_Elimina_Coloana.Text = "Elimina filtru coloana"
        '
        'tsmi_Fraht_Filtru_Elimina_Toate
        '
        Me.tsmi_Fraht_Filtru_Elimina_Toate.Image = CType(resources.GetObject("tsmi_Fraht_Filtru_Elimina_Toate.Image"), System.Drawing.Image)
        Me.tsmi_Fraht_Filtru_Elimina_Toate.Name = "tsmi_Fraht_Filtru_Elimina_Toate"
        Me.tsmi_Fraht_Filtru_Elimina_Toate.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_Filtru_Elimina_Toate.Text = "Elimina filtru"
        '
        'tsmi_Fraht_Separator3
        '
        Me.tsmi_Fraht_Separator3.Name = "tsmi_Fraht_Separator3"
        Me.tsmi_Fraht_Separator3.Size = New System.Drawing.Size(254, 6)
        '
        'tsmi_Fraht_ArticoleDeProvenienta
        '
        Me.tsmi_Fraht_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmi_Fraht_ArticoleDeProvenienta.Name = "tsmi_Fraht_ArticoleDeProvenienta"
        Me.tsmi_Fraht_ArticoleDeProvenienta.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'tsmi_Fraht_ReinitializareGreutate
        '
        Me.tsmi_Fraht_ReinitializareGreutate.Name = "tsmi_Fraht_ReinitializareGreutate"
        Me.tsmi_Fraht_ReinitializareGreutate.Size = New System.Drawing.Size(257, 22)
        Me.tsmi_Fraht_ReinitializareGreutate.Text = "Reinitializare greutate unitara"
        '
        'ToolStripComboBox5
        '
        Me.ToolStripComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ToolStripComboBox5.Name = "ToolStripComboBox5"
        Me.ToolStripComboBox5.Size = New System.Drawing.Size(121, 23)
        '
        'tsLista
        '
        Me.tsLista.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnAfisare, Me.tsbtnAfisareDuplicate, Me.tsbtnAfisareResurseCantitateZero, Me.tsbtnCaracteristici, Me.tsbtnCalculeazaPonderiPreturi, Me.tsbUndo, Me.tssUndo, Me.tsbRedo, Me.tssRedo, Me.ToolStripSeparator6, Me.tsbtnAdaugare, Me.tsbtnStergere, Me.ToolStripSeparator7, Me.tsbPreturiReferintaResursa, Me.tsbPreturiFavoriteResursa, Me.ToolStripSeparator8, Me.tsbtnResursaBeneficiar, Me.tsbtnSalvarePreturiInBP, Me.tsbtnPreluarePretDinBazaPret, Me.tsbUniformizarePreturi, Me.ToolStripSeparator9, Me.tsbtnCautare, Me.tsb___Cautare___btnAnterior, Me.tsb___Cautare___tstbCautare, Me.tsb___Cautare___btnUrmator, Me.ToolStripSeparator11, Me.tsbtnCopytoclipboard, Me.tsbtnImportDinExcel, Me.tsbtnExportToExcel, Me.ToolStripSeparator10, Me.tsbtnAfiseazaSumare, Me.tsbtnRefresh, Me.tsbtnCalcul, Me.tsbtnOptiuniCalculare, Me.tsbtnSalvare, Me.tsbtnIesire})
        Me.tsLista.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsLista.Location = New System.Drawing.Point(0, 0)
        Me.tsLista.Name = "tsLista"
        Me.tsLista.Size = New System.Drawing.Size(1149, 39)
        Me.tsLista.TabIndex = 18
        Me.tsLista.Text = "ToolStrip1"
        '
        'tsbtnAfisare
        '
        Me.tsbtnAfisare.AutoSize = False
        Me.tsbtnAfisare.CheckOnClick = True
        Me.tsbtnAfisare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAfisare.Image = My.Resources.Resources.Diverse_TreeIcon
        Me.tsbtnAfisare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAfisare.Name = "tsbtnAfisare"
        Me.tsbtnAfisare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAfisare.Text = "Afisare"
        '
        'tsbtnAfisareDuplicate
        '
        Me.tsbtnAfisareDuplicate.AutoSize = False
        Me.tsbtnAfisareDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAfisareDuplicate.Image = My.Resources.Resources.BazaPret_Afisare_resurse_duplicate
        Me.tsbtnAfisareDuplicate.ImageTransparentColor = System.Drawing.Color.White
        Me.tsbtnAfisareDuplicate.Name = "tsbtnAfisareDuplicate"
        Me.tsbtnAfisareDuplicate.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAfisareDuplicate.Text = "Afisare duplicate"
        '
        'tsbtnAfisareResurseCantitateZero
        '
        Me.tsbtnAfisareResurseCantitateZero.AutoSize = False
        Me.tsbtnAfisareResurseCantitateZero.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAfisareResurseCantitateZero.Image = My.Resources.Resources.BazaPret_Afisare_resurse_cantitate_zero
        Me.tsbtnAfisareResurseCantitateZero.ImageTransparentColor = System.Drawing.Color.White
        Me.tsbtnAfisareResurseCantitateZero.Name = "tsbtnAfisareResurseCantitateZero"
        Me.tsbtnAfisareResurseCantitateZero.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAfisareResurseCantitateZero.Text = "Afisare consum zero"
        '
        'tsbtnCaracteristici
        '
        Me.tsbtnCaracteristici.AutoSize = False
        Me.tsbtnCaracteristici.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCaracteristici.Image = My.Resources.Resources.General_Configurare
        Me.tsbtnCaracteristici.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCaracteristici.Name = "tsbtnCaracteristici"
        Me.tsbtnCaracteristici.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCaracteristici.Text = "Caracteristici"
        Me.tsbtnCaracteristici.Visible = False
        '
        'tsbtnCalculeazaPonderiPreturi
        '
        Me.tsbtnCalculeazaPonderiPreturi.AutoSize = False
        Me.tsbtnCalculeazaPonderiPreturi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCalculeazaPonderiPreturi.Image = My.Resources.Resources.aaaaaa___Functii
        Me.tsbtnCalculeazaPonderiPreturi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCalculeazaPonderiPreturi.Name = "tsbtnCalculeazaPonderiPreturi"
        Me.tsbtnCalculeazaPonderiPreturi.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCalculeazaPonderiPreturi.Text = "Calculeaza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ponderi"
        Me.tsbtnCalculeazaPonderiPreturi.ToolTipText = "Calculeaza Ponderi Valoare Resurse in Total Valoare"
        '
        'tsbUndo
        '
        Me.tsbUndo.AutoSize = False
        Me.tsbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbUndo.Enabled = False
        Me.tsbUndo.Image = My.Resources.Resources.Editare_Undo
        Me.tsbUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbUndo.Name = "tsbUndo"
        Me.tsbUndo.Size = New System.Drawing.Size(36, 36)
        Me.tsbUndo.Text = "Undo"
        Me.tsbUndo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbUndo.ToolTipText = "Undo"
        Me.tsbUndo.Visible = False
        '
        'tssUndo
        '
        Me.tssUndo.AutoSize = False
        Me.tssUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tssUndo.DropDown = Me.cmsUndo
        Me.tssUndo.Enabled = False
        Me.tssUndo.Image = My.Resources.Resources.Editare_Undo
        Me.tssUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssUndo.Name = "tssUndo"
        Me.tssUndo.Size = New System.Drawing.Size(10, 36)
        Me.tssUndo.Visible = False
        '
        'cmsUndo
        '
        Me.cmsUndo.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.cmsUndo.Name = "cmsUndoPoint"
        Me.cmsUndo.OwnerItem = Me.tssUndo
        Me.cmsUndo.ShowImageMargin = False
        Me.cmsUndo.Size = New System.Drawing.Size(36, 4)
        '
        'tsbRedo
        '
        Me.tsbRedo.AutoSize = False
        Me.tsbRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRedo.Enabled = False
        Me.tsbRedo.Image = My.Resources.Resources.Editare_Redo
        Me.tsbRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRedo.Name = "tsbRedo"
        Me.tsbRedo.Size = New System.Drawing.Size(36, 36)
        Me.tsbRedo.Text = "Redo"
        Me.tsbRedo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbRedo.ToolTipText = "Redo"
        Me.tsbRedo.Visible = False
        '
        'tssRedo
        '
        Me.tssRedo.AutoSize = False
        Me.tssRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tssRedo.DropDown = Me.cmsRedo
        Me.tssRedo.Enabled = False
        Me.tssRedo.Image = My.Resources.Resources.Editare_Redo
        Me.tssRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssRedo.Name = "tssRedo"
        Me.tssRedo.Size = New System.Drawing.Size(10, 36)
        Me.tssRedo.Visible = False
        '
        'cmsRedo
        '
        Me.cmsRedo.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.cmsRedo.Name = "cmsUndoPoint"
        Me.cmsRedo.OwnerItem = Me.tssRedo
        Me.cmsRedo.ShowImageMargin = False
        Me.cmsRedo.Size = New System.Drawing.Size(36, 4)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnAdaugare
        '
        Me.tsbtnAdaugare.AutoSize = False
        Me.tsbtnAdaugare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAdaugare.Image = My.Resources.Resources.Investitii_Actiune_Adaugare_DosarRaportare
        Me.tsbtnAdaugare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAdaugare.Name = "tsbtnAdaugare"
        Me.tsbtnAdaugare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAdaugare.Text = "Adaugare"
        '
        'tsbtnStergere
        '
        Me.tsbtnStergere.AutoSize = False
        Me.tsbtnStergere.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnStergere.Image = My.Resources.Resources.Editare_DELETE
        Me.tsbtnStergere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnStergere.Name = "tsbtnStergere"
        Me.tsbtnStergere.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnStergere.Text = "Stergere"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.AutoSize = False
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 36)
        '
        'tsbPreturiReferintaResursa
        '
        Me.tsbPreturiReferintaResursa.AutoSize = False
        Me.tsbPreturiReferintaResursa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreturiReferintaResursa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualReferintaResursa, Me.tsmiPretMaximReferintaResursa, Me.tsmiPretMediuReferintaResursa, Me.tsmiPretMinimReferintaResursa})
        Me.tsbPreturiReferintaResursa.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.tsbPreturiReferintaResursa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreturiReferintaResursa.Name = "tsbPreturiReferintaResursa"
        Me.tsbPreturiReferintaResursa.Size = New System.Drawing.Size(42, 36)
        Me.tsbPreturiReferintaResursa.Text = "Preturi de referinta"
        Me.tsbPreturiReferintaResursa.ToolTipText = "Preturi de referinta"
        '
        'tsmiPretActualReferintaResursa
        '
        Me.tsmiPretActualReferintaResursa.Name = "tsmiPretActualReferintaResursa"
        Me.tsmiPretActualReferintaResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretActualReferintaResursa.Text = "Actual"
        '
        'tsmiPretMaximReferintaResursa
        '
        Me.tsmiPretMaximReferintaResursa.Name = "tsmiPretMaximReferintaResursa"
        Me.tsmiPretMaximReferintaResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretMaximReferintaResursa.Text = "Maxim"
        '
        'tsmiPretMediuReferintaResursa
        '
        Me.tsmiPretMediuReferintaResursa.Name = "tsmiPretMediuReferintaResursa"
        Me.tsmiPretMediuReferintaResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretMediuReferintaResursa.Text = "Mediu"
        '
        'tsmiPretMinimReferintaResursa
        '
        Me.tsmiPretMinimReferintaResursa.Name = "tsmiPretMinimReferintaResursa"
        Me.tsmiPretMinimReferintaResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretMinimReferintaResursa.Text = "Minim"
        '
        'tsbPreturiFavoriteResursa
        '
        Me.tsbPreturiFavoriteResursa.AutoSize = False
        Me.tsbPreturiFavoriteResursa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreturiFavoriteResursa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualFavoriteResursa, Me.tsmiPretMaximFavoriteResursa, Me.tsmiPretMediuFavoriteResursa, Me.tsmiPretMinimFavoriteResursa})
        Me.tsbPreturiFavoriteResursa.Image = My.Resources.Resources.BazaPret_Setare_PretFavorit
        Me.tsbPreturiFavoriteResursa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreturiFavoriteResursa.Name = "tsbPreturiFavoriteResursa"
        Me.tsbPreturiFavoriteResursa.Size = New System.Drawing.Size(42, 36)
        Me.tsbPreturiFavoriteResursa.Text = "Oferte reprezentative"
        Me.tsbPreturiFavoriteResursa.ToolTipText = "Oferte reprezentative"
        '
        'tsmiPretActualFavoriteResursa
        '
        Me.tsmiPretActualFavoriteResursa.Name = "tsmiPretActualFavoriteResursa"
        Me.tsmiPretActualFavoriteResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretActualFavoriteResursa.Text = "Actual"
        '
        'tsmiPretMaximFavoriteResursa
        '
        Me.tsmiPretMaximFavoriteResursa.Name = "tsmiPretMaximFavoriteResursa"
        Me.tsmiPretMaximFavoriteResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretMaximFavoriteResursa.Text = "Maxim"
        '
        'tsmiPretMediuFavoriteResursa
        '
        Me.tsmiPretMediuFavoriteResursa.Name = "tsmiPretMediuFavoriteResursa"
        Me.tsmiPretMediuFavoriteResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretMediuFavoriteResursa.Text = "Mediu"
        '
        'tsmiPretMinimFavoriteResursa
        '
        Me.tsmiPretMinimFavoriteResursa.Name = "tsmiPretMinimFavoriteResursa"
        Me.tsmiPretMinimFavoriteResursa.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPretMinimFavoriteResursa.Text = "Minim"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.AutoSize = False
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnResursaBeneficiar
        '
        Me.tsbtnResursaBeneficiar.AutoSize = False
        Me.tsbtnResursaBeneficiar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnResursaBeneficiar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnResursaBeneficiarComplet, Me.tsbtnResursaBeneficiarPartial, Me.tsmiEliminaMaterialBeneficiarArticoleSterse})
        Me.tsbtnResursaBeneficiar.Image = My.Resources.Resources.BazaPret_Setare_MaterialBeneficiar
        Me.tsbtnResursaBeneficiar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnResursaBeneficiar.Name = "tsbtnResursaBeneficiar"
        Me.tsbtnResursaBeneficiar.Size = New System.Drawing.Size(42, 36)
        Me.tsbtnResursaBeneficiar.Text = "Resursa Beneficiar"
        Me.tsbtnResursaBeneficiar.ToolTipText = "Material aprovizionat integral de beneficiar"
        '
        'tsbtnResursaBeneficiarComplet
        '
        Me.tsbtnResursaBeneficiarComplet.Name = "tsbtnResursaBeneficiarComplet"
        Me.tsbtnResursaBeneficiarComplet.Size = New System.Drawing.Size(289, 22)
        Me.tsbtnResursaBeneficiarComplet.Text = "Complet"
        '
        'tsbtnResursaBeneficiarPartial
        '
        Me.tsbtnResursaBeneficiarPartial.Name = "tsbtnResursaBeneficiarPartial"
        Me.tsbtnResursaBeneficiarPartial.Size = New System.Drawing.Size(289, 22)
        Me.tsbtnResursaBeneficiarPartial.Text = "Partial"
        Me.tsbtnResursaBeneficiarPartial.Visible = False
        '
        'tsmiEliminaMaterialBeneficiarArticoleSterse
        '
        Me.tsmiEliminaMaterialBeneficiarArticoleSterse.Name = "tsmiEliminaMaterialBeneficiarArticoleSterse"
        Me.tsmiEliminaMaterialBeneficiarArticoleSterse.Size = New System.Drawing.Size(289, 22)
        Me.tsmiEliminaMaterialBeneficiarArticoleSterse.Text = "Elimina material beneficiar articole sterse"
        Me.tsmiEliminaMaterialBeneficiarArticoleSterse.Visible = False
        '
        'tsbtnSalvarePreturiInBP
        '
        Me.tsbtnSalvarePreturiInBP.AutoSize = False
        Me.tsbtnSalvarePreturiInBP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSalvarePreturiInBP.Image = My.Resources.Resources.BazaPret_SalvarePreturiInBP
        Me.tsbtnSalvarePreturiInBP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvarePreturiInBP.Name = "tsbtnSalvarePreturiInBP"
        Me.tsbtnSalvarePreturiInBP.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSalvarePreturiInBP.Text = "Salvare preturi in baza de pret"
        Me.tsbtnSalvarePreturiInBP.ToolTipText = "Salvare toate preturile intr-o baza de pret"
        '
        'tsbtnPreluarePretDinBazaPret
        '
        Me.tsbtnPreluarePretDinBazaPret.AutoSize = False
        Me.tsbtnPreluarePretDinBazaPret.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnPreluarePretDinBazaPret.Image = My.Resources.Resources.BazaPret_PreluarePreturiDinBP
        Me.tsbtnPreluarePretDinBazaPret.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPreluarePretDinBazaPret.Name = "tsbtnPreluarePretDinBazaPret"
        Me.tsbtnPreluarePretDinBazaPret.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnPreluarePretDinBazaPret.Text = "Preluare preturi din baza de pret"
        Me.tsbtnPreluarePretDinBazaPret.ToolTipText = "Preluare toate preturile din baze de pret"
        '
        'tsbUniformizarePreturi
        '
        Me.tsbUniformizarePreturi.AutoSize = False
        Me.tsbUniformizarePreturi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbUniformizarePreturi.Image = My.Resources.Resources.Diverse_Uniformizare
        Me.tsbUniformizarePreturi.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbUniformizarePreturi.Name = "tsbUniformizarePreturi"
        Me.tsbUniformizarePreturi.Size = New System.Drawing.Size(36, 36)
        Me.tsbUniformizarePreturi.Text = "Uniformizare" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "preturi"
        Me.tsbUniformizarePreturi.ToolTipText = "Uniformizare preturi/comasare resurse"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.AutoSize = False
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnCautare
        '
        Me.tsbtnCautare.AutoSize = False
        Me.tsbtnCautare.CheckOnClick = True
        Me.tsbtnCautare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCautare.Image = My.Resources.Resources.Editare_Cautare_2
        Me.tsbtnCautare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCautare.Name = "tsbtnCautare"
        Me.tsbtnCautare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCautare.Text = "Cautare"
        '
        'tsb___Cautare___btnAnterior
        '
        Me.tsb___Cautare___btnAnterior.AutoSize = False
        Me.tsb___Cautare___btnAnterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cautare___btnAnterior.Image = My.Resources.Resources.aaaaaa___back_blue
        Me.tsb___Cautare___btnAnterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cautare___btnAnterior.Name = "tsb___Cautare___btnAnterior"
        Me.tsb___Cautare___btnAnterior.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cautare___btnAnterior.Text = "Anterior"
        Me.tsb___Cautare___btnAnterior.Visible = False
        '
        'tsb___Cautare___tstbCautare
        '
        Me.tsb___Cautare___tstbCautare.AutoSize = False
        Me.tsb___Cautare___tstbCautare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsb___Cautare___tstbCautare.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tsb___Cautare___tstbCautare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tsb___Cautare___tstbCautare.Name = "tsb___Cautare___tstbCautare"
        Me.tsb___Cautare___tstbCautare.Size = New System.Drawing.Size(150, 23)
        Me.tsb___Cautare___tstbCautare.Text = "introduceti criteriul de cautare"
        Me.tsb___Cautare___tstbCautare.Visible = False
        '
        'tsb___Cautare___btnUrmator
        '
        Me.tsb___Cautare___btnUrmator.AutoSize = False
        Me.tsb___Cautare___btnUrmator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cautare___btnUrmator.Image = My.Resources.Resources.aaaaaa___next_blue
        Me.tsb___Cautare___btnUrmator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cautare___btnUrmator.Name = "tsb___Cautare___btnUrmator"
        Me.tsb___Cautare___btnUrmator.Size = New System.Drawing.Size(36, 36)
        Me.tsb___Cautare___btnUrmator.Text = "Urmator"
        Me.tsb___Cautare___btnUrmator.Visible = False
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.AutoSize = False
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnCopytoclipboard
        '
        Me.tsbtnCopytoclipboard.AutoSize = False
        Me.tsbtnCopytoclipboard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCopytoclipboard.Image = CType(resources.GetObject("tsbtnCopytoclipboard.Image"), System.Drawing.Image)
        Me.tsbtnCopytoclipboard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCopytoclipboard.Name = "tsbtnCopytoclipboard"
        Me.tsbtnCopytoclipboard.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCopytoclipboard.Text = "Copiaza in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "clipboard"
        Me.tsbtnCopytoclipboard.ToolTipText = "Copiaza in clipboard"
        '
        'tsbtnImportDinExcel
        '
        Me.tsbtnImportDinExcel.AutoSize = False
        Me.tsbtnImportDinExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnImportDinExcel.Image = CType(resources.GetObject("tsbtnImportDinExcel.Image"), System.Drawing.Image)
        Me.tsbtnImportDinExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnImportDinExcel.Name = "tsbtnImportDinExcel"
        Me.tsbtnImportDinExcel.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnImportDinExcel.Text = "Preluare date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "din Excel"
        Me.tsbtnImportDinExcel.ToolTipText = "Preluare date din Excel"
        '
        'tsbtnExportToExcel
        '
        Me.tsbtnExportToExcel.AutoSize = False
        Me.tsbtnExportToExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnExportToExcel.Image = My.Resources.Resources.General_Export
        Me.tsbtnExportToExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnExportToExcel.Name = "tsbtnExportToExcel"
        Me.tsbtnExportToExcel.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnExportToExcel.Text = "Exporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Excel"
        Me.tsbtnExportToExcel.Visible = False
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.AutoSize = False
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 36)
        '
        'tsbtnAfiseazaSumare
        '
        Me.tsbtnAfiseazaSumare.AutoSize = False
        Me.tsbtnAfiseazaSumare.CheckOnClick = True
        Me.tsbtnAfiseazaSumare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnAfiseazaSumare.Image = CType(resources.GetObject("tsbtnAfiseazaSumare.Image"), System.Drawing.Image)
        Me.tsbtnAfiseazaSumare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAfiseazaSumare.Name = "tsbtnAfiseazaSumare"
        Me.tsbtnAfiseazaSumare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnAfiseazaSumare.Text = "Sumare"
        '
        'tsbtnRefresh
        '
        Me.tsbtnRefresh.AutoSize = False
        Me.tsbtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnRefresh.Image = My.Resources.Resources.Vizualizare_Refresh
        Me.tsbtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRefresh.Name = "tsbtnRefresh"
        Me.tsbtnRefresh.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnRefresh.Text = "Refresh"
        '
        'tsbtnCalcul
        '
        Me.tsbtnCalcul.AutoSize = False
        Me.tsbtnCalcul.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCalcul.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.tsbtnCalcul.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCalcul.Name = "tsbtnCalcul"
        Me.tsbtnCalcul.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnCalcul.Text = "Calculare"
        Me.tsbtnCalcul.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSalvare
        '
        Me.tsbtnSalvare.AutoSize = False
        Me.tsbtnSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSalvare.Enabled = False
        Me.tsbtnSalvare.Image = My.Resources.Resources.General_Salvare
        Me.tsbtnSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSalvare.Name = "tsbtnSalvare"
        Me.tsbtnSalvare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnSalvare.Text = "Salvare"
        '
        'tsbtnIesire
        '
        Me.tsbtnIesire.AutoSize = False
        Me.tsbtnIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnIesire.Image = My.Resources.Resources.General_Iesire
        Me.tsbtnIesire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnIesire.Name = "tsbtnIesire"
        Me.tsbtnIesire.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.tsbtnIesire.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnIesire.Text = "Iesire"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 39)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.trvDevize)
        Me.SplitContainer1.Panel1Collapsed = True
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.panRes)
        Me.SplitContainer1.Size = New System.Drawing.Size(1149, 621)
        Me.SplitContainer1.SplitterDistance = 180
        Me.SplitContainer1.TabIndex = 19
        '
        'trvDevize
        '
        Me.trvDevize.AfiseazaPozitieConcatenat = True
        Me.trvDevize.AfiseazaPozitieInParinte = False
        Me.trvDevize.AfiseazaSimbol = False
        Me.trvDevize.AfiseazaWBS = False
        Me.trvDevize.AutoCheckFii = False
        Me.trvDevize.BackColor = System.Drawing.SystemColors.Control
        Me.trvDevize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.trvDevize.codParinteTop = CType(0, Long)
        Me.trvDevize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvDevize.ImageIndex = 0
        Me.trvDevize.IncarcareTreeComplet = True
        Me.trvDevize.Indent = 20
        Me.trvDevize.ItemHeight = 25
        Me.trvDevize.Location = New System.Drawing.Point(0, 0)
        Me.trvDevize.Name = "trvDevize"
        Me.trvDevize.NiveluriAscunse = ""
        Me.trvDevize.OrdonareNoduriInParinte = Nothing
        Me.trvDevize.PierdeSelectiaLaClick = False
        Me.trvDevize.SelectedDataSourceNode = Nothing
        Me.trvDevize.SelectedImageIndex = 0
        Me.trvDevize.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvDevize.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvDevize.SelectedNodeKeepsNodeIcon = False
        Me.trvDevize.SelectNodeAfterEdit = True
        Me.trvDevize.SelectNodeOnMouseDown = False
        Me.trvDevize.Size = New System.Drawing.Size(180, 100)
        Me.trvDevize.TabIndex = 1
        '
        'panRes
        '
        Me.panRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panRes.Controls.Add(Me.tsGrupuriColoane)
        Me.panRes.Controls.Add(Me.SplitContainer2)
        Me.panRes.Controls.Add(Me.stbLista)
        Me.panRes.Controls.Add(Me.ProgressBar1)
        Me.panRes.Controls.Add(Me.tsColoane)
        Me.panRes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panRes.Location = New System.Drawing.Point(0, 0)
        Me.panRes.Name = "panRes"
        Me.panRes.Size = New System.Drawing.Size(1149, 621)
        Me.panRes.TabIndex = 15
        '
        'tsGrupuriColoane
        '
        Me.tsGrupuriColoane.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsGrupuriColoane.Location = New System.Drawing.Point(0, 39)
        Me.tsGrupuriColoane.Name = "tsGrupuriColoane"
        Me.tsGrupuriColoane.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsGrupuriColoane.Size = New System.Drawing.Size(1147, 25)
        Me.tsGrupuriColoane.TabIndex = 108
        Me.tsGrupuriColoane.Text = "ToolStrip1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 39)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgv_Material)
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgv_Manopera)
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgv_Beneficiar)
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgv_Utilaj)
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgv_Transport)
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgv_Fraht)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dgv_Totaluri)
        Me.SplitContainer2.Panel2Collapsed = True
        Me.SplitContainer2.Size = New System.Drawing.Size(1147, 533)
        Me.SplitContainer2.SplitterDistance = 399
        Me.SplitContainer2.TabIndex = 156
        '
        'dgv_Material
        '
        Me.dgv_Material.AfiseazaButonExport = True
        Me.dgv_Material.AfiseazaButonExportPermanent = False
        Me.dgv_Material.AllowUserToAddRows = False
        Me.dgv_Material.AllowUserToDeleteRows = False
        Me.dgv_Material.AutoGerenareColoane = False
        Me.dgv_Material.AvansarelaUrmatoareaCelulaDinGridDupaEditare = True
        Me.dgv_Material.BackgroundColor = System.Drawing.Color.Blue
        Me.dgv_Material.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Material.ContextMenuStrip = Me.cms_Material
        Me.dgv_Material.Location = New System.Drawing.Point(38, 54)
        Me.dgv_Material.Name = "dgv_Material"
        Me.dgv_Material.PermiteEditareaMultipla = True
        Me.dgv_Material.Size = New System.Drawing.Size(150, 155)
        Me.dgv_Material.TabIndex = 0
        Me.dgv_Material.Visible = False
        '
        'dgv_Manopera
        '
        Me.dgv_Manopera.AfiseazaButonExport = True
        Me.dgv_Manopera.AfiseazaButonExportPermanent = False
        Me.dgv_Manopera.AllowUserToAddRows = False
        Me.dgv_Manopera.AllowUserToDeleteRows = False
        Me.dgv_Manopera.AutoGerenareColoane = False
        Me.dgv_Manopera.AvansarelaUrmatoareaCelulaDinGridDupaEditare = True
        Me.dgv_Manopera.BackgroundColor = System.Drawing.Color.Red
        Me.dgv_Manopera.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Manopera.ContextMenuStrip = Me.cms_Manopera
        Me.dgv_Manopera.Location = New System.Drawing.Point(194, 54)
        Me.dgv_Manopera.Name = "dgv_Manopera"
        Me.dgv_Manopera.PermiteEditareaMultipla = True
        Me.dgv_Manopera.Size = New System.Drawing.Size(150, 155)
        Me.dgv_Manopera.TabIndex = 1
        Me.dgv_Manopera.Visible = False
        '
        'dgv_Beneficiar
        '
        Me.dgv_Beneficiar.AfiseazaButonExport = True
        Me.dgv_Beneficiar.AfiseazaButonExportPermanent = False
        Me.dgv_Beneficiar.AllowUserToAddRows = False
        Me.dgv_Beneficiar.AllowUserToDeleteRows = False
        Me.dgv_Beneficiar.AutoGerenareColoane = False
        Me.dgv_Beneficiar.AvansarelaUrmatoareaCelulaDinGridDupaEditare = True
        Me.dgv_Beneficiar.BackgroundColor = System.Drawing.Color.Yellow
        Me.dgv_Beneficiar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Beneficiar.ContextMenuStrip = Me.cms_Beneficiar
        Me.dgv_Beneficiar.Location = New System.Drawing.Point(350, 215)
        Me.dgv_Beneficiar.Name = "dgv_Beneficiar"
        Me.dgv_Beneficiar.PermiteEditareaMultipla = True
        Me.dgv_Beneficiar.Size = New System.Drawing.Size(150, 155)
        Me.dgv_Beneficiar.TabIndex = 109
        Me.dgv_Beneficiar.Visible = False
        '
        'cms_Beneficiar
        '
        Me.cms_Beneficiar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Beneficiar_Integral, Me.tsmi_Beneficiar_PreluareDateExcel, Me.ToolStripSeparator1, Me.tsmi_Beneficiar_Filtru, Me.tsmi_Beneficiar_Filtru_Elimina_Coloana, Me.tsmi_Beneficiar_Filtru_Elimina_Toate, Me.ToolStripSeparator3, Me.tsmi_Beneficiar_ArticoleDeProvenienta})
        Me.cms_Beneficiar.Name = "cms_Beneficiar"
        Me.cms_Beneficiar.Size = New System.Drawing.Size(300, 148)
        '
        'tsmi_Beneficiar_Integral
        '
        Me.tsmi_Beneficiar_Integral.Image = My.Resources.Resources.BazaPret_Setare_MaterialBeneficiar
        Me.tsmi_Beneficiar_Integral.Name = "tsmi_Beneficiar_Integral"
        Me.tsmi_Beneficiar_Integral.Size = New System.Drawing.Size(299, 22)
        Me.tsmi_Beneficiar_Integral.Text = "Material aprovizionat integral de beneficiar"
        '
        'tsmi_Beneficiar_PreluareDateExcel
        '
        Me.tsmi_Beneficiar_PreluareDateExcel.Name = "tsmi_Beneficiar_PreluareDateExcel"
        Me.tsmi_Beneficiar_PreluareDateExcel.Size = New System.Drawing.Size(299, 22)
        Me.tsmi_Beneficiar_PreluareDateExcel.Text = "Preluare date din Excel"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(296, 6)
        '
        'tsmi_Beneficiar_Filtru
        '
        Me.tsmi_Beneficiar_Filtru.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmi_Beneficiar_Filtru.Name = "tsmi_Beneficiar_Filtru"
        Me.tsmi_Beneficiar_Filtru.Size = New System.Drawing.Size(299, 22)
        Me.tsmi_Beneficiar_Filtru.Text = "Filtru"
        '
        'tsmi_Beneficiar_Filtru_Elimina_Coloana
        '
        Me.tsmi_Beneficiar_Filtru_Elimina_Coloana.Image = My.Resources.Resources.Vizualizare_Filtru_Eliminare
        Me.tsmi_Beneficiar_Filtru_Elimina_Coloana.Name = "tsmi_Beneficiar_Filtru_Elimina_Coloana"
        Me.tsmi_Beneficiar_Filtru_Elimina_Coloana.Size = New System.Drawing.Size(299, 22)
        Me.tsmi_Beneficiar_Filtru_Elimina_Coloana.Text = "Elimina filtru coloana"
        '
        'tsmi_Beneficiar_Filtru_Elimina_Toate
        '
        Me.tsmi_Beneficiar_Filtru_Elimina_Toate.Image = My.Resources.Resources.Vizualizare_Filtru_Eliminare
        Me.tsmi_Beneficiar_Filtru_Elimina_Toate.Name = "tsmi_Beneficiar_Filtru_Elimina_Toate"
        Me.tsmi_Beneficiar_Filtru_Elimina_Toate.Size = New System.Drawing.Size(299, 22)
        Me.tsmi_Beneficiar_Filtru_Elimina_Toate.Text = "Elimina filtru"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(296, 6)
        '
        'tsmi_Beneficiar_ArticoleDeProvenienta
        '
        Me.tsmi_Beneficiar_ArticoleDeProvenienta.Image = My.Resources.Resources.BazaPret_ArticoleProvenienta
        Me.tsmi_Beneficiar_ArticoleDeProvenienta.Name = "tsmi_Beneficiar_ArticoleDeProvenienta"
        Me.tsmi_Beneficiar_ArticoleDeProvenienta.Size = New System.Drawing.Size(299, 22)
        Me.tsmi_Beneficiar_ArticoleDeProvenienta.Text = "Articole de provenienta"
        '
        'dgv_Utilaj
        '
        Me.dgv_Utilaj.AfiseazaButonExport = True
        Me.dgv_Utilaj.AfiseazaButonExportPermanent = False
        Me.dgv_Utilaj.AllowUserToAddRows = False
        Me.dgv_Utilaj.AllowUserToDeleteRows = False
        Me.dgv_Utilaj.AutoGerenareColoane = False
        Me.dgv_Utilaj.AvansarelaUrmatoareaCelulaDinGridDupaEditare = True
        Me.dgv_Utilaj.BackgroundColor = System.Drawing.Color.Maroon
        Me.dgv_Utilaj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Utilaj.ContextMenuStrip = Me.cms_Utilaj
        Me.dgv_Utilaj.Location = New System.Drawing.Point(350, 54)
        Me.dgv_Utilaj.Name = "dgv_Utilaj"
        Me.dgv_Utilaj.PermiteEditareaMultipla = True
        Me.dgv_Utilaj.Size = New System.Drawing.Size(150, 155)
        Me.dgv_Utilaj.TabIndex = 2
        Me.dgv_Utilaj.Visible = False
        '
        'dgv_Transport
        '
        Me.dgv_Transport.AfiseazaButonExport = True
        Me.dgv_Transport.AfiseazaButonExportPermanent = False
        Me.dgv_Transport.AllowUserToAddRows = False
        Me.dgv_Transport.AllowUserToDeleteRows = False
        Me.dgv_Transport.AutoGerenareColoane = False
        Me.dgv_Transport.AvansarelaUrmatoareaCelulaDinGridDupaEditare = True
        Me.dgv_Transport.BackgroundColor = System.Drawing.Color.Lime
        Me.dgv_Transport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Transport.ContextMenuStrip = Me.cms_Transport
        Me.dgv_Transport.Location = New System.Drawing.Point(38, 215)
        Me.dgv_Transport.Name = "dgv_Transport"
        Me.dgv_Transport.PermiteEditareaMultipla = True
        Me.dgv_Transport.Size = New System.Drawing.Size(150, 155)
        Me.dgv_Transport.TabIndex = 3
        Me.dgv_Transport.Visible = False
        '
        'dgv_Fraht
        '
        Me.dgv_Fraht.AfiseazaButonExport = True
        Me.dgv_Fraht.AfiseazaButonExportPermanent = False
        Me.dgv_Fraht.AllowUserToAddRows = False
        Me.dgv_Fraht.AllowUserToDeleteRows = False
        Me.dgv_Fraht.AutoGerenareColoane = False
        Me.dgv_Fraht.AvansarelaUrmatoareaCelulaDinGridDupaEditare = True
        Me.dgv_Fraht.BackgroundColor = System.Drawing.Color.Fuchsia
        Me.dgv_Fraht.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Fraht.ContextMenuStrip = Me.cms_Fraht
        Me.dgv_Fraht.Location = New System.Drawing.Point(194, 215)
        Me.dgv_Fraht.Name = "dgv_Fraht"
        Me.dgv_Fraht.PermiteEditareaMultipla = True
        Me.dgv_Fraht.Size = New System.Drawing.Size(150, 155)
        Me.dgv_Fraht.TabIndex = 1
        Me.dgv_Fraht.Visible = False
        '
        'dgv_Totaluri
        '
        Me.dgv_Totaluri.AfiseazaButonExport = True
        Me.dgv_Totaluri.AfiseazaButonExportPermanent = False
        Me.dgv_Totaluri.AllowUserToAddRows = False
        Me.dgv_Totaluri.AllowUserToDeleteRows = False
        Me.dgv_Totaluri.AutoGerenareColoane = True
        Me.dgv_Totaluri.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_Totaluri.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgv_Totaluri.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dgv_Totaluri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Totaluri.ContextMenuStrip = Me.cms_Totaluri
        Me.dgv_Totaluri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_Totaluri.GridColor = System.Drawing.Color.Gray
        Me.dgv_Totaluri.Location = New System.Drawing.Point(0, 0)
        Me.dgv_Totaluri.Name = "dgv_Totaluri"
        Me.dgv_Totaluri.PermiteEditareaMultipla = False
        Me.dgv_Totaluri.ReadOnly = True
        Me.dgv_Totaluri.RowHeadersVisible = False
        Me.dgv_Totaluri.Size = New System.Drawing.Size(150, 46)
        Me.dgv_Totaluri.TabIndex = 155
        '
        'stbLista
        '
        Me.stbLista.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbLista.Location = New System.Drawing.Point(0, 572)
        Me.stbLista.Name = "stbLista"
        Me.stbLista.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.stpNumarRes})
        Me.stbLista.ShowPanels = True
        Me.stbLista.Size = New System.Drawing.Size(1147, 24)
        Me.stbLista.TabIndex = 16
        Me.stbLista.Text = "WinDoc"
        '
        'stpNumarRes
        '
        Me.stpNumarRes.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.stpNumarRes.Name = "stpNumarRes"
        Me.stpNumarRes.Text = "Numar resurse:"
        Me.stpNumarRes.Width = 300
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 596)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1147, 23)
        Me.ProgressBar1.TabIndex = 28
        Me.ProgressBar1.Visible = False
        '
        'tsColoane
        '
        Me.tsColoane.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsColoane.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rbtMateriale, Me.rbtManopera, Me.rbtUtilaj, Me.rbtTransport, Me.rbtFraht, Me.rbtBeneficiar, Me.ToolStripSeparator12, Me.tsbtnConfigurareSP_AutosizeColoane, Me.tsbtnConfigurareSP_Salvare, Me.ToolStripSeparator2, Me.tsbConfigurareGrupuriColoaneConfigurareSP, Me.ToolStripSeparator4})
        Me.tsColoane.Location = New System.Drawing.Point(0, 0)
        Me.tsColoane.Name = "tsColoane"
        Me.tsColoane.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsColoane.Size = New System.Drawing.Size(1147, 39)
        Me.tsColoane.TabIndex = 107
        Me.tsColoane.Text = "ToolStrip1"
        '
        'rbtMateriale
        '
        Me.rbtMateriale.AutoSize = False
        Me.rbtMateriale.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rbtMateriale.Image = My.Resources.Resources.BazaPret_Icon_1_Material
        Me.rbtMateriale.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rbtMateriale.Name = "rbtMateriale"
        Me.rbtMateriale.Size = New System.Drawing.Size(36, 36)
        Me.rbtMateriale.Text = "Material"
        '
        'rbtManopera
        '
        Me.rbtManopera.AutoSize = False
        Me.rbtManopera.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rbtManopera.Image = My.Resources.Resources.BazaPret_Icon_2_Manopera
        Me.rbtManopera.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rbtManopera.Name = "rbtManopera"
        Me.rbtManopera.Size = New System.Drawing.Size(36, 36)
        Me.rbtManopera.Text = "Manopera"
        '
        'rbtUtilaj
        '
        Me.rbtUtilaj.AutoSize = False
        Me.rbtUtilaj.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rbtUtilaj.Image = My.Resources.Resources.BazaPret_Icon_3_Utilaj
        Me.rbtUtilaj.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rbtUtilaj.Name = "rbtUtilaj"
        Me.rbtUtilaj.Size = New System.Drawing.Size(36, 36)
        Me.rbtUtilaj.Text = "Utilaj"
        '
        'rbtTransport
        '
        Me.rbtTransport.AutoSize = False
        Me.rbtTransport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rbtTransport.Image = My.Resources.Resources.BazaPret_Icon_4_Transport
        Me.rbtTransport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rbtTransport.Name = "rbtTransport"
        Me.rbtTransport.Size = New System.Drawing.Size(36, 36)
        Me.rbtTransport.Text = "Transport"
        '
        'rbtFraht
        '
        Me.rbtFraht.AutoSize = False
        Me.rbtFraht.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rbtFraht.Image = My.Resources.Resources.BazaPret_Icon_5_Fraht
        Me.rbtFraht.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rbtFraht.Name = "rbtFraht"
        Me.rbtFraht.Size = New System.Drawing.Size(36, 36)
        Me.rbtFraht.Text = "Fraht"
        '
        'rbtBeneficiar
        '
        Me.rbtBeneficiar.AutoSize = False
        Me.rbtBeneficiar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rbtBeneficiar.Image = My.Resources.Resources.BazaPret_Icon_6_Beneficiar
        Me.rbtBeneficiar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rbtBeneficiar.Name = "rbtBeneficiar"
        Me.rbtBeneficiar.Size = New System.Drawing.Size(36, 36)
        Me.rbtBeneficiar.Text = "Material beneficiar"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 39)
        '
        'tsbtnConfigurareSP_AutosizeColoane
        '
        Me.tsbtnConfigurareSP_AutosizeColoane.AutoSize = False
        Me.tsbtnConfigurareSP_AutosizeColoane.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnConfigurareSP_AutosizeColoane.Image = My.Resources.Resources.Diverse_AutoSize
        Me.tsbtnConfigurareSP_AutosizeColoane.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnConfigurareSP_AutosizeColoane.Name = "tsbtnConfigurareSP_AutosizeColoane"
        Me.tsbtnConfigurareSP_AutosizeColoane.Size = New System.Drawing.Size(30, 30)
        Me.tsbtnConfigurareSP_AutosizeColoane.Text = "AutoSize Coloane"
        '
        'tsbtnConfigurareSP_Salvare
        '
        Me.tsbtnConfigurareSP_Salvare.AutoSize = False
        Me.tsbtnConfigurareSP_Salvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnConfigurareSP_Salvare.Image = My.Resources.Resources.General_SalvareLatimeColoane
        Me.tsbtnConfigurareSP_Salvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnConfigurareSP_Salvare.Name = "tsbtnConfigurareSP_Salvare"
        Me.tsbtnConfigurareSP_Salvare.Size = New System.Drawing.Size(36, 36)
        Me.tsbtnConfigurareSP_Salvare.Text = "Salvare"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'tsbConfigurareGrupuriColoaneConfigurareSP
        '
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.AutoSize = False
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.Image = My.Resources.Resources.General_Setari
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.Name = "tsbConfigurareGrupuriColoaneConfigurareSP"
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.Size = New System.Drawing.Size(30, 30)
        Me.tsbConfigurareGrupuriColoaneConfigurareSP.Text = "Configurare coloane"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'saveFile
        '
        Me.saveFile.DefaultExt = "xls"
        Me.saveFile.Filter = "Microsoft Office Excel(*.xls)|*.xls"
        Me.saveFile.OverwritePrompt = False
        '
        'timCalculareSumare
        '
        Me.timCalculareSumare.Interval = 550
        '
        'frmLista_2012
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1149, 660)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.tsLista)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmLista_2012"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.cms_Material.ResumeLayout(False)
        Me.cms_Manopera.ResumeLayout(False)
        Me.cms_Utilaj.ResumeLayout(False)
        Me.cms_Transport.ResumeLayout(False)
        Me.cms_OptiuniCalculare.ResumeLayout(False)
        Me.cms_Totaluri.ResumeLayout(False)
        Me.cms_Totaluri_Afiseaza_Linii.ResumeLayout(False)
        Me.cms_Totaluri_Afiseaza_Coloane.ResumeLayout(False)
        Me.cms_Fraht.ResumeLayout(False)
        CType(Me.dvw_Totaluri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsLista.ResumeLayout(False)
        Me.tsLista.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.panRes.ResumeLayout(False)
        Me.panRes.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgv_Material, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Manopera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Beneficiar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cms_Beneficiar.ResumeLayout(False)
        CType(Me.dgv_Utilaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Transport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Fraht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Totaluri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stpNumarRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsColoane.ResumeLayout(False)
        Me.tsColoane.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
