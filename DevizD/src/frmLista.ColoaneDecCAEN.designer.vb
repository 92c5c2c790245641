Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgvListaPreturiUtilaj As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents tabTransport As System.Windows.Forms.TabPage
    Friend WithEvents dgvListaPreturiTransport As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgtbcDecCAENPretDecontare As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENIndiceDecontare As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENIndiceOfertare As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENPretOfertare As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENCantitate As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENUM As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENDenumireMat As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENcodEx As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENDenumireCAEN As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENcodClasa As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcDecCAENBifa As System.Windows.Forms.DataGridBoolColumn
    Friend WithEvents dgtbcDecCAENcodMaterial As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn7 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents tsmiUtilajAdaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUtilajStergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeuUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewComboBoxColumn9 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn10 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn12 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents tsmiSalveazaInBPUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewComboBoxColumn13 As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
