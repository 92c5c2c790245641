<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculareDurata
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
        Me.components = New System.ComponentModel.Container()
        Me.btnRecalculare = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.txtEchipa = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIndice = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTimp = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDurata = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTotalManopera = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblAtentie = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.howButton = New System.Windows.Forms.Button()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRecalculare
        '
        Me.btnRecalculare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRecalculare.Location = New System.Drawing.Point(231, 147)
        Me.btnRecalculare.Name = "btnRecalculare"
        Me.btnRecalculare.Size = New System.Drawing.Size(75, 23)
        Me.btnRecalculare.TabIndex = 0
        Me.btnRecalculare.Text = "Recalculare"
        Me.btnRecalculare.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(393, 147)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(312, 147)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'txtEchipa
        '
        Me.txtEchipa.Location = New System.Drawing.Point(162, 40)
        Me.txtEchipa.Name = "txtEchipa"
        Me.txtEchipa.ReadOnly = True
        Me.txtEchipa.Size = New System.Drawing.Size(100, 20)
        Me.txtEchipa.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Numar de muncitori in echipa:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(70, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Indice randament:"
        '
        'txtIndice
        '
        Me.txtIndice.Location = New System.Drawing.Point(162, 66)
        Me.txtIndice.Name = "txtIndice"
        Me.txtIndice.Size = New System.Drawing.Size(100, 20)
        Me.txtIndice.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(269, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Timp de lucru / zi:"
        '
        'txtTimp
        '
        Me.txtTimp.Location = New System.Drawing.Point(364, 11)
        Me.txtTimp.Name = "txtTimp"
        Me.txtTimp.Size = New System.Drawing.Size(100, 20)
        Me.txtTimp.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(295, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Durata (zile):"
        '
        'txtDurata
        '
        Me.txtDurata.Location = New System.Drawing.Point(364, 40)
        Me.txtDurata.Name = "txtDurata"
        Me.txtDurata.Size = New System.Drawing.Size(100, 20)
        Me.txtDurata.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Total ore manopera necesare:"
        '
        'txtTotalManopera
        '
        Me.txtTotalManopera.Location = New System.Drawing.Point(163, 11)
        Me.txtTotalManopera.Name = "txtTotalManopera"
        Me.txtTotalManopera.ReadOnly = True
        Me.txtTotalManopera.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalManopera.TabIndex = 13
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblAtentie
        '
        Me.lblAtentie.BackColor = System.Drawing.SystemColors.Info
        Me.lblAtentie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtentie.Location = New System.Drawing.Point(11, 96)
        Me.lblAtentie.Name = "lblAtentie"
        Me.lblAtentie.Size = New System.Drawing.Size(403, 31)
        Me.lblAtentie.TabIndex = 17
        Me.lblAtentie.Text = "Nu puteti utiliza functia de recalculare durata pana nu atasati activitatii resurs" & _
            "e de tip manopera!"
        Me.lblAtentie.Visible = False
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(12, 138)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(455, 2)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Label2"
        '
        'howButton
        '
        Me.howButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.howButton.Location = New System.Drawing.Point(430, 109)
        Me.howButton.Name = "howButton"
        Me.howButton.Size = New System.Drawing.Size(34, 26)
        Me.howButton.TabIndex = 19
        Me.howButton.UseVisualStyleBackColor = True
        '
        'frmCalculareDurata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 182)
        Me.Controls.Add(Me.howButton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblAtentie)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtTotalManopera)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDurata)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTimp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtIndice)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtEchipa)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnRecalculare)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCalculareDurata"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul durata activitate"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRecalculare As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtEchipa As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIndice As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTimp As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDurata As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTotalManopera As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblAtentie As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents howButton As System.Windows.Forms.Button
End Class
