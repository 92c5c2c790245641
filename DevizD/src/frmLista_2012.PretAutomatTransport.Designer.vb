Partial Class frmLista_2012
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmi_Utilaj_Pret_Automat_Referinta_Mediu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Referinta_Minim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Referinta_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Referinta_LimitareData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_BazaDePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Manual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Manual_Referinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Referinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Referinta_Actual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Referinta_Maxim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Referinta_Mediu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Referinta_Minim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Referinta_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Transport_Pret_Automat_Referinta_LimitareData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_BazaDePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Manual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Manual_Referinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Material_Alias As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Alias_Consultare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Alias_PreluareAutomata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Alias_Resetare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Alias As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Alias_Consultare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Alias_PreluareAutomata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Alias_Resetare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Alias As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Alias_Consultare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Alias_PreluareAutomata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Alias_Resetare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Alias As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Alias_Consultare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Alias_PreluareAutomata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Alias_Resetare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaMaterialBeneficiarArticoleSterse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_ReinitializareGreutate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_Pret_Automat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_Pret_Automat_Referinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_Pret_Automat_Referinta_Actual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPreturiReferintaResursa As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbPreturiFavoriteResursa As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiPretActualReferintaResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximReferintaResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuReferintaResursa As System.Windows.Forms.ToolStripMenuItem

End Class
