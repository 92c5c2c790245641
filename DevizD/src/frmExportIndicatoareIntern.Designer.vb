<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportIndicatoareIntern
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportIndicatoareIntern))
        Me.ContainerCont = New System.Windows.Forms.SplitContainer
        Me.dsTreeView = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
        Me.lblProgres = New System.Windows.Forms.Label
        Me.lblVersiune = New System.Windows.Forms.Label
        Me.txtVersiune = New System.Windows.Forms.TextBox
        Me.btnCauta = New System.Windows.Forms.Button
        Me.txtCauta = New System.Windows.Forms.TextBox
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.baraStatus = New System.Windows.Forms.StatusStrip
        Me.baraProgres = New System.Windows.Forms.ToolStripProgressBar
        Me.lblProcent = New System.Windows.Forms.ToolStripStatusLabel
        Me.bgwTransfer = New System.ComponentModel.BackgroundWorker
        Me.dialogSalvare = New System.Windows.Forms.SaveFileDialog
        Me.ckbBis = New System.Windows.Forms.CheckBox
        Me.ContainerCont.Panel1.SuspendLayout()
        Me.ContainerCont.Panel2.SuspendLayout()
        Me.ContainerCont.SuspendLayout()
        Me.baraStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContainerCont
        '
        Me.ContainerCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContainerCont.Location = New System.Drawing.Point(0, 0)
        Me.ContainerCont.Name = "ContainerCont"
        Me.ContainerCont.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'ContainerCont.Panel1
        '
        Me.ContainerCont.Panel1.Controls.Add(Me.dsTreeView)
        '
        'ContainerCont.Panel2
        '
        Me.ContainerCont.Panel2.Controls.Add(Me.ckbBis)
        Me.ContainerCont.Panel2.Controls.Add(Me.lblProgres)
        Me.ContainerCont.Panel2.Controls.Add(Me.lblVersiune)
        Me.ContainerCont.Panel2.Controls.Add(Me.txtVersiune)
        Me.ContainerCont.Panel2.Controls.Add(Me.btnCauta)
        Me.ContainerCont.Panel2.Controls.Add(Me.txtCauta)
        Me.ContainerCont.Panel2.Controls.Add(Me.btnImport)
        Me.ContainerCont.Panel2.Controls.Add(Me.btnCancel)
        Me.ContainerCont.Panel2.Controls.Add(Me.baraStatus)
        Me.ContainerCont.Size = New System.Drawing.Size(492, 553)
        Me.ContainerCont.SplitterDistance = 440
        Me.ContainerCont.TabIndex = 0
        '
        'dsTreeView
        '
        Me.dsTreeView.AfiseazaPozitieConcatenat = False
        Me.dsTreeView.AfiseazaPozitieInParinte = False
        Me.dsTreeView.AfiseazaSimbol = False
        Me.dsTreeView.AfiseazaWBS = False
        Me.dsTreeView.AutoCheckFii = True
        Me.dsTreeView.BackColor = System.Drawing.SystemColors.Control
        Me.dsTreeView.CheckBoxes = True
        Me.dsTreeView.codParinteTop = 0
        Me.dsTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dsTreeView.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dsTreeView.ImageIndex = 0
        Me.dsTreeView.IncarcareTreeComplet = True
        Me.dsTreeView.Indent = 20
        Me.dsTreeView.ItemHeight = 25
        Me.dsTreeView.Location = New System.Drawing.Point(0, 0)
        Me.dsTreeView.Name = "dsTreeView"
        Me.dsTreeView.NiveluriAscunse = ""
        Me.dsTreeView.OrdonareNoduriInParinte = Nothing
        Me.dsTreeView.PierdeSelectiaLaClick = False
        Me.dsTreeView.SelectedDataSourceNode = Nothing
        Me.dsTreeView.SelectedImageIndex = 0
        Me.dsTreeView.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.dsTreeView.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.dsTreeView.SelectedNodeKeepsNodeIcon = False
        Me.dsTreeView.SelectNodeAfterEdit = True
        Me.dsTreeView.SelectNodeOnMouseDown = False
        Me.dsTreeView.Size = New System.Drawing.Size(492, 440)
        Me.dsTreeView.TabIndex = 1
        '
        'lblProgres
        '
        Me.lblProgres.AutoSize = True
        Me.lblProgres.Location = New System.Drawing.Point(12, 71)
        Me.lblProgres.Name = "lblProgres"
        Me.lblProgres.Size = New System.Drawing.Size(0, 13)
        Me.lblProgres.TabIndex = 5
        '
        'lblVersiune
        '
        Me.lblVersiune.AutoSize = True
        Me.lblVersiune.Location = New System.Drawing.Point(120, 46)
        Me.lblVersiune.Name = "lblVersiune"
        Me.lblVersiune.Size = New System.Drawing.Size(85, 13)
        Me.lblVersiune.TabIndex = 5
        Me.lblVersiune.Text = "Versiune Pachet"
        '
        'txtVersiune
        '
        Me.txtVersiune.Location = New System.Drawing.Point(13, 44)
        Me.txtVersiune.Name = "txtVersiune"
        Me.txtVersiune.Size = New System.Drawing.Size(100, 20)
        Me.txtVersiune.TabIndex = 4
        '
        'btnCauta
        '
        Me.btnCauta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCauta.Location = New System.Drawing.Point(429, 14)
        Me.btnCauta.Name = "btnCauta"
        Me.btnCauta.Size = New System.Drawing.Size(60, 23)
        Me.btnCauta.TabIndex = 3
        Me.btnCauta.Text = "C&auta"
        Me.btnCauta.UseVisualStyleBackColor = True
        '
        'txtCauta
        '
        Me.txtCauta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCauta.Location = New System.Drawing.Point(13, 17)
        Me.txtCauta.Name = "txtCauta"
        Me.txtCauta.ReadOnly = True
        Me.txtCauta.Size = New System.Drawing.Size(410, 20)
        Me.txtCauta.TabIndex = 2
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.Location = New System.Drawing.Point(333, 61)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 1
        Me.btnImport.Text = "&Export"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(414, 61)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'baraStatus
        '
        Me.baraStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.baraProgres, Me.lblProcent})
        Me.baraStatus.Location = New System.Drawing.Point(0, 87)
        Me.baraStatus.Name = "baraStatus"
        Me.baraStatus.Size = New System.Drawing.Size(492, 22)
        Me.baraStatus.TabIndex = 0
        Me.baraStatus.Text = "StatusStrip1"
        '
        'baraProgres
        '
        Me.baraProgres.Name = "baraProgres"
        Me.baraProgres.Size = New System.Drawing.Size(300, 16)
        Me.baraProgres.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'lblProcent
        '
        Me.lblProcent.Name = "lblProcent"
        Me.lblProcent.Size = New System.Drawing.Size(0, 17)
        '
        'bgwTransfer
        '
        Me.bgwTransfer.WorkerReportsProgress = True
        '
        'ckbBis
        '
        Me.ckbBis.AutoSize = True
        Me.ckbBis.Location = New System.Drawing.Point(224, 47)
        Me.ckbBis.Name = "ckbBis"
        Me.ckbBis.Size = New System.Drawing.Size(43, 17)
        Me.ckbBis.TabIndex = 6
        Me.ckbBis.Text = "BIS"
        Me.ckbBis.UseVisualStyleBackColor = True
        '
        'frmExportIndicatoareIntern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 553)
        Me.Controls.Add(Me.ContainerCont)
        Me.Name = "frmExportIndicatoareIntern"
        Me.Text = "Export Indicatoare Intern"
        Me.ContainerCont.Panel1.ResumeLayout(False)
        Me.ContainerCont.Panel2.ResumeLayout(False)
        Me.ContainerCont.Panel2.PerformLayout()
        Me.ContainerCont.ResumeLayout(False)
        Me.baraStatus.ResumeLayout(False)
        Me.baraStatus.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContainerCont As System.Windows.Forms.SplitContainer
    Friend WithEvents dsTreeView As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents bgwTransfer As System.ComponentModel.BackgroundWorker
    Friend WithEvents baraStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents baraProgres As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblProcent As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnCauta As System.Windows.Forms.Button
    Friend WithEvents txtCauta As System.Windows.Forms.TextBox
    Friend WithEvents dialogSalvare As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblProgres As System.Windows.Forms.Label
    Friend WithEvents lblVersiune As System.Windows.Forms.Label
    Friend WithEvents txtVersiune As System.Windows.Forms.TextBox
    Friend WithEvents ckbBis As System.Windows.Forms.CheckBox
End Class
