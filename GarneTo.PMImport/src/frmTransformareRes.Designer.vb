<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransformareRes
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtraport = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.cmb1 = New System.Windows.Forms.ComboBox()
        Me.cmb2 = New System.Windows.Forms.ComboBox()
        Me.lblResursa = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AdaugaUM = New System.Windows.Forms.Button()
        Me.gridUM = New System.Windows.Forms.DataGridView()
        Me.colNrcrt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRap = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUMfinal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtUMNou = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.gridUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(274, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Atentie! S-a gasit o resursa cu unitati de masura diferite ! "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtraport
        '
        Me.txtraport.Location = New System.Drawing.Point(546, 43)
        Me.txtraport.Name = "txtraport"
        Me.txtraport.Size = New System.Drawing.Size(95, 20)
        Me.txtraport.TabIndex = 3
        Me.txtraport.Text = "1"
        Me.txtraport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(283, 297)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(364, 297)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'cmb1
        '
        Me.cmb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb1.FormattingEnabled = True
        Me.cmb1.Location = New System.Drawing.Point(123, 58)
        Me.cmb1.Name = "cmb1"
        Me.cmb1.Size = New System.Drawing.Size(132, 21)
        Me.cmb1.Sorted = True
        Me.cmb1.TabIndex = 7
        '
        'cmb2
        '
        Me.cmb2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb2.FormattingEnabled = True
        Me.cmb2.Location = New System.Drawing.Point(546, 64)
        Me.cmb2.Name = "cmb2"
        Me.cmb2.Size = New System.Drawing.Size(125, 21)
        Me.cmb2.TabIndex = 8
        '
        'lblResursa
        '
        Me.lblResursa.AutoSize = True
        Me.lblResursa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResursa.Location = New System.Drawing.Point(5, 37)
        Me.lblResursa.Name = "lblResursa"
        Me.lblResursa.Size = New System.Drawing.Size(45, 13)
        Me.lblResursa.TabIndex = 9
        Me.lblResursa.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Selectati UM final"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(612, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "In"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(543, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Cantitate"
        '
        'AdaugaUM
        '
        Me.AdaugaUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AdaugaUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdaugaUM.Location = New System.Drawing.Point(259, 58)
        Me.AdaugaUM.Name = "AdaugaUM"
        Me.AdaugaUM.Size = New System.Drawing.Size(29, 23)
        Me.AdaugaUM.TabIndex = 13
        Me.AdaugaUM.Text = "..."
        Me.AdaugaUM.UseVisualStyleBackColor = True
        '
        'gridUM
        '
        Me.gridUM.AllowUserToAddRows = False
        Me.gridUM.AllowUserToDeleteRows = False
        Me.gridUM.AllowUserToOrderColumns = True
        Me.gridUM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridUM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNrcrt, Me.colUm, Me.colRap, Me.colUMfinal})
        Me.gridUM.Location = New System.Drawing.Point(8, 95)
        Me.gridUM.Name = "gridUM"
        Me.gridUM.Size = New System.Drawing.Size(440, 196)
        Me.gridUM.TabIndex = 14
        '
        'colNrcrt
        '
        Me.colNrcrt.DataPropertyName = "nrcrt"
        Me.colNrcrt.HeaderText = "Nr crt"
        Me.colNrcrt.Name = "colNrcrt"
        Me.colNrcrt.ReadOnly = True
        '
        'colUm
        '
        Me.colUm.DataPropertyName = "UM"
        Me.colUm.HeaderText = "UM initial"
        Me.colUm.Name = "colUm"
        Me.colUm.ReadOnly = True
        '
        'colRap
        '
        Me.colRap.DataPropertyName = "raport"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colRap.DefaultCellStyle = DataGridViewCellStyle1
        Me.colRap.HeaderText = "Raport"
        Me.colRap.Name = "colRap"
        '
        'colUMfinal
        '
        Me.colUMfinal.DataPropertyName = "umfinal"
        Me.colUMfinal.HeaderText = "UM final"
        Me.colUMfinal.Name = "colUMfinal"
        Me.colUMfinal.ReadOnly = True
        '
        'txtUMNou
        '
        Me.txtUMNou.Location = New System.Drawing.Point(295, 58)
        Me.txtUMNou.Name = "txtUMNou"
        Me.txtUMNou.Size = New System.Drawing.Size(100, 20)
        Me.txtUMNou.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(280, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Alegeti  o unitate. Scrieti raportul in tabel. Apasati ENTER."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmTransformareRes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 327)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtUMNou)
        Me.Controls.Add(Me.gridUM)
        Me.Controls.Add(Me.AdaugaUM)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblResursa)
        Me.Controls.Add(Me.cmb2)
        Me.Controls.Add(Me.cmb1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtraport)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmTransformareRes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transforma  unitatea de masura!"
        CType(Me.gridUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtraport As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Public WithEvents cmb2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblResursa As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AdaugaUM As System.Windows.Forms.Button
    Friend WithEvents gridUM As System.Windows.Forms.DataGridView
    Friend WithEvents colNrcrt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUMfinal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtUMNou As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
