Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPretResursa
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
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblDenumire = New System.Windows.Forms.Label()
        Me.lblPret = New System.Windows.Forms.Label()
        Me.lblMoneda = New System.Windows.Forms.Label()
        Me.lblData = New System.Windows.Forms.Label()
        Me.lblDataExpirare = New System.Windows.Forms.Label()
        Me.txtPret = New System.Windows.Forms.TextBox()
        Me.cmbMoneda = New System.Windows.Forms.ComboBox()
        Me.dtpData = New System.Windows.Forms.DateTimePicker()
        Me.dtpDataExpirare = New System.Windows.Forms.DateTimePicker()
        Me.pnlPret = New System.Windows.Forms.Panel()
        Me.pnlMoneda = New System.Windows.Forms.Panel()
        Me.pnlData = New System.Windows.Forms.Panel()
        Me.pnlDataExpirare = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlPret.SuspendLayout()
        Me.pnlMoneda.SuspendLayout()
        Me.pnlData.SuspendLayout()
        Me.pnlDataExpirare.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(318, 209)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(413, 209)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblDenumire
        '
        Me.lblDenumire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDenumire.Location = New System.Drawing.Point(12, 9)
        Me.lblDenumire.Name = "lblDenumire"
        Me.lblDenumire.Size = New System.Drawing.Size(476, 51)
        Me.lblDenumire.TabIndex = 2
        Me.lblDenumire.Text = "Denumire"
        Me.lblDenumire.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPret
        '
        Me.lblPret.AutoSize = True
        Me.lblPret.Location = New System.Drawing.Point(3, 0)
        Me.lblPret.Name = "lblPret"
        Me.lblPret.Size = New System.Drawing.Size(26, 13)
        Me.lblPret.TabIndex = 3
        Me.lblPret.Text = "Pret"
        '
        'lblMoneda
        '
        Me.lblMoneda.AutoSize = True
        Me.lblMoneda.Location = New System.Drawing.Point(3, 0)
        Me.lblMoneda.Name = "lblMoneda"
        Me.lblMoneda.Size = New System.Drawing.Size(46, 13)
        Me.lblMoneda.TabIndex = 4
        Me.lblMoneda.Text = "Moneda"
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.Location = New System.Drawing.Point(3, 0)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(30, 13)
        Me.lblData.TabIndex = 5
        Me.lblData.Text = "Data"
        '
        'lblDataExpirare
        '
        Me.lblDataExpirare.AutoSize = True
        Me.lblDataExpirare.Location = New System.Drawing.Point(3, 0)
        Me.lblDataExpirare.Name = "lblDataExpirare"
        Me.lblDataExpirare.Size = New System.Drawing.Size(70, 13)
        Me.lblDataExpirare.TabIndex = 6
        Me.lblDataExpirare.Text = "Data expirare"
        '
        'txtPret
        '
        Me.txtPret.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPret.Location = New System.Drawing.Point(3, 25)
        Me.txtPret.Name = "txtPret"
        Me.txtPret.Size = New System.Drawing.Size(227, 20)
        Me.txtPret.TabIndex = 7
        Me.txtPret.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbMoneda
        '
        Me.cmbMoneda.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMoneda.FormattingEnabled = True
        Me.cmbMoneda.Items.AddRange(New Object() {"lei", "euro"})
        Me.cmbMoneda.Location = New System.Drawing.Point(3, 24)
        Me.cmbMoneda.Name = "cmbMoneda"
        Me.cmbMoneda.Size = New System.Drawing.Size(226, 21)
        Me.cmbMoneda.TabIndex = 8
        '
        'dtpData
        '
        Me.dtpData.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpData.Location = New System.Drawing.Point(3, 25)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(226, 20)
        Me.dtpData.TabIndex = 9
        '
        'dtpDataExpirare
        '
        Me.dtpDataExpirare.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDataExpirare.Location = New System.Drawing.Point(3, 25)
        Me.dtpDataExpirare.Name = "dtpDataExpirare"
        Me.dtpDataExpirare.Size = New System.Drawing.Size(226, 20)
        Me.dtpDataExpirare.TabIndex = 10
        '
        'pnlPret
        '
        Me.pnlPret.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlPret.Controls.Add(Me.lblPret)
        Me.pnlPret.Controls.Add(Me.txtPret)
        Me.pnlPret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPret.Location = New System.Drawing.Point(3, 3)
        Me.pnlPret.Name = "pnlPret"
        Me.pnlPret.Size = New System.Drawing.Size(232, 56)
        Me.pnlPret.TabIndex = 11
        '
        'pnlMoneda
        '
        Me.pnlMoneda.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlMoneda.Controls.Add(Me.lblMoneda)
        Me.pnlMoneda.Controls.Add(Me.cmbMoneda)
        Me.pnlMoneda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMoneda.Location = New System.Drawing.Point(241, 3)
        Me.pnlMoneda.Name = "pnlMoneda"
        Me.pnlMoneda.Size = New System.Drawing.Size(232, 56)
        Me.pnlMoneda.TabIndex = 12
        '
        'pnlData
        '
        Me.pnlData.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlData.Controls.Add(Me.lblData)
        Me.pnlData.Controls.Add(Me.dtpData)
        Me.pnlData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlData.Location = New System.Drawing.Point(3, 65)
        Me.pnlData.Name = "pnlData"
        Me.pnlData.Size = New System.Drawing.Size(232, 57)
        Me.pnlData.TabIndex = 13
        '
        'pnlDataExpirare
        '
        Me.pnlDataExpirare.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlDataExpirare.Controls.Add(Me.lblDataExpirare)
        Me.pnlDataExpirare.Controls.Add(Me.dtpDataExpirare)
        Me.pnlDataExpirare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDataExpirare.Location = New System.Drawing.Point(241, 65)
        Me.pnlDataExpirare.Name = "pnlDataExpirare"
        Me.pnlDataExpirare.Size = New System.Drawing.Size(232, 57)
        Me.pnlDataExpirare.TabIndex = 14
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pnlPret, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlDataExpirare, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlMoneda, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlData, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 63)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(476, 125)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'frmPretResursa
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(500, 244)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblDenumire)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "frmPretResursa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pret resursa"
        Me.pnlPret.ResumeLayout(False)
        Me.pnlPret.PerformLayout()
        Me.pnlMoneda.ResumeLayout(False)
        Me.pnlMoneda.PerformLayout()
        Me.pnlData.ResumeLayout(False)
        Me.pnlData.PerformLayout()
        Me.pnlDataExpirare.ResumeLayout(False)
        Me.pnlDataExpirare.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPret As System.Windows.Forms.Label
    Friend WithEvents lblMoneda As System.Windows.Forms.Label
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents lblDataExpirare As System.Windows.Forms.Label
    Friend WithEvents txtPret As System.Windows.Forms.TextBox
    Friend WithEvents cmbMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents dtpData As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataExpirare As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlPret As System.Windows.Forms.Panel
    Friend WithEvents pnlMoneda As System.Windows.Forms.Panel
    Friend WithEvents pnlData As System.Windows.Forms.Panel
    Friend WithEvents pnlDataExpirare As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents lblDenumire As System.Windows.Forms.Label
End Class
