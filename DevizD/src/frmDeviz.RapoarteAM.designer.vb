Partial Class frmDeviz
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsbtnReindexare As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuC4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsddbRapoarteAM As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents cmsRapoarteAM As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsC5AM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsC6AM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsC7AM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsC8AM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsC9AM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsOptiuniRaportareAM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRaportAM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReindexarePozitii As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiMoveUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMoveDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAfisareReteta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRestrangeReteta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCautare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditareRetetaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDegrupare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGrupare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareSF_meniu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareArticolGeneric As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SirCalculCantitateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnInserareStadiuFizic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnInserareArticolGeneric As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstbAdaugareNumarArticoleGenerice As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents DegrupareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiInserare1ArticolGeneric As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiInserare10ArticoleGenerice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstbInserareNumarArticoleGenerice As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiSetareParametriiNormaCompusa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstbModificPozitie As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents bgwPaste As System.ComponentModel.BackgroundWorker
    Friend WithEvents tsb___Cautare___tstbCautare As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsb___Cautare___btnUrmator As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb___Cautare___btnAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiAfiAscCalculCantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsGreutateContainer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCantitateContainer As System.Windows.Forms.ContextMenuStrip


End Class
