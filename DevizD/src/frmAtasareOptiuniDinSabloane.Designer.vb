<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAtasareOptiuniDinSabloane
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAtasareOptiuniDinSabloane))
        Me.pnlControale = New System.Windows.Forms.Panel()
        Me.pnlTree = New System.Windows.Forms.Panel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.trvInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.pnlControale.SuspendLayout()
        Me.pnlTree.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlControale
        '
        Me.pnlControale.Controls.Add(Me.btnCancel)
        Me.pnlControale.Controls.Add(Me.btnOk)
        Me.pnlControale.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlControale.Location = New System.Drawing.Point(0, 391)
        Me.pnlControale.Name = "pnlControale"
        Me.pnlControale.Size = New System.Drawing.Size(284, 42)
        Me.pnlControale.TabIndex = 0
        '
        'pnlTree
        '
        Me.pnlTree.Controls.Add(Me.trvInvestitii)
        Me.pnlTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTree.Location = New System.Drawing.Point(0, 0)
        Me.pnlTree.Name = "pnlTree"
        Me.pnlTree.Size = New System.Drawing.Size(284, 391)
        Me.pnlTree.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(116, 7)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(197, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'trvInvestitii
        '
        Me.trvInvestitii.AfiseazaPozitieConcatenat = False
        Me.trvInvestitii.AfiseazaSimbol = False
        Me.trvInvestitii.AfiseazaWBS = False
        Me.trvInvestitii.AutoCheckFii = False
        Me.trvInvestitii.BackColor = System.Drawing.SystemColors.Control
        Me.trvInvestitii.codParinteTop = CType(0, Long)
        Me.trvInvestitii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvInvestitii.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trvInvestitii.ImageIndex = 0
        Me.trvInvestitii.Indent = 20
        Me.trvInvestitii.ItemHeight = 25
        Me.trvInvestitii.Location = New System.Drawing.Point(0, 0)
        Me.trvInvestitii.Name = "trvInvestitii"
        Me.trvInvestitii.OrdonareNoduriInParinte = Nothing
        Me.trvInvestitii.PierdeSelectiaLaClick = False
        Me.trvInvestitii.SelectedDataSourceNode = Nothing
        Me.trvInvestitii.SelectedImageIndex = 0
        Me.trvInvestitii.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvInvestitii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvInvestitii.SelectedNodeKeepsNodeIcon = False
        Me.trvInvestitii.SelectNodeAfterEdit = True
        Me.trvInvestitii.SelectNodeOnMouseDown = False
        Me.trvInvestitii.Size = New System.Drawing.Size(284, 391)
        Me.trvInvestitii.TabIndex = 0
        '
        'frmAtasareOptiuniDinSabloane
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(284, 433)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlTree)
        Me.Controls.Add(Me.pnlControale)
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MaximizeBox = False
        Me.Name = "frmAtasareOptiuniDinSabloane"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Atasare Optiuni din sabloane"
        Me.pnlControale.ResumeLayout(False)
        Me.pnlTree.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControale As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents pnlTree As System.Windows.Forms.Panel
    Friend WithEvents trvInvestitii As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
End Class
