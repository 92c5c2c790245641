<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportOferteIntern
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
        Me.components = New System.ComponentModel.Container
        Me.cmbDateDeExport = New System.Windows.Forms.ComboBox
        Me.prgExport = New System.Windows.Forms.ProgressBar
        Me.btnExport = New System.Windows.Forms.Button
        Me.lblProcent = New System.Windows.Forms.Label
        Me.bgw = New System.ComponentModel.BackgroundWorker
        Me.btnCauta = New System.Windows.Forms.Button
        Me.txtCale = New System.Windows.Forms.TextBox
        Me.dialogSalvare = New System.Windows.Forms.SaveFileDialog
        Me.ckbFiltreazaExact = New System.Windows.Forms.CheckBox
        Me.toolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtDenumirePachet = New System.Windows.Forms.TextBox
        Me.btnObservatii = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmbDateDeExport
        '
        Me.cmbDateDeExport.FormattingEnabled = True
        Me.cmbDateDeExport.Location = New System.Drawing.Point(14, 75)
        Me.cmbDateDeExport.Name = "cmbDateDeExport"
        Me.cmbDateDeExport.Size = New System.Drawing.Size(121, 21)
        Me.cmbDateDeExport.TabIndex = 0
        '
        'prgExport
        '
        Me.prgExport.Location = New System.Drawing.Point(12, 102)
        Me.prgExport.Name = "prgExport"
        Me.prgExport.Size = New System.Drawing.Size(216, 31)
        Me.prgExport.TabIndex = 1
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(150, 146)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(109, 23)
        Me.btnExport.TabIndex = 2
        Me.btnExport.Text = "Exporta"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'lblProcent
        '
        Me.lblProcent.AutoSize = True
        Me.lblProcent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblProcent.Location = New System.Drawing.Point(234, 111)
        Me.lblProcent.Name = "lblProcent"
        Me.lblProcent.Size = New System.Drawing.Size(0, 13)
        Me.lblProcent.TabIndex = 3
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        '
        'btnCauta
        '
        Me.btnCauta.Location = New System.Drawing.Point(187, 47)
        Me.btnCauta.Name = "btnCauta"
        Me.btnCauta.Size = New System.Drawing.Size(75, 23)
        Me.btnCauta.TabIndex = 4
        Me.btnCauta.Text = "Cauta"
        Me.btnCauta.UseVisualStyleBackColor = True
        '
        'txtCale
        '
        Me.txtCale.Location = New System.Drawing.Point(14, 49)
        Me.txtCale.Name = "txtCale"
        Me.txtCale.ReadOnly = True
        Me.txtCale.Size = New System.Drawing.Size(167, 20)
        Me.txtCale.TabIndex = 5
        Me.txtCale.Text = "Cale de export"
        '
        'dialogSalvare
        '
        Me.dialogSalvare.Title = "Cale de Export"
        '
        'ckbFiltreazaExact
        '
        Me.ckbFiltreazaExact.AutoSize = True
        Me.ckbFiltreazaExact.Location = New System.Drawing.Point(142, 78)
        Me.ckbFiltreazaExact.Name = "ckbFiltreazaExact"
        Me.ckbFiltreazaExact.Size = New System.Drawing.Size(85, 17)
        Me.ckbFiltreazaExact.TabIndex = 8
        Me.ckbFiltreazaExact.Text = "Data Exacta"
        Me.ckbFiltreazaExact.UseVisualStyleBackColor = True
        '
        'toolTip
        '
        Me.toolTip.AutoPopDelay = 5000
        Me.toolTip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.toolTip.InitialDelay = 200
        Me.toolTip.IsBalloon = True
        Me.toolTip.ReshowDelay = 100
        Me.toolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.toolTip.ToolTipTitle = "Descriere Functie"
        '
        'txtDenumirePachet
        '
        Me.txtDenumirePachet.Location = New System.Drawing.Point(14, 21)
        Me.txtDenumirePachet.Name = "txtDenumirePachet"
        Me.txtDenumirePachet.Size = New System.Drawing.Size(245, 20)
        Me.txtDenumirePachet.TabIndex = 9
        Me.txtDenumirePachet.Text = "Denumire Pachet"
        '
        'btnObservatii
        '
        Me.btnObservatii.Location = New System.Drawing.Point(12, 146)
        Me.btnObservatii.Name = "btnObservatii"
        Me.btnObservatii.Size = New System.Drawing.Size(75, 23)
        Me.btnObservatii.TabIndex = 10
        Me.btnObservatii.Text = "Observatii"
        Me.btnObservatii.UseVisualStyleBackColor = True
        '
        'frmExportOferteIntern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(271, 181)
        Me.Controls.Add(Me.btnObservatii)
        Me.Controls.Add(Me.txtDenumirePachet)
        Me.Controls.Add(Me.ckbFiltreazaExact)
        Me.Controls.Add(Me.txtCale)
        Me.Controls.Add(Me.btnCauta)
        Me.Controls.Add(Me.lblProcent)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.cmbDateDeExport)
        Me.Controls.Add(Me.prgExport)
        Me.Name = "frmExportOferteIntern"
        Me.Text = "Export Oferte"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbDateDeExport As System.Windows.Forms.ComboBox
    Friend WithEvents prgExport As System.Windows.Forms.ProgressBar
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents lblProcent As System.Windows.Forms.Label
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnCauta As System.Windows.Forms.Button
    Friend WithEvents txtCale As System.Windows.Forms.TextBox
    Friend WithEvents dialogSalvare As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ckbFiltreazaExact As System.Windows.Forms.CheckBox
    Friend WithEvents toolTip As System.Windows.Forms.ToolTip
    Friend WithEvents txtDenumirePachet As System.Windows.Forms.TextBox
    Friend WithEvents btnObservatii As System.Windows.Forms.Button
End Class
