<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalvareCaDeviz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalvareCaDeviz))
        Me.treeInvestitii = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.txtDenumire = New System.Windows.Forms.TextBox()
        Me.lblDenumire = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'treeInvestitii
        '
        Me.treeInvestitii.AfiseazaPozitieConcatenat = False
        Me.treeInvestitii.AfiseazaSimbol = False
        Me.treeInvestitii.AfiseazaWBS = False
        Me.treeInvestitii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.treeInvestitii.AutoCheckFii = False
        Me.treeInvestitii.BackColor = System.Drawing.SystemColors.Control
        Me.treeInvestitii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.treeInvestitii.codParinteTop = CType(0, Long)
        Me.treeInvestitii.ImageIndex = 0
        Me.treeInvestitii.Indent = 20
        Me.treeInvestitii.ItemHeight = 25
        Me.treeInvestitii.Location = New System.Drawing.Point(12, 31)
        Me.treeInvestitii.Name = "treeInvestitii"
        Me.treeInvestitii.OrdonareNoduriInParinte = Nothing
        Me.treeInvestitii.PierdeSelectiaLaClick = False
        Me.treeInvestitii.SelectedDataSourceNode = Nothing
        Me.treeInvestitii.SelectedImageIndex = 0
        Me.treeInvestitii.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.treeInvestitii.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.treeInvestitii.SelectedNodeKeepsNodeIcon = False
        Me.treeInvestitii.SelectNodeAfterEdit = True
        Me.treeInvestitii.SelectNodeOnMouseDown = False
        Me.treeInvestitii.Size = New System.Drawing.Size(323, 271)
        Me.treeInvestitii.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(260, 353)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(179, 353)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'txtDenumire
        '
        Me.txtDenumire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenumire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenumire.Location = New System.Drawing.Point(15, 327)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(320, 20)
        Me.txtDenumire.TabIndex = 1
        '
        'lblDenumire
        '
        Me.lblDenumire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDenumire.AutoSize = True
        Me.lblDenumire.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenumire.Location = New System.Drawing.Point(12, 308)
        Me.lblDenumire.Name = "lblDenumire"
        Me.lblDenumire.Size = New System.Drawing.Size(77, 15)
        Me.lblDenumire.TabIndex = 0
        Me.lblDenumire.Text = "Nume deviz :"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblTitlu
        '
        Me.lblTitlu.AutoSize = True
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(12, 7)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(180, 15)
        Me.lblTitlu.TabIndex = 1
        Me.lblTitlu.Text = "Selectati obiectul de destinatie :"
        '
        'frmSalvareCaDeviz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 388)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.treeInvestitii)
        Me.Controls.Add(Me.lblDenumire)
        Me.Controls.Add(Me.txtDenumire)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSalvareCaDeviz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Salvare deviz ca..."
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents lblDenumire As System.Windows.Forms.Label
    Friend WithEvents treeInvestitii As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents TimerStart As System.Windows.Forms.Timer

End Class
