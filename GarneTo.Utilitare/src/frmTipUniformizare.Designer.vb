<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipUniformizare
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.grpDaNu = New System.Windows.Forms.GroupBox
        Me.rbNU = New System.Windows.Forms.RadioButton
        Me.rbDA = New System.Windows.Forms.RadioButton
        Me.grpTipUniformizare = New System.Windows.Forms.GroupBox
        Me.rbMediuPonderat = New System.Windows.Forms.RadioButton
        Me.rbMinim = New System.Windows.Forms.RadioButton
        Me.rbMaxim = New System.Windows.Forms.RadioButton
        Me.rbActual = New System.Windows.Forms.RadioButton
        Me.cbNoDisturb = New System.Windows.Forms.CheckBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpTipUniformizareResurse = New System.Windows.Forms.GroupBox
        Me.rbtSimbUm = New System.Windows.Forms.RadioButton
        Me.rbtSimbDenUm = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpDaNu.SuspendLayout()
        Me.grpTipUniformizare.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTipUniformizareResurse.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(523, 153)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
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
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'grpDaNu
        '
        Me.grpDaNu.Controls.Add(Me.rbNU)
        Me.grpDaNu.Controls.Add(Me.rbDA)
        Me.grpDaNu.Location = New System.Drawing.Point(12, 15)
        Me.grpDaNu.Name = "grpDaNu"
        Me.grpDaNu.Size = New System.Drawing.Size(315, 132)
        Me.grpDaNu.TabIndex = 1
        Me.grpDaNu.TabStop = False
        Me.grpDaNu.Text = "Doriti uniformizarea preturilor la resurse  (pentru cazul in care aceeasi resursa " & _
            "participa cu preturi diferite in mai multe devize din aceasta investitie)?"
        '
        'rbNU
        '
        Me.rbNU.AutoSize = True
        Me.rbNU.Location = New System.Drawing.Point(12, 73)
        Me.rbNU.Name = "rbNU"
        Me.rbNU.Size = New System.Drawing.Size(39, 17)
        Me.rbNU.TabIndex = 1
        Me.rbNU.Text = "Nu"
        Me.rbNU.UseVisualStyleBackColor = True
        '
        'rbDA
        '
        Me.rbDA.AutoSize = True
        Me.rbDA.Checked = True
        Me.rbDA.Location = New System.Drawing.Point(12, 48)
        Me.rbDA.Name = "rbDA"
        Me.rbDA.Size = New System.Drawing.Size(39, 17)
        Me.rbDA.TabIndex = 0
        Me.rbDA.TabStop = True
        Me.rbDA.Text = "Da"
        Me.rbDA.UseVisualStyleBackColor = True
        '
        'grpTipUniformizare
        '
        Me.grpTipUniformizare.Controls.Add(Me.rbMediuPonderat)
        Me.grpTipUniformizare.Controls.Add(Me.rbMinim)
        Me.grpTipUniformizare.Controls.Add(Me.rbMaxim)
        Me.grpTipUniformizare.Controls.Add(Me.rbActual)
        Me.grpTipUniformizare.Location = New System.Drawing.Point(509, 15)
        Me.grpTipUniformizare.Name = "grpTipUniformizare"
        Me.grpTipUniformizare.Size = New System.Drawing.Size(157, 132)
        Me.grpTipUniformizare.TabIndex = 2
        Me.grpTipUniformizare.TabStop = False
        Me.grpTipUniformizare.Text = "Criteriu uniformizare preturi:"
        '
        'rbMediuPonderat
        '
        Me.rbMediuPonderat.AutoSize = True
        Me.rbMediuPonderat.Location = New System.Drawing.Point(6, 90)
        Me.rbMediuPonderat.Name = "rbMediuPonderat"
        Me.rbMediuPonderat.Size = New System.Drawing.Size(120, 17)
        Me.rbMediuPonderat.TabIndex = 4
        Me.rbMediuPonderat.TabStop = True
        Me.rbMediuPonderat.Text = "Pret mediu ponderat"
        Me.rbMediuPonderat.UseVisualStyleBackColor = True
        '
        'rbMinim
        '
        Me.rbMinim.AutoSize = True
        Me.rbMinim.Location = New System.Drawing.Point(6, 67)
        Me.rbMinim.Name = "rbMinim"
        Me.rbMinim.Size = New System.Drawing.Size(73, 17)
        Me.rbMinim.TabIndex = 3
        Me.rbMinim.TabStop = True
        Me.rbMinim.Text = "Pret minim"
        Me.rbMinim.UseVisualStyleBackColor = True
        '
        'rbMaxim
        '
        Me.rbMaxim.AutoSize = True
        Me.rbMaxim.Location = New System.Drawing.Point(6, 44)
        Me.rbMaxim.Name = "rbMaxim"
        Me.rbMaxim.Size = New System.Drawing.Size(76, 17)
        Me.rbMaxim.TabIndex = 2
        Me.rbMaxim.TabStop = True
        Me.rbMaxim.Text = "Pret maxim"
        Me.rbMaxim.UseVisualStyleBackColor = True
        '
        'rbActual
        '
        Me.rbActual.AutoSize = True
        Me.rbActual.Location = New System.Drawing.Point(6, 21)
        Me.rbActual.Name = "rbActual"
        Me.rbActual.Size = New System.Drawing.Size(76, 17)
        Me.rbActual.TabIndex = 1
        Me.rbActual.TabStop = True
        Me.rbActual.Text = "Pret actual"
        Me.rbActual.UseVisualStyleBackColor = True
        '
        'cbNoDisturb
        '
        Me.cbNoDisturb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbNoDisturb.AutoSize = True
        Me.cbNoDisturb.Location = New System.Drawing.Point(12, 162)
        Me.cbNoDisturb.Name = "cbNoDisturb"
        Me.cbNoDisturb.Size = New System.Drawing.Size(111, 17)
        Me.cbNoDisturb.TabIndex = 3
        Me.cbNoDisturb.Text = "Nu ma mai intreba"
        Me.cbNoDisturb.UseVisualStyleBackColor = True
        Me.cbNoDisturb.Visible = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'grpTipUniformizareResurse
        '
        Me.grpTipUniformizareResurse.Controls.Add(Me.rbtSimbUm)
        Me.grpTipUniformizareResurse.Controls.Add(Me.rbtSimbDenUm)
        Me.grpTipUniformizareResurse.Location = New System.Drawing.Point(333, 15)
        Me.grpTipUniformizareResurse.Name = "grpTipUniformizareResurse"
        Me.grpTipUniformizareResurse.Size = New System.Drawing.Size(170, 131)
        Me.grpTipUniformizareResurse.TabIndex = 4
        Me.grpTipUniformizareResurse.TabStop = False
        Me.grpTipUniformizareResurse.Text = "Criteriu comasare resurse:"
        '
        'rbtSimbUm
        '
        Me.rbtSimbUm.AutoSize = True
        Me.rbtSimbUm.Location = New System.Drawing.Point(6, 67)
        Me.rbtSimbUm.Name = "rbtSimbUm"
        Me.rbtSimbUm.Size = New System.Drawing.Size(82, 17)
        Me.rbtSimbUm.TabIndex = 1
        Me.rbtSimbUm.Text = "Simbol,  UM"
        Me.rbtSimbUm.UseVisualStyleBackColor = True
        '
        'rbtSimbDenUm
        '
        Me.rbtSimbDenUm.AutoSize = True
        Me.rbtSimbDenUm.Checked = True
        Me.rbtSimbDenUm.Location = New System.Drawing.Point(6, 44)
        Me.rbtSimbDenUm.Name = "rbtSimbDenUm"
        Me.rbtSimbDenUm.Size = New System.Drawing.Size(130, 17)
        Me.rbtSimbDenUm.TabIndex = 0
        Me.rbtSimbDenUm.TabStop = True
        Me.rbtSimbDenUm.Text = "Simbol, Denumire, UM"
        Me.rbtSimbDenUm.UseVisualStyleBackColor = True
        '
        'frmTipUniformizare
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(681, 191)
        Me.Controls.Add(Me.grpTipUniformizareResurse)
        Me.Controls.Add(Me.cbNoDisturb)
        Me.Controls.Add(Me.grpTipUniformizare)
        Me.Controls.Add(Me.grpDaNu)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTipUniformizare"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tip uniformizare preturi"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpDaNu.ResumeLayout(False)
        Me.grpDaNu.PerformLayout()
        Me.grpTipUniformizare.ResumeLayout(False)
        Me.grpTipUniformizare.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTipUniformizareResurse.ResumeLayout(False)
        Me.grpTipUniformizareResurse.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grpDaNu As System.Windows.Forms.GroupBox
    Friend WithEvents rbNU As System.Windows.Forms.RadioButton
    Friend WithEvents rbDA As System.Windows.Forms.RadioButton
    Friend WithEvents grpTipUniformizare As System.Windows.Forms.GroupBox
    Friend WithEvents rbMinim As System.Windows.Forms.RadioButton
    Friend WithEvents rbMaxim As System.Windows.Forms.RadioButton
    Friend WithEvents rbActual As System.Windows.Forms.RadioButton
    Friend WithEvents cbNoDisturb As System.Windows.Forms.CheckBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents rbMediuPonderat As System.Windows.Forms.RadioButton
    Friend WithEvents grpTipUniformizareResurse As System.Windows.Forms.GroupBox
    Friend WithEvents rbtSimbUm As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSimbDenUm As System.Windows.Forms.RadioButton

End Class
