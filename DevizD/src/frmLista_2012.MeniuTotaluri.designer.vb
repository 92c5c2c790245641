Partial Class frmLista_2012
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmi_Utilaj_ReinitializareCulori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_IndexarePreturi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_IndexarePreturi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Utilaj_IndexarePreturi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Fraht_IndexarePreturi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnCalculeazaPonderiPreturi As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmi_Material_PreluareFurnizori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbUniformizarePreturi As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmi_Material_Inlocuire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms_Totaluri_Afiseaza_Coloane As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TestColoaneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms_Totaluri As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_Totaluri_Linii As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms_Totaluri_Afiseaza_Linii As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TestLiniiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Totaluri_Coloane As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dvw_Totaluri As System.Data.DataView
    Friend WithEvents tsmi_Material_CalculInversPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_CalculInversPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_CalculInversPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_CalculInversPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cms_Transport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_Transport_Pret_Meu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Meu_Selectie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Meu_Tot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Meu_Calculat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_SalveazaInBP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Inlocuire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Transport_Adaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Stergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_CalculInversPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_IndexarePreturi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Filtru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Filtru_Elimina_Coloana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Filtru_Elimina_Toate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Transport_ReinitializareCulori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Material_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Material_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_ArticoleDeProvenienta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_ArticoleDeProvenienta As System.Windows.Forms.ToolStripMenuItem

End Class
