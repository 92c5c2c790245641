<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPregatirePreturiActuale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPregatirePreturiActuale))
        Me.btnPregatire = New System.Windows.Forms.Button()
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.grbMaterialTehnologic = New System.Windows.Forms.GroupBox()
        Me.grbMaterialOferta = New System.Windows.Forms.GroupBox()
        Me.ckbPretMat_DC = New System.Windows.Forms.CheckBox()
        Me.ckbGrupaMateriale_DC = New System.Windows.Forms.CheckBox()
        Me.ckbCAEN_DC = New System.Windows.Forms.CheckBox()
        Me.ckbOfeMat_DC = New System.Windows.Forms.CheckBox()
        Me.ckbFolosit_DC = New System.Windows.Forms.CheckBox()
        Me.grbMaterialTehnologic.SuspendLayout()
        Me.grbMaterialOferta.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPregatire
        '
        Me.btnPregatire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPregatire.Location = New System.Drawing.Point(329, 234)
        Me.btnPregatire.Name = "btnPregatire"
        Me.btnPregatire.Size = New System.Drawing.Size(102, 23)
        Me.btnPregatire.TabIndex = 2
        Me.btnPregatire.Text = "Start pregatire"
        Me.btnPregatire.UseVisualStyleBackColor = True
        '
        'lblTitlu
        '
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(787, 26)
        Me.lblTitlu.TabIndex = 3
        Me.lblTitlu.Text = "Bifati operatiile care vreti sa se efectueze"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbMaterialTehnologic
        '
        Me.grbMaterialTehnologic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grbMaterialTehnologic.Controls.Add(Me.ckbFolosit_DC)
        Me.grbMaterialTehnologic.Controls.Add(Me.ckbCAEN_DC)
        Me.grbMaterialTehnologic.Controls.Add(Me.ckbGrupaMateriale_DC)
        Me.grbMaterialTehnologic.Controls.Add(Me.ckbPretMat_DC)
        Me.grbMaterialTehnologic.Location = New System.Drawing.Point(0, 29)
        Me.grbMaterialTehnologic.Name = "grbMaterialTehnologic"
        Me.grbMaterialTehnologic.Size = New System.Drawing.Size(459, 175)
        Me.grbMaterialTehnologic.TabIndex = 4
        Me.grbMaterialTehnologic.TabStop = False
        Me.grbMaterialTehnologic.Text = "MaterialTehnologic"
        '
        'grbMaterialOferta
        '
        Me.grbMaterialOferta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbMaterialOferta.Controls.Add(Me.ckbOfeMat_DC)
        Me.grbMaterialOferta.Location = New System.Drawing.Point(459, 29)
        Me.grbMaterialOferta.Name = "grbMaterialOferta"
        Me.grbMaterialOferta.Size = New System.Drawing.Size(319, 175)
        Me.grbMaterialOferta.TabIndex = 5
        Me.grbMaterialOferta.TabStop = False
        Me.grbMaterialOferta.Text = "MaterialOferta"
        '
        'ckbPretMat_DC
        '
        Me.ckbPretMat_DC.AutoSize = True
        Me.ckbPretMat_DC.Location = New System.Drawing.Point(12, 19)
        Me.ckbPretMat_DC.Name = "ckbPretMat_DC"
        Me.ckbPretMat_DC.Size = New System.Drawing.Size(243, 30)
        Me.ckbPretMat_DC.TabIndex = 0
        Me.ckbPretMat_DC.Text = "Pret_DC=ultimul Pretul de referinta disponibil" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PretMoneda_D" & _
    "C=moneda Pretului de referinta"
        Me.ckbPretMat_DC.UseVisualStyleBackColor = True
        '
        'ckbGrupaMateriale_DC
        '
        Me.ckbGrupaMateriale_DC.AutoSize = True
        Me.ckbGrupaMateriale_DC.Location = New System.Drawing.Point(12, 54)
        Me.ckbGrupaMateriale_DC.Name = "ckbGrupaMateriale_DC"
        Me.ckbGrupaMateriale_DC.Size = New System.Drawing.Size(436, 30)
        Me.ckbGrupaMateriale_DC.TabIndex = 1
        Me.ckbGrupaMateriale_DC.Text = "codGrupaMateriale_DC=codGrupaMateriale (Link_MaterialTehnologic_GrupeMateriale)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GrupaMateria" & _
    "le_DC=DenumireGrupa (GrupeMateriale)"
        Me.ckbGrupaMateriale_DC.UseVisualStyleBackColor = True
        '
        'ckbCAEN_DC
        '
        Me.ckbCAEN_DC.AutoSize = True
        Me.ckbCAEN_DC.Location = New System.Drawing.Point(12, 89)
        Me.ckbCAEN_DC.Name = "ckbCAEN_DC"
        Me.ckbCAEN_DC.Size = New System.Drawing.Size(312, 30)
        Me.ckbCAEN_DC.TabIndex = 3
        Me.ckbCAEN_DC.Text = "codCAEN_DC = codCAEN (Link_MaterialTehnologic_CPSA)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CAEN_DC= Denumire (CAEN)"
        Me.ckbCAEN_DC.UseVisualStyleBackColor = True
        '
        'ckbOfeMat_DC
        '
        Me.ckbOfeMat_DC.AutoSize = True
        Me.ckbOfeMat_DC.Location = New System.Drawing.Point(15, 19)
        Me.ckbOfeMat_DC.Name = "ckbOfeMat_DC"
        Me.ckbOfeMat_DC.Size = New System.Drawing.Size(289, 82)
        Me.ckbOfeMat_DC.TabIndex = 1
        Me.ckbOfeMat_DC.Text = resources.GetString("ckbOfeMat_DC.Text")
        Me.ckbOfeMat_DC.UseVisualStyleBackColor = True
        '
        'ckbFolosit_DC
        '
        Me.ckbFolosit_DC.AutoSize = True
        Me.ckbFolosit_DC.Location = New System.Drawing.Point(12, 125)
        Me.ckbFolosit_DC.Name = "ckbFolosit_DC"
        Me.ckbFolosit_DC.Size = New System.Drawing.Size(241, 30)
        Me.ckbFolosit_DC.TabIndex = 4
        Me.ckbFolosit_DC.Text = "FolositInLista_DC=nr de aparitii in Liste Anexe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FolositInVariante_DC=nr de apa" & _
    "ritii in Variante"
        Me.ckbFolosit_DC.UseVisualStyleBackColor = True
        '
        'frmPregatirePreturiActuale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(787, 269)
        Me.Controls.Add(Me.grbMaterialOferta)
        Me.Controls.Add(Me.grbMaterialTehnologic)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.btnPregatire)
        Me.Name = "frmPregatirePreturiActuale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pregatire PreturiActuale"
        Me.grbMaterialTehnologic.ResumeLayout(False)
        Me.grbMaterialTehnologic.PerformLayout()
        Me.grbMaterialOferta.ResumeLayout(False)
        Me.grbMaterialOferta.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPregatire As System.Windows.Forms.Button
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents grbMaterialTehnologic As System.Windows.Forms.GroupBox
    Friend WithEvents ckbPretMat_DC As System.Windows.Forms.CheckBox
    Friend WithEvents grbMaterialOferta As System.Windows.Forms.GroupBox
    Friend WithEvents ckbCAEN_DC As System.Windows.Forms.CheckBox
    Friend WithEvents ckbGrupaMateriale_DC As System.Windows.Forms.CheckBox
    Friend WithEvents ckbOfeMat_DC As System.Windows.Forms.CheckBox
    Friend WithEvents ckbFolosit_DC As System.Windows.Forms.CheckBox
End Class
