<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigurareSalvare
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
        Me.components = New System.ComponentModel.Container
        Me.grpCategorii = New System.Windows.Forms.GroupBox
        Me.cbResurseDirecte = New System.Windows.Forms.CheckBox
        Me.cbArticole = New System.Windows.Forms.CheckBox
        Me.cbNormeCompuse = New System.Windows.Forms.CheckBox
        Me.grpNivel = New System.Windows.Forms.GroupBox
        Me.rdbSimbolUM_art = New System.Windows.Forms.RadioButton
        Me.rdbSimbolDenumireUM_art = New System.Windows.Forms.RadioButton
        Me.rdbSimbol_art = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdbDenumireUM_res = New System.Windows.Forms.RadioButton
        Me.rdbSimbolUM_res = New System.Windows.Forms.RadioButton
        Me.rdbSimbolDenumireUM_res = New System.Windows.Forms.RadioButton
        Me.rdbSimbol_res = New System.Windows.Forms.RadioButton
        Me.grpCategorii.SuspendLayout()
        Me.grpNivel.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpCategorii
        '
        Me.grpCategorii.Controls.Add(Me.cbResurseDirecte)
        Me.grpCategorii.Controls.Add(Me.cbArticole)
        Me.grpCategorii.Controls.Add(Me.cbNormeCompuse)
        Me.grpCategorii.Location = New System.Drawing.Point(12, 12)
        Me.grpCategorii.Name = "grpCategorii"
        Me.grpCategorii.Size = New System.Drawing.Size(141, 109)
        Me.grpCategorii.TabIndex = 0
        Me.grpCategorii.TabStop = False
        Me.grpCategorii.Text = "Categorii"
        '
        'cbResurseDirecte
        '
        Me.cbResurseDirecte.AutoSize = True
        Me.cbResurseDirecte.Checked = True
        Me.cbResurseDirecte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbResurseDirecte.Location = New System.Drawing.Point(6, 65)
        Me.cbResurseDirecte.Name = "cbResurseDirecte"
        Me.cbResurseDirecte.Size = New System.Drawing.Size(100, 17)
        Me.cbResurseDirecte.TabIndex = 2
        Me.cbResurseDirecte.Text = "Resurse directe"
        Me.cbResurseDirecte.UseVisualStyleBackColor = True
        '
        'cbArticole
        '
        Me.cbArticole.AutoSize = True
        Me.cbArticole.Checked = True
        Me.cbArticole.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbArticole.Location = New System.Drawing.Point(6, 42)
        Me.cbArticole.Name = "cbArticole"
        Me.cbArticole.Size = New System.Drawing.Size(61, 17)
        Me.cbArticole.TabIndex = 1
        Me.cbArticole.Text = "Articole"
        Me.cbArticole.UseVisualStyleBackColor = True
        '
        'cbNormeCompuse
        '
        Me.cbNormeCompuse.AutoSize = True
        Me.cbNormeCompuse.Checked = True
        Me.cbNormeCompuse.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNormeCompuse.Location = New System.Drawing.Point(6, 19)
        Me.cbNormeCompuse.Name = "cbNormeCompuse"
        Me.cbNormeCompuse.Size = New System.Drawing.Size(103, 17)
        Me.cbNormeCompuse.TabIndex = 0
        Me.cbNormeCompuse.Text = "Norme compuse"
        Me.cbNormeCompuse.UseVisualStyleBackColor = True
        '
        'grpNivel
        '
        Me.grpNivel.Controls.Add(Me.rdbSimbolUM_art)
        Me.grpNivel.Controls.Add(Me.rdbSimbolDenumireUM_art)
        Me.grpNivel.Controls.Add(Me.rdbSimbol_art)
        Me.grpNivel.Location = New System.Drawing.Point(159, 12)
        Me.grpNivel.Name = "grpNivel"
        Me.grpNivel.Size = New System.Drawing.Size(230, 109)
        Me.grpNivel.TabIndex = 1
        Me.grpNivel.TabStop = False
        Me.grpNivel.Text = "Echivalare Norme Compuse si Articole dupa"
        '
        'rdbSimbolUM_art
        '
        Me.rdbSimbolUM_art.AutoSize = True
        Me.rdbSimbolUM_art.Checked = True
        Me.rdbSimbolUM_art.Location = New System.Drawing.Point(6, 42)
        Me.rdbSimbolUM_art.Name = "rdbSimbolUM_art"
        Me.rdbSimbolUM_art.Size = New System.Drawing.Size(148, 17)
        Me.rdbSimbolUM_art.TabIndex = 2
        Me.rdbSimbolUM_art.TabStop = True
        Me.rdbSimbolUM_art.Text = "Simbol si um (recomandat)"
        Me.rdbSimbolUM_art.UseVisualStyleBackColor = True
        '
        'rdbSimbolDenumireUM_art
        '
        Me.rdbSimbolDenumireUM_art.AutoSize = True
        Me.rdbSimbolDenumireUM_art.Location = New System.Drawing.Point(6, 19)
        Me.rdbSimbolDenumireUM_art.Name = "rdbSimbolDenumireUM_art"
        Me.rdbSimbolDenumireUM_art.Size = New System.Drawing.Size(132, 17)
        Me.rdbSimbolDenumireUM_art.TabIndex = 1
        Me.rdbSimbolDenumireUM_art.Text = "Simbol, denumire si um"
        Me.rdbSimbolDenumireUM_art.UseVisualStyleBackColor = True
        '
        'rdbSimbol_art
        '
        Me.rdbSimbol_art.AutoSize = True
        Me.rdbSimbol_art.Location = New System.Drawing.Point(6, 65)
        Me.rdbSimbol_art.Name = "rdbSimbol_art"
        Me.rdbSimbol_art.Size = New System.Drawing.Size(80, 17)
        Me.rdbSimbol_art.TabIndex = 0
        Me.rdbSimbol_art.Text = "Doar simbol"
        Me.rdbSimbol_art.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(398, 127)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(488, 127)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdbDenumireUM_res)
        Me.GroupBox1.Controls.Add(Me.rdbSimbolUM_res)
        Me.GroupBox1.Controls.Add(Me.rdbSimbolDenumireUM_res)
        Me.GroupBox1.Controls.Add(Me.rdbSimbol_res)
        Me.GroupBox1.Location = New System.Drawing.Point(395, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 109)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Echivalare resurse dupa"
        '
        'rdbDenumireUM_res
        '
        Me.rdbDenumireUM_res.AutoSize = True
        Me.rdbDenumireUM_res.Location = New System.Drawing.Point(6, 86)
        Me.rdbDenumireUM_res.Name = "rdbDenumireUM_res"
        Me.rdbDenumireUM_res.Size = New System.Drawing.Size(100, 17)
        Me.rdbDenumireUM_res.TabIndex = 3
        Me.rdbDenumireUM_res.Text = "Denumire si UM"
        Me.rdbDenumireUM_res.UseVisualStyleBackColor = True
        '
        'rdbSimbolUM_res
        '
        Me.rdbSimbolUM_res.AutoSize = True
        Me.rdbSimbolUM_res.Checked = True
        Me.rdbSimbolUM_res.Location = New System.Drawing.Point(6, 42)
        Me.rdbSimbolUM_res.Name = "rdbSimbolUM_res"
        Me.rdbSimbolUM_res.Size = New System.Drawing.Size(148, 17)
        Me.rdbSimbolUM_res.TabIndex = 2
        Me.rdbSimbolUM_res.TabStop = True
        Me.rdbSimbolUM_res.Text = "Simbol si um (recomandat)"
        Me.rdbSimbolUM_res.UseVisualStyleBackColor = True
        '
        'rdbSimbolDenumireUM_res
        '
        Me.rdbSimbolDenumireUM_res.AutoSize = True
        Me.rdbSimbolDenumireUM_res.Location = New System.Drawing.Point(6, 19)
        Me.rdbSimbolDenumireUM_res.Name = "rdbSimbolDenumireUM_res"
        Me.rdbSimbolDenumireUM_res.Size = New System.Drawing.Size(132, 17)
        Me.rdbSimbolDenumireUM_res.TabIndex = 1
        Me.rdbSimbolDenumireUM_res.Text = "Simbol, denumire si um"
        Me.rdbSimbolDenumireUM_res.UseVisualStyleBackColor = True
        '
        'rdbSimbol_res
        '
        Me.rdbSimbol_res.AutoSize = True
        Me.rdbSimbol_res.Location = New System.Drawing.Point(6, 65)
        Me.rdbSimbol_res.Name = "rdbSimbol_res"
        Me.rdbSimbol_res.Size = New System.Drawing.Size(80, 17)
        Me.rdbSimbol_res.TabIndex = 0
        Me.rdbSimbol_res.Text = "Doar simbol"
        Me.rdbSimbol_res.UseVisualStyleBackColor = True
        '
        'frmConfigurareSalvare
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(574, 158)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpNivel)
        Me.Controls.Add(Me.grpCategorii)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmConfigurareSalvare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurare salvare"
        Me.grpCategorii.ResumeLayout(False)
        Me.grpCategorii.PerformLayout()
        Me.grpNivel.ResumeLayout(False)
        Me.grpNivel.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents grpCategorii As System.Windows.Forms.GroupBox
    Private WithEvents grpNivel As System.Windows.Forms.GroupBox
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents cbResurseDirecte As System.Windows.Forms.CheckBox
    Private WithEvents cbArticole As System.Windows.Forms.CheckBox
    Private WithEvents cbNormeCompuse As System.Windows.Forms.CheckBox
    Private WithEvents rdbSimbolDenumireUM_art As System.Windows.Forms.RadioButton
    Private WithEvents rdbSimbol_art As System.Windows.Forms.RadioButton
    Private WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents rdbSimbolUM_art As System.Windows.Forms.RadioButton
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents rdbDenumireUM_res As System.Windows.Forms.RadioButton
    Private WithEvents rdbSimbolUM_res As System.Windows.Forms.RadioButton
    Private WithEvents rdbSimbolDenumireUM_res As System.Windows.Forms.RadioButton
    Private WithEvents rdbSimbol_res As System.Windows.Forms.RadioButton
End Class
