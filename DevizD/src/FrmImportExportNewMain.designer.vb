<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExportNewMain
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
        Me.tabPagini = New System.Windows.Forms.TabControl()
        Me.tabExport = New System.Windows.Forms.TabPage()
        Me.tabImport = New System.Windows.Forms.TabPage()
        Me.ckbIndici = New System.Windows.Forms.CheckBox()
        Me.ckbNorme = New System.Windows.Forms.CheckBox()
        Me.ckbOferteInstalatii = New System.Windows.Forms.CheckBox()
        Me.ckbOferteConstructii = New System.Windows.Forms.CheckBox()
        Me.btnImporta = New System.Windows.Forms.Button()
        Me.btnCautaImport = New System.Windows.Forms.Button()
        Me.txtCautaImport = New System.Windows.Forms.TextBox()
        Me.prgPachet = New System.Windows.Forms.ProgressBar()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        Me.panProgresImport = New System.Windows.Forms.Panel()
        Me.lblProgresCumulat = New System.Windows.Forms.Label()
        Me.lblProgresPerPachet = New System.Windows.Forms.Label()
        Me.panStartImport = New System.Windows.Forms.Panel()
        Me.panSelectareDataConstruct = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DsImportOferteXL = New DevizD.dsImportOferteDC()
        Me.DsImportnormeXL = New DevizD.dsImportNormeDC()
        Me.DsImportExportRecapitulatieCL = New DevizD.dsImportExportRecapitulatie()
        Me.DsImportExportIndiciCL = New DevizD.dsImportExportIndici()
        Me.tabPagini.SuspendLayout()
        Me.tabImport.SuspendLayout()
        Me.panProgresImport.SuspendLayout()
        Me.panStartImport.SuspendLayout()
        Me.panSelectareDataConstruct.SuspendLayout()
        CType(Me.DsImportOferteXL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsImportnormeXL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsImportExportRecapitulatieCL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsImportExportIndiciCL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabPagini
        '
        Me.tabPagini.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabPagini.Controls.Add(Me.tabExport)
        Me.tabPagini.Controls.Add(Me.tabImport)
        Me.tabPagini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPagini.Location = New System.Drawing.Point(0, 0)
        Me.tabPagini.Multiline = True
        Me.tabPagini.Name = "tabPagini"
        Me.tabPagini.SelectedIndex = 0
        Me.tabPagini.Size = New System.Drawing.Size(664, 0)
        Me.tabPagini.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tabPagini.TabIndex = 0
        Me.tabPagini.Visible = False
        '
        'tabExport
        '
        Me.tabExport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabExport.Location = New System.Drawing.Point(4, 49)
        Me.tabExport.Name = "tabExport"
        Me.tabExport.Padding = New System.Windows.Forms.Padding(3)
        Me.tabExport.Size = New System.Drawing.Size(656, 0)
        Me.tabExport.TabIndex = 0
        Me.tabExport.Text = "Export"
        Me.tabExport.UseVisualStyleBackColor = True
        '
        'tabImport
        '
        Me.tabImport.BackColor = System.Drawing.SystemColors.Window
        Me.tabImport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabImport.Controls.Add(Me.ckbIndici)
        Me.tabImport.Controls.Add(Me.ckbNorme)
        Me.tabImport.Controls.Add(Me.ckbOferteInstalatii)
        Me.tabImport.Controls.Add(Me.ckbOferteConstructii)
        Me.tabImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tabImport.Location = New System.Drawing.Point(4, 49)
        Me.tabImport.Name = "tabImport"
        Me.tabImport.Padding = New System.Windows.Forms.Padding(3)
        Me.tabImport.Size = New System.Drawing.Size(656, 0)
        Me.tabImport.TabIndex = 1
        Me.tabImport.Text = "Transfer"
        '
        'ckbIndici
        '
        Me.ckbIndici.AutoSize = True
        Me.ckbIndici.Enabled = False
        Me.ckbIndici.Location = New System.Drawing.Point(6, 76)
        Me.ckbIndici.Name = "ckbIndici"
        Me.ckbIndici.Size = New System.Drawing.Size(51, 17)
        Me.ckbIndici.TabIndex = 3
        Me.ckbIndici.Text = "Indici"
        Me.ckbIndici.UseVisualStyleBackColor = True
        Me.ckbIndici.Visible = False
        '
        'ckbNorme
        '
        Me.ckbNorme.AutoSize = True
        Me.ckbNorme.Enabled = False
        Me.ckbNorme.Location = New System.Drawing.Point(6, 53)
        Me.ckbNorme.Name = "ckbNorme"
        Me.ckbNorme.Size = New System.Drawing.Size(57, 17)
        Me.ckbNorme.TabIndex = 3
        Me.ckbNorme.Text = "Norme"
        Me.ckbNorme.UseVisualStyleBackColor = True
        Me.ckbNorme.Visible = False
        '
        'ckbOferteInstalatii
        '
        Me.ckbOferteInstalatii.AutoSize = True
        Me.ckbOferteInstalatii.Enabled = False
        Me.ckbOferteInstalatii.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbOferteInstalatii.Location = New System.Drawing.Point(6, 30)
        Me.ckbOferteInstalatii.Name = "ckbOferteInstalatii"
        Me.ckbOferteInstalatii.Size = New System.Drawing.Size(96, 17)
        Me.ckbOferteInstalatii.TabIndex = 3
        Me.ckbOferteInstalatii.Text = "Oferte Instalatii"
        Me.ckbOferteInstalatii.UseVisualStyleBackColor = True
        Me.ckbOferteInstalatii.Visible = False
        '
        'ckbOferteConstructii
        '
        Me.ckbOferteConstructii.AutoSize = True
        Me.ckbOferteConstructii.Enabled = False
        Me.ckbOferteConstructii.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbOferteConstructii.Location = New System.Drawing.Point(7, 7)
        Me.ckbOferteConstructii.Name = "ckbOferteConstructii"
        Me.ckbOferteConstructii.Size = New System.Drawing.Size(107, 17)
        Me.ckbOferteConstructii.TabIndex = 3
        Me.ckbOferteConstructii.Text = "Oferte Constructii"
        Me.ckbOferteConstructii.UseVisualStyleBackColor = True
        Me.ckbOferteConstructii.Visible = False
        '
        'btnImporta
        '
        Me.btnImporta.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnImporta.Enabled = False
        Me.btnImporta.FlatAppearance.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnImporta.Location = New System.Drawing.Point(218, 9)
        Me.btnImporta.Name = "btnImporta"
        Me.btnImporta.Size = New System.Drawing.Size(229, 29)
        Me.btnImporta.TabIndex = 4
        Me.btnImporta.Text = "&Importa"
        Me.btnImporta.UseVisualStyleBackColor = False
        Me.btnImporta.Visible = False
        '
        'btnCautaImport
        '
        Me.btnCautaImport.Location = New System.Drawing.Point(577, 30)
        Me.btnCautaImport.Name = "btnCautaImport"
        Me.btnCautaImport.Size = New System.Drawing.Size(75, 23)
        Me.btnCautaImport.TabIndex = 2
        Me.btnCautaImport.Text = "C&auta fisier"
        Me.btnCautaImport.UseVisualStyleBackColor = True
        '
        'txtCautaImport
        '
        Me.txtCautaImport.BackColor = System.Drawing.Color.White
        Me.txtCautaImport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCautaImport.Location = New System.Drawing.Point(12, 32)
        Me.txtCautaImport.Name = "txtCautaImport"
        Me.txtCautaImport.ReadOnly = True
        Me.txtCautaImport.Size = New System.Drawing.Size(559, 20)
        Me.txtCautaImport.TabIndex = 1
        '
        'prgPachet
        '
        Me.prgPachet.Location = New System.Drawing.Point(157, 40)
        Me.prgPachet.Name = "prgPachet"
        Me.prgPachet.Size = New System.Drawing.Size(403, 23)
        Me.prgPachet.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prgPachet.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(577, 40)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        Me.bgw.WorkerSupportsCancellation = True
        '
        'panProgresImport
        '
        Me.panProgresImport.Controls.Add(Me.lblProgresCumulat)
        Me.panProgresImport.Controls.Add(Me.lblProgresPerPachet)
        Me.panProgresImport.Controls.Add(Me.prgPachet)
        Me.panProgresImport.Controls.Add(Me.btnCancel)
        Me.panProgresImport.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panProgresImport.Location = New System.Drawing.Point(0, 130)
        Me.panProgresImport.Name = "panProgresImport"
        Me.panProgresImport.Size = New System.Drawing.Size(664, 76)
        Me.panProgresImport.TabIndex = 1
        '
        'lblProgresCumulat
        '
        Me.lblProgresCumulat.BackColor = System.Drawing.Color.Transparent
        Me.lblProgresCumulat.Location = New System.Drawing.Point(5, 13)
        Me.lblProgresCumulat.Name = "lblProgresCumulat"
        Me.lblProgresCumulat.Size = New System.Drawing.Size(647, 24)
        Me.lblProgresCumulat.TabIndex = 3
        Me.lblProgresCumulat.Text = "..."
        Me.lblProgresCumulat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProgresPerPachet
        '
        Me.lblProgresPerPachet.BackColor = System.Drawing.Color.Transparent
        Me.lblProgresPerPachet.Location = New System.Drawing.Point(5, 43)
        Me.lblProgresPerPachet.Name = "lblProgresPerPachet"
        Me.lblProgresPerPachet.Size = New System.Drawing.Size(146, 16)
        Me.lblProgresPerPachet.TabIndex = 2
        Me.lblProgresPerPachet.Text = "..."
        Me.lblProgresPerPachet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panStartImport
        '
        Me.panStartImport.Controls.Add(Me.btnImporta)
        Me.panStartImport.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panStartImport.Location = New System.Drawing.Point(0, 79)
        Me.panStartImport.Name = "panStartImport"
        Me.panStartImport.Size = New System.Drawing.Size(664, 51)
        Me.panStartImport.TabIndex = 2
        '
        'panSelectareDataConstruct
        '
        Me.panSelectareDataConstruct.Controls.Add(Me.Label1)
        Me.panSelectareDataConstruct.Controls.Add(Me.btnCautaImport)
        Me.panSelectareDataConstruct.Controls.Add(Me.txtCautaImport)
        Me.panSelectareDataConstruct.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panSelectareDataConstruct.Location = New System.Drawing.Point(0, 0)
        Me.panSelectareDataConstruct.Name = "panSelectareDataConstruct"
        Me.panSelectareDataConstruct.Size = New System.Drawing.Size(664, 79)
        Me.panSelectareDataConstruct.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(454, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Selectati fisierul Data Construct (.isdc)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DsImportOferteXL
        '
        Me.DsImportOferteXL.DataSetName = "dsImportOferteDC"
        Me.DsImportOferteXL.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsImportnormeXL
        '
        Me.DsImportnormeXL.DataSetName = "dsImportNormeDC"
        Me.DsImportnormeXL.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsImportExportRecapitulatieCL
        '
        Me.DsImportExportRecapitulatieCL.DataSetName = "dsImportExportRecapitulatie"
        Me.DsImportExportRecapitulatieCL.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsImportExportIndiciCL
        '
        Me.DsImportExportIndiciCL.DataSetName = "dsImportExportIndici"
        Me.DsImportExportIndiciCL.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frmImportExportNewMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 206)
        Me.Controls.Add(Me.tabPagini)
        Me.Controls.Add(Me.panSelectareDataConstruct)
        Me.Controls.Add(Me.panStartImport)
        Me.Controls.Add(Me.panProgresImport)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(680, 421)
        Me.MinimizeBox = False
        Me.Name = "frmImportExportNewMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Construct"
        Me.tabPagini.ResumeLayout(False)
        Me.tabImport.ResumeLayout(False)
        Me.tabImport.PerformLayout()
        Me.panProgresImport.ResumeLayout(False)
        Me.panStartImport.ResumeLayout(False)
        Me.panSelectareDataConstruct.ResumeLayout(False)
        Me.panSelectareDataConstruct.PerformLayout()
        CType(Me.DsImportOferteXL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsImportnormeXL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsImportExportRecapitulatieCL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsImportExportIndiciCL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabPagini As System.Windows.Forms.TabControl
    Friend WithEvents tabExport As System.Windows.Forms.TabPage
    Friend WithEvents tabImport As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnCautaImport As System.Windows.Forms.Button
    Friend WithEvents txtCautaImport As System.Windows.Forms.TextBox
    Friend WithEvents ckbIndici As System.Windows.Forms.CheckBox
    Friend WithEvents ckbNorme As System.Windows.Forms.CheckBox
    Friend WithEvents ckbOferteConstructii As System.Windows.Forms.CheckBox
    Friend WithEvents ckbOferteInstalatii As System.Windows.Forms.CheckBox
    Friend WithEvents btnImporta As System.Windows.Forms.Button
    Friend WithEvents prgPachet As System.Windows.Forms.ProgressBar
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents panSelectareDataConstruct As System.Windows.Forms.Panel
    Friend WithEvents panProgresImport As System.Windows.Forms.Panel
    Friend WithEvents panStartImport As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblProgresPerPachet As System.Windows.Forms.Label
    Friend WithEvents lblProgresCumulat As System.Windows.Forms.Label
    Friend WithEvents DsImportOferteXL As dsImportOferteDC
    Friend WithEvents DsImportnormeXL As DevizD.dsImportNormeDC
    Friend WithEvents DsImportExportRecapitulatieCL As DevizD.dsImportExportRecapitulatie
    Friend WithEvents DsImportExportIndiciCL As DevizD.dsImportExportIndici
    Friend WithEvents DsImportResurse As DevizD.dsImportResurse
End Class
