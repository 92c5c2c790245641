Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtActualizarePretFermDiferentaUtilaj As GarneTo.Utilitare.NumericTextBox
    Private WithEvents panTotaluri As Panel
    Friend WithEvents splitterRecap As System.Windows.Forms.Splitter
    Friend WithEvents splitterTotaluri As System.Windows.Forms.Splitter
    Friend WithEvents splitterActualizare As System.Windows.Forms.Splitter
    Friend WithEvents tsbRealizat As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSuplimentat As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmsRecap As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiSelecteazaRecap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnListaResurse As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiListeResurse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsOptiuniCalculare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCalculeazaInLei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculeazaInEuro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTotaluri As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAfiseazaLinii As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTotaluriAfiseazaLinii As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAfiseazaColoane As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTotaluriAfiseazaColoane As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TestLiniiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestColoaneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dvwTotaluri As System.Data.DataView
    Friend WithEvents tsbtnOptiuniCalculare As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsbtnCalcul As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiSetareCantitateTotala As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnMonedaCalcul As System.Windows.Forms.ToolStripButton
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents tsmiResetareSporuri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiResetareIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareSporToate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareIndexToate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCalculInves As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents cmsCalculSporuri As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCalculeazaSporuriCantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculeazaIndexCantitateArticole As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculeazaIndexConsum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculeazaSporuriPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsOptiuniPaste As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPasteDeasupraPozitiei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPasteSubPozitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPasteUltimaPozitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPasteInlocuire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerSetarePrimaCelulaVizibila As System.Windows.Forms.Timer
    Friend WithEvents TimerResetarePrimaCelulaVizibila As System.Windows.Forms.Timer
    Friend WithEvents tsmi_Vizibilitate_Pozitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_Pe_aceeasi_pozitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaSporuriCantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaSporuriPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator

End Class
