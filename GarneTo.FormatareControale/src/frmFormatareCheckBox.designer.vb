<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormatareCheckBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents tabRegister As System.Windows.Forms.TabControl
    Friend WithEvents pagActivareDezactivareTelOnline As System.Windows.Forms.TabPage
    Friend WithEvents rbtOnNet As System.Windows.Forms.RadioButton
    Friend WithEvents rbtTel As System.Windows.Forms.RadioButton
    Friend WithEvents pagInitiala As System.Windows.Forms.TabPage
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtFirma As System.Windows.Forms.TextBox
    Friend WithEvents timAsteptRaspunsOperator As System.Windows.Forms.Timer
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lblActivareDezactivare As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblMesajInformativ As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblReleased As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents dgvLicente As System.Windows.Forms.DataGridView
    Friend WithEvents imgISCM As System.Windows.Forms.ImageList
    Friend WithEvents lblActivareSucces As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCheieActivare As System.Windows.Forms.TextBox
    Friend WithEvents txtCheieLocala As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btnSendEmail As System.Windows.Forms.Button
    Friend WithEvents tabTelOnline As System.Windows.Forms.TabControl
    Friend WithEvents pagTel As System.Windows.Forms.TabPage
    Friend WithEvents pagOnline As System.Windows.Forms.TabPage
    Friend WithEvents lblCreareCont As System.Windows.Forms.Label
    Friend WithEvents btnCreareCont As System.Windows.Forms.Button
    Friend WithEvents lblCortina As System.Windows.Forms.Label
    Friend WithEvents pagCalculatoare As System.Windows.Forms.TabPage
    Friend WithEvents grbCalculatoare As System.Windows.Forms.GroupBox
    Friend WithEvents txtAliasCalculator1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitluPagCalculatoare As System.Windows.Forms.Label
    Friend WithEvents btnRenuntCalculator1 As System.Windows.Forms.Button
    Friend WithEvents btnRenuntCalculator5 As System.Windows.Forms.Button
    Friend WithEvents txtAliasCalculator5 As System.Windows.Forms.TextBox
    Friend WithEvents btnRenuntCalculator4 As System.Windows.Forms.Button
    Friend WithEvents txtAliasCalculator4 As System.Windows.Forms.TextBox
    Friend WithEvents btnRenuntCalculator3 As System.Windows.Forms.Button
    Friend WithEvents txtAliasCalculator3 As System.Windows.Forms.TextBox
    Friend WithEvents btnRenuntCalculator2 As System.Windows.Forms.Button
    Friend WithEvents txtAliasCalculator2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCalculator5 As System.Windows.Forms.Label
    Friend WithEvents lblCalculator4 As System.Windows.Forms.Label
    Friend WithEvents lblCalculator3 As System.Windows.Forms.Label
    Friend WithEvents lblCalculator2 As System.Windows.Forms.Label
    Friend WithEvents lblCalculator1 As System.Windows.Forms.Label
    Friend WithEvents pagExpirareLicenta As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picSigla As System.Windows.Forms.PictureBox
    Friend WithEvents lblVersiuneBanner As System.Windows.Forms.Label
    Friend WithEvents WebActivareOnline As System.Windows.Forms.WebBrowser
    Friend WithEvents pagLicentaPeServer As System.Windows.Forms.TabPage
    Friend WithEvents DsLicentaServer1 As GarneTo.FormatareControale.dsLicentaServer
    Friend WithEvents lblLicentaServer As System.Windows.Forms.Label
    Friend WithEvents dgvLicentaNET50 As System.Windows.Forms.DataGridView
    Friend WithEvents pagOffline As System.Windows.Forms.TabPage
    Friend WithEvents btnGenerareFisierCheieLocala As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtFisierCheieLocala As System.Windows.Forms.TextBox
    Friend WithEvents txtFisierCheieActivare As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnIncarcaFisierCheieActivare As System.Windows.Forms.Button
    Friend WithEvents rbtOffNet As System.Windows.Forms.RadioButton
    Friend WithEvents fbdCheieLocala As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ofdFisierCheieActivare As System.Windows.Forms.OpenFileDialog
    Friend WithEvents colConectat_HASP_NET50 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colNrCrt_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNumeLicenta_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTipLicenta_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul1_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul2_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul3_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul4_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul5_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul6_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul7_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul8_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul9_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataModul10_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIDcalcConectat_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNumeCalcConectat_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataOraLogin_HASP_NET50 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private AppDisp As clsFormatareTree
    Private _caleBDserver3_8 As String
    Private _calePMserver3_8 As String
    Private register As Boolean
    Private okMail As Boolean
    Private nrSecunde As Integer
    Private PCkey As String
    Private reader As MySql.Data.MySqlClient.MySqlDataReader
    Private _tipCheieActivare As TipCheieActivare
    Private _TextLineDLL As String
    Public Shared _codAplicatieApelanta As Integer
    Private _codUser As Integer
    Private _codOrganizatie As Integer
    Private _Firma As String
    Public _ScopInregistrare As ScopInregistrare
    Friend WithEvents colIconita As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVersiune As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colActivat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colExpiraLa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colActActivezDezactivez As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
