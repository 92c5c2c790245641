Partial Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpCursEuro As GarneTo.Utilitare.TabPageFilled
    Friend WithEvents tpICAEN As GarneTo.Utilitare.TabPageFilled
    Friend WithEvents tpITPC As GarneTo.Utilitare.TabPageFilled
    Friend WithEvents tpPretCarburant As GarneTo.Utilitare.TabPageFilled
    Friend WithEvents tpPretEnergie As GarneTo.Utilitare.TabPageFilled
    Friend WithEvents tpSalariuMediu As GarneTo.Utilitare.TabPageFilled
    Friend WithEvents tpSetCoeficienti As GarneTo.Utilitare.TabPageFilled
    Friend WithEvents scICAEN As System.Windows.Forms.SplitContainer
    Friend WithEvents trvICAEN As GarneTo.DataSourceComponents.dataSourceTreeView
    Friend WithEvents dgvIndiciCAEN As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents cmsTreeICAEN As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AdaugareIndiciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cmsGridICAEN As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdaugareValoare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFiltrare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCancelFilterCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCancelFilterAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsGridAltele As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAddValori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDelValori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvCursEuro As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgvITPC As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgvPretCarburant As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgvPretEnergie As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgvSalariuMediu As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents PanDateTimePicker1 As GarneTo.Utilitare.PanDateTimePicker
    Friend WithEvents scCursEuro As System.Windows.Forms.SplitContainer
    Friend WithEvents trvCursEuro As GarneTo.DataSourceComponents.dataSourceTreeView
    Friend WithEvents ltbIncepeCu As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents ltbContine As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents ltbIncepeContine As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents ltbLess As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents ltbMore As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents ltbLessEqual As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents ltbMoreEqual As GarneTo.Utilitare.LabelTextBox
End Class
