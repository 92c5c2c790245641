<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportMSPM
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
        Me.gbLocatieExport = New System.Windows.Forms.GroupBox
        Me.lblLocatie = New System.Windows.Forms.Label
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtLocatieExport = New System.Windows.Forms.TextBox
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.sfdExportMSPM = New System.Windows.Forms.SaveFileDialog
        Me.gbLocatieExport.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbLocatieExport
        '
        Me.gbLocatieExport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbLocatieExport.Controls.Add(Me.lblLocatie)
        Me.gbLocatieExport.Controls.Add(Me.btnBrowse)
        Me.gbLocatieExport.Controls.Add(Me.txtLocatieExport)
        Me.gbLocatieExport.Location = New System.Drawing.Point(12, 12)
        Me.gbLocatieExport.Name = "gbLocatieExport"
        Me.gbLocatieExport.Size = New System.Drawing.Size(700, 173)
        Me.gbLocatieExport.TabIndex = 0
        Me.gbLocatieExport.TabStop = False
        Me.gbLocatieExport.Text = "Locatie"
        '
        'lblLocatie
        '
        Me.lblLocatie.AutoSize = True
        Me.lblLocatie.Location = New System.Drawing.Point(13, 51)
        Me.lblLocatie.Name = "lblLocatie"
        Me.lblLocatie.Size = New System.Drawing.Size(508, 13)
        Me.lblLocatie.TabIndex = 2
        Me.lblLocatie.Text = "Selectati locatia unde urmeaza a exporta activitatile intr-un fisier compatibil cu" & _
            " Microsoft Project 2007/2010"
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.Location = New System.Drawing.Point(657, 66)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(34, 21)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtLocatieExport
        '
        Me.txtLocatieExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLocatieExport.Location = New System.Drawing.Point(16, 67)
        Me.txtLocatieExport.Name = "txtLocatieExport"
        Me.txtLocatieExport.ReadOnly = True
        Me.txtLocatieExport.Size = New System.Drawing.Size(632, 20)
        Me.txtLocatieExport.TabIndex = 0
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Location = New System.Drawing.Point(556, 191)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 1
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(637, 191)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmExportMSPM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 220)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.gbLocatieExport)
        Me.Name = "frmExportMSPM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export in Microsoft Project"
        Me.gbLocatieExport.ResumeLayout(False)
        Me.gbLocatieExport.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbLocatieExport As System.Windows.Forms.GroupBox
    Friend WithEvents lblLocatie As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtLocatieExport As System.Windows.Forms.TextBox
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents sfdExportMSPM As System.Windows.Forms.SaveFileDialog
End Class
