Partial Class frmLista_2012
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmi_Manopera_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_ArticoleDeProvenienta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_ArticoleDeProvenienta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Referinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Referinta_Actual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Referinta_Maxim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Referinta_Mediu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Referinta_Minim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Referinta_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Material_Pret_Automat_Referinta_LimitareData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Favorit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Favorit_Actual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Favorit_Maxim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Favorit_Mediu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Favorit_Minim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_Favorit_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Material_Pret_Automat_Favorit_LimitareData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Manual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Manual_Referinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Manual_Favorit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Automat_BazaDePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Pret_Manual_Oferta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Referinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Referinta_Actual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Referinta_Maxim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Referinta_Mediu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Referinta_Minim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_Referinta_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Manopera_Pret_Automat_Referinta_LimitareData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Automat_BazaDePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Manual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Pret_Manual_Referinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Referinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Referinta_Actual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Automat_Referinta_Maxim As System.Windows.Forms.ToolStripMenuItem
End Class
