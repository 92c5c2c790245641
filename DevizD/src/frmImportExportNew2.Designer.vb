<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExportNew2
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
        Me.pnlOperatie = New System.Windows.Forms.Panel()
        Me.lblOperatie = New System.Windows.Forms.Label()
        Me.rbImportDoclib = New System.Windows.Forms.RadioButton()
        Me.rbImportSituatiiPlataDoclib = New System.Windows.Forms.RadioButton()
        Me.rbImportWinDev = New System.Windows.Forms.RadioButton()
        Me.rbImportSituatiiPlataWinDev = New System.Windows.Forms.RadioButton()
        Me.rbImportInvestitii = New System.Windows.Forms.RadioButton()
        Me.rbExportInvestitii = New System.Windows.Forms.RadioButton()
        Me.rbExportCPM = New System.Windows.Forms.RadioButton()
        Me.rbExportDecontCPM = New System.Windows.Forms.RadioButton()
        Me.rbExportPrimavera = New System.Windows.Forms.RadioButton()
        Me.rbExportMSPM = New System.Windows.Forms.RadioButton()
        Me.lblStructura = New System.Windows.Forms.Label()
        Me.trvStructura = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.lblFisier = New System.Windows.Forms.Label()
        Me.tbFisier = New System.Windows.Forms.TextBox()
        Me.btnFisier = New System.Windows.Forms.Button()
        Me.pnlImport = New System.Windows.Forms.Panel()
        Me.pnlImportator = New System.Windows.Forms.Panel()
        Me.lblProgresAll = New System.Windows.Forms.Label()
        Me.prbTransferAll = New System.Windows.Forms.ProgressBar()
        Me.lblProgresIndividual = New System.Windows.Forms.Label()
        Me.prbTransferIndividual = New System.Windows.Forms.ProgressBar()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ofdFisier = New System.Windows.Forms.OpenFileDialog()
        Me.sfdFisier = New System.Windows.Forms.SaveFileDialog()
        Me.fbdFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.bgwImport = New System.ComponentModel.BackgroundWorker()
        Me.bgwExport = New System.ComponentModel.BackgroundWorker()
        Me.pnlOperatie.SuspendLayout()
        Me.pnlImport.SuspendLayout()
        Me.pnlImportator.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOperatie
        '
        Me.pnlOperatie.Controls.Add(Me.btnFisier)
        Me.pnlOperatie.Controls.Add(Me.tbFisier)
        Me.pnlOperatie.Controls.Add(Me.lblFisier)
        Me.pnlOperatie.Controls.Add(Me.trvStructura)
        Me.pnlOperatie.Controls.Add(Me.lblStructura)
        Me.pnlOperatie.Controls.Add(Me.rbExportMSPM)
        Me.pnlOperatie.Controls.Add(Me.rbExportPrimavera)
        Me.pnlOperatie.Controls.Add(Me.rbExportDecontCPM)
        Me.pnlOperatie.Controls.Add(Me.rbExportCPM)
        Me.pnlOperatie.Controls.Add(Me.rbExportInvestitii)
        Me.pnlOperatie.Controls.Add(Me.rbImportInvestitii)
        Me.pnlOperatie.Controls.Add(Me.rbImportSituatiiPlataWinDev)
        Me.pnlOperatie.Controls.Add(Me.rbImportWinDev)
        Me.pnlOperatie.Controls.Add(Me.rbImportSituatiiPlataDoclib)
        Me.pnlOperatie.Controls.Add(Me.rbImportDoclib)
        Me.pnlOperatie.Controls.Add(Me.lblOperatie)
        Me.pnlOperatie.Location = New System.Drawing.Point(0, 0)
        Me.pnlOperatie.Name = "pnlOperatie"
        Me.pnlOperatie.Size = New System.Drawing.Size(784, 320)
        Me.pnlOperatie.TabIndex = 0
        '
        'lblOperatie
        '
        Me.lblOperatie.AutoSize = True
        Me.lblOperatie.Name = "lblOperatie"
        Me.lblOperatie.Location = New System.Drawing.Point(12, 12)
        Me.lblOperatie.Size = New System.Drawing.Size(120, 13)
        Me.lblOperatie.TabIndex = 0
        Me.lblOperatie.Text = "Alegeti operatiunea:"
        '
        'rbImportDoclib
        '
        Me.rbImportDoclib.AutoSize = True
        Me.rbImportDoclib.Name = "rbImportDoclib"
        Me.rbImportDoclib.Location = New System.Drawing.Point(12, 36)
        Me.rbImportDoclib.Size = New System.Drawing.Size(250, 17)
        Me.rbImportDoclib.TabIndex = 1
        Me.rbImportDoclib.TabStop = True
        Me.rbImportDoclib.Text = "Import devize DocLib"
        Me.rbImportDoclib.UseVisualStyleBackColor = True
        '
        'rbImportSituatiiPlataDoclib
        '
        Me.rbImportSituatiiPlataDoclib.AutoSize = True
        Me.rbImportSituatiiPlataDoclib.Name = "rbImportSituatiiPlataDoclib"
        Me.rbImportSituatiiPlataDoclib.Location = New System.Drawing.Point(12, 59)
        Me.rbImportSituatiiPlataDoclib.Size = New System.Drawing.Size(250, 17)
        Me.rbImportSituatiiPlataDoclib.TabIndex = 2
        Me.rbImportSituatiiPlataDoclib.TabStop = True
        Me.rbImportSituatiiPlataDoclib.Text = "Import situatii de plata DocLib"
        Me.rbImportSituatiiPlataDoclib.UseVisualStyleBackColor = True
        '
        'rbImportWinDev
        '
        Me.rbImportWinDev.AutoSize = True
        Me.rbImportWinDev.Name = "rbImportWinDev"
        Me.rbImportWinDev.Location = New System.Drawing.Point(12, 82)
        Me.rbImportWinDev.Size = New System.Drawing.Size(250, 17)
        Me.rbImportWinDev.TabIndex = 3
        Me.rbImportWinDev.TabStop = True
        Me.rbImportWinDev.Text = "Import devize WinDev"
        Me.rbImportWinDev.UseVisualStyleBackColor = True
        '
        'rbImportSituatiiPlataWinDev
        '
        Me.rbImportSituatiiPlataWinDev.AutoSize = True
        Me.rbImportSituatiiPlataWinDev.Name = "rbImportSituatiiPlataWinDev"
        Me.rbImportSituatiiPlataWinDev.Location = New System.Drawing.Point(12, 105)
        Me.rbImportSituatiiPlataWinDev.Size = New System.Drawing.Size(250, 17)
        Me.rbImportSituatiiPlataWinDev.TabIndex = 4
        Me.rbImportSituatiiPlataWinDev.TabStop = True
        Me.rbImportSituatiiPlataWinDev.Text = "Import situatii de plata WinDev"
        Me.rbImportSituatiiPlataWinDev.UseVisualStyleBackColor = True
        '
        'rbImportInvestitii
        '
        Me.rbImportInvestitii.AutoSize = True
        Me.rbImportInvestitii.Name = "rbImportInvestitii"
        Me.rbImportInvestitii.Location = New System.Drawing.Point(12, 128)
        Me.rbImportInvestitii.Size = New System.Drawing.Size(250, 17)
        Me.rbImportInvestitii.TabIndex = 5
        Me.rbImportInvestitii.TabStop = True
        Me.rbImportInvestitii.Text = "Import investitii din arhiva (*.isam)"
        Me.rbImportInvestitii.UseVisualStyleBackColor = True
        '
        'rbExportInvestitii
        '
        Me.rbExportInvestitii.AutoSize = True
        Me.rbExportInvestitii.Name = "rbExportInvestitii"
        Me.rbExportInvestitii.Location = New System.Drawing.Point(12, 151)
        Me.rbExportInvestitii.Size = New System.Drawing.Size(250, 17)
        Me.rbExportInvestitii.TabIndex = 6
        Me.rbExportInvestitii.TabStop = True
        Me.rbExportInvestitii.Text = "Export investitie in arhiva (*.isam)"
        Me.rbExportInvestitii.UseVisualStyleBackColor = True
        '
        'rbExportCPM
        '
        Me.rbExportCPM.AutoSize = True
        Me.rbExportCPM.Name = "rbExportCPM"
        Me.rbExportCPM.Location = New System.Drawing.Point(12, 174)
        Me.rbExportCPM.Size = New System.Drawing.Size(250, 17)
        Me.rbExportCPM.TabIndex = 7
        Me.rbExportCPM.TabStop = True
        Me.rbExportCPM.Text = "Export catre CPM (*.mdb)"
        Me.rbExportCPM.UseVisualStyleBackColor = True
        '
        'rbExportDecontCPM
        '
        Me.rbExportDecontCPM.AutoSize = True
        Me.rbExportDecontCPM.Name = "rbExportDecontCPM"
        Me.rbExportDecontCPM.Location = New System.Drawing.Point(12, 197)
        Me.rbExportDecontCPM.Size = New System.Drawing.Size(250, 17)
        Me.rbExportDecontCPM.TabIndex = 8
        Me.rbExportDecontCPM.TabStop = True
        Me.rbExportDecontCPM.Text = "Export deconturi catre CPM"
        Me.rbExportDecontCPM.UseVisualStyleBackColor = True
        '
        'rbExportPrimavera
        '
        Me.rbExportPrimavera.AutoSize = True
        Me.rbExportPrimavera.Name = "rbExportPrimavera"
        Me.rbExportPrimavera.Location = New System.Drawing.Point(12, 220)
        Me.rbExportPrimavera.Size = New System.Drawing.Size(250, 17)
        Me.rbExportPrimavera.TabIndex = 9
        Me.rbExportPrimavera.TabStop = True
        Me.rbExportPrimavera.Text = "Export catre Primavera (*.dbf)"
        Me.rbExportPrimavera.UseVisualStyleBackColor = True
        '
        'rbExportMSPM
        '
        Me.rbExportMSPM.AutoSize = True
        Me.rbExportMSPM.Name = "rbExportMSPM"
        Me.rbExportMSPM.Location = New System.Drawing.Point(12, 243)
        Me.rbExportMSPM.Size = New System.Drawing.Size(250, 17)
        Me.rbExportMSPM.TabIndex = 10
        Me.rbExportMSPM.TabStop = True
        Me.rbExportMSPM.Text = "Export catre MS Project (*.xls)"
        Me.rbExportMSPM.UseVisualStyleBackColor = True
        '
        'lblStructura
        '
        Me.lblStructura.AutoSize = True
        Me.lblStructura.Name = "lblStructura"
        Me.lblStructura.Location = New System.Drawing.Point(490, 12)
        Me.lblStructura.Size = New System.Drawing.Size(55, 13)
        Me.lblStructura.TabIndex = 14
        Me.lblStructura.Text = "Structura:"
        '
        'trvStructura
        '
        Me.trvStructura.HideSelection = False
        Me.trvStructura.Location = New System.Drawing.Point(490, 36)
        Me.trvStructura.Name = "trvStructura"
        Me.trvStructura.Size = New System.Drawing.Size(282, 270)
        Me.trvStructura.TabIndex = 15
        '
        'lblFisier
        '
        Me.lblFisier.AutoSize = True
        Me.lblFisier.Name = "lblFisier"
        Me.lblFisier.Location = New System.Drawing.Point(12, 268)
        Me.lblFisier.Size = New System.Drawing.Size(37, 13)
        Me.lblFisier.TabIndex = 11
        Me.lblFisier.Text = "Fisier:"
        '
        'tbFisier
        '
        Me.tbFisier.Location = New System.Drawing.Point(12, 287)
        Me.tbFisier.Name = "tbFisier"
        Me.tbFisier.Size = New System.Drawing.Size(420, 20)
        Me.tbFisier.TabIndex = 12
        '
        'btnFisier
        '
        Me.btnFisier.Location = New System.Drawing.Point(438, 285)
        Me.btnFisier.Name = "btnFisier"
        Me.btnFisier.Size = New System.Drawing.Size(34, 23)
        Me.btnFisier.TabIndex = 13
        Me.btnFisier.Text = "..."
        Me.btnFisier.UseVisualStyleBackColor = True
        '
        'pnlImport
        '
        Me.pnlImport.Controls.Add(Me.prbTransferIndividual)
        Me.pnlImport.Controls.Add(Me.lblProgresIndividual)
        Me.pnlImport.Controls.Add(Me.prbTransferAll)
        Me.pnlImport.Controls.Add(Me.lblProgresAll)
        Me.pnlImport.Controls.Add(Me.pnlImportator)
        Me.pnlImport.Location = New System.Drawing.Point(0, 0)
        Me.pnlImport.Name = "pnlImport"
        Me.pnlImport.Size = New System.Drawing.Size(784, 320)
        Me.pnlImport.TabIndex = 1
        Me.pnlImport.Visible = False
        '
        'pnlImportator
        '
        Me.pnlImportator.Location = New System.Drawing.Point(0, 0)
        Me.pnlImportator.Name = "pnlImportator"
        Me.pnlImportator.Size = New System.Drawing.Size(784, 220)
        Me.pnlImportator.TabIndex = 0
        '
        'lblProgresAll
        '
        Me.lblProgresAll.Location = New System.Drawing.Point(12, 226)
        Me.lblProgresAll.Name = "lblProgresAll"
        Me.lblProgresAll.Size = New System.Drawing.Size(460, 13)
        Me.lblProgresAll.TabIndex = 1
        '
        'prbTransferAll
        '
        Me.prbTransferAll.Location = New System.Drawing.Point(12, 242)
        Me.prbTransferAll.Name = "prbTransferAll"
        Me.prbTransferAll.Size = New System.Drawing.Size(460, 18)
        Me.prbTransferAll.TabIndex = 2
        '
        'lblProgresIndividual
        '
        Me.lblProgresIndividual.Location = New System.Drawing.Point(12, 268)
        Me.lblProgresIndividual.Name = "lblProgresIndividual"
        Me.lblProgresIndividual.Size = New System.Drawing.Size(460, 13)
        Me.lblProgresIndividual.TabIndex = 3
        '
        'prbTransferIndividual
        '
        Me.prbTransferIndividual.Location = New System.Drawing.Point(12, 284)
        Me.prbTransferIndividual.Name = "prbTransferIndividual"
        Me.prbTransferIndividual.Size = New System.Drawing.Size(460, 18)
        Me.prbTransferIndividual.TabIndex = 4
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(535, 330)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(75, 23)
        Me.btnPrev.TabIndex = 2
        Me.btnPrev.Text = "< Inapoi"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(616, 330)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "Inainte >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(697, 330)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Renunta"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'bgwImport
        '
        Me.bgwImport.WorkerReportsProgress = True
        '
        'bgwExport
        '
        Me.bgwExport.WorkerReportsProgress = True
        '
        'frmImportExportNew2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 365)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.pnlImport)
        Me.Controls.Add(Me.pnlOperatie)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportExportNew2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import / Export"
        Me.pnlOperatie.ResumeLayout(False)
        Me.pnlOperatie.PerformLayout()
        Me.pnlImport.ResumeLayout(False)
        Me.pnlImport.PerformLayout()
        Me.pnlImportator.ResumeLayout(False)
        Me.pnlImportator.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlOperatie As System.Windows.Forms.Panel
    Friend WithEvents lblOperatie As System.Windows.Forms.Label
    Friend WithEvents rbImportDoclib As System.Windows.Forms.RadioButton
    Friend WithEvents rbImportSituatiiPlataDoclib As System.Windows.Forms.RadioButton
    Friend WithEvents rbImportWinDev As System.Windows.Forms.RadioButton
    Friend WithEvents rbImportSituatiiPlataWinDev As System.Windows.Forms.RadioButton
    Friend WithEvents rbImportInvestitii As System.Windows.Forms.RadioButton
    Friend WithEvents rbExportInvestitii As System.Windows.Forms.RadioButton
    Friend WithEvents rbExportCPM As System.Windows.Forms.RadioButton
    Friend WithEvents rbExportDecontCPM As System.Windows.Forms.RadioButton
    Friend WithEvents rbExportPrimavera As System.Windows.Forms.RadioButton
    Friend WithEvents rbExportMSPM As System.Windows.Forms.RadioButton
    Friend WithEvents lblStructura As System.Windows.Forms.Label
    Friend WithEvents trvStructura As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents lblFisier As System.Windows.Forms.Label
    Friend WithEvents tbFisier As System.Windows.Forms.TextBox
    Friend WithEvents btnFisier As System.Windows.Forms.Button
    Friend WithEvents pnlImport As System.Windows.Forms.Panel
    Friend WithEvents pnlImportator As System.Windows.Forms.Panel
    Friend WithEvents lblProgresAll As System.Windows.Forms.Label
    Friend WithEvents prbTransferAll As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgresIndividual As System.Windows.Forms.Label
    Friend WithEvents prbTransferIndividual As System.Windows.Forms.ProgressBar
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ofdFisier As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sfdFisier As System.Windows.Forms.SaveFileDialog
    Friend WithEvents fbdFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents bgwImport As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwExport As System.ComponentModel.BackgroundWorker
End Class
