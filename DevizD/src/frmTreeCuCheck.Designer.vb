<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTreeCuCheck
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTreeCuCheck))
        Me.trvIndicatoare = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.trvInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbpagInvestitii = New System.Windows.Forms.TabPage()
        Me.tbpagIndicatoare = New System.Windows.Forms.TabPage()
        Me.tbpagResurse = New System.Windows.Forms.TabPage()
        Me.trvResurse = New GarneTo.DataSourceComponents.dataSourceTreeView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkCuResurse = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.tbpagInvestitii.SuspendLayout()
        Me.tbpagIndicatoare.SuspendLayout()
        Me.tbpagResurse.SuspendLayout()
        Me.SuspendLayout()
        '
        'trvIndicatoare
        '
        Me.trvIndicatoare.AfiseazaPozitieConcatenat = False
        Me.trvIndicatoare.AfiseazaPozitieInParinte = False
        Me.trvIndicatoare.AfiseazaSimbol = False
        Me.trvIndicatoare.AfiseazaWBS = False
        Me.trvIndicatoare.AutoCheckFii = True
        Me.trvIndicatoare.BackColor = System.Drawing.Color.WhiteSmoke
        Me.trvIndicatoare.CheckBoxes = True
        Me.trvIndicatoare.codParinteTop = CType(0, Long)
        Me.trvIndicatoare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvIndicatoare.IncarcareTreeComplet = True
        Me.trvIndicatoare.Location = New System.Drawing.Point(3, 3)
        Me.trvIndicatoare.Name = "trvIndicatoare"
        Me.trvIndicatoare.NiveluriAscunse = ""
        Me.trvIndicatoare.OrdonareNoduriInParinte = Nothing
        Me.trvIndicatoare.PierdeSelectiaLaClick = False
        Me.trvIndicatoare.SelectedDataSourceNode = Nothing
        Me.trvIndicatoare.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvIndicatoare.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvIndicatoare.SelectedNodeKeepsNodeIcon = False
        Me.trvIndicatoare.SelectNodeAfterEdit = False
        Me.trvIndicatoare.SelectNodeOnMouseDown = False
        Me.trvIndicatoare.Size = New System.Drawing.Size(320, 527)
        Me.trvIndicatoare.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(267, 617)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(186, 617)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'trvInvestitii
        '
        Me.trvInvestitii.AfiseazaPozitieConcatenat = False
        Me.trvInvestitii.AfiseazaPozitieInParinte = False
        Me.trvInvestitii.AfiseazaSimbol = False
        Me.trvInvestitii.AfiseazaWBS = False
        Me.trvInvestitii.AutoCheckFii = False
        Me.trvInvestitii.BackColor = System.Drawing.SystemColors.Control
        Me.trvInvestitii.codParinteTop = CType(0, Long)
        Me.trvInvestitii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvInvestitii.ImageIndex = 0
        Me.trvInvestitii.IncarcareTreeComplet = True
        Me.trvInvestitii.Indent = 20
        Me.trvInvestitii.ItemHeight = 25
        Me.trvInvestitii.Location = New System.Drawing.Point(3, 3)
        Me.trvInvestitii.Name = "trvInvestitii"
        Me.trvInvestitii.NiveluriAscunse = ""
        Me.trvInvestitii.OrdonareNoduriInParinte = Nothing
        Me.trvInvestitii.PierdeSelectiaLaClick = False
        Me.trvInvestitii.SelectedDataSourceNode = Nothing
        Me.trvInvestitii.SelectedImageIndex = 0
        Me.trvInvestitii.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvInvestitii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvInvestitii.SelectedNodeKeepsNodeIcon = False
        Me.trvInvestitii.SelectNodeAfterEdit = True
        Me.trvInvestitii.SelectNodeOnMouseDown = False
        Me.trvInvestitii.Size = New System.Drawing.Size(320, 527)
        Me.trvInvestitii.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tbpagInvestitii)
        Me.TabControl1.Controls.Add(Me.tbpagIndicatoare)
        Me.TabControl1.Controls.Add(Me.tbpagResurse)
        Me.TabControl1.Location = New System.Drawing.Point(12, 52)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(334, 559)
        Me.TabControl1.TabIndex = 4
        '
        'tbpagInvestitii
        '
        Me.tbpagInvestitii.Controls.Add(Me.trvInvestitii)
        Me.tbpagInvestitii.Location = New System.Drawing.Point(4, 22)
        Me.tbpagInvestitii.Name = "tbpagInvestitii"
        Me.tbpagInvestitii.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpagInvestitii.Size = New System.Drawing.Size(326, 533)
        Me.tbpagInvestitii.TabIndex = 0
        Me.tbpagInvestitii.Text = "TabPage1"
        Me.tbpagInvestitii.UseVisualStyleBackColor = True
        '
        'tbpagIndicatoare
        '
        Me.tbpagIndicatoare.Controls.Add(Me.trvIndicatoare)
        Me.tbpagIndicatoare.Location = New System.Drawing.Point(4, 22)
        Me.tbpagIndicatoare.Name = "tbpagIndicatoare"
        Me.tbpagIndicatoare.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpagIndicatoare.Size = New System.Drawing.Size(326, 533)
        Me.tbpagIndicatoare.TabIndex = 1
        Me.tbpagIndicatoare.Text = "TabPage2"
        Me.tbpagIndicatoare.UseVisualStyleBackColor = True
        '
        'tbpagResurse
        '
        Me.tbpagResurse.Controls.Add(Me.trvResurse)
        Me.tbpagResurse.Location = New System.Drawing.Point(4, 22)
        Me.tbpagResurse.Name = "tbpagResurse"
        Me.tbpagResurse.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpagResurse.Size = New System.Drawing.Size(326, 533)
        Me.tbpagResurse.TabIndex = 2
        Me.tbpagResurse.Text = "TabPage3"
        Me.tbpagResurse.UseVisualStyleBackColor = True
        '
        'trvResurse
        '
        Me.trvResurse.AfiseazaPozitieConcatenat = False
        Me.trvResurse.AfiseazaPozitieInParinte = False
        Me.trvResurse.AfiseazaSimbol = False
        Me.trvResurse.AfiseazaWBS = False
        Me.trvResurse.AutoCheckFii = True
        Me.trvResurse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.trvResurse.CheckBoxes = True
        Me.trvResurse.codParinteTop = CType(0, Long)
        Me.trvResurse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvResurse.IncarcareTreeComplet = True
        Me.trvResurse.Location = New System.Drawing.Point(3, 3)
        Me.trvResurse.Name = "trvResurse"
        Me.trvResurse.NiveluriAscunse = ""
        Me.trvResurse.OrdonareNoduriInParinte = Nothing
        Me.trvResurse.PierdeSelectiaLaClick = False
        Me.trvResurse.SelectedDataSourceNode = Nothing
        Me.trvResurse.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvResurse.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvResurse.SelectedNodeKeepsNodeIcon = False
        Me.trvResurse.SelectNodeAfterEdit = True
        Me.trvResurse.SelectNodeOnMouseDown = False
        Me.trvResurse.Size = New System.Drawing.Size(320, 527)
        Me.trvResurse.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(354, 74)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Bifati resursele de la care se vor prelua termenii" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkCuResurse
        '
        Me.chkCuResurse.AutoSize = True
        Me.chkCuResurse.Location = New System.Drawing.Point(258, 50)
        Me.chkCuResurse.Name = "chkCuResurse"
        Me.chkCuResurse.Size = New System.Drawing.Size(99, 17)
        Me.chkCuResurse.TabIndex = 5
        Me.chkCuResurse.Text = "Inclusiv resurse"
        Me.chkCuResurse.UseVisualStyleBackColor = True
        '
        'frmTreeCuCheck
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(354, 646)
        Me.Controls.Add(Me.chkCuResurse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "frmTreeCuCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tree"
        Me.TabControl1.ResumeLayout(False)
        Me.tbpagInvestitii.ResumeLayout(False)
        Me.tbpagIndicatoare.ResumeLayout(False)
        Me.tbpagResurse.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents trvIndicatoare As GarneTo.DataSourceComponents.dataSourceTreeView
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents trvInvestitii As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbpagInvestitii As System.Windows.Forms.TabPage
    Friend WithEvents tbpagIndicatoare As System.Windows.Forms.TabPage
    Friend WithEvents tbpagResurse As System.Windows.Forms.TabPage
    Friend WithEvents trvResurse As GarneTo.DataSourceComponents.dataSourceTreeView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkCuResurse As System.Windows.Forms.CheckBox
End Class
