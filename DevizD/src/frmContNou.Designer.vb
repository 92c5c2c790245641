<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContNou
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lblGrupuriAdaugate = New System.Windows.Forms.Label
        Me.lblGrupuri = New System.Windows.Forms.Label
        Me.dgvAdaugati = New GarneTo.Utilitare.DataGridViewExport
        Me.dgvNeadaugati = New GarneTo.Utilitare.DataGridViewExport
        Me.btnUtNou = New System.Windows.Forms.Button
        Me.btnDetalii = New System.Windows.Forms.Button
        Me.tbPrenume = New System.Windows.Forms.TextBox
        Me.tbNume = New System.Windows.Forms.TextBox
        Me.tbParola = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbUser = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvAdaugati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvNeadaugati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 340)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 39)
        Me.Panel1.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(456, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(63, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(384, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(66, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(12, 335)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(507, 2)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnDel)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Controls.Add(Me.lblGrupuriAdaugate)
        Me.GroupBox1.Controls.Add(Me.lblGrupuri)
        Me.GroupBox1.Controls.Add(Me.dgvAdaugati)
        Me.GroupBox1.Controls.Add(Me.dgvNeadaugati)
        Me.GroupBox1.Controls.Add(Me.btnUtNou)
        Me.GroupBox1.Controls.Add(Me.btnDetalii)
        Me.GroupBox1.Controls.Add(Me.tbPrenume)
        Me.GroupBox1.Controls.Add(Me.tbNume)
        Me.GroupBox1.Controls.Add(Me.tbParola)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.tbUser)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(507, 320)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informatii utilizator"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(258, 187)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(34, 23)
        Me.btnDel.TabIndex = 17
        Me.btnDel.Text = "<"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(258, 147)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(34, 23)
        Me.btnAdd.TabIndex = 16
        Me.btnAdd.Text = ">"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'lblGrupuriAdaugate
        '
        Me.lblGrupuriAdaugate.AutoSize = True
        Me.lblGrupuriAdaugate.Location = New System.Drawing.Point(295, 89)
        Me.lblGrupuriAdaugate.Name = "lblGrupuriAdaugate"
        Me.lblGrupuriAdaugate.Size = New System.Drawing.Size(89, 13)
        Me.lblGrupuriAdaugate.TabIndex = 15
        Me.lblGrupuriAdaugate.Text = "Grupuri adaugate"
        '
        'lblGrupuri
        '
        Me.lblGrupuri.AutoSize = True
        Me.lblGrupuri.Location = New System.Drawing.Point(49, 89)
        Me.lblGrupuri.Name = "lblGrupuri"
        Me.lblGrupuri.Size = New System.Drawing.Size(41, 13)
        Me.lblGrupuri.TabIndex = 14
        Me.lblGrupuri.Text = "Grupuri"
        '
        'dgvAdaugati
        '
        Me.dgvAdaugati.AfiseazaButonExport = False
        Me.dgvAdaugati.AfiseazaButonExportPermanent = False
        Me.dgvAdaugati.AllowUserToAddRows = False
        Me.dgvAdaugati.AllowUserToDeleteRows = False
        Me.dgvAdaugati.AutoGerenareColoane = True
        Me.dgvAdaugati.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvAdaugati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAdaugati.Location = New System.Drawing.Point(298, 105)
        Me.dgvAdaugati.Name = "dgvAdaugati"
        Me.dgvAdaugati.PermiteEditareaMultipla = False
        Me.dgvAdaugati.ReadOnly = True
        Me.dgvAdaugati.RowHeadersWidth = 10
        Me.dgvAdaugati.Size = New System.Drawing.Size(200, 180)
        Me.dgvAdaugati.TabIndex = 13
        '
        'dgvNeadaugati
        '
        Me.dgvNeadaugati.AfiseazaButonExport = False
        Me.dgvNeadaugati.AfiseazaButonExportPermanent = False
        Me.dgvNeadaugati.AllowUserToAddRows = False
        Me.dgvNeadaugati.AllowUserToDeleteRows = False
        Me.dgvNeadaugati.AutoGerenareColoane = True
        Me.dgvNeadaugati.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvNeadaugati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvNeadaugati.Location = New System.Drawing.Point(52, 105)
        Me.dgvNeadaugati.Name = "dgvNeadaugati"
        Me.dgvNeadaugati.PermiteEditareaMultipla = False
        Me.dgvNeadaugati.ReadOnly = True
        Me.dgvNeadaugati.RowHeadersWidth = 10
        Me.dgvNeadaugati.Size = New System.Drawing.Size(200, 180)
        Me.dgvNeadaugati.TabIndex = 12
        '
        'btnUtNou
        '
        Me.btnUtNou.Location = New System.Drawing.Point(319, 289)
        Me.btnUtNou.Name = "btnUtNou"
        Me.btnUtNou.Size = New System.Drawing.Size(34, 23)
        Me.btnUtNou.TabIndex = 11
        Me.btnUtNou.Text = "..."
        Me.btnUtNou.UseVisualStyleBackColor = True
        '
        'btnDetalii
        '
        Me.btnDetalii.Location = New System.Drawing.Point(359, 289)
        Me.btnDetalii.Name = "btnDetalii"
        Me.btnDetalii.Size = New System.Drawing.Size(104, 23)
        Me.btnDetalii.TabIndex = 10
        Me.btnDetalii.Text = "Editare drepturi"
        Me.btnDetalii.UseVisualStyleBackColor = True
        '
        'tbPrenume
        '
        Me.tbPrenume.Location = New System.Drawing.Point(343, 55)
        Me.tbPrenume.Name = "tbPrenume"
        Me.tbPrenume.Size = New System.Drawing.Size(149, 20)
        Me.tbPrenume.TabIndex = 7
        '
        'tbNume
        '
        Me.tbNume.Location = New System.Drawing.Point(343, 29)
        Me.tbNume.Name = "tbNume"
        Me.tbNume.Size = New System.Drawing.Size(149, 20)
        Me.tbNume.TabIndex = 6
        '
        'tbParola
        '
        Me.tbParola.Location = New System.Drawing.Point(104, 55)
        Me.tbParola.MaxLength = 50
        Me.tbParola.Name = "tbParola"
        Me.tbParola.Size = New System.Drawing.Size(149, 20)
        Me.tbParola.TabIndex = 5
        Me.tbParola.UseSystemPasswordChar = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(283, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Prenume:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(297, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Nume:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(56, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Parola:"
        '
        'tbUser
        '
        Me.tbUser.Location = New System.Drawing.Point(104, 29)
        Me.tbUser.MaxLength = 50
        Me.tbUser.Name = "tbUser"
        Me.tbUser.Size = New System.Drawing.Size(149, 20)
        Me.tbUser.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Nume utilizator:"
        '
        'frmContNou
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(527, 379)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmContNou"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adaugare cont nou"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvAdaugati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvNeadaugati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbPrenume As System.Windows.Forms.TextBox
    Friend WithEvents tbNume As System.Windows.Forms.TextBox
    Friend WithEvents tbParola As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbUser As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDetalii As System.Windows.Forms.Button
    Friend WithEvents btnUtNou As System.Windows.Forms.Button
    Friend WithEvents dgvAdaugati As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgvNeadaugati As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblGrupuriAdaugate As System.Windows.Forms.Label
    Friend WithEvents lblGrupuri As System.Windows.Forms.Label
End Class
