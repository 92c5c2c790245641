<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTmpTranzactii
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
        Me.cbCuTranzactie = New System.Windows.Forms.CheckBox
        Me.rbSelect = New System.Windows.Forms.RadioButton
        Me.rbUpdate = New System.Windows.Forms.RadioButton
        Me.txtCicluri = New System.Windows.Forms.TextBox
        Me.txtRezultat = New System.Windows.Forms.TextBox
        Me.btnStart = New System.Windows.Forms.Button
        Me.lblCicluri = New System.Windows.Forms.Label
        Me.rbNoLock = New System.Windows.Forms.RadioButton
        Me.rbRowLock = New System.Windows.Forms.RadioButton
        Me.rbTabLock = New System.Windows.Forms.RadioButton
        Me.rbFara = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbDelete = New System.Windows.Forms.RadioButton
        Me.rbInsert = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbCuTranzactie
        '
        Me.cbCuTranzactie.AutoSize = True
        Me.cbCuTranzactie.Location = New System.Drawing.Point(12, 12)
        Me.cbCuTranzactie.Name = "cbCuTranzactie"
        Me.cbCuTranzactie.Size = New System.Drawing.Size(88, 17)
        Me.cbCuTranzactie.TabIndex = 0
        Me.cbCuTranzactie.Text = "Cu tranzactie"
        Me.cbCuTranzactie.UseVisualStyleBackColor = True
        '
        'rbSelect
        '
        Me.rbSelect.AutoSize = True
        Me.rbSelect.Location = New System.Drawing.Point(12, 35)
        Me.rbSelect.Name = "rbSelect"
        Me.rbSelect.Size = New System.Drawing.Size(55, 17)
        Me.rbSelect.TabIndex = 1
        Me.rbSelect.TabStop = True
        Me.rbSelect.Text = "Select"
        Me.rbSelect.UseVisualStyleBackColor = True
        '
        'rbUpdate
        '
        Me.rbUpdate.AutoSize = True
        Me.rbUpdate.Location = New System.Drawing.Point(130, 35)
        Me.rbUpdate.Name = "rbUpdate"
        Me.rbUpdate.Size = New System.Drawing.Size(60, 17)
        Me.rbUpdate.TabIndex = 2
        Me.rbUpdate.TabStop = True
        Me.rbUpdate.Text = "Update"
        Me.rbUpdate.UseVisualStyleBackColor = True
        '
        'txtCicluri
        '
        Me.txtCicluri.Location = New System.Drawing.Point(98, 58)
        Me.txtCicluri.Name = "txtCicluri"
        Me.txtCicluri.Size = New System.Drawing.Size(100, 20)
        Me.txtCicluri.TabIndex = 3
        '
        'txtRezultat
        '
        Me.txtRezultat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRezultat.Location = New System.Drawing.Point(15, 96)
        Me.txtRezultat.Multiline = True
        Me.txtRezultat.Name = "txtRezultat"
        Me.txtRezultat.ReadOnly = True
        Me.txtRezultat.Size = New System.Drawing.Size(765, 485)
        Me.txtRezultat.TabIndex = 4
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStart.Location = New System.Drawing.Point(705, 587)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 5
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'lblCicluri
        '
        Me.lblCicluri.AutoSize = True
        Me.lblCicluri.Location = New System.Drawing.Point(12, 61)
        Me.lblCicluri.Name = "lblCicluri"
        Me.lblCicluri.Size = New System.Drawing.Size(80, 13)
        Me.lblCicluri.TabIndex = 6
        Me.lblCicluri.Text = "Cicluri / Inserari"
        '
        'rbNoLock
        '
        Me.rbNoLock.AutoSize = True
        Me.rbNoLock.Location = New System.Drawing.Point(18, 19)
        Me.rbNoLock.Name = "rbNoLock"
        Me.rbNoLock.Size = New System.Drawing.Size(69, 17)
        Me.rbNoLock.TabIndex = 7
        Me.rbNoLock.TabStop = True
        Me.rbNoLock.Text = "NOLOCK"
        Me.rbNoLock.UseVisualStyleBackColor = True
        '
        'rbRowLock
        '
        Me.rbRowLock.AutoSize = True
        Me.rbRowLock.Location = New System.Drawing.Point(18, 42)
        Me.rbRowLock.Name = "rbRowLock"
        Me.rbRowLock.Size = New System.Drawing.Size(80, 17)
        Me.rbRowLock.TabIndex = 8
        Me.rbRowLock.TabStop = True
        Me.rbRowLock.Text = "ROWLOCK"
        Me.rbRowLock.UseVisualStyleBackColor = True
        '
        'rbTabLock
        '
        Me.rbTabLock.AutoSize = True
        Me.rbTabLock.Location = New System.Drawing.Point(18, 65)
        Me.rbTabLock.Name = "rbTabLock"
        Me.rbTabLock.Size = New System.Drawing.Size(74, 17)
        Me.rbTabLock.TabIndex = 9
        Me.rbTabLock.TabStop = True
        Me.rbTabLock.Text = "TABLOCK"
        Me.rbTabLock.UseVisualStyleBackColor = True
        '
        'rbFara
        '
        Me.rbFara.AutoSize = True
        Me.rbFara.Location = New System.Drawing.Point(119, 42)
        Me.rbFara.Name = "rbFara"
        Me.rbFara.Size = New System.Drawing.Size(46, 17)
        Me.rbFara.TabIndex = 10
        Me.rbFara.TabStop = True
        Me.rbFara.Text = "Fara"
        Me.rbFara.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbNoLock)
        Me.GroupBox1.Controls.Add(Me.rbFara)
        Me.GroupBox1.Controls.Add(Me.rbRowLock)
        Me.GroupBox1.Controls.Add(Me.rbTabLock)
        Me.GroupBox1.Location = New System.Drawing.Point(258, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 88)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'rbDelete
        '
        Me.rbDelete.AutoSize = True
        Me.rbDelete.Location = New System.Drawing.Point(196, 35)
        Me.rbDelete.Name = "rbDelete"
        Me.rbDelete.Size = New System.Drawing.Size(56, 17)
        Me.rbDelete.TabIndex = 13
        Me.rbDelete.TabStop = True
        Me.rbDelete.Text = "Delete"
        Me.rbDelete.UseVisualStyleBackColor = True
        '
        'rbInsert
        '
        Me.rbInsert.AutoSize = True
        Me.rbInsert.Location = New System.Drawing.Point(73, 35)
        Me.rbInsert.Name = "rbInsert"
        Me.rbInsert.Size = New System.Drawing.Size(51, 17)
        Me.rbInsert.TabIndex = 12
        Me.rbInsert.TabStop = True
        Me.rbInsert.Text = "Insert"
        Me.rbInsert.UseVisualStyleBackColor = True
        '
        'frmTmpTranzactii
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 624)
        Me.Controls.Add(Me.rbDelete)
        Me.Controls.Add(Me.rbInsert)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblCicluri)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.txtRezultat)
        Me.Controls.Add(Me.txtCicluri)
        Me.Controls.Add(Me.rbUpdate)
        Me.Controls.Add(Me.rbSelect)
        Me.Controls.Add(Me.cbCuTranzactie)
        Me.Name = "frmTmpTranzactii"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tranzactii"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbCuTranzactie As System.Windows.Forms.CheckBox
    Friend WithEvents rbSelect As System.Windows.Forms.RadioButton
    Friend WithEvents rbUpdate As System.Windows.Forms.RadioButton
    Friend WithEvents txtCicluri As System.Windows.Forms.TextBox
    Friend WithEvents txtRezultat As System.Windows.Forms.TextBox
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lblCicluri As System.Windows.Forms.Label
    Friend WithEvents rbNoLock As System.Windows.Forms.RadioButton
    Friend WithEvents rbRowLock As System.Windows.Forms.RadioButton
    Friend WithEvents rbTabLock As System.Windows.Forms.RadioButton
    Friend WithEvents rbFara As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDelete As System.Windows.Forms.RadioButton
    Friend WithEvents rbInsert As System.Windows.Forms.RadioButton
End Class
