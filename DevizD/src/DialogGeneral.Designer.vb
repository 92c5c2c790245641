<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogGeneral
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
        Me.lblModificare = New System.Windows.Forms.Label
        Me.txtModificare = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.cmbColectii = New System.Windows.Forms.ComboBox
        Me.txtModificareDescriere = New System.Windows.Forms.TextBox
        Me.lblModificareDescriere = New System.Windows.Forms.Label
        Me.txtModificareCale = New System.Windows.Forms.TextBox
        Me.lblModificareCale = New System.Windows.Forms.Label
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.ofdFisier = New System.Windows.Forms.OpenFileDialog
        Me.cmbWBSObiecte = New System.Windows.Forms.ComboBox
        Me.lblDevize = New System.Windows.Forms.Label
        Me.lblObiecte = New System.Windows.Forms.Label
        Me.cmbWBSDevize = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblModificare
        '
        Me.lblModificare.AutoSize = True
        Me.lblModificare.Location = New System.Drawing.Point(7, 14)
        Me.lblModificare.Name = "lblModificare"
        Me.lblModificare.Size = New System.Drawing.Size(89, 13)
        Me.lblModificare.TabIndex = 0
        Me.lblModificare.Text = "Modificare pozitie"
        '
        'txtModificare
        '
        Me.txtModificare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtModificare.Location = New System.Drawing.Point(107, 11)
        Me.txtModificare.MaxLength = 254
        Me.txtModificare.Name = "txtModificare"
        Me.txtModificare.Size = New System.Drawing.Size(202, 20)
        Me.txtModificare.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(153, 34)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(234, 34)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cmbColectii
        '
        Me.cmbColectii.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbColectii.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColectii.FormattingEnabled = True
        Me.cmbColectii.Location = New System.Drawing.Point(107, 66)
        Me.cmbColectii.Name = "cmbColectii"
        Me.cmbColectii.Size = New System.Drawing.Size(202, 21)
        Me.cmbColectii.TabIndex = 1
        Me.cmbColectii.Visible = False
        '
        'txtModificareDescriere
        '
        Me.txtModificareDescriere.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtModificareDescriere.Enabled = False
        Me.txtModificareDescriere.Location = New System.Drawing.Point(107, 91)
        Me.txtModificareDescriere.MaxLength = 254
        Me.txtModificareDescriere.Multiline = True
        Me.txtModificareDescriere.Name = "txtModificareDescriere"
        Me.txtModificareDescriere.Size = New System.Drawing.Size(202, 46)
        Me.txtModificareDescriere.TabIndex = 2
        Me.txtModificareDescriere.Visible = False
        '
        'lblModificareDescriere
        '
        Me.lblModificareDescriere.AutoSize = True
        Me.lblModificareDescriere.Enabled = False
        Me.lblModificareDescriere.Location = New System.Drawing.Point(7, 94)
        Me.lblModificareDescriere.Name = "lblModificareDescriere"
        Me.lblModificareDescriere.Size = New System.Drawing.Size(89, 13)
        Me.lblModificareDescriere.TabIndex = 5
        Me.lblModificareDescriere.Text = "Modificare pozitie"
        Me.lblModificareDescriere.Visible = False
        '
        'txtModificareCale
        '
        Me.txtModificareCale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtModificareCale.Enabled = False
        Me.txtModificareCale.Location = New System.Drawing.Point(107, 143)
        Me.txtModificareCale.MaxLength = 254
        Me.txtModificareCale.Name = "txtModificareCale"
        Me.txtModificareCale.Size = New System.Drawing.Size(165, 20)
        Me.txtModificareCale.TabIndex = 3
        Me.txtModificareCale.Visible = False
        '
        'lblModificareCale
        '
        Me.lblModificareCale.AutoSize = True
        Me.lblModificareCale.Enabled = False
        Me.lblModificareCale.Location = New System.Drawing.Point(7, 146)
        Me.lblModificareCale.Name = "lblModificareCale"
        Me.lblModificareCale.Size = New System.Drawing.Size(89, 13)
        Me.lblModificareCale.TabIndex = 7
        Me.lblModificareCale.Text = "Modificare pozitie"
        Me.lblModificareCale.Visible = False
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.Enabled = False
        Me.btnBrowse.Location = New System.Drawing.Point(278, 141)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(31, 23)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        Me.btnBrowse.Visible = False
        '
        'ofdFisier
        '
        Me.ofdFisier.Filter = "Images (*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF"
        '
        'cmbWBSObiecte
        '
        Me.cmbWBSObiecte.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbWBSObiecte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWBSObiecte.Enabled = False
        Me.cmbWBSObiecte.FormattingEnabled = True
        Me.cmbWBSObiecte.Items.AddRange(New Object() {"Numere                   1,2,3", "Litere mici                a,b,c", "LITERE MARI           A, B, C", "Cifre romane mici     i, ii, iii, iv", "Cifre romane mari    I, II, III, IV"})
        Me.cmbWBSObiecte.Location = New System.Drawing.Point(139, 170)
        Me.cmbWBSObiecte.Name = "cmbWBSObiecte"
        Me.cmbWBSObiecte.Size = New System.Drawing.Size(170, 21)
        Me.cmbWBSObiecte.TabIndex = 9
        Me.cmbWBSObiecte.Visible = False
        '
        'lblDevize
        '
        Me.lblDevize.AutoSize = True
        Me.lblDevize.Enabled = False
        Me.lblDevize.Location = New System.Drawing.Point(7, 200)
        Me.lblDevize.Name = "lblDevize"
        Me.lblDevize.Size = New System.Drawing.Size(126, 13)
        Me.lblDevize.TabIndex = 10
        Me.lblDevize.Text = "Devize, Antemasuratoare"
        Me.lblDevize.Visible = False
        '
        'lblObiecte
        '
        Me.lblObiecte.AutoSize = True
        Me.lblObiecte.Enabled = False
        Me.lblObiecte.Location = New System.Drawing.Point(7, 173)
        Me.lblObiecte.Name = "lblObiecte"
        Me.lblObiecte.Size = New System.Drawing.Size(44, 13)
        Me.lblObiecte.TabIndex = 8
        Me.lblObiecte.Text = "Obiecte"
        Me.lblObiecte.Visible = False
        '
        'cmbWBSDevize
        '
        Me.cmbWBSDevize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbWBSDevize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWBSDevize.Enabled = False
        Me.cmbWBSDevize.FormattingEnabled = True
        Me.cmbWBSDevize.Items.AddRange(New Object() {"Numere                    1,2,3", "Litere mici" & Global.Microsoft.VisualBasic.ChrW(9) & "                a,b,c", "LITERE MARI           A, B, C", "Cifre romane mici     i, ii, iii, iv", "Cifre romane mari    I, II, III, IV"})
        Me.cmbWBSDevize.Location = New System.Drawing.Point(139, 197)
        Me.cmbWBSDevize.Name = "cmbWBSDevize"
        Me.cmbWBSDevize.Size = New System.Drawing.Size(170, 21)
        Me.cmbWBSDevize.TabIndex = 11
        Me.cmbWBSDevize.Visible = False
        '
        'DialogGeneral
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(321, 233)
        Me.Controls.Add(Me.cmbWBSObiecte)
        Me.Controls.Add(Me.lblDevize)
        Me.Controls.Add(Me.lblObiecte)
        Me.Controls.Add(Me.cmbWBSDevize)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtModificareCale)
        Me.Controls.Add(Me.lblModificareCale)
        Me.Controls.Add(Me.txtModificareDescriere)
        Me.Controls.Add(Me.lblModificareDescriere)
        Me.Controls.Add(Me.cmbColectii)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtModificare)
        Me.Controls.Add(Me.lblModificare)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "DialogGeneral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DialogGeneral"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblModificare As System.Windows.Forms.Label
    Friend WithEvents txtModificare As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cmbColectii As System.Windows.Forms.ComboBox
    Friend WithEvents txtModificareDescriere As System.Windows.Forms.TextBox
    Friend WithEvents lblModificareDescriere As System.Windows.Forms.Label
    Friend WithEvents txtModificareCale As System.Windows.Forms.TextBox
    Friend WithEvents lblModificareCale As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents ofdFisier As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmbWBSObiecte As System.Windows.Forms.ComboBox
    Friend WithEvents lblDevize As System.Windows.Forms.Label
    Friend WithEvents lblObiecte As System.Windows.Forms.Label
    Friend WithEvents cmbWBSDevize As System.Windows.Forms.ComboBox
End Class
