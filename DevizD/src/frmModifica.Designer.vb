<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModifica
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
        Me.pnlModificaPrecedenta = New System.Windows.Forms.Panel()
        Me.toTextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnRenunta = New System.Windows.Forms.Button()
        Me.btnSalvare = New System.Windows.Forms.Button()
        Me.txtIntarziere = New System.Windows.Forms.NumericUpDown()
        Me.btnSterge = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbTipPrecedenta = New System.Windows.Forms.ComboBox()
        Me.fromTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlModificaPrecedenta.SuspendLayout()
        CType(Me.txtIntarziere, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlModificaPrecedenta
        '
        Me.pnlModificaPrecedenta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlModificaPrecedenta.Controls.Add(Me.toTextBox)
        Me.pnlModificaPrecedenta.Controls.Add(Me.Label8)
        Me.pnlModificaPrecedenta.Controls.Add(Me.Label7)
        Me.pnlModificaPrecedenta.Controls.Add(Me.btnRenunta)
        Me.pnlModificaPrecedenta.Controls.Add(Me.btnSalvare)
        Me.pnlModificaPrecedenta.Controls.Add(Me.txtIntarziere)
        Me.pnlModificaPrecedenta.Controls.Add(Me.btnSterge)
        Me.pnlModificaPrecedenta.Controls.Add(Me.Label5)
        Me.pnlModificaPrecedenta.Controls.Add(Me.cmbTipPrecedenta)
        Me.pnlModificaPrecedenta.Controls.Add(Me.fromTextBox)
        Me.pnlModificaPrecedenta.Controls.Add(Me.Label3)
        Me.pnlModificaPrecedenta.Controls.Add(Me.Label2)
        Me.pnlModificaPrecedenta.Controls.Add(Me.Label1)
        Me.pnlModificaPrecedenta.Location = New System.Drawing.Point(0, 0)
        Me.pnlModificaPrecedenta.Name = "pnlModificaPrecedenta"
        Me.pnlModificaPrecedenta.Size = New System.Drawing.Size(443, 140)
        Me.pnlModificaPrecedenta.TabIndex = 1
        '
        'toTextBox
        '
        Me.toTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.toTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.toTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.toTextBox.Location = New System.Drawing.Point(96, 35)
        Me.toTextBox.Name = "toTextBox"
        Me.toTextBox.ReadOnly = True
        Me.toTextBox.Size = New System.Drawing.Size(333, 20)
        Me.toTextBox.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(72, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "La:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(5, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(434, 2)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Label7"
        '
        'btnRenunta
        '
        Me.btnRenunta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.Location = New System.Drawing.Point(344, 108)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(83, 23)
        Me.btnRenunta.TabIndex = 8
        Me.btnRenunta.Text = "Cancel"
        Me.btnRenunta.UseVisualStyleBackColor = True
        '
        'btnSalvare
        '
        Me.btnSalvare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvare.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSalvare.Location = New System.Drawing.Point(255, 108)
        Me.btnSalvare.Name = "btnSalvare"
        Me.btnSalvare.Size = New System.Drawing.Size(83, 23)
        Me.btnSalvare.TabIndex = 7
        Me.btnSalvare.Text = "OK"
        Me.btnSalvare.UseVisualStyleBackColor = True
        '
        'txtIntarziere
        '
        Me.txtIntarziere.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIntarziere.Location = New System.Drawing.Point(344, 62)
        Me.txtIntarziere.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txtIntarziere.Name = "txtIntarziere"
        Me.txtIntarziere.Size = New System.Drawing.Size(52, 20)
        Me.txtIntarziere.TabIndex = 10
        '
        'btnSterge
        '
        Me.btnSterge.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSterge.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btnSterge.Location = New System.Drawing.Point(166, 108)
        Me.btnSterge.Name = "btnSterge"
        Me.btnSterge.Size = New System.Drawing.Size(83, 23)
        Me.btnSterge.TabIndex = 9
        Me.btnSterge.Text = "Sterge"
        Me.btnSterge.UseVisualStyleBackColor = True
        Me.btnSterge.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(402, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Zile."
        '
        'cmbTipPrecedenta
        '
        Me.cmbTipPrecedenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTipPrecedenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipPrecedenta.FormattingEnabled = True
        Me.cmbTipPrecedenta.Items.AddRange(New Object() {"Finish to Start (FS)", "Finish to Finish (FF)", "Start to Finish (SF)", "Start to Start (SS)"})
        Me.cmbTipPrecedenta.Location = New System.Drawing.Point(96, 62)
        Me.cmbTipPrecedenta.Name = "cmbTipPrecedenta"
        Me.cmbTipPrecedenta.Size = New System.Drawing.Size(183, 21)
        Me.cmbTipPrecedenta.TabIndex = 6
        '
        'fromTextBox
        '
        Me.fromTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fromTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.fromTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fromTextBox.Location = New System.Drawing.Point(96, 9)
        Me.fromTextBox.Name = "fromTextBox"
        Me.fromTextBox.ReadOnly = True
        Me.fromTextBox.Size = New System.Drawing.Size(333, 20)
        Me.fromTextBox.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(59, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "De la:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(285, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Intarziere:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tip precedenta:"
        '
        'frmModifica
        '
        Me.AcceptButton = Me.btnSalvare
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(443, 140)
        Me.Controls.Add(Me.pnlModificaPrecedenta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModifica"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modificare"
        Me.pnlModificaPrecedenta.ResumeLayout(False)
        Me.pnlModificaPrecedenta.PerformLayout()
        CType(Me.txtIntarziere, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents pnlModificaPrecedenta As System.Windows.Forms.Panel
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents fromTextBox As System.Windows.Forms.TextBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents cmbTipPrecedenta As System.Windows.Forms.ComboBox
    Private WithEvents btnRenunta As System.Windows.Forms.Button
    Private WithEvents btnSalvare As System.Windows.Forms.Button
    Private WithEvents btnSterge As System.Windows.Forms.Button
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents txtIntarziere As System.Windows.Forms.NumericUpDown
    Private WithEvents toTextBox As System.Windows.Forms.TextBox
    Private WithEvents Label8 As System.Windows.Forms.Label
End Class
