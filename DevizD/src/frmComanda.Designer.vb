Option Compare Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComanda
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
        Me.ckbLstOferte = New System.Windows.Forms.CheckedListBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tab = New System.Windows.Forms.TabControl
        Me.tabOferte = New System.Windows.Forms.TabPage
        Me.tabNorme = New System.Windows.Forms.TabPage
        Me.tabIndici = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnComanda = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tab.SuspendLayout()
        Me.tabOferte.SuspendLayout()
        Me.SuspendLayout()
        '
        'ckbLstOferte
        '
        Me.ckbLstOferte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ckbLstOferte.FormattingEnabled = True
        Me.ckbLstOferte.Location = New System.Drawing.Point(3, 3)
        Me.ckbLstOferte.Name = "ckbLstOferte"
        Me.ckbLstOferte.Size = New System.Drawing.Size(428, 394)
        Me.ckbLstOferte.TabIndex = 0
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.tab)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnComanda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCancel)
        Me.SplitContainer1.Size = New System.Drawing.Size(442, 496)
        Me.SplitContainer1.SplitterDistance = 462
        Me.SplitContainer1.TabIndex = 1
        '
        'tab
        '
        Me.tab.Controls.Add(Me.tabOferte)
        Me.tab.Controls.Add(Me.tabNorme)
        Me.tab.Controls.Add(Me.tabIndici)
        Me.tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab.Location = New System.Drawing.Point(0, 28)
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(442, 434)
        Me.tab.TabIndex = 2
        '
        'tabOferte
        '
        Me.tabOferte.Controls.Add(Me.ckbLstOferte)
        Me.tabOferte.Location = New System.Drawing.Point(4, 22)
        Me.tabOferte.Name = "tabOferte"
        Me.tabOferte.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOferte.Size = New System.Drawing.Size(434, 408)
        Me.tabOferte.TabIndex = 0
        Me.tabOferte.Text = "Oferte"
        Me.tabOferte.UseVisualStyleBackColor = True
        '
        'tabNorme
        '
        Me.tabNorme.Location = New System.Drawing.Point(4, 22)
        Me.tabNorme.Name = "tabNorme"
        Me.tabNorme.Padding = New System.Windows.Forms.Padding(3)
        Me.tabNorme.Size = New System.Drawing.Size(434, 408)
        Me.tabNorme.TabIndex = 1
        Me.tabNorme.Text = "Norme"
        Me.tabNorme.UseVisualStyleBackColor = True
        '
        'tabIndici
        '
        Me.tabIndici.Location = New System.Drawing.Point(4, 22)
        Me.tabIndici.Name = "tabIndici"
        Me.tabIndici.Size = New System.Drawing.Size(434, 408)
        Me.tabIndici.TabIndex = 2
        Me.tabIndici.Text = "Indici"
        Me.tabIndici.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(442, 28)
        Me.Panel1.TabIndex = 3
        '
        'btnComanda
        '
        Me.btnComanda.Location = New System.Drawing.Point(274, 2)
        Me.btnComanda.Name = "btnComanda"
        Me.btnComanda.Size = New System.Drawing.Size(75, 23)
        Me.btnComanda.TabIndex = 0
        Me.btnComanda.Text = "&Printeaza"
        Me.btnComanda.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(355, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmComanda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 496)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmComanda"
        Me.Text = "Formular Comanda"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.tab.ResumeLayout(False)
        Me.tabOferte.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ckbLstOferte As System.Windows.Forms.CheckedListBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tab As System.Windows.Forms.TabControl
    Friend WithEvents tabOferte As System.Windows.Forms.TabPage
    Friend WithEvents tabNorme As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents tabIndici As System.Windows.Forms.TabPage
    Friend WithEvents btnComanda As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
