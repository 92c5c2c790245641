<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipUniformizarePreturi_2012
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.grpTipUniformizare = New System.Windows.Forms.GroupBox()
        Me.rbt_PretDorit_MediuPonderat = New System.Windows.Forms.RadioButton()
        Me.rbt_PretDorit_Minim = New System.Windows.Forms.RadioButton()
        Me.rbt_PretDorit_Maxim = New System.Windows.Forms.RadioButton()
        Me.rbt_PretDorit_Actual = New System.Windows.Forms.RadioButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpTipUniformizareResurse = New System.Windows.Forms.GroupBox()
        Me.rbt_Identificare_SimbUm = New System.Windows.Forms.RadioButton()
        Me.rbt_Identificare_SimbDenUm = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbt_Uniformizare_PastrarePretSetareSporPret = New System.Windows.Forms.RadioButton()
        Me.rbt_Uniformizare_ModificarePretResetareSporPret = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbt_Aplica_ToateResursele = New System.Windows.Forms.RadioButton()
        Me.rbt_Aplica_TabSelectat = New System.Windows.Forms.RadioButton()
        Me.rbt_Aplica_Selectie = New System.Windows.Forms.RadioButton()
        Me.chkResetareSporPret = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkSetarePretCuSpor = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpTipUniformizare.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTipUniformizareResurse.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(529, 181)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'grpTipUniformizare
        '
        Me.grpTipUniformizare.Controls.Add(Me.rbt_PretDorit_MediuPonderat)
        Me.grpTipUniformizare.Controls.Add(Me.rbt_PretDorit_Minim)
        Me.grpTipUniformizare.Controls.Add(Me.rbt_PretDorit_Maxim)
        Me.grpTipUniformizare.Controls.Add(Me.rbt_PretDorit_Actual)
        Me.grpTipUniformizare.Location = New System.Drawing.Point(351, 16)
        Me.grpTipUniformizare.Name = "grpTipUniformizare"
        Me.grpTipUniformizare.Size = New System.Drawing.Size(142, 153)
        Me.grpTipUniformizare.TabIndex = 2
        Me.grpTipUniformizare.TabStop = False
        Me.grpTipUniformizare.Text = "Pretul dorit"
        '
        'rbt_PretDorit_MediuPonderat
        '
        Me.rbt_PretDorit_MediuPonderat.AutoSize = True
        Me.rbt_PretDorit_MediuPonderat.Checked = True
        Me.rbt_PretDorit_MediuPonderat.Location = New System.Drawing.Point(11, 33)
        Me.rbt_PretDorit_MediuPonderat.Name = "rbt_PretDorit_MediuPonderat"
        Me.rbt_PretDorit_MediuPonderat.Size = New System.Drawing.Size(120, 17)
        Me.rbt_PretDorit_MediuPonderat.TabIndex = 4
        Me.rbt_PretDorit_MediuPonderat.TabStop = True
        Me.rbt_PretDorit_MediuPonderat.Text = "Pret mediu ponderat"
        Me.rbt_PretDorit_MediuPonderat.UseVisualStyleBackColor = True
        '
        'rbt_PretDorit_Minim
        '
        Me.rbt_PretDorit_Minim.AutoSize = True
        Me.rbt_PretDorit_Minim.Location = New System.Drawing.Point(11, 102)
        Me.rbt_PretDorit_Minim.Name = "rbt_PretDorit_Minim"
        Me.rbt_PretDorit_Minim.Size = New System.Drawing.Size(73, 17)
        Me.rbt_PretDorit_Minim.TabIndex = 3
        Me.rbt_PretDorit_Minim.Text = "Pret minim"
        Me.rbt_PretDorit_Minim.UseVisualStyleBackColor = True
        '
        'rbt_PretDorit_Maxim
        '
        Me.rbt_PretDorit_Maxim.AutoSize = True
        Me.rbt_PretDorit_Maxim.Location = New System.Drawing.Point(11, 79)
        Me.rbt_PretDorit_Maxim.Name = "rbt_PretDorit_Maxim"
        Me.rbt_PretDorit_Maxim.Size = New System.Drawing.Size(76, 17)
        Me.rbt_PretDorit_Maxim.TabIndex = 2
        Me.rbt_PretDorit_Maxim.Text = "Pret maxim"
        Me.rbt_PretDorit_Maxim.UseVisualStyleBackColor = True
        '
        'rbt_PretDorit_Actual
        '
        Me.rbt_PretDorit_Actual.AutoSize = True
        Me.rbt_PretDorit_Actual.Location = New System.Drawing.Point(11, 56)
        Me.rbt_PretDorit_Actual.Name = "rbt_PretDorit_Actual"
        Me.rbt_PretDorit_Actual.Size = New System.Drawing.Size(76, 17)
        Me.rbt_PretDorit_Actual.TabIndex = 1
        Me.rbt_PretDorit_Actual.Text = "Pret actual"
        Me.rbt_PretDorit_Actual.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'grpTipUniformizareResurse
        '
        Me.grpTipUniformizareResurse.Controls.Add(Me.rbt_Identificare_SimbUm)
        Me.grpTipUniformizareResurse.Controls.Add(Me.rbt_Identificare_SimbDenUm)
        Me.grpTipUniformizareResurse.Location = New System.Drawing.Point(9, 16)
        Me.grpTipUniformizareResurse.Name = "grpTipUniformizareResurse"
        Me.grpTipUniformizareResurse.Size = New System.Drawing.Size(170, 152)
        Me.grpTipUniformizareResurse.TabIndex = 4
        Me.grpTipUniformizareResurse.TabStop = False
        Me.grpTipUniformizareResurse.Text = "Criteriu identificare resurse"
        '
        'rbt_Identificare_SimbUm
        '
        Me.rbt_Identificare_SimbUm.AutoSize = True
        Me.rbt_Identificare_SimbUm.Location = New System.Drawing.Point(20, 79)
        Me.rbt_Identificare_SimbUm.Name = "rbt_Identificare_SimbUm"
        Me.rbt_Identificare_SimbUm.Size = New System.Drawing.Size(82, 17)
        Me.rbt_Identificare_SimbUm.TabIndex = 1
        Me.rbt_Identificare_SimbUm.Text = "Simbol,  UM"
        Me.rbt_Identificare_SimbUm.UseVisualStyleBackColor = True
        '
        'rbt_Identificare_SimbDenUm
        '
        Me.rbt_Identificare_SimbDenUm.AutoSize = True
        Me.rbt_Identificare_SimbDenUm.Checked = True
        Me.rbt_Identificare_SimbDenUm.Location = New System.Drawing.Point(20, 56)
        Me.rbt_Identificare_SimbDenUm.Name = "rbt_Identificare_SimbDenUm"
        Me.rbt_Identificare_SimbDenUm.Size = New System.Drawing.Size(130, 17)
        Me.rbt_Identificare_SimbDenUm.TabIndex = 0
        Me.rbt_Identificare_SimbDenUm.TabStop = True
        Me.rbt_Identificare_SimbDenUm.Text = "Simbol, Denumire, UM"
        Me.rbt_Identificare_SimbDenUm.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbt_Uniformizare_PastrarePretSetareSporPret)
        Me.GroupBox1.Controls.Add(Me.rbt_Uniformizare_ModificarePretResetareSporPret)
        Me.GroupBox1.Location = New System.Drawing.Point(862, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 132)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tip uniformizare pret"
        '
        'rbt_Uniformizare_PastrarePretSetareSporPret
        '
        Me.rbt_Uniformizare_PastrarePretSetareSporPret.AutoSize = True
        Me.rbt_Uniformizare_PastrarePretSetareSporPret.Location = New System.Drawing.Point(19, 72)
        Me.rbt_Uniformizare_PastrarePretSetareSporPret.Name = "rbt_Uniformizare_PastrarePretSetareSporPret"
        Me.rbt_Uniformizare_PastrarePretSetareSporPret.Size = New System.Drawing.Size(176, 17)
        Me.rbt_Uniformizare_PastrarePretSetareSporPret.TabIndex = 4
        Me.rbt_Uniformizare_PastrarePretSetareSporPret.Text = "Pastrare pret cu setare spor pret"
        Me.rbt_Uniformizare_PastrarePretSetareSporPret.UseVisualStyleBackColor = True
        '
        'rbt_Uniformizare_ModificarePretResetareSporPret
        '
        Me.rbt_Uniformizare_ModificarePretResetareSporPret.AutoSize = True
        Me.rbt_Uniformizare_ModificarePretResetareSporPret.Checked = True
        Me.rbt_Uniformizare_ModificarePretResetareSporPret.Location = New System.Drawing.Point(19, 44)
        Me.rbt_Uniformizare_ModificarePretResetareSporPret.Name = "rbt_Uniformizare_ModificarePretResetareSporPret"
        Me.rbt_Uniformizare_ModificarePretResetareSporPret.Size = New System.Drawing.Size(195, 17)
        Me.rbt_Uniformizare_ModificarePretResetareSporPret.TabIndex = 2
        Me.rbt_Uniformizare_ModificarePretResetareSporPret.TabStop = True
        Me.rbt_Uniformizare_ModificarePretResetareSporPret.Text = "Modificare pret cu resetare spor pret"
        Me.rbt_Uniformizare_ModificarePretResetareSporPret.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbt_Aplica_ToateResursele)
        Me.GroupBox2.Controls.Add(Me.rbt_Aplica_TabSelectat)
        Me.GroupBox2.Controls.Add(Me.rbt_Aplica_Selectie)
        Me.GroupBox2.Location = New System.Drawing.Point(194, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(142, 153)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Aplicat la"
        '
        'rbt_Aplica_ToateResursele
        '
        Me.rbt_Aplica_ToateResursele.AutoSize = True
        Me.rbt_Aplica_ToateResursele.Checked = True
        Me.rbt_Aplica_ToateResursele.Location = New System.Drawing.Point(22, 45)
        Me.rbt_Aplica_ToateResursele.Name = "rbt_Aplica_ToateResursele"
        Me.rbt_Aplica_ToateResursele.Size = New System.Drawing.Size(98, 17)
        Me.rbt_Aplica_ToateResursele.TabIndex = 4
        Me.rbt_Aplica_ToateResursele.TabStop = True
        Me.rbt_Aplica_ToateResursele.Text = "Toate resursele"
        Me.rbt_Aplica_ToateResursele.UseVisualStyleBackColor = True
        '
        'rbt_Aplica_TabSelectat
        '
        Me.rbt_Aplica_TabSelectat.AutoSize = True
        Me.rbt_Aplica_TabSelectat.Location = New System.Drawing.Point(22, 68)
        Me.rbt_Aplica_TabSelectat.Name = "rbt_Aplica_TabSelectat"
        Me.rbt_Aplica_TabSelectat.Size = New System.Drawing.Size(96, 17)
        Me.rbt_Aplica_TabSelectat.TabIndex = 2
        Me.rbt_Aplica_TabSelectat.Text = "tabelul selectat"
        Me.rbt_Aplica_TabSelectat.UseVisualStyleBackColor = True
        '
        'rbt_Aplica_Selectie
        '
        Me.rbt_Aplica_Selectie.AutoSize = True
        Me.rbt_Aplica_Selectie.Location = New System.Drawing.Point(22, 91)
        Me.rbt_Aplica_Selectie.Name = "rbt_Aplica_Selectie"
        Me.rbt_Aplica_Selectie.Size = New System.Drawing.Size(63, 17)
        Me.rbt_Aplica_Selectie.TabIndex = 1
        Me.rbt_Aplica_Selectie.Text = "Selectie"
        Me.rbt_Aplica_Selectie.UseVisualStyleBackColor = True
        '
        'chkResetareSporPret
        '
        Me.chkResetareSporPret.AutoSize = True
        Me.chkResetareSporPret.Location = New System.Drawing.Point(26, 55)
        Me.chkResetareSporPret.Name = "chkResetareSporPret"
        Me.chkResetareSporPret.Size = New System.Drawing.Size(113, 17)
        Me.chkResetareSporPret.TabIndex = 5
        Me.chkResetareSporPret.Text = "Resetare spor pret"
        Me.chkResetareSporPret.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkSetarePretCuSpor)
        Me.GroupBox3.Controls.Add(Me.chkResetareSporPret)
        Me.GroupBox3.Location = New System.Drawing.Point(508, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(169, 152)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Optiuni"
        '
        'chkSetarePretCuSpor
        '
        Me.chkSetarePretCuSpor.AutoSize = True
        Me.chkSetarePretCuSpor.Location = New System.Drawing.Point(26, 81)
        Me.chkSetarePretCuSpor.Name = "chkSetarePretCuSpor"
        Me.chkSetarePretCuSpor.Size = New System.Drawing.Size(116, 17)
        Me.chkSetarePretCuSpor.TabIndex = 6
        Me.chkSetarePretCuSpor.Text = "Setare pret cu spor"
        Me.chkSetarePretCuSpor.UseVisualStyleBackColor = True
        '
        'frmTipUniformizarePreturi_2012
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(687, 219)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpTipUniformizareResurse)
        Me.Controls.Add(Me.grpTipUniformizare)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTipUniformizarePreturi_2012"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tip uniformizare preturi"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpTipUniformizare.ResumeLayout(False)
        Me.grpTipUniformizare.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTipUniformizareResurse.ResumeLayout(False)
        Me.grpTipUniformizareResurse.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents OK_Button As System.Windows.Forms.Button
    Private WithEvents Cancel_Button As System.Windows.Forms.Button
    Private WithEvents grpTipUniformizare As System.Windows.Forms.GroupBox
    Private WithEvents rbt_PretDorit_Minim As System.Windows.Forms.RadioButton
    Private WithEvents rbt_PretDorit_Maxim As System.Windows.Forms.RadioButton
    Private WithEvents rbt_PretDorit_Actual As System.Windows.Forms.RadioButton
    Private WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents rbt_PretDorit_MediuPonderat As System.Windows.Forms.RadioButton
    Private WithEvents grpTipUniformizareResurse As System.Windows.Forms.GroupBox
    Private WithEvents rbt_Identificare_SimbUm As System.Windows.Forms.RadioButton
    Private WithEvents rbt_Identificare_SimbDenUm As System.Windows.Forms.RadioButton
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents rbt_Uniformizare_PastrarePretSetareSporPret As System.Windows.Forms.RadioButton
    Private WithEvents rbt_Uniformizare_ModificarePretResetareSporPret As System.Windows.Forms.RadioButton
    Private WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents rbt_Aplica_ToateResursele As System.Windows.Forms.RadioButton
    Private WithEvents rbt_Aplica_TabSelectat As System.Windows.Forms.RadioButton
    Private WithEvents rbt_Aplica_Selectie As System.Windows.Forms.RadioButton
    Private WithEvents chkResetareSporPret As System.Windows.Forms.CheckBox
    Private WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents chkSetarePretCuSpor As System.Windows.Forms.CheckBox
End Class
