Partial Class frmDeviz
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiNouResursaUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouResursaTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouResursaListaResurse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouResursaMijlocDeTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouPartener As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouPartenerBeneficiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouPartenerExecutant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouPartenerProiectant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouPartenerFurnizor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouPartenerAsociat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNouPartenerSubcontractant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiImportLCLInDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSalvare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSalvareCa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRaportDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRaportDecont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Vizibilitate_CantitateFaraSpor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_UM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarFaraSpor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretTotal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_Explicitat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_SporConsumContainer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_IndexContainer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_Denumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_Simbol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PozitieRaport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReteta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSalvareSetariColoane As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsColoaneCorpDeviz As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tssep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiSetare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareSpor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareSporMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareSporManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareSporUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareSporTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareCantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareIndexMaterial As System.Windows.Forms.ToolStripMenuItem

End Class
