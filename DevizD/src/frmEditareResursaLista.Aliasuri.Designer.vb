Partial Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

    Private WithEvents ltb__CampMaiMareSauEgalCaValoare As GarneTo.Utilitare.LabelTextBox

    Private WithEvents ltb__CampMaiMicSauEgalCaValoare As GarneTo.Utilitare.LabelTextBox

    Private WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

    Private WithEvents ltb__CampIncepeCuValoare As GarneTo.Utilitare.LabelTextBox

    Private WithEvents ltb__CampIncepeCuSiContineValoare As GarneTo.Utilitare.LabelTextBox

    Private WithEvents ltb__CampContineValoare As GarneTo.Utilitare.LabelTextBox

    Private WithEvents tbpagAliasuriSingleSelection As System.Windows.Forms.TabPage

    Private WithEvents dgvAlias As GarneTo.Utilitare.DataGridViewExport

    Private WithEvents dgvtbc_Dictionar As System.Windows.Forms.DataGridViewTextBoxColumn

    Private WithEvents dgvtbc_alias As System.Windows.Forms.DataGridViewTextBoxColumn

    Private WithEvents dgvtbc_Predefinit As System.Windows.Forms.DataGridViewCheckBoxColumn

    Private WithEvents tbpagAliasuriMultipleSelection As System.Windows.Forms.TabPage

    Private WithEvents lstSelectie As System.Windows.Forms.ListBox

    Private WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private WithEvents dgvtbcNumeColoanaGrid As System.Windows.Forms.DataGridViewTextBoxColumn

    Private WithEvents dgvtbcBifat As System.Windows.Forms.DataGridViewCheckBoxColumn

    Private WithEvents dgvtbcDenumireProprietate As System.Windows.Forms.DataGridViewTextBoxColumn

    Private WithEvents dgvtbcValoare As System.Windows.Forms.DataGridViewTextBoxColumn

    Private WithEvents lblLiniiGrid As System.Windows.Forms.Label

    Private WithEvents cmbFiltruResurse As System.Windows.Forms.ComboBox

    Private WithEvents plnRadioButoane As System.Windows.Forms.Panel

    Private WithEvents rbtProprietati As System.Windows.Forms.RadioButton

    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

    Private WithEvents rbtUtilizare As System.Windows.Forms.RadioButton

    Private WithEvents rbtAliasuriMultipleSelection As System.Windows.Forms.RadioButton

    Private WithEvents rbtAliasuriSingleSelection As System.Windows.Forms.RadioButton

    Private WithEvents rbtFraht As System.Windows.Forms.RadioButton

    Private WithEvents rbtPreturiReferinta As System.Windows.Forms.RadioButton

    Private WithEvents rbtPreturiFavorite As System.Windows.Forms.RadioButton

    Friend WithEvents cmbCriteriuFurnizor As System.Windows.Forms.ComboBox

    Friend WithEvents chkAlwaysOnTop As System.Windows.Forms.CheckBox

    Friend WithEvents rbtPreturiFurnizori As System.Windows.Forms.RadioButton

    Friend WithEvents tsmiSeteazaPretLaResursa As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents lblTitlu As System.Windows.Forms.Label

    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    Friend WithEvents tppagPretCalculatUtilaj As System.Windows.Forms.TabPage

    Friend WithEvents tppagPretCalculatTRA As System.Windows.Forms.TabPage

    Private WithEvents rbtPretCalculat As System.Windows.Forms.RadioButton

    Friend WithEvents Label11 As System.Windows.Forms.Label

    Friend WithEvents txtFormulaCalculUti As System.Windows.Forms.TextBox

    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents Label3 As System.Windows.Forms.Label

    Friend WithEvents Label10 As System.Windows.Forms.Label

    Friend WithEvents Label9 As System.Windows.Forms.Label

    Friend WithEvents Label4 As System.Windows.Forms.Label

    Friend WithEvents Label8 As System.Windows.Forms.Label

    Public WithEvents cmbMonedaPretCarburant As System.Windows.Forms.ComboBox

    Friend WithEvents Label5 As System.Windows.Forms.Label

    Public WithEvents txtPretManopera As GarneTo.Utilitare.NumericTextBox

    Public WithEvents cmbMonedaAlteCheltuieli As System.Windows.Forms.ComboBox

    Friend WithEvents Label6 As System.Windows.Forms.Label

    Friend WithEvents Label7 As System.Windows.Forms.Label

    Public WithEvents cmbMonedaPretManopera As System.Windows.Forms.ComboBox

    Public WithEvents txtAlteCheltuieli As GarneTo.Utilitare.NumericTextBox

    Friend WithEvents Label12 As System.Windows.Forms.Label

    Friend WithEvents Label13 As System.Windows.Forms.Label

    Friend WithEvents txtFormulaCalculTRA As System.Windows.Forms.TextBox

    Friend WithEvents Label14 As System.Windows.Forms.Label

    Friend WithEvents Label15 As System.Windows.Forms.Label

    Friend WithEvents Label16 As System.Windows.Forms.Label

    Friend WithEvents Label17 As System.Windows.Forms.Label

    Friend WithEvents Label20 As System.Windows.Forms.Label

    Friend WithEvents Label23 As System.Windows.Forms.Label

    Public WithEvents txtToneTransportate As GarneTo.Utilitare.NumericTextBox

    Friend WithEvents Label24 As System.Windows.Forms.Label

    Public WithEvents txtKmParcursi As GarneTo.Utilitare.NumericTextBox

    Friend WithEvents Label18 As System.Windows.Forms.Label

    Public WithEvents txtCapacitateAuto As GarneTo.Utilitare.NumericTextBox

    Public WithEvents txtConsumCarburant As GarneTo.Utilitare.NumericTextBox

    Public WithEvents txtOreFunctionare As GarneTo.Utilitare.NumericTextBox

    Public WithEvents txtPretCarburant As GarneTo.Utilitare.NumericTextBox

    Public WithEvents txtPretManoperaTRA As GarneTo.Utilitare.NumericTextBox

    Public WithEvents txtCheltuieliTransport As GarneTo.Utilitare.NumericTextBox

    Friend WithEvents panDepasireLiniiCautare As System.Windows.Forms.Panel

    Friend WithEvents lblMesajRosuDepasireLiniiCautare As System.Windows.Forms.Label

    Friend WithEvents cbOferteInValabilitate As System.Windows.Forms.CheckBox

End Class
