Partial Class frmAddArtNew
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblCautare As System.Windows.Forms.Label
    Friend WithEvents rdbArticol As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents rdbManopera As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents rdbUtilaj As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents rdbMaterial As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmbCriteriuCautare As System.Windows.Forms.ComboBox
    Friend WithEvents imgLstButoane As System.Windows.Forms.ImageList
    Friend WithEvents rdbOferta As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents rdbNC As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents panButoaneRadio As System.Windows.Forms.Panel
    Friend WithEvents panCriteriuCautare As System.Windows.Forms.Panel
    Friend WithEvents dtgvRezultatAdaugare As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents rdbListeResurse As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents rdbTransport As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents rdbOfertaUt As GarneTo.Utilitare.CheckBoxCheckedColor
    Friend WithEvents cmsToateFunctiile As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAdauga As System.Windows.Forms.Button
    Friend WithEvents btnCauta As System.Windows.Forms.Button
    Friend WithEvents tsmi_Toate_Articol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Toate_NormaCompusa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Toate_Material As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Toate_OfertaMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Toate_Manopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Toate_Utilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Toate_OfertaUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Toate_Transport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Toate_Liste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumericTextBox1 As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents panSpecificatii As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents wbSpecificatii As System.Windows.Forms.WebBrowser
    Friend WithEvents lblSpecificatii As System.Windows.Forms.Label
    Friend WithEvents dvwCriteriuFiltrare As System.Data.DataView
    Friend WithEvents cmbFiltruResurse As System.Windows.Forms.ComboBox
    Friend WithEvents chkFiltru As System.Windows.Forms.CheckBox
    Friend WithEvents dgvArticolInlocuit As GarneTo.Utilitare.DataGridViewExport
End Class
