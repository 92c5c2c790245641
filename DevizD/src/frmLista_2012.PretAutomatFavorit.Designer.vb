Partial Class frmLista_2012
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiPretMinimReferintaResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretActualFavoriteResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximFavoriteResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuFavoriteResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimFavoriteResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents tsmi_Manopera_Pret_Automat_Favorit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Favorit_Actual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Favorit_Maxim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Favorit_Mediu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Favorit_Minim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Favorit_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Manopera_Pret_Automat_Favorit_LimitareData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Favorit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Favorit_Actual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Favorit_Maxim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Favorit_Mediu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Favorit_Minim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Favorit_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Favorit_LimitareData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Favorit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Favorit_Actual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Favorit_Maxim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Favorit_Mediu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Favorit_Minim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Automat_Favorit_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Transport_Pret_Automat_Favorit_LimitareData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Manual_Favorit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Manual_Favorit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_Pret_Manual_Favorit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnOptiuniCalculare As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents cms_OptiuniCalculare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_OptiuniCalculare_Lei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_OptiuniCalculare_Euro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Manual_Oferta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsb___Cautare___btnAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Cautare___tstbCautare As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsb___Cautare___btnUrmator As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tsmi_Utilaj_PreluareFurnizori As System.Windows.Forms.ToolStripMenuItem
End Class
