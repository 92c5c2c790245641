Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEchipamenteExistente
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEchipamenteExistente))
        Me.DSTrvInvObDev = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnAdauga = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'DSTrvInvObDev
        '
        Me.DSTrvInvObDev.AfiseazaPozitieConcatenat = False
        Me.DSTrvInvObDev.AfiseazaSimbol = False
        Me.DSTrvInvObDev.AfiseazaWBS = False
        Me.DSTrvInvObDev.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DSTrvInvObDev.AutoCheckFii = False
        Me.DSTrvInvObDev.BackColor = System.Drawing.SystemColors.Control
        Me.DSTrvInvObDev.codParinteTop = CType(0, Long)
        Me.DSTrvInvObDev.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DSTrvInvObDev.ImageIndex = 0
        Me.DSTrvInvObDev.Indent = 20
        Me.DSTrvInvObDev.ItemHeight = 25
        Me.DSTrvInvObDev.Location = New System.Drawing.Point(3, 2)
        Me.DSTrvInvObDev.Name = "DSTrvInvObDev"
        Me.DSTrvInvObDev.OrdonareNoduriInParinte = Nothing
        Me.DSTrvInvObDev.PierdeSelectiaLaClick = False
        Me.DSTrvInvObDev.SelectedDataSourceNode = Nothing
        Me.DSTrvInvObDev.SelectedImageIndex = 0
        Me.DSTrvInvObDev.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.DSTrvInvObDev.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.DSTrvInvObDev.SelectedNodeKeepsNodeIcon = False
        Me.DSTrvInvObDev.SelectNodeAfterEdit = True
        Me.DSTrvInvObDev.SelectNodeOnMouseDown = False
        Me.DSTrvInvObDev.ShowNodeToolTips = True
        Me.DSTrvInvObDev.Size = New System.Drawing.Size(286, 459)
        Me.DSTrvInvObDev.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(159, 467)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 23)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(227, 467)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAdauga
        '
        Me.btnAdauga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdauga.Enabled = False
        Me.btnAdauga.Location = New System.Drawing.Point(159, 467)
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(62, 23)
        Me.btnAdauga.TabIndex = 9
        Me.btnAdauga.Text = "Adauga"
        Me.btnAdauga.UseVisualStyleBackColor = True
        Me.btnAdauga.Visible = False
        '
        'frmEchipamenteExistente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 497)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdauga)
        Me.Controls.Add(Me.DSTrvInvObDev)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmEchipamenteExistente"
        Me.Text = "Alegeti lista de echipamente"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DSTrvInvObDev As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAdauga As System.Windows.Forms.Button
End Class
