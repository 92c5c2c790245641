Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgvtbcTransport_DataPret As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents dgvtbcTransport_DataPretDecontare As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents dgvtbcMaterial_DataPret As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents dgvtbcMaterial_dataDecontare As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents tsmiReinitializareGreutateUnitara As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreluareAutomataDePreturiDinToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreturiDeReferintaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreturiFavoriteUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretActualFavoriteUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximFavoriteUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuFavoriteUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimFavoriteUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPretFavoriteLimitareDataUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreturiFavoriteTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretActualFavoriteTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximFavoriteTransport As System.Windows.Forms.ToolStripMenuItem
End Class
