<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetalii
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
        Me.cbTipUser = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dgvProprietati = New GarneTo.Utilitare.DataGridViewExport
        CType(Me.dgvProprietati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbTipUser
        '
        Me.cbTipUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipUser.FormattingEnabled = True
        Me.cbTipUser.Location = New System.Drawing.Point(145, 12)
        Me.cbTipUser.Name = "cbTipUser"
        Me.cbTipUser.Size = New System.Drawing.Size(177, 21)
        Me.cbTipUser.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Alegeti un tip de utilizator:"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(12, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(461, 2)
        Me.Label2.TabIndex = 2
        '
        'dgvProprietati
        '
        Me.dgvProprietati.AfiseazaButonExport = False
        Me.dgvProprietati.AfiseazaButonExportPermanent = False
        Me.dgvProprietati.AllowUserToAddRows = False
        Me.dgvProprietati.AllowUserToDeleteRows = False
        Me.dgvProprietati.AllowUserToResizeRows = False
        Me.dgvProprietati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvProprietati.AutoGerenareColoane = True
        Me.dgvProprietati.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvProprietati.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvProprietati.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvProprietati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProprietati.Location = New System.Drawing.Point(12, 51)
        Me.dgvProprietati.Name = "dgvProprietati"
        Me.dgvProprietati.PermiteEditareaMultipla = False
        Me.dgvProprietati.ReadOnly = True
        Me.dgvProprietati.Size = New System.Drawing.Size(461, 269)
        Me.dgvProprietati.TabIndex = 3
        '
        'frmDetalii
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(485, 332)
        Me.Controls.Add(Me.dgvProprietati)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbTipUser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDetalii"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Detalii"
        CType(Me.dgvProprietati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cbTipUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvProprietati As GarneTo.Utilitare.DataGridViewExport
End Class
