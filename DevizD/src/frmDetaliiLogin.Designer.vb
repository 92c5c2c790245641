<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetaliiLogin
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
        Me.btnDetalii = New System.Windows.Forms.Button
        Me.btnDa = New System.Windows.Forms.Button
        Me.btnNu = New System.Windows.Forms.Button
        Me.dgvDetalii = New GarneTo.Utilitare.DataGridViewExport
        Me.dgcolUser = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolIdCalculator = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgcolUserWindows = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblDetalii = New System.Windows.Forms.Label
        Me.panSus = New System.Windows.Forms.Panel
        Me.panJos = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        CType(Me.dgvDetalii, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panSus.SuspendLayout()
        Me.panJos.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDetalii
        '
        Me.btnDetalii.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDetalii.Location = New System.Drawing.Point(3, 57)
        Me.btnDetalii.Name = "btnDetalii"
        Me.btnDetalii.Size = New System.Drawing.Size(75, 23)
        Me.btnDetalii.TabIndex = 0
        Me.btnDetalii.Text = "Detalii"
        Me.btnDetalii.UseVisualStyleBackColor = True
        '
        'btnDa
        '
        Me.btnDa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDa.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnDa.Location = New System.Drawing.Point(310, 57)
        Me.btnDa.Name = "btnDa"
        Me.btnDa.Size = New System.Drawing.Size(75, 23)
        Me.btnDa.TabIndex = 1
        Me.btnDa.Text = "Da"
        Me.btnDa.UseVisualStyleBackColor = True
        '
        'btnNu
        '
        Me.btnNu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNu.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnNu.Location = New System.Drawing.Point(391, 57)
        Me.btnNu.Name = "btnNu"
        Me.btnNu.Size = New System.Drawing.Size(75, 23)
        Me.btnNu.TabIndex = 2
        Me.btnNu.Text = "Nu"
        Me.btnNu.UseVisualStyleBackColor = True
        '
        'dgvDetalii
        '
        Me.dgvDetalii.AfiseazaButonExport = False
        Me.dgvDetalii.AfiseazaButonExportPermanent = False
        Me.dgvDetalii.AllowUserToAddRows = False
        Me.dgvDetalii.AllowUserToDeleteRows = False
        Me.dgvDetalii.AutoGenerateColumns = False
        Me.dgvDetalii.AutoGerenareColoane = False
        Me.dgvDetalii.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvDetalii.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalii.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcolUser, Me.dgcolIdCalculator, Me.dgcolUserWindows})
        Me.dgvDetalii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDetalii.Location = New System.Drawing.Point(0, 0)
        Me.dgvDetalii.Name = "dgvDetalii"
        Me.dgvDetalii.PermiteEditareaMultipla = False
        Me.dgvDetalii.ReadOnly = True
        Me.dgvDetalii.Size = New System.Drawing.Size(469, 239)
        Me.dgvDetalii.TabIndex = 0
        '
        'dgcolUser
        '
        Me.dgcolUser.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolUser.DataPropertyName = "User"
        Me.dgcolUser.HeaderText = "User"
        Me.dgcolUser.Name = "dgcolUser"
        Me.dgcolUser.ReadOnly = True
        '
        'dgcolIdCalculator
        '
        Me.dgcolIdCalculator.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolIdCalculator.DataPropertyName = "NumeCalculator"
        Me.dgcolIdCalculator.HeaderText = "Nume calculator"
        Me.dgcolIdCalculator.Name = "dgcolIdCalculator"
        Me.dgcolIdCalculator.ReadOnly = True
        '
        'dgcolUserWindows
        '
        Me.dgcolUserWindows.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolUserWindows.DataPropertyName = "NumeUtilizatorWindows"
        Me.dgcolUserWindows.HeaderText = "User Windows"
        Me.dgcolUserWindows.Name = "dgcolUserWindows"
        Me.dgcolUserWindows.ReadOnly = True
        '
        'lblDetalii
        '
        Me.lblDetalii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDetalii.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDetalii.Location = New System.Drawing.Point(3, 0)
        Me.lblDetalii.Name = "lblDetalii"
        Me.lblDetalii.Size = New System.Drawing.Size(463, 54)
        Me.lblDetalii.TabIndex = 3
        Me.lblDetalii.Text = "Label1"
        Me.lblDetalii.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panSus
        '
        Me.panSus.Controls.Add(Me.lblDetalii)
        Me.panSus.Controls.Add(Me.btnNu)
        Me.panSus.Controls.Add(Me.btnDetalii)
        Me.panSus.Controls.Add(Me.btnDa)
        Me.panSus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSus.Location = New System.Drawing.Point(3, 3)
        Me.panSus.MinimumSize = New System.Drawing.Size(469, 92)
        Me.panSus.Name = "panSus"
        Me.panSus.Size = New System.Drawing.Size(469, 92)
        Me.panSus.TabIndex = 1
        '
        'panJos
        '
        Me.panJos.Controls.Add(Me.dgvDetalii)
        Me.panJos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panJos.Location = New System.Drawing.Point(3, 101)
        Me.panJos.MinimumSize = New System.Drawing.Size(469, 117)
        Me.panJos.Name = "panJos"
        Me.panJos.Size = New System.Drawing.Size(469, 239)
        Me.panJos.TabIndex = 2
        Me.panJos.Visible = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Controls.Add(Me.panSus)
        Me.FlowLayoutPanel1.Controls.Add(Me.panJos)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(476, 352)
        Me.FlowLayoutPanel1.TabIndex = 3
        '
        'frmDetaliiLogin
        '
        Me.AcceptButton = Me.btnDa
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.btnNu
        Me.ClientSize = New System.Drawing.Size(476, 352)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmDetaliiLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDetaliiLogin"
        CType(Me.dgvDetalii, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panSus.ResumeLayout(False)
        Me.panJos.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnNu As System.Windows.Forms.Button
    Friend WithEvents btnDa As System.Windows.Forms.Button
    Friend WithEvents btnDetalii As System.Windows.Forms.Button
    Friend WithEvents dgvDetalii As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents lblDetalii As System.Windows.Forms.Label
    Friend WithEvents panSus As System.Windows.Forms.Panel
    Friend WithEvents panJos As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents dgcolUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolIdCalculator As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolUserWindows As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
