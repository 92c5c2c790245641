<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendEroare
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSendEroare))
        Me.txtDescriere = New System.Windows.Forms.TextBox
        Me.txtVersiune = New System.Windows.Forms.TextBox
        Me.txtEroare = New System.Windows.Forms.TextBox
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.lblMesaj = New System.Windows.Forms.Label
        Me.lblDescriere = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnTrimite = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnPrinteaza = New System.Windows.Forms.Button
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtFirma = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPers = New System.Windows.Forms.TextBox
        Me.MySqlConnection1 = New MySql.Data.MySqlClient.MySqlConnection
        Me.MySqlCommand1 = New MySql.Data.MySqlClient.MySqlCommand
        Me.dgvInfo = New System.Windows.Forms.DataGridView
        CType(Me.dgvInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDescriere
        '
        Me.txtDescriere.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescriere.Location = New System.Drawing.Point(116, 176)
        Me.txtDescriere.Multiline = True
        Me.txtDescriere.Name = "txtDescriere"
        Me.txtDescriere.Size = New System.Drawing.Size(501, 100)
        Me.txtDescriere.TabIndex = 0
        '
        'txtVersiune
        '
        Me.txtVersiune.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVersiune.Location = New System.Drawing.Point(116, 285)
        Me.txtVersiune.Name = "txtVersiune"
        Me.txtVersiune.ReadOnly = True
        Me.txtVersiune.Size = New System.Drawing.Size(501, 20)
        Me.txtVersiune.TabIndex = 1
        '
        'txtEroare
        '
        Me.txtEroare.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEroare.Location = New System.Drawing.Point(116, 44)
        Me.txtEroare.Multiline = True
        Me.txtEroare.Name = "txtEroare"
        Me.txtEroare.ReadOnly = True
        Me.txtEroare.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtEroare.Size = New System.Drawing.Size(501, 126)
        Me.txtEroare.TabIndex = 2
        '
        'lblTitlu
        '
        Me.lblTitlu.AutoSize = True
        Me.lblTitlu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(12, 9)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(611, 18)
        Me.lblTitlu.TabIndex = 3
        Me.lblTitlu.Text = "In cadrul aplicatiei a aparut o eroare - folositi acest formular pentru a ne inst" & _
            "iinta"
        '
        'lblMesaj
        '
        Me.lblMesaj.AutoSize = True
        Me.lblMesaj.Location = New System.Drawing.Point(4, 47)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(61, 13)
        Me.lblMesaj.TabIndex = 4
        Me.lblMesaj.Text = "Textul erorii"
        '
        'lblDescriere
        '
        Me.lblDescriere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDescriere.AutoSize = True
        Me.lblDescriere.Location = New System.Drawing.Point(4, 179)
        Me.lblDescriere.Name = "lblDescriere"
        Me.lblDescriere.Size = New System.Drawing.Size(83, 13)
        Me.lblDescriere.TabIndex = 5
        Me.lblDescriere.Text = "Descrierea erorii"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 288)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Versiunea aplicatiei"
        '
        'btnTrimite
        '
        Me.btnTrimite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTrimite.Location = New System.Drawing.Point(168, 359)
        Me.btnTrimite.Name = "btnTrimite"
        Me.btnTrimite.Size = New System.Drawing.Size(75, 23)
        Me.btnTrimite.TabIndex = 7
        Me.btnTrimite.Text = "Trimite"
        Me.btnTrimite.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 364)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Daca aveti legatura la Internet"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(371, 364)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(165, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Daca nu aveti legatura la Internet"
        '
        'btnPrinteaza
        '
        Me.btnPrinteaza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrinteaza.Location = New System.Drawing.Point(542, 359)
        Me.btnPrinteaza.Name = "btnPrinteaza"
        Me.btnPrinteaza.Size = New System.Drawing.Size(75, 23)
        Me.btnPrinteaza.TabIndex = 9
        Me.btnPrinteaza.Text = "Printeaza"
        Me.btnPrinteaza.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 314)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Numele firmei"
        '
        'txtFirma
        '
        Me.txtFirma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtFirma.Location = New System.Drawing.Point(116, 311)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Size = New System.Drawing.Size(186, 20)
        Me.txtFirma.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(319, 314)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Persoana de contact"
        '
        'txtPers
        '
        Me.txtPers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPers.Location = New System.Drawing.Point(431, 311)
        Me.txtPers.Name = "txtPers"
        Me.txtPers.Size = New System.Drawing.Size(186, 20)
        Me.txtPers.TabIndex = 13
        '
        'MySqlCommand1
        '
        Me.MySqlCommand1.CommandTimeout = 0
        Me.MySqlCommand1.Connection = Me.MySqlConnection1
        Me.MySqlCommand1.Transaction = Nothing
        '
        'dgvInfo
        '
        Me.dgvInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvInfo.Location = New System.Drawing.Point(116, 44)
        Me.dgvInfo.Name = "dgvInfo"
        Me.dgvInfo.ReadOnly = True
        Me.dgvInfo.Size = New System.Drawing.Size(501, 126)
        Me.dgvInfo.TabIndex = 15
        '
        'frmSendEroare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 386)
        Me.Controls.Add(Me.dgvInfo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtPers)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtFirma)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnPrinteaza)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnTrimite)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblDescriere)
        Me.Controls.Add(Me.lblMesaj)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.txtEroare)
        Me.Controls.Add(Me.txtVersiune)
        Me.Controls.Add(Me.txtDescriere)
        Me.Name = "frmSendEroare"
        Me.Text = "Raporteaza eroare"
        CType(Me.dgvInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDescriere As System.Windows.Forms.TextBox
    Friend WithEvents txtVersiune As System.Windows.Forms.TextBox
    Friend WithEvents txtEroare As System.Windows.Forms.TextBox
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents lblDescriere As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnTrimite As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnPrinteaza As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtFirma As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPers As System.Windows.Forms.TextBox
    Friend WithEvents MySqlConnection1 As MySql.Data.MySqlClient.MySqlConnection
    Friend WithEvents MySqlCommand1 As MySql.Data.MySqlClient.MySqlCommand
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
End Class
