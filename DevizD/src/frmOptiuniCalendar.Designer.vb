<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptiuniCalendar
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nud = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbDuminica = New System.Windows.Forms.TextBox()
        Me.tbSambata = New System.Windows.Forms.TextBox()
        Me.tbVineri = New System.Windows.Forms.TextBox()
        Me.tbJoi = New System.Windows.Forms.TextBox()
        Me.tbMierc = New System.Windows.Forms.TextBox()
        Me.tbMarti = New System.Windows.Forms.TextBox()
        Me.tbLuni = New System.Windows.Forms.TextBox()
        Me.cbDuminica = New System.Windows.Forms.CheckBox()
        Me.cbSambata = New System.Windows.Forms.CheckBox()
        Me.cbVineri = New System.Windows.Forms.CheckBox()
        Me.cbJoi = New System.Windows.Forms.CheckBox()
        Me.cbMiercuri = New System.Windows.Forms.CheckBox()
        Me.cbMarti = New System.Windows.Forms.CheckBox()
        Me.cbLuni = New System.Windows.Forms.CheckBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.nud)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.tbDuminica)
        Me.GroupBox1.Controls.Add(Me.tbSambata)
        Me.GroupBox1.Controls.Add(Me.tbVineri)
        Me.GroupBox1.Controls.Add(Me.tbJoi)
        Me.GroupBox1.Controls.Add(Me.tbMierc)
        Me.GroupBox1.Controls.Add(Me.tbMarti)
        Me.GroupBox1.Controls.Add(Me.tbLuni)
        Me.GroupBox1.Controls.Add(Me.cbDuminica)
        Me.GroupBox1.Controls.Add(Me.cbSambata)
        Me.GroupBox1.Controls.Add(Me.cbVineri)
        Me.GroupBox1.Controls.Add(Me.cbJoi)
        Me.GroupBox1.Controls.Add(Me.cbMiercuri)
        Me.GroupBox1.Controls.Add(Me.cbMarti)
        Me.GroupBox1.Controls.Add(Me.cbLuni)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(281, 287)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Setari"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(267, 2)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Label2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(220, 13)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Bifati zilele lucratoare din saptamana:"
        '
        'nud
        '
        Me.nud.Location = New System.Drawing.Point(158, 23)
        Me.nud.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud.Name = "nud"
        Me.nud.Size = New System.Drawing.Size(68, 20)
        Me.nud.TabIndex = 41
        Me.nud.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(149, 13)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Numar de ore pe zi lucratoare:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(236, 257)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(25, 13)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "ore)"
        Me.Label15.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(236, 231)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 13)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "ore)"
        Me.Label14.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(236, 205)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "ore)"
        Me.Label13.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(236, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "ore)"
        Me.Label12.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(236, 153)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "ore)"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(236, 127)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 13)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "ore)"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(110, 257)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 13)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "(Se lucreaza:"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(110, 231)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "(Se lucreaza:"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(110, 205)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "(Se lucreaza:"
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(110, 179)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "(Se lucreaza:"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(110, 153)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "(Se lucreaza:"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(110, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "(Se lucreaza:"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(236, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "ore)"
        Me.Label3.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(110, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "(Se lucreaza:"
        Me.Label1.Visible = False
        '
        'tbDuminica
        '
        Me.tbDuminica.Location = New System.Drawing.Point(185, 254)
        Me.tbDuminica.MaxLength = 10
        Me.tbDuminica.Name = "tbDuminica"
        Me.tbDuminica.Size = New System.Drawing.Size(45, 20)
        Me.tbDuminica.TabIndex = 25
        Me.tbDuminica.Visible = False
        '
        'tbSambata
        '
        Me.tbSambata.Location = New System.Drawing.Point(185, 228)
        Me.tbSambata.MaxLength = 10
        Me.tbSambata.Name = "tbSambata"
        Me.tbSambata.Size = New System.Drawing.Size(45, 20)
        Me.tbSambata.TabIndex = 24
        Me.tbSambata.Visible = False
        '
        'tbVineri
        '
        Me.tbVineri.Location = New System.Drawing.Point(185, 202)
        Me.tbVineri.MaxLength = 10
        Me.tbVineri.Name = "tbVineri"
        Me.tbVineri.Size = New System.Drawing.Size(45, 20)
        Me.tbVineri.TabIndex = 23
        Me.tbVineri.Visible = False
        '
        'tbJoi
        '
        Me.tbJoi.Location = New System.Drawing.Point(185, 176)
        Me.tbJoi.MaxLength = 10
        Me.tbJoi.Name = "tbJoi"
        Me.tbJoi.Size = New System.Drawing.Size(45, 20)
        Me.tbJoi.TabIndex = 22
        Me.tbJoi.Visible = False
        '
        'tbMierc
        '
        Me.tbMierc.Location = New System.Drawing.Point(185, 150)
        Me.tbMierc.MaxLength = 10
        Me.tbMierc.Name = "tbMierc"
        Me.tbMierc.Size = New System.Drawing.Size(45, 20)
        Me.tbMierc.TabIndex = 21
        Me.tbMierc.Visible = False
        '
        'tbMarti
        '
        Me.tbMarti.Location = New System.Drawing.Point(185, 124)
        Me.tbMarti.MaxLength = 10
        Me.tbMarti.Name = "tbMarti"
        Me.tbMarti.Size = New System.Drawing.Size(45, 20)
        Me.tbMarti.TabIndex = 20
        Me.tbMarti.Visible = False
        '
        'tbLuni
        '
        Me.tbLuni.Location = New System.Drawing.Point(185, 98)
        Me.tbLuni.MaxLength = 10
        Me.tbLuni.Name = "tbLuni"
        Me.tbLuni.Size = New System.Drawing.Size(45, 20)
        Me.tbLuni.TabIndex = 19
        Me.tbLuni.Visible = False
        '
        'cbDuminica
        '
        Me.cbDuminica.AutoSize = True
        Me.cbDuminica.Location = New System.Drawing.Point(17, 256)
        Me.cbDuminica.Name = "cbDuminica"
        Me.cbDuminica.Size = New System.Drawing.Size(70, 17)
        Me.cbDuminica.TabIndex = 16
        Me.cbDuminica.Text = "Duminica"
        Me.cbDuminica.UseVisualStyleBackColor = True
        '
        'cbSambata
        '
        Me.cbSambata.AutoSize = True
        Me.cbSambata.Location = New System.Drawing.Point(17, 230)
        Me.cbSambata.Name = "cbSambata"
        Me.cbSambata.Size = New System.Drawing.Size(68, 17)
        Me.cbSambata.TabIndex = 15
        Me.cbSambata.Text = "Sambata"
        Me.cbSambata.UseVisualStyleBackColor = True
        '
        'cbVineri
        '
        Me.cbVineri.AutoSize = True
        Me.cbVineri.Location = New System.Drawing.Point(17, 204)
        Me.cbVineri.Name = "cbVineri"
        Me.cbVineri.Size = New System.Drawing.Size(52, 17)
        Me.cbVineri.TabIndex = 14
        Me.cbVineri.Text = "Vineri"
        Me.cbVineri.UseVisualStyleBackColor = True
        '
        'cbJoi
        '
        Me.cbJoi.AutoSize = True
        Me.cbJoi.Location = New System.Drawing.Point(17, 178)
        Me.cbJoi.Name = "cbJoi"
        Me.cbJoi.Size = New System.Drawing.Size(39, 17)
        Me.cbJoi.TabIndex = 13
        Me.cbJoi.Text = "Joi"
        Me.cbJoi.UseVisualStyleBackColor = True
        '
        'cbMiercuri
        '
        Me.cbMiercuri.AutoSize = True
        Me.cbMiercuri.Location = New System.Drawing.Point(17, 152)
        Me.cbMiercuri.Name = "cbMiercuri"
        Me.cbMiercuri.Size = New System.Drawing.Size(63, 17)
        Me.cbMiercuri.TabIndex = 12
        Me.cbMiercuri.Text = "Miercuri"
        Me.cbMiercuri.UseVisualStyleBackColor = True
        '
        'cbMarti
        '
        Me.cbMarti.AutoSize = True
        Me.cbMarti.Location = New System.Drawing.Point(17, 126)
        Me.cbMarti.Name = "cbMarti"
        Me.cbMarti.Size = New System.Drawing.Size(49, 17)
        Me.cbMarti.TabIndex = 11
        Me.cbMarti.Text = "Marti"
        Me.cbMarti.UseVisualStyleBackColor = True
        '
        'cbLuni
        '
        Me.cbLuni.AutoSize = True
        Me.cbLuni.Location = New System.Drawing.Point(17, 100)
        Me.cbLuni.Name = "cbLuni"
        Me.cbLuni.Size = New System.Drawing.Size(46, 17)
        Me.cbLuni.TabIndex = 10
        Me.cbLuni.Text = "Luni"
        Me.cbLuni.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(139, 315)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(220, 315)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmOptiuniCalendar
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(305, 345)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptiuniCalendar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optiuni Calendar"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents btnOk As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents cbDuminica As System.Windows.Forms.CheckBox
    Private WithEvents cbSambata As System.Windows.Forms.CheckBox
    Private WithEvents cbVineri As System.Windows.Forms.CheckBox
    Private WithEvents cbJoi As System.Windows.Forms.CheckBox
    Private WithEvents cbMiercuri As System.Windows.Forms.CheckBox
    Private WithEvents cbMarti As System.Windows.Forms.CheckBox
    Private WithEvents cbLuni As System.Windows.Forms.CheckBox
    Private WithEvents tbDuminica As System.Windows.Forms.TextBox
    Private WithEvents tbSambata As System.Windows.Forms.TextBox
    Private WithEvents tbVineri As System.Windows.Forms.TextBox
    Private WithEvents tbJoi As System.Windows.Forms.TextBox
    Private WithEvents tbMierc As System.Windows.Forms.TextBox
    Private WithEvents tbMarti As System.Windows.Forms.TextBox
    Private WithEvents tbLuni As System.Windows.Forms.TextBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents nud As System.Windows.Forms.NumericUpDown
    Private WithEvents Label17 As System.Windows.Forms.Label
End Class
