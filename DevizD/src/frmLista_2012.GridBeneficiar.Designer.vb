Option Compare Text

Partial Class frmLista_2012
    Inherits System.Windows.Forms.Form

    Friend WithEvents saveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents bgwUniformizare As System.ComponentModel.BackgroundWorker
    Friend WithEvents tsColoane As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnConfigurareSP_AutosizeColoane As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbConfigurareGrupuriColoaneConfigurareSP As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsGrupuriColoane As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnConfigurareSP_Salvare As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgv_Beneficiar As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents cms_Beneficiar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_Beneficiar_Integral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Beneficiar_Filtru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Beneficiar_Filtru_Elimina_Coloana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Beneficiar_Filtru_Elimina_Toate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Beneficiar_ArticoleDeProvenienta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_ConversiePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_ConversiePret_Lei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Material_ConversiePret_Euro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_ConversiePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_ConversiePret_Lei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Manopera_ConversiePret_Euro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_ConversiePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_ConversiePret_Lei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Utilaj_ConversiePret_Euro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_ConversiePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_ConversiePret_Lei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Transport_ConversiePret_Euro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_ConversiePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_ConversiePret_Lei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Fraht_ConversiePret_Euro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnAfisareDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents tsbtnCalcul As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmi_Fraht_ArticoleDeProvenienta As ToolStripMenuItem
    Friend WithEvents timCalculareSumare As System.Windows.Forms.Timer
    Friend WithEvents rbtMateriale As ToolStripButton
    Friend WithEvents rbtManopera As ToolStripButton
    Friend WithEvents rbtUtilaj As ToolStripButton
    Friend WithEvents rbtTransport As ToolStripButton
    Friend WithEvents rbtFraht As ToolStripButton
End Class
