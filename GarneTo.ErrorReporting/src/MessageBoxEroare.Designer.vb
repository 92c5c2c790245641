<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageBoxEroare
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
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.pnlCopy = New System.Windows.Forms.Panel()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.pnlDetails = New System.Windows.Forms.Panel()
        Me.btnDetails = New System.Windows.Forms.Button()
        Me.pnlYes = New System.Windows.Forms.Panel()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.pnlNo = New System.Windows.Forms.Panel()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.pnlRetry = New System.Windows.Forms.Panel()
        Me.btnRetry = New System.Windows.Forms.Button()
        Me.pnlAbort = New System.Windows.Forms.Panel()
        Me.btnAbort = New System.Windows.Forms.Button()
        Me.pnlIgnore = New System.Windows.Forms.Panel()
        Me.btnIgnore = New System.Windows.Forms.Button()
        Me.pnlOK = New System.Windows.Forms.Panel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.pnlCancel = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.pnlEroare = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.pnlEroareDistantierOrizontal1 = New System.Windows.Forms.Panel()
        Me.pnlDistantierVertical2 = New System.Windows.Forms.Panel()
        Me.pnlDistantierVertical1 = New System.Windows.Forms.Panel()
        Me.pnlDistantierOrizontal1 = New System.Windows.Forms.Panel()
        Me.pnlDistantierOrizontal2 = New System.Windows.Forms.Panel()
        Me.pnlDistantierOrizontal3 = New System.Windows.Forms.Panel()
        Me.pnlBottom.SuspendLayout()
        Me.pnlCopy.SuspendLayout()
        Me.pnlDetails.SuspendLayout()
        Me.pnlYes.SuspendLayout()
        Me.pnlNo.SuspendLayout()
        Me.pnlRetry.SuspendLayout()
        Me.pnlAbort.SuspendLayout()
        Me.pnlIgnore.SuspendLayout()
        Me.pnlOK.SuspendLayout()
        Me.pnlCancel.SuspendLayout()
        Me.pnlEroare.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.pnlCopy)
        Me.pnlBottom.Controls.Add(Me.pnlDetails)
        Me.pnlBottom.Controls.Add(Me.pnlYes)
        Me.pnlBottom.Controls.Add(Me.pnlNo)
        Me.pnlBottom.Controls.Add(Me.pnlRetry)
        Me.pnlBottom.Controls.Add(Me.pnlAbort)
        Me.pnlBottom.Controls.Add(Me.pnlIgnore)
        Me.pnlBottom.Controls.Add(Me.pnlOK)
        Me.pnlBottom.Controls.Add(Me.pnlCancel)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBottom.Location = New System.Drawing.Point(10, 135)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(614, 23)
        Me.pnlBottom.TabIndex = 0
        '
        'pnlCopy
        '
        Me.pnlCopy.Controls.Add(Me.btnCopy)
        Me.pnlCopy.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCopy.Location = New System.Drawing.Point(61, 0)
        Me.pnlCopy.Name = "pnlCopy"
        Me.pnlCopy.Size = New System.Drawing.Size(61, 23)
        Me.pnlCopy.TabIndex = 9
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.Location = New System.Drawing.Point(0, 0)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(55, 24)
        Me.btnCopy.TabIndex = 0
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'pnlDetails
        '
        Me.pnlDetails.Controls.Add(Me.btnDetails)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDetails.Location = New System.Drawing.Point(0, 0)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(61, 23)
        Me.pnlDetails.TabIndex = 8
        Me.pnlDetails.Visible = False
        '
        'btnDetails
        '
        Me.btnDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDetails.Location = New System.Drawing.Point(0, 0)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(55, 24)
        Me.btnDetails.TabIndex = 0
        Me.btnDetails.Text = "Details"
        Me.btnDetails.UseVisualStyleBackColor = True
        '
        'pnlYes
        '
        Me.pnlYes.Controls.Add(Me.btnYes)
        Me.pnlYes.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlYes.Location = New System.Drawing.Point(187, 0)
        Me.pnlYes.Name = "pnlYes"
        Me.pnlYes.Size = New System.Drawing.Size(61, 23)
        Me.pnlYes.TabIndex = 5
        Me.pnlYes.Visible = False
        '
        'btnYes
        '
        Me.btnYes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnYes.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnYes.Location = New System.Drawing.Point(7, 0)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(55, 24)
        Me.btnYes.TabIndex = 0
        Me.btnYes.Text = "Yes"
        Me.btnYes.UseVisualStyleBackColor = True
        '
        'pnlNo
        '
        Me.pnlNo.Controls.Add(Me.btnNo)
        Me.pnlNo.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlNo.Location = New System.Drawing.Point(248, 0)
        Me.pnlNo.Name = "pnlNo"
        Me.pnlNo.Size = New System.Drawing.Size(61, 23)
        Me.pnlNo.TabIndex = 6
        Me.pnlNo.Visible = False
        '
        'btnNo
        '
        Me.btnNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNo.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnNo.Location = New System.Drawing.Point(7, 0)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(55, 24)
        Me.btnNo.TabIndex = 0
        Me.btnNo.Text = "No"
        Me.btnNo.UseVisualStyleBackColor = True
        '
        'pnlRetry
        '
        Me.pnlRetry.Controls.Add(Me.btnRetry)
        Me.pnlRetry.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRetry.Location = New System.Drawing.Point(309, 0)
        Me.pnlRetry.Name = "pnlRetry"
        Me.pnlRetry.Size = New System.Drawing.Size(61, 23)
        Me.pnlRetry.TabIndex = 3
        Me.pnlRetry.Visible = False
        '
        'btnRetry
        '
        Me.btnRetry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRetry.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnRetry.Location = New System.Drawing.Point(7, 0)
        Me.btnRetry.Name = "btnRetry"
        Me.btnRetry.Size = New System.Drawing.Size(55, 24)
        Me.btnRetry.TabIndex = 0
        Me.btnRetry.Text = "Retry"
        Me.btnRetry.UseVisualStyleBackColor = True
        '
        'pnlAbort
        '
        Me.pnlAbort.Controls.Add(Me.btnAbort)
        Me.pnlAbort.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlAbort.Location = New System.Drawing.Point(370, 0)
        Me.pnlAbort.Name = "pnlAbort"
        Me.pnlAbort.Size = New System.Drawing.Size(61, 23)
        Me.pnlAbort.TabIndex = 4
        Me.pnlAbort.Visible = False
        '
        'btnAbort
        '
        Me.btnAbort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbort.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btnAbort.Location = New System.Drawing.Point(7, 0)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(55, 24)
        Me.btnAbort.TabIndex = 0
        Me.btnAbort.Text = "Abort"
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'pnlIgnore
        '
        Me.pnlIgnore.Controls.Add(Me.btnIgnore)
        Me.pnlIgnore.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlIgnore.Location = New System.Drawing.Point(431, 0)
        Me.pnlIgnore.Name = "pnlIgnore"
        Me.pnlIgnore.Size = New System.Drawing.Size(61, 23)
        Me.pnlIgnore.TabIndex = 7
        Me.pnlIgnore.Visible = False
        '
        'btnIgnore
        '
        Me.btnIgnore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIgnore.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnIgnore.Location = New System.Drawing.Point(7, 0)
        Me.btnIgnore.Name = "btnIgnore"
        Me.btnIgnore.Size = New System.Drawing.Size(55, 24)
        Me.btnIgnore.TabIndex = 0
        Me.btnIgnore.Text = "Ignore"
        Me.btnIgnore.UseVisualStyleBackColor = True
        '
        'pnlOK
        '
        Me.pnlOK.Controls.Add(Me.btnOK)
        Me.pnlOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlOK.Location = New System.Drawing.Point(492, 0)
        Me.pnlOK.Name = "pnlOK"
        Me.pnlOK.Size = New System.Drawing.Size(61, 23)
        Me.pnlOK.TabIndex = 2
        Me.pnlOK.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(7, 0)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(55, 24)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'pnlCancel
        '
        Me.pnlCancel.Controls.Add(Me.btnCancel)
        Me.pnlCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlCancel.Location = New System.Drawing.Point(553, 0)
        Me.pnlCancel.Name = "pnlCancel"
        Me.pnlCancel.Size = New System.Drawing.Size(61, 23)
        Me.pnlCancel.TabIndex = 1
        Me.pnlCancel.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(7, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(55, 24)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblTitlu
        '
        Me.lblTitlu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(10, 10)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(614, 115)
        Me.lblTitlu.TabIndex = 15
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEroare
        '
        Me.pnlEroare.Controls.Add(Me.RichTextBox1)
        Me.pnlEroare.Controls.Add(Me.pnlEroareDistantierOrizontal1)
        Me.pnlEroare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEroare.Location = New System.Drawing.Point(10, 168)
        Me.pnlEroare.Name = "pnlEroare"
        Me.pnlEroare.Size = New System.Drawing.Size(614, 291)
        Me.pnlEroare.TabIndex = 16
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(614, 281)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = "-------------" & Global.Microsoft.VisualBasic.ChrW(10) & "#############" & Global.Microsoft.VisualBasic.ChrW(10) & "%%%%%%%" & Global.Microsoft.VisualBasic.ChrW(10) & "@@@@@@@@@" & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'pnlEroareDistantierOrizontal1
        '
        Me.pnlEroareDistantierOrizontal1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlEroareDistantierOrizontal1.Location = New System.Drawing.Point(0, 281)
        Me.pnlEroareDistantierOrizontal1.Name = "pnlEroareDistantierOrizontal1"
        Me.pnlEroareDistantierOrizontal1.Size = New System.Drawing.Size(614, 10)
        Me.pnlEroareDistantierOrizontal1.TabIndex = 3
        '
        'pnlDistantierVertical2
        '
        Me.pnlDistantierVertical2.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDistantierVertical2.Location = New System.Drawing.Point(0, 0)
        Me.pnlDistantierVertical2.Name = "pnlDistantierVertical2"
        Me.pnlDistantierVertical2.Size = New System.Drawing.Size(10, 459)
        Me.pnlDistantierVertical2.TabIndex = 17
        '
        'pnlDistantierVertical1
        '
        Me.pnlDistantierVertical1.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDistantierVertical1.Location = New System.Drawing.Point(624, 0)
        Me.pnlDistantierVertical1.Name = "pnlDistantierVertical1"
        Me.pnlDistantierVertical1.Size = New System.Drawing.Size(10, 459)
        Me.pnlDistantierVertical1.TabIndex = 18
        '
        'pnlDistantierOrizontal1
        '
        Me.pnlDistantierOrizontal1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDistantierOrizontal1.Location = New System.Drawing.Point(10, 0)
        Me.pnlDistantierOrizontal1.Name = "pnlDistantierOrizontal1"
        Me.pnlDistantierOrizontal1.Size = New System.Drawing.Size(614, 10)
        Me.pnlDistantierOrizontal1.TabIndex = 20
        '
        'pnlDistantierOrizontal2
        '
        Me.pnlDistantierOrizontal2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDistantierOrizontal2.Location = New System.Drawing.Point(10, 125)
        Me.pnlDistantierOrizontal2.Name = "pnlDistantierOrizontal2"
        Me.pnlDistantierOrizontal2.Size = New System.Drawing.Size(614, 10)
        Me.pnlDistantierOrizontal2.TabIndex = 21
        '
        'pnlDistantierOrizontal3
        '
        Me.pnlDistantierOrizontal3.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDistantierOrizontal3.Location = New System.Drawing.Point(10, 158)
        Me.pnlDistantierOrizontal3.Name = "pnlDistantierOrizontal3"
        Me.pnlDistantierOrizontal3.Size = New System.Drawing.Size(614, 10)
        Me.pnlDistantierOrizontal3.TabIndex = 22
        '
        'MessageBoxEroare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 459)
        Me.Controls.Add(Me.pnlEroare)
        Me.Controls.Add(Me.pnlDistantierOrizontal3)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlDistantierOrizontal2)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.pnlDistantierOrizontal1)
        Me.Controls.Add(Me.pnlDistantierVertical2)
        Me.Controls.Add(Me.pnlDistantierVertical1)
        Me.MinimumSize = New System.Drawing.Size(650, 200)
        Me.Name = "MessageBoxEroare"
        Me.Text = "Eroare"
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlCopy.ResumeLayout(False)
        Me.pnlDetails.ResumeLayout(False)
        Me.pnlYes.ResumeLayout(False)
        Me.pnlNo.ResumeLayout(False)
        Me.pnlRetry.ResumeLayout(False)
        Me.pnlAbort.ResumeLayout(False)
        Me.pnlIgnore.ResumeLayout(False)
        Me.pnlOK.ResumeLayout(False)
        Me.pnlCancel.ResumeLayout(False)
        Me.pnlEroare.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlCancel As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlNo As System.Windows.Forms.Panel
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents pnlYes As System.Windows.Forms.Panel
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents pnlAbort As System.Windows.Forms.Panel
    Friend WithEvents btnAbort As System.Windows.Forms.Button
    Friend WithEvents pnlRetry As System.Windows.Forms.Panel
    Friend WithEvents btnRetry As System.Windows.Forms.Button
    Friend WithEvents pnlOK As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlIgnore As System.Windows.Forms.Panel
    Friend WithEvents btnIgnore As System.Windows.Forms.Button
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents pnlEroare As System.Windows.Forms.Panel
    Friend WithEvents pnlDetails As System.Windows.Forms.Panel
    Friend WithEvents btnDetails As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlEroareDistantierOrizontal1 As System.Windows.Forms.Panel
    Friend WithEvents pnlCopy As System.Windows.Forms.Panel
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents pnlDistantierVertical2 As System.Windows.Forms.Panel
    Friend WithEvents pnlDistantierVertical1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDistantierOrizontal1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDistantierOrizontal2 As System.Windows.Forms.Panel
    Friend WithEvents pnlDistantierOrizontal3 As System.Windows.Forms.Panel
End Class
