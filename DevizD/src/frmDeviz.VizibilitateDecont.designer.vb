Partial Class frmDeviz
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiSetareIndexManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareIndexUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareIndexTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPreiaGreutate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_GreutateContainer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_NoteDeSubsol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpandareReteta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEditareReteta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiArticol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRestrangereReteta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CantitateSuplimentataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSuplimentatPartial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSuplimentatProcentual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareCantitateDecont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_RealizatAnterior As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_Renuntat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_RenuntatAnterior As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_Ofertat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_Nerealizat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_Suplimentat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPanouRecapitulatie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPanouTotaluri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelDreapta As System.Windows.Forms.Panel
    Friend WithEvents tssep4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPanouActualizariDecontare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareSimbol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsddbRapoarteDeviz As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuC5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuC6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuC7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuC8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuC9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsRapoarteDeviz As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsRapoarteDecont As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_Vizibilitate_Consumuri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCapTabelAbreviat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Vizibilitate_GreutateUnitar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_GreutateTotala As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_CantitateContainer As System.Windows.Forms.ToolStripMenuItem

End Class
