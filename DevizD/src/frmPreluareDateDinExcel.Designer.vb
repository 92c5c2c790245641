<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreluareDateDinExcel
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
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtCaleExcel = New System.Windows.Forms.TextBox
        Me.lblLocatieExcel = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnRemoveColSET = New System.Windows.Forms.Button
        Me.btnAddColSET = New System.Windows.Forms.Button
        Me.btnRemoveColWHERE = New System.Windows.Forms.Button
        Me.btnAddColWHERE = New System.Windows.Forms.Button
        Me.lblColoaneSET = New System.Windows.Forms.Label
        Me.lblColoaneWHERE = New System.Windows.Forms.Label
        Me.lstColoaneSET = New System.Windows.Forms.ListBox
        Me.lstColoaneWHERE = New System.Windows.Forms.ListBox
        Me.lblColoaneComune = New System.Windows.Forms.Label
        Me.lstColoaneComune = New System.Windows.Forms.ListBox
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.grbAplicatLa = New System.Windows.Forms.GroupBox
        Me.rbtSelectie = New System.Windows.Forms.RadioButton
        Me.rbtToate = New System.Windows.Forms.RadioButton
        Me.grbAplicatLa.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.Location = New System.Drawing.Point(625, 117)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(26, 23)
        Me.btnBrowse.TabIndex = 31
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtCaleExcel
        '
        Me.txtCaleExcel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCaleExcel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCaleExcel.Enabled = False
        Me.txtCaleExcel.Location = New System.Drawing.Point(112, 118)
        Me.txtCaleExcel.Name = "txtCaleExcel"
        Me.txtCaleExcel.Size = New System.Drawing.Size(507, 20)
        Me.txtCaleExcel.TabIndex = 30
        '
        'lblLocatieExcel
        '
        Me.lblLocatieExcel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLocatieExcel.Location = New System.Drawing.Point(12, 118)
        Me.lblLocatieExcel.Name = "lblLocatieExcel"
        Me.lblLocatieExcel.Size = New System.Drawing.Size(100, 20)
        Me.lblLocatieExcel.TabIndex = 29
        Me.lblLocatieExcel.Text = "Locatie fisier excel:"
        Me.lblLocatieExcel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(576, 455)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 28
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.Location = New System.Drawing.Point(495, 455)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 27
        Me.btnImport.Text = "Start import"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnRemoveColSET
        '
        Me.btnRemoveColSET.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveColSET.Location = New System.Drawing.Point(259, 385)
        Me.btnRemoveColSET.Name = "btnRemoveColSET"
        Me.btnRemoveColSET.Size = New System.Drawing.Size(28, 23)
        Me.btnRemoveColSET.TabIndex = 26
        Me.btnRemoveColSET.Text = "<<"
        Me.btnRemoveColSET.UseVisualStyleBackColor = True
        '
        'btnAddColSET
        '
        Me.btnAddColSET.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAddColSET.Location = New System.Drawing.Point(259, 356)
        Me.btnAddColSET.Name = "btnAddColSET"
        Me.btnAddColSET.Size = New System.Drawing.Size(28, 23)
        Me.btnAddColSET.TabIndex = 25
        Me.btnAddColSET.Text = ">>"
        Me.btnAddColSET.UseVisualStyleBackColor = True
        '
        'btnRemoveColWHERE
        '
        Me.btnRemoveColWHERE.Location = New System.Drawing.Point(259, 249)
        Me.btnRemoveColWHERE.Name = "btnRemoveColWHERE"
        Me.btnRemoveColWHERE.Size = New System.Drawing.Size(28, 23)
        Me.btnRemoveColWHERE.TabIndex = 24
        Me.btnRemoveColWHERE.Text = "<<"
        Me.btnRemoveColWHERE.UseVisualStyleBackColor = True
        '
        'btnAddColWHERE
        '
        Me.btnAddColWHERE.Location = New System.Drawing.Point(259, 220)
        Me.btnAddColWHERE.Name = "btnAddColWHERE"
        Me.btnAddColWHERE.Size = New System.Drawing.Size(28, 23)
        Me.btnAddColWHERE.TabIndex = 23
        Me.btnAddColWHERE.Text = ">>"
        Me.btnAddColWHERE.UseVisualStyleBackColor = True
        '
        'lblColoaneSET
        '
        Me.lblColoaneSET.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblColoaneSET.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColoaneSET.Location = New System.Drawing.Point(293, 293)
        Me.lblColoaneSET.Name = "lblColoaneSET"
        Me.lblColoaneSET.Size = New System.Drawing.Size(358, 35)
        Me.lblColoaneSET.TabIndex = 22
        Me.lblColoaneSET.Text = "Coloanele a caror informatii se vor actualiza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Coloane precu" & _
            "m: Pret, Discount, Moneda, DataPret, Furnizor etc."
        Me.lblColoaneSET.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblColoaneWHERE
        '
        Me.lblColoaneWHERE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblColoaneWHERE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColoaneWHERE.Location = New System.Drawing.Point(293, 179)
        Me.lblColoaneWHERE.Name = "lblColoaneWHERE"
        Me.lblColoaneWHERE.Size = New System.Drawing.Size(358, 33)
        Me.lblColoaneWHERE.TabIndex = 21
        Me.lblColoaneWHERE.Text = "Coloane dupa care se vor imperechea liniile din BP cu cele din Excel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recomandam coloa" & _
            "nele: Cod, UM"
        Me.lblColoaneWHERE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstColoaneSET
        '
        Me.lstColoaneSET.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstColoaneSET.FormattingEnabled = True
        Me.lstColoaneSET.Location = New System.Drawing.Point(293, 328)
        Me.lstColoaneSET.Name = "lstColoaneSET"
        Me.lstColoaneSET.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstColoaneSET.Size = New System.Drawing.Size(358, 121)
        Me.lstColoaneSET.TabIndex = 20
        '
        'lstColoaneWHERE
        '
        Me.lstColoaneWHERE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstColoaneWHERE.FormattingEnabled = True
        Me.lstColoaneWHERE.Location = New System.Drawing.Point(293, 212)
        Me.lstColoaneWHERE.Name = "lstColoaneWHERE"
        Me.lstColoaneWHERE.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstColoaneWHERE.Size = New System.Drawing.Size(358, 69)
        Me.lstColoaneWHERE.TabIndex = 19
        '
        'lblColoaneComune
        '
        Me.lblColoaneComune.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColoaneComune.Location = New System.Drawing.Point(12, 179)
        Me.lblColoaneComune.Name = "lblColoaneComune"
        Me.lblColoaneComune.Size = New System.Drawing.Size(239, 33)
        Me.lblColoaneComune.TabIndex = 18
        Me.lblColoaneComune.Text = "Coloane comune BP - Excel"
        Me.lblColoaneComune.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstColoaneComune
        '
        Me.lstColoaneComune.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstColoaneComune.FormattingEnabled = True
        Me.lstColoaneComune.Location = New System.Drawing.Point(12, 212)
        Me.lstColoaneComune.Name = "lstColoaneComune"
        Me.lstColoaneComune.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstColoaneComune.Size = New System.Drawing.Size(239, 238)
        Me.lstColoaneComune.TabIndex = 17
        '
        'lblTitlu
        '
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(663, 114)
        Me.lblTitlu.TabIndex = 16
        Me.lblTitlu.Text = "Label1"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbAplicatLa
        '
        Me.grbAplicatLa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbAplicatLa.Controls.Add(Me.rbtSelectie)
        Me.grbAplicatLa.Controls.Add(Me.rbtToate)
        Me.grbAplicatLa.Location = New System.Drawing.Point(12, 140)
        Me.grbAplicatLa.Name = "grbAplicatLa"
        Me.grbAplicatLa.Size = New System.Drawing.Size(639, 33)
        Me.grbAplicatLa.TabIndex = 32
        Me.grbAplicatLa.TabStop = False
        Me.grbAplicatLa.Text = "Aplicat la"
        '
        'rbtSelectie
        '
        Me.rbtSelectie.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtSelectie.AutoSize = True
        Me.rbtSelectie.Checked = True
        Me.rbtSelectie.Location = New System.Drawing.Point(376, 11)
        Me.rbtSelectie.Name = "rbtSelectie"
        Me.rbtSelectie.Size = New System.Drawing.Size(63, 17)
        Me.rbtSelectie.TabIndex = 1
        Me.rbtSelectie.TabStop = True
        Me.rbtSelectie.Text = "Selectie"
        Me.rbtSelectie.UseVisualStyleBackColor = True
        '
        'rbtToate
        '
        Me.rbtToate.AutoSize = True
        Me.rbtToate.Location = New System.Drawing.Point(75, 11)
        Me.rbtToate.Name = "rbtToate"
        Me.rbtToate.Size = New System.Drawing.Size(53, 17)
        Me.rbtToate.TabIndex = 0
        Me.rbtToate.Text = "Toate"
        Me.rbtToate.UseVisualStyleBackColor = True
        '
        'frmPreluareDateDinExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 485)
        Me.Controls.Add(Me.grbAplicatLa)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtCaleExcel)
        Me.Controls.Add(Me.lblLocatieExcel)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnRemoveColSET)
        Me.Controls.Add(Me.btnAddColSET)
        Me.Controls.Add(Me.btnRemoveColWHERE)
        Me.Controls.Add(Me.btnAddColWHERE)
        Me.Controls.Add(Me.lblColoaneSET)
        Me.Controls.Add(Me.lblColoaneWHERE)
        Me.Controls.Add(Me.lstColoaneSET)
        Me.Controls.Add(Me.lstColoaneWHERE)
        Me.Controls.Add(Me.lblColoaneComune)
        Me.Controls.Add(Me.lstColoaneComune)
        Me.Controls.Add(Me.lblTitlu)
        Me.MinimumSize = New System.Drawing.Size(679, 523)
        Me.Name = "frmPreluareDateDinExcel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preluare date din Excel"
        Me.grbAplicatLa.ResumeLayout(False)
        Me.grbAplicatLa.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtCaleExcel As System.Windows.Forms.TextBox
    Friend WithEvents lblLocatieExcel As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnRemoveColSET As System.Windows.Forms.Button
    Friend WithEvents btnAddColSET As System.Windows.Forms.Button
    Friend WithEvents btnRemoveColWHERE As System.Windows.Forms.Button
    Friend WithEvents btnAddColWHERE As System.Windows.Forms.Button
    Friend WithEvents lblColoaneSET As System.Windows.Forms.Label
    Friend WithEvents lblColoaneWHERE As System.Windows.Forms.Label
    Friend WithEvents lstColoaneSET As System.Windows.Forms.ListBox
    Friend WithEvents lstColoaneWHERE As System.Windows.Forms.ListBox
    Friend WithEvents lblColoaneComune As System.Windows.Forms.Label
    Friend WithEvents lstColoaneComune As System.Windows.Forms.ListBox
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents grbAplicatLa As System.Windows.Forms.GroupBox
    Friend WithEvents rbtSelectie As System.Windows.Forms.RadioButton
    Friend WithEvents rbtToate As System.Windows.Forms.RadioButton
End Class
