<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrupuri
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrupuri))
		Me.dgvRestrictiiActive = New GarneTo.Utilitare.DataGridViewExport()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.dgvRestrictii = New GarneTo.Utilitare.DataGridViewExport()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.btnDel = New System.Windows.Forms.Button()
		Me.btnAdd = New System.Windows.Forms.Button()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.btnOK = New System.Windows.Forms.Button()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.tbType = New System.Windows.Forms.TextBox()
		Me.cbTipUser = New System.Windows.Forms.ComboBox()
		Me.btnSterge = New System.Windows.Forms.Button()
		Me.trvCategorii = New GarneTo.DataSourceComponents.dataSourceTreeView()
		CType(Me.dgvRestrictiiActive, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		CType(Me.dgvRestrictii, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'dgvRestrictiiActive
		'
		Me.dgvRestrictiiActive.AfiseazaButonExport = False
		Me.dgvRestrictiiActive.AfiseazaButonExportPermanent = False
		Me.dgvRestrictiiActive.AllowUserToAddRows = False
		Me.dgvRestrictiiActive.AllowUserToDeleteRows = False
		Me.dgvRestrictiiActive.AllowUserToResizeRows = False
		Me.dgvRestrictiiActive.AutoGerenareColoane = True
		Me.dgvRestrictiiActive.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.dgvRestrictiiActive.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
		Me.dgvRestrictiiActive.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dgvRestrictiiActive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvRestrictiiActive.Dock = System.Windows.Forms.DockStyle.Fill
		Me.dgvRestrictiiActive.Location = New System.Drawing.Point(0, 0)
		Me.dgvRestrictiiActive.MultiSelect = False
		Me.dgvRestrictiiActive.Name = "dgvRestrictiiActive"
		Me.dgvRestrictiiActive.PermiteEditareaMultipla = False
		Me.dgvRestrictiiActive.ReadOnly = True
		Me.dgvRestrictiiActive.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvRestrictiiActive.Size = New System.Drawing.Size(281, 330)
		Me.dgvRestrictiiActive.TabIndex = 1
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.dgvRestrictiiActive)
		Me.Panel1.Location = New System.Drawing.Point(403, 19)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(281, 330)
		Me.Panel1.TabIndex = 2
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.dgvRestrictii)
		Me.Panel2.Location = New System.Drawing.Point(9, 19)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(297, 330)
		Me.Panel2.TabIndex = 3
		'
		'dgvRestrictii
		'
		Me.dgvRestrictii.AfiseazaButonExport = False
		Me.dgvRestrictii.AfiseazaButonExportPermanent = False
		Me.dgvRestrictii.AllowUserToAddRows = False
		Me.dgvRestrictii.AllowUserToDeleteRows = False
		Me.dgvRestrictii.AllowUserToResizeRows = False
		Me.dgvRestrictii.AutoGerenareColoane = True
		Me.dgvRestrictii.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.dgvRestrictii.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
		Me.dgvRestrictii.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dgvRestrictii.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvRestrictii.Dock = System.Windows.Forms.DockStyle.Fill
		Me.dgvRestrictii.Location = New System.Drawing.Point(0, 0)
		Me.dgvRestrictii.MultiSelect = False
		Me.dgvRestrictii.Name = "dgvRestrictii"
		Me.dgvRestrictii.PermiteEditareaMultipla = False
		Me.dgvRestrictii.ReadOnly = True
		Me.dgvRestrictii.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvRestrictii.Size = New System.Drawing.Size(297, 330)
		Me.dgvRestrictii.TabIndex = 1
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.btnDel)
		Me.GroupBox1.Controls.Add(Me.Panel2)
		Me.GroupBox1.Controls.Add(Me.Panel1)
		Me.GroupBox1.Controls.Add(Me.btnAdd)
		Me.GroupBox1.Location = New System.Drawing.Point(208, 47)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(692, 366)
		Me.GroupBox1.TabIndex = 4
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "! Adaugati restrictii din tabelul din stanga"
		'
		'btnDel
		'
		Me.btnDel.Location = New System.Drawing.Point(312, 166)
		Me.btnDel.Name = "btnDel"
		Me.btnDel.Size = New System.Drawing.Size(85, 23)
		Me.btnDel.TabIndex = 5
		Me.btnDel.Text = "< - Sterge"
		Me.btnDel.UseVisualStyleBackColor = True
		'
		'btnAdd
		'
		Me.btnAdd.Location = New System.Drawing.Point(312, 137)
		Me.btnAdd.Name = "btnAdd"
		Me.btnAdd.Size = New System.Drawing.Size(85, 23)
		Me.btnAdd.TabIndex = 4
		Me.btnAdd.Text = "Adauga ->"
		Me.btnAdd.UseVisualStyleBackColor = True
		'
		'Label1
		'
		Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Location = New System.Drawing.Point(12, 416)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(887, 2)
		Me.Label1.TabIndex = 5
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnOK.Location = New System.Drawing.Point(743, 425)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(75, 23)
		Me.btnOK.TabIndex = 6
		Me.btnOK.Text = "OK"
		Me.btnOK.UseVisualStyleBackColor = True
		'
		'btnCancel
		'
		Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(824, 425)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(75, 23)
		Me.btnCancel.TabIndex = 7
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(224, 18)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(147, 16)
		Me.Label2.TabIndex = 8
		Me.Label2.Text = "Nume grup utilizatori:"
		'
		'tbType
		'
		Me.tbType.BackColor = System.Drawing.SystemColors.Info
		Me.tbType.Location = New System.Drawing.Point(367, 17)
		Me.tbType.Name = "tbType"
		Me.tbType.Size = New System.Drawing.Size(180, 20)
		Me.tbType.TabIndex = 9
		'
		'cbTipUser
		'
		Me.cbTipUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbTipUser.FormattingEnabled = True
		Me.cbTipUser.Location = New System.Drawing.Point(367, 17)
		Me.cbTipUser.Name = "cbTipUser"
		Me.cbTipUser.Size = New System.Drawing.Size(180, 21)
		Me.cbTipUser.TabIndex = 10
		Me.cbTipUser.Visible = False
		'
		'btnSterge
		'
		Me.btnSterge.Location = New System.Drawing.Point(12, 425)
		Me.btnSterge.Name = "btnSterge"
		Me.btnSterge.Size = New System.Drawing.Size(89, 23)
		Me.btnSterge.TabIndex = 11
		Me.btnSterge.Text = "Sterge grup"
		Me.btnSterge.UseVisualStyleBackColor = True
		'
		'trvCategorii
		'
		Me.trvCategorii.AfiseazaPozitieConcatenat = False
		Me.trvCategorii.AfiseazaPozitieInParinte = False
		Me.trvCategorii.AfiseazaSimbol = False
		Me.trvCategorii.AfiseazaWBS = False
		Me.trvCategorii.AutoCheckFii = False
		Me.trvCategorii.codParinteTop = 0
		Me.trvCategorii.HideSelection = False
		Me.trvCategorii.IncarcareTreeComplet = True
		Me.trvCategorii.Location = New System.Drawing.Point(12, 66)
		Me.trvCategorii.Name = "trvCategorii"
		Me.trvCategorii.NiveluriAscunse = ""
		Me.trvCategorii.OrdonareNoduriInParinte = Nothing
		Me.trvCategorii.PierdeSelectiaLaClick = False
		Me.trvCategorii.SelectedDataSourceNode = Nothing
		Me.trvCategorii.SelectedNodeBackColor = System.Drawing.Color.Silver
		Me.trvCategorii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
		Me.trvCategorii.SelectedNodeKeepsNodeIcon = False
		Me.trvCategorii.SelectNodeAfterEdit = True
		Me.trvCategorii.SelectNodeOnMouseDown = False
		Me.trvCategorii.Size = New System.Drawing.Size(190, 330)
		Me.trvCategorii.TabIndex = 6
		'
		'frmGrupuri
		'
		Me.AcceptButton = Me.btnOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(911, 456)
		Me.Controls.Add(Me.trvCategorii)
		Me.Controls.Add(Me.btnSterge)
		Me.Controls.Add(Me.cbTipUser)
		Me.Controls.Add(Me.tbType)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.GroupBox1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmGrupuri"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Administrare restrictii"
		CType(Me.dgvRestrictiiActive, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		CType(Me.dgvRestrictii, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents dgvRestrictiiActive As GarneTo.Utilitare.DataGridViewExport
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents dgvRestrictii As GarneTo.Utilitare.DataGridViewExport
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents btnDel As System.Windows.Forms.Button
	Friend WithEvents btnAdd As System.Windows.Forms.Button
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbType As System.Windows.Forms.TextBox
    Friend WithEvents cbTipUser As System.Windows.Forms.ComboBox
	Friend WithEvents btnSterge As System.Windows.Forms.Button
	Friend WithEvents trvCategorii As GarneTo.DataSourceComponents.dataSourceTreeView
End Class
