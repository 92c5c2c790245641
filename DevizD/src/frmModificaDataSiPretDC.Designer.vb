<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModificaDataSiPretDC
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
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ckbModificaData = New System.Windows.Forms.CheckBox()
        Me.ckbIndexeazaPret = New System.Windows.Forms.CheckBox()
        Me.txtProcent = New System.Windows.Forms.TextBox()
        Me.dtData = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbDataFiltru = New System.Windows.Forms.ComboBox()
        Me.ckbSelectData = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(272, 161)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(353, 161)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ckbModificaData
        '
        Me.ckbModificaData.AutoSize = True
        Me.ckbModificaData.Checked = True
        Me.ckbModificaData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbModificaData.Location = New System.Drawing.Point(272, 16)
        Me.ckbModificaData.Name = "ckbModificaData"
        Me.ckbModificaData.Size = New System.Drawing.Size(92, 17)
        Me.ckbModificaData.TabIndex = 1
        Me.ckbModificaData.Text = "Modifica Data"
        Me.ckbModificaData.UseVisualStyleBackColor = True
        '
        'ckbIndexeazaPret
        '
        Me.ckbIndexeazaPret.AutoSize = True
        Me.ckbIndexeazaPret.Location = New System.Drawing.Point(212, 61)
        Me.ckbIndexeazaPret.Name = "ckbIndexeazaPret"
        Me.ckbIndexeazaPret.Size = New System.Drawing.Size(135, 17)
        Me.ckbIndexeazaPret.TabIndex = 1
        Me.ckbIndexeazaPret.Text = "Adauga Procent la pret"
        Me.ckbIndexeazaPret.UseVisualStyleBackColor = True
        '
        'txtProcent
        '
        Me.txtProcent.Location = New System.Drawing.Point(44, 59)
        Me.txtProcent.Name = "txtProcent"
        Me.txtProcent.Size = New System.Drawing.Size(100, 20)
        Me.txtProcent.TabIndex = 2
        '
        'dtData
        '
        Me.dtData.Location = New System.Drawing.Point(44, 13)
        Me.dtData.Name = "dtData"
        Me.dtData.Size = New System.Drawing.Size(200, 20)
        Me.dtData.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(151, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "%"
        '
        'cmbDataFiltru
        '
        Me.cmbDataFiltru.FormattingEnabled = True
        Me.cmbDataFiltru.Location = New System.Drawing.Point(44, 104)
        Me.cmbDataFiltru.Name = "cmbDataFiltru"
        Me.cmbDataFiltru.Size = New System.Drawing.Size(200, 21)
        Me.cmbDataFiltru.TabIndex = 5
        '
        'ckbSelectData
        '
        Me.ckbSelectData.AutoSize = True
        Me.ckbSelectData.Location = New System.Drawing.Point(266, 105)
        Me.ckbSelectData.Name = "ckbSelectData"
        Me.ckbSelectData.Size = New System.Drawing.Size(91, 17)
        Me.ckbSelectData.TabIndex = 1
        Me.ckbSelectData.Text = "Preturi la data"
        Me.ckbSelectData.UseVisualStyleBackColor = True
        '
        'frmModificaDataSiPretDC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 198)
        Me.Controls.Add(Me.cmbDataFiltru)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtData)
        Me.Controls.Add(Me.txtProcent)
        Me.Controls.Add(Me.ckbIndexeazaPret)
        Me.Controls.Add(Me.ckbSelectData)
        Me.Controls.Add(Me.ckbModificaData)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Name = "frmModificaDataSiPretDC"
        Me.Text = "Modifica Data si Indexeaza Pretul"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ckbModificaData As System.Windows.Forms.CheckBox
    Friend WithEvents ckbIndexeazaPret As System.Windows.Forms.CheckBox
    Friend WithEvents txtProcent As System.Windows.Forms.TextBox
    Friend WithEvents dtData As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbDataFiltru As System.Windows.Forms.ComboBox
    Friend WithEvents ckbSelectData As System.Windows.Forms.CheckBox

End Class
