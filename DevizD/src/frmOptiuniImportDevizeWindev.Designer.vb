<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptiuniImportDevizeWindev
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
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.grbMatDinLista = New System.Windows.Forms.GroupBox
        Me.rbtMatDir = New System.Windows.Forms.RadioButton
        Me.rbtMatDinLista = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.grbMatDinLista.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(545, 43)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "Alegeti comportamentul urmatoarelor tipuri de resurse"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbMatDinLista
        '
        Me.grbMatDinLista.Controls.Add(Me.rbtMatDir)
        Me.grbMatDinLista.Controls.Add(Me.rbtMatDinLista)
        Me.grbMatDinLista.Location = New System.Drawing.Point(0, 46)
        Me.grbMatDinLista.Name = "grbMatDinLista"
        Me.grbMatDinLista.Size = New System.Drawing.Size(545, 106)
        Me.grbMatDinLista.TabIndex = 1
        Me.grbMatDinLista.TabStop = False
        Me.grbMatDinLista.Text = "Materialele din lista anexa (procurarea) sa fie preluate din fisierul F3.txt ca:"
        '
        'rbtMatDir
        '
        Me.rbtMatDir.AutoSize = True
        Me.rbtMatDir.Location = New System.Drawing.Point(12, 52)
        Me.rbtMatDir.Name = "rbtMatDir"
        Me.rbtMatDir.Size = New System.Drawing.Size(295, 30)
        Me.rbtMatDir.TabIndex = 1
        Me.rbtMatDir.Text = "Material Direct, daca investitia/devizul preluat " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "deserveste la compararea cu alte " & _
            "investitii/devize similare"
        Me.rbtMatDir.UseVisualStyleBackColor = True
        '
        'rbtMatDinLista
        '
        Me.rbtMatDinLista.AutoSize = True
        Me.rbtMatDinLista.Checked = True
        Me.rbtMatDinLista.Location = New System.Drawing.Point(12, 19)
        Me.rbtMatDinLista.Name = "rbtMatDinLista"
        Me.rbtMatDinLista.Size = New System.Drawing.Size(232, 30)
        Me.rbtMatDinLista.TabIndex = 0
        Me.rbtMatDinLista.TabStop = True
        Me.rbtMatDinLista.Text = "Material din Lista enexa, daca se urmareste " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "continuarea investitiei in Deviz P" & _
            "rofesional"
        Me.rbtMatDinLista.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(452, 164)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmOptiuniImportDevizeWindev
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(545, 199)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grbMatDinLista)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmOptiuniImportDevizeWindev"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optiuni  import"
        Me.grbMatDinLista.ResumeLayout(False)
        Me.grbMatDinLista.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents grbMatDinLista As System.Windows.Forms.GroupBox
    Friend WithEvents rbtMatDir As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMatDinLista As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
