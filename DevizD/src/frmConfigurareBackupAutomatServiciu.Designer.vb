<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigurareBackupAutomatServiciu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigurareBackupAutomatServiciu))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvConfigurareBackup = New GarneTo.Utilitare.DataGridViewExport()
        Me.cmsGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugareNou = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEditare = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStergere = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudNumarReincercari = New System.Windows.Forms.NumericUpDown()
        Me.nudValoarePastrareSalvari = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbTipPastrareSalvari = New System.Windows.Forms.ComboBox()
        Me.dgColPozitie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColDataPrimeiPorniri = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColTipPornire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColDataUrmatoareiExecutii = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgColDataUltimeiExecutii = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvConfigurareBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsGrid.SuspendLayout()
        CType(Me.nudNumarReincercari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudValoarePastrareSalvari, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvConfigurareBackup
        '
        Me.dgvConfigurareBackup.AfiseazaButonExport = True
        Me.dgvConfigurareBackup.AfiseazaButonExportPermanent = False
        Me.dgvConfigurareBackup.AllowUserToAddRows = False
        Me.dgvConfigurareBackup.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.dgvConfigurareBackup, "dgvConfigurareBackup")
        Me.dgvConfigurareBackup.AutoGenerateColumns = False
        Me.dgvConfigurareBackup.AutoGerenareColoane = False
        Me.dgvConfigurareBackup.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvConfigurareBackup.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvConfigurareBackup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvConfigurareBackup.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgColPozitie, Me.dgColDataPrimeiPorniri, Me.dgColTipPornire, Me.dgColDataUrmatoareiExecutii, Me.dgColDataUltimeiExecutii})
        Me.dgvConfigurareBackup.ContextMenuStrip = Me.cmsGrid
        Me.dgvConfigurareBackup.Name = "dgvConfigurareBackup"
        Me.dgvConfigurareBackup.ReadOnly = True
        '
        'cmsGrid
        '
        Me.cmsGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugareNou, Me.tsmiEditare, Me.tsmiStergere})
        Me.cmsGrid.Name = "cmsGrid"
        resources.ApplyResources(Me.cmsGrid, "cmsGrid")
        '
        'tsmiAdaugareNou
        '
        Me.tsmiAdaugareNou.Name = "tsmiAdaugareNou"
        resources.ApplyResources(Me.tsmiAdaugareNou, "tsmiAdaugareNou")
        '
        'tsmiEditare
        '
        Me.tsmiEditare.Name = "tsmiEditare"
        resources.ApplyResources(Me.tsmiEditare, "tsmiEditare")
        '
        'tsmiStergere
        '
        Me.tsmiStergere.Name = "tsmiStergere"
        resources.ApplyResources(Me.tsmiStergere, "tsmiStergere")
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabStop = False
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabStop = False
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'nudNumarReincercari
        '
        resources.ApplyResources(Me.nudNumarReincercari, "nudNumarReincercari")
        Me.nudNumarReincercari.Name = "nudNumarReincercari"
        '
        'nudValoarePastrareSalvari
        '
        resources.ApplyResources(Me.nudValoarePastrareSalvari, "nudValoarePastrareSalvari")
        Me.nudValoarePastrareSalvari.Name = "nudValoarePastrareSalvari"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbTipPastrareSalvari
        '
        resources.ApplyResources(Me.cmbTipPastrareSalvari, "cmbTipPastrareSalvari")
        Me.cmbTipPastrareSalvari.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipPastrareSalvari.FormattingEnabled = True
        Me.cmbTipPastrareSalvari.Name = "cmbTipPastrareSalvari"
        '
        'dgColPozitie
        '
        Me.dgColPozitie.DataPropertyName = "Pozitie"
        resources.ApplyResources(Me.dgColPozitie, "dgColPozitie")
        Me.dgColPozitie.Name = "dgColPozitie"
        Me.dgColPozitie.ReadOnly = True
        '
        'dgColDataPrimeiPorniri
        '
        Me.dgColDataPrimeiPorniri.DataPropertyName = "DataPornirePrima"
        DataGridViewCellStyle1.Format = "G"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.dgColDataPrimeiPorniri.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.dgColDataPrimeiPorniri, "dgColDataPrimeiPorniri")
        Me.dgColDataPrimeiPorniri.Name = "dgColDataPrimeiPorniri"
        Me.dgColDataPrimeiPorniri.ReadOnly = True
        '
        'dgColTipPornire
        '
        Me.dgColTipPornire.DataPropertyName = "TipPornireAfisat"
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgColTipPornire.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.dgColTipPornire, "dgColTipPornire")
        Me.dgColTipPornire.Name = "dgColTipPornire"
        Me.dgColTipPornire.ReadOnly = True
        '
        'dgColDataUrmatoareiExecutii
        '
        Me.dgColDataUrmatoareiExecutii.DataPropertyName = "DataUrmatoareiExecutiiDeEfectuatAfisat"
        resources.ApplyResources(Me.dgColDataUrmatoareiExecutii, "dgColDataUrmatoareiExecutii")
        Me.dgColDataUrmatoareiExecutii.Name = "dgColDataUrmatoareiExecutii"
        Me.dgColDataUrmatoareiExecutii.ReadOnly = True
        '
        'dgColDataUltimeiExecutii
        '
        Me.dgColDataUltimeiExecutii.DataPropertyName = "DataUltimeiExecutiiEfectuateAfisat"
        resources.ApplyResources(Me.dgColDataUltimeiExecutii, "dgColDataUltimeiExecutii")
        Me.dgColDataUltimeiExecutii.Name = "dgColDataUltimeiExecutii"
        Me.dgColDataUltimeiExecutii.ReadOnly = True
        '
        'frmConfigurareBackupAutomatServiciu
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbTipPastrareSalvari)
        Me.Controls.Add(Me.nudValoarePastrareSalvari)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nudNumarReincercari)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.dgvConfigurareBackup)
        Me.Name = "frmConfigurareBackupAutomatServiciu"
        CType(Me.dgvConfigurareBackup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsGrid.ResumeLayout(False)
        CType(Me.nudNumarReincercari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudValoarePastrareSalvari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvConfigurareBackup As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmsGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdaugareNou As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEditare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudNumarReincercari As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudValoarePastrareSalvari As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTipPastrareSalvari As System.Windows.Forms.ComboBox
    Friend WithEvents dgColPozitie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColDataPrimeiPorniri As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColTipPornire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColDataUrmatoareiExecutii As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColDataUltimeiExecutii As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
