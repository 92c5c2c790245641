Partial Class frmLista_2012
    Inherits System.Windows.Forms.Form

    Friend WithEvents panRes As System.Windows.Forms.Panel
    Friend WithEvents TimerStart As System.Windows.Forms.Timer
    Friend WithEvents stpValoareRes As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tsLista As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnAfisare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSalvare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnIesire As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbLista As System.Windows.Forms.StatusBar
    Friend WithEvents stpNumarRes As System.Windows.Forms.StatusBarPanel
    Friend WithEvents trvDevize As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents cms_Material As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cms_Manopera As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cms_Utilaj As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_Manopera_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPretulMeu_PeGrupaManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeu_PeToataManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgv_Material As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgv_Manopera As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgv_Utilaj As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgv_Transport As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents tsbtnAdaugare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmi_Material_Adaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_Stergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Manopera_Adaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_Stergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Adaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Stergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnStergere As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmi_Manopera_Pret_Meu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_Pret_Meu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_SalveazaInBP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_SalveazaInBP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_SalveazaInBP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnResursaBeneficiar As System.Windows.Forms.ToolStripDropDownButton
End Class
