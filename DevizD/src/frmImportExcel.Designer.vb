<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExcel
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.pnlBgw = New System.Windows.Forms.Panel
        Me.lblCeSeIntampla = New System.Windows.Forms.Label
        Me.progres = New System.Windows.Forms.ProgressBar
        Me.dgvImport = New GarneTo.Utilitare.DataGridViewExport
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnCauta = New System.Windows.Forms.Button
        Me.txtCauta = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.CautaFisier = New System.Windows.Forms.OpenFileDialog
        Me.bgw = New System.ComponentModel.BackgroundWorker
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlBgw.SuspendLayout()
        CType(Me.dgvImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlBgw)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvImport)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnImport)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCauta)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtCauta)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCancel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnOk)
        Me.SplitContainer1.Size = New System.Drawing.Size(731, 618)
        Me.SplitContainer1.SplitterDistance = 574
        Me.SplitContainer1.TabIndex = 0
        '
        'pnlBgw
        '
        Me.pnlBgw.Controls.Add(Me.lblCeSeIntampla)
        Me.pnlBgw.Controls.Add(Me.progres)
        Me.pnlBgw.Enabled = False
        Me.pnlBgw.Location = New System.Drawing.Point(137, 288)
        Me.pnlBgw.Name = "pnlBgw"
        Me.pnlBgw.Size = New System.Drawing.Size(446, 99)
        Me.pnlBgw.TabIndex = 5
        Me.pnlBgw.Visible = False
        '
        'lblCeSeIntampla
        '
        Me.lblCeSeIntampla.AutoSize = True
        Me.lblCeSeIntampla.Location = New System.Drawing.Point(13, 12)
        Me.lblCeSeIntampla.Name = "lblCeSeIntampla"
        Me.lblCeSeIntampla.Size = New System.Drawing.Size(0, 13)
        Me.lblCeSeIntampla.TabIndex = 5
        '
        'progres
        '
        Me.progres.Location = New System.Drawing.Point(3, 69)
        Me.progres.Name = "progres"
        Me.progres.Size = New System.Drawing.Size(440, 23)
        Me.progres.TabIndex = 4
        '
        'dgvImport
        '
        Me.dgvImport.AllowUserToAddRows = False
        Me.dgvImport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvImport.Location = New System.Drawing.Point(0, 0)
        Me.dgvImport.Name = "dgvImport"
        Me.dgvImport.Size = New System.Drawing.Size(731, 574)
        Me.dgvImport.TabIndex = 0
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(392, 5)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 3
        Me.btnImport.Text = "&Import"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnCauta
        '
        Me.btnCauta.Location = New System.Drawing.Point(311, 5)
        Me.btnCauta.Name = "btnCauta"
        Me.btnCauta.Size = New System.Drawing.Size(75, 23)
        Me.btnCauta.TabIndex = 2
        Me.btnCauta.Text = "C&auta"
        Me.btnCauta.UseVisualStyleBackColor = True
        '
        'txtCauta
        '
        Me.txtCauta.Location = New System.Drawing.Point(13, 8)
        Me.txtCauta.Name = "txtCauta"
        Me.txtCauta.ReadOnly = True
        Me.txtCauta.Size = New System.Drawing.Size(291, 20)
        Me.txtCauta.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(639, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(558, 5)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'CautaFisier
        '
        Me.CautaFisier.DefaultExt = "xls"
        Me.CautaFisier.FileName = "CautaFisier"
        Me.CautaFisier.Filter = "Excel 2003|*.xls | Excel 2007|*.xlsx"
        Me.CautaFisier.ReadOnlyChecked = True
        Me.CautaFisier.SupportMultiDottedExtensions = True
        Me.CautaFisier.Title = "Cauta fisier de import"
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        '
        'frmImportExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(731, 618)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmImportExcel"
        Me.Text = "Import Excel"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlBgw.ResumeLayout(False)
        Me.pnlBgw.PerformLayout()
        CType(Me.dgvImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents CautaFisier As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnCauta As System.Windows.Forms.Button
    Friend WithEvents txtCauta As System.Windows.Forms.TextBox
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents dgvImport As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents pnlBgw As System.Windows.Forms.Panel
    Friend WithEvents progres As System.Windows.Forms.ProgressBar
    Friend WithEvents lblCeSeIntampla As System.Windows.Forms.Label
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
End Class
