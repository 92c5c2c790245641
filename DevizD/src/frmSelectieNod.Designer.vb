<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectieNod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectieNod))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnIesire = New System.Windows.Forms.Button()
        Me.btnAccepta = New System.Windows.Forms.Button()
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.trvDevize = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnIesire)
        Me.Panel1.Controls.Add(Me.btnAccepta)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 515)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 37)
        Me.Panel1.TabIndex = 27
        '
        'btnIesire
        '
        Me.btnIesire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIesire.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIesire.Location = New System.Drawing.Point(306, 7)
        Me.btnIesire.Name = "btnIesire"
        Me.btnIesire.Size = New System.Drawing.Size(75, 23)
        Me.btnIesire.TabIndex = 1
        Me.btnIesire.Text = "Iesire"
        Me.btnIesire.UseVisualStyleBackColor = True
        '
        'btnAccepta
        '
        Me.btnAccepta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAccepta.Location = New System.Drawing.Point(225, 7)
        Me.btnAccepta.Name = "btnAccepta"
        Me.btnAccepta.Size = New System.Drawing.Size(75, 23)
        Me.btnAccepta.TabIndex = 0
        Me.btnAccepta.Text = "Accepta"
        Me.btnAccepta.UseVisualStyleBackColor = True
        '
        'lblTitlu
        '
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Padding = New System.Windows.Forms.Padding(30, 10, 10, 10)
        Me.lblTitlu.Size = New System.Drawing.Size(384, 59)
        Me.lblTitlu.TabIndex = 28
        Me.lblTitlu.Text = "Selectati nodul in care doriti sa se faca importul"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.trvDevize)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 59)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(384, 456)
        Me.Panel2.TabIndex = 29
        '
        'trvDevize
        '
        Me.trvDevize.AfiseazaPozitieConcatenat = False
        Me.trvDevize.AfiseazaPozitieInParinte = False
        Me.trvDevize.AfiseazaSimbol = False
        Me.trvDevize.AfiseazaWBS = False
        Me.trvDevize.AutoCheckFii = False
        Me.trvDevize.BackColor = System.Drawing.SystemColors.Control
        Me.trvDevize.codParinteTop = CType(0, Long)
        Me.trvDevize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvDevize.ImageIndex = 0
        Me.trvDevize.IncarcareTreeComplet = True
        Me.trvDevize.Indent = 20
        Me.trvDevize.ItemHeight = 25
        Me.trvDevize.Location = New System.Drawing.Point(0, 0)
        Me.trvDevize.Name = "trvDevize"
        Me.trvDevize.NiveluriAscunse = ""
        Me.trvDevize.OrdonareNoduriInParinte = Nothing
        Me.trvDevize.PierdeSelectiaLaClick = False
        Me.trvDevize.SelectedDataSourceNode = Nothing
        Me.trvDevize.SelectedImageIndex = 0
        Me.trvDevize.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvDevize.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvDevize.SelectedNodeKeepsNodeIcon = False
        Me.trvDevize.SelectNodeAfterEdit = True
        Me.trvDevize.SelectNodeOnMouseDown = False
        Me.trvDevize.Size = New System.Drawing.Size(384, 456)
        Me.trvDevize.TabIndex = 27
        '
        'frmSelectieNod
        '
        Me.AcceptButton = Me.btnAccepta
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnIesire
        Me.ClientSize = New System.Drawing.Size(384, 552)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmSelectieNod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selectati nodul"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnIesire As System.Windows.Forms.Button
    Friend WithEvents btnAccepta As System.Windows.Forms.Button
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents trvDevize As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
End Class
