<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptiuniImportDevizeDoclib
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
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.grbMatDinLista = New System.Windows.Forms.GroupBox()
        Me.rbtMatDir = New System.Windows.Forms.RadioButton()
        Me.rbtMatDinLista = New System.Windows.Forms.RadioButton()
        Me.grbMatMarunt = New System.Windows.Forms.GroupBox()
        Me.rbtMatMaruntNeaplicat = New System.Windows.Forms.RadioButton()
        Me.rbtMatMaruntAplicat = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.grbC6 = New System.Windows.Forms.GroupBox()
        Me.rbtPreluareDenumireF3 = New System.Windows.Forms.RadioButton()
        Me.rbtPreluareDenumireC6 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbtPreluarePU_C6 = New System.Windows.Forms.RadioButton()
        Me.rbtPreluarePU_F3 = New System.Windows.Forms.RadioButton()
        Me.grbMatDinLista.SuspendLayout()
        Me.grbMatMarunt.SuspendLayout()
        Me.grbC6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(777, 43)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "Alegeti comportamentul urmatoarelor tipuri de resurse; comportament dictat de modu" & _
            "l de generare al fisierelor O60"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbMatDinLista
        '
        Me.grbMatDinLista.Controls.Add(Me.rbtMatDir)
        Me.grbMatDinLista.Controls.Add(Me.rbtMatDinLista)
        Me.grbMatDinLista.Location = New System.Drawing.Point(0, 46)
        Me.grbMatDinLista.Name = "grbMatDinLista"
        Me.grbMatDinLista.Size = New System.Drawing.Size(387, 106)
        Me.grbMatDinLista.TabIndex = 1
        Me.grbMatDinLista.TabStop = False
        Me.grbMatDinLista.Text = "Materialele din lista anexa (procurarea) sa fie preluate din fisierul O60 ca:"
        '
        'rbtMatDir
        '
        Me.rbtMatDir.AutoSize = True
        Me.rbtMatDir.Location = New System.Drawing.Point(12, 52)
        Me.rbtMatDir.Name = "rbtMatDir"
        Me.rbtMatDir.Size = New System.Drawing.Size(295, 30)
        Me.rbtMatDir.TabIndex = 1
        Me.rbtMatDir.Text = "Material Direct, daca investitia/devizul preluat " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "deserveste la compararea cu alt" & _
            "e investitii/devize similare"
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
        Me.rbtMatDinLista.Text = "Material din Lista enexa, daca se urmareste " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "continuarea investitiei i" & _
            "n Deviz Profesional"
        Me.rbtMatDinLista.UseVisualStyleBackColor = True
        '
        'grbMatMarunt
        '
        Me.grbMatMarunt.Controls.Add(Me.rbtMatMaruntNeaplicat)
        Me.grbMatMarunt.Controls.Add(Me.rbtMatMaruntAplicat)
        Me.grbMatMarunt.Location = New System.Drawing.Point(388, 46)
        Me.grbMatMarunt.Name = "grbMatMarunt"
        Me.grbMatMarunt.Size = New System.Drawing.Size(387, 106)
        Me.grbMatMarunt.TabIndex = 2
        Me.grbMatMarunt.TabStop = False
        Me.grbMatMarunt.Text = "Materialul marunt"
        '
        'rbtMatMaruntNeaplicat
        '
        Me.rbtMatMaruntNeaplicat.AutoSize = True
        Me.rbtMatMaruntNeaplicat.Location = New System.Drawing.Point(20, 59)
        Me.rbtMatMaruntNeaplicat.Name = "rbtMatMaruntNeaplicat"
        Me.rbtMatMaruntNeaplicat.Size = New System.Drawing.Size(361, 17)
        Me.rbtMatMaruntNeaplicat.TabIndex = 2
        Me.rbtMatMaruntNeaplicat.Text = "Sa NU se aplice la valoarea materialelor din articol (are un rol decorativ)"
        Me.rbtMatMaruntNeaplicat.UseVisualStyleBackColor = True
        '
        'rbtMatMaruntAplicat
        '
        Me.rbtMatMaruntAplicat.AutoSize = True
        Me.rbtMatMaruntAplicat.Checked = True
        Me.rbtMatMaruntAplicat.Location = New System.Drawing.Point(20, 26)
        Me.rbtMatMaruntAplicat.Name = "rbtMatMaruntAplicat"
        Me.rbtMatMaruntAplicat.Size = New System.Drawing.Size(291, 17)
        Me.rbtMatMaruntAplicat.TabIndex = 1
        Me.rbtMatMaruntAplicat.TabStop = True
        Me.rbtMatMaruntAplicat.Text = "Sa se aplice la valoarea materialelor din cadrul articolelor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rbtMatMaruntAplicat.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(684, 273)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'grbC6
        '
        Me.grbC6.Controls.Add(Me.Panel2)
        Me.grbC6.Controls.Add(Me.Panel1)
        Me.grbC6.Location = New System.Drawing.Point(0, 158)
        Me.grbC6.Name = "grbC6"
        Me.grbC6.Size = New System.Drawing.Size(775, 106)
        Me.grbC6.TabIndex = 4
        Me.grbC6.TabStop = False
        Me.grbC6.Text = "Resursele de tip Material"
        '
        'rbtPreluareDenumireF3
        '
        Me.rbtPreluareDenumireF3.Location = New System.Drawing.Point(12, 43)
        Me.rbtPreluareDenumireF3.Name = "rbtPreluareDenumireF3"
        Me.rbtPreluareDenumireF3.Size = New System.Drawing.Size(346, 31)
        Me.rbtPreluareDenumireF3.TabIndex = 2
        Me.rbtPreluareDenumireF3.Text = "Sa preia denumirea din F3 (O60) - denumirile de materiale mai lungi sunt trunchia" & _
            "te"
        Me.rbtPreluareDenumireF3.UseVisualStyleBackColor = True
        '
        'rbtPreluareDenumireC6
        '
        Me.rbtPreluareDenumireC6.Checked = True
        Me.rbtPreluareDenumireC6.Location = New System.Drawing.Point(12, 2)
        Me.rbtPreluareDenumireC6.Name = "rbtPreluareDenumireC6"
        Me.rbtPreluareDenumireC6.Size = New System.Drawing.Size(346, 38)
        Me.rbtPreluareDenumireC6.TabIndex = 1
        Me.rbtPreluareDenumireC6.TabStop = True
        Me.rbtPreluareDenumireC6.Text = "Sa preia denumirea din extrasul de materiale C6 - denumirile nu sunt trunchiate"
        Me.rbtPreluareDenumireC6.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rbtPreluareDenumireC6)
        Me.Panel1.Controls.Add(Me.rbtPreluareDenumireF3)
        Me.Panel1.Location = New System.Drawing.Point(6, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(381, 81)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rbtPreluarePU_C6)
        Me.Panel2.Controls.Add(Me.rbtPreluarePU_F3)
        Me.Panel2.Location = New System.Drawing.Point(388, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(381, 81)
        Me.Panel2.TabIndex = 4
        '
        'rbtPreluarePU_C6
        '
        Me.rbtPreluarePU_C6.Checked = True
        Me.rbtPreluarePU_C6.Location = New System.Drawing.Point(12, 2)
        Me.rbtPreluarePU_C6.Name = "rbtPreluarePU_C6"
        Me.rbtPreluarePU_C6.Size = New System.Drawing.Size(346, 38)
        Me.rbtPreluarePU_C6.TabIndex = 1
        Me.rbtPreluarePU_C6.TabStop = True
        Me.rbtPreluarePU_C6.Text = "Sa preia pretul unitar din extrasul de materiale C6 - pretul unitar este afisat cu" & _
            " 3 zecimale"
        Me.rbtPreluarePU_C6.UseVisualStyleBackColor = True
        '
        'rbtPreluarePU_F3
        '
        Me.rbtPreluarePU_F3.Location = New System.Drawing.Point(12, 43)
        Me.rbtPreluarePU_F3.Name = "rbtPreluarePU_F3"
        Me.rbtPreluarePU_F3.Size = New System.Drawing.Size(346, 31)
        Me.rbtPreluarePU_F3.TabIndex = 2
        Me.rbtPreluarePU_F3.Text = "Sa preia pretul unitar din raportul F3 (O60) - pretul unitar este afisat cu 2 zeci" & _
            "male"
        Me.rbtPreluarePU_F3.UseVisualStyleBackColor = True
        '
        'frmOptiuniImportDevizeDoclib
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(777, 308)
        Me.Controls.Add(Me.grbC6)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grbMatMarunt)
        Me.Controls.Add(Me.grbMatDinLista)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmOptiuniImportDevizeDoclib"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optiuni  import"
        Me.grbMatDinLista.ResumeLayout(False)
        Me.grbMatDinLista.PerformLayout()
        Me.grbMatMarunt.ResumeLayout(False)
        Me.grbMatMarunt.PerformLayout()
        Me.grbC6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents grbMatDinLista As System.Windows.Forms.GroupBox
    Friend WithEvents rbtMatDir As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMatDinLista As System.Windows.Forms.RadioButton
    Friend WithEvents grbMatMarunt As System.Windows.Forms.GroupBox
    Friend WithEvents rbtMatMaruntNeaplicat As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMatMaruntAplicat As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents grbC6 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtPreluareDenumireF3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPreluareDenumireC6 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbtPreluarePU_C6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPreluarePU_F3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
