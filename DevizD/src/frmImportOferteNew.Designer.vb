<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportOferteNew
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
        Me.btnCauta = New System.Windows.Forms.Button()
        Me.txtCauta = New System.Windows.Forms.TextBox()
        Me.prgBara = New System.Windows.Forms.ProgressBar()
        Me.lblProcent = New System.Windows.Forms.Label()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnCauta
        '
        Me.btnCauta.Location = New System.Drawing.Point(255, 24)
        Me.btnCauta.Name = "btnCauta"
        Me.btnCauta.Size = New System.Drawing.Size(87, 23)
        Me.btnCauta.TabIndex = 0
        Me.btnCauta.Text = "C&auta"
        Me.btnCauta.UseVisualStyleBackColor = True
        '
        'txtCauta
        '
        Me.txtCauta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCauta.Location = New System.Drawing.Point(12, 26)
        Me.txtCauta.Name = "txtCauta"
        Me.txtCauta.ReadOnly = True
        Me.txtCauta.Size = New System.Drawing.Size(237, 20)
        Me.txtCauta.TabIndex = 1
        '
        'prgBara
        '
        Me.prgBara.Location = New System.Drawing.Point(12, 53)
        Me.prgBara.Name = "prgBara"
        Me.prgBara.Size = New System.Drawing.Size(330, 10)
        Me.prgBara.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prgBara.TabIndex = 2
        '
        'lblProcent
        '
        Me.lblProcent.AutoSize = True
        Me.lblProcent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblProcent.Location = New System.Drawing.Point(13, 7)
        Me.lblProcent.Name = "lblProcent"
        Me.lblProcent.Size = New System.Drawing.Size(0, 13)
        Me.lblProcent.TabIndex = 3
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(162, 69)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(87, 23)
        Me.btnImport.TabIndex = 4
        Me.btnImport.Text = "&Import"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(255, 69)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(87, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmImportOferteNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 101)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.lblProcent)
        Me.Controls.Add(Me.prgBara)
        Me.Controls.Add(Me.txtCauta)
        Me.Controls.Add(Me.btnCauta)
        Me.Name = "frmImportOferteNew"
        Me.Text = "Import Oferte de la Furnizori"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCauta As System.Windows.Forms.Button
    Friend WithEvents txtCauta As System.Windows.Forms.TextBox
    Friend WithEvents prgBara As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProcent As System.Windows.Forms.Label
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
