<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditIndiceRecapImpDocLib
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblInvestitie = New System.Windows.Forms.Label
        Me.lblObiect = New System.Windows.Forms.Label
        Me.lblDeviz = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.rtxtLiniiIndice = New System.Windows.Forms.RichTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkRetineAlegerea = New System.Windows.Forms.CheckBox
        Me.btnPreiaSelectia = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkOreManop = New System.Windows.Forms.CheckBox
        Me.chkGreutMat = New System.Windows.Forms.CheckBox
        Me.chkTransport = New System.Windows.Forms.CheckBox
        Me.chkUtilaj = New System.Windows.Forms.CheckBox
        Me.chkManopera = New System.Windows.Forms.CheckBox
        Me.chkMaterial = New System.Windows.Forms.CheckBox
        Me.txtValoare = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDenumireIndice = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(596, 64)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Aceasta fereastra este folosita pentru editarea unui indice gasit in fisierul C5 " & _
            "DocLib care nu are atasate toate informatiile necesare."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Investitie:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Obiect :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Deviz :"
        '
        'lblInvestitie
        '
        Me.lblInvestitie.AutoSize = True
        Me.lblInvestitie.Location = New System.Drawing.Point(70, 85)
        Me.lblInvestitie.Name = "lblInvestitie"
        Me.lblInvestitie.Size = New System.Drawing.Size(0, 13)
        Me.lblInvestitie.TabIndex = 4
        '
        'lblObiect
        '
        Me.lblObiect.AutoSize = True
        Me.lblObiect.Location = New System.Drawing.Point(70, 99)
        Me.lblObiect.Name = "lblObiect"
        Me.lblObiect.Size = New System.Drawing.Size(0, 13)
        Me.lblObiect.TabIndex = 5
        '
        'lblDeviz
        '
        Me.lblDeviz.AutoSize = True
        Me.lblDeviz.Location = New System.Drawing.Point(70, 114)
        Me.lblDeviz.Name = "lblDeviz"
        Me.lblDeviz.Size = New System.Drawing.Size(0, 13)
        Me.lblDeviz.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(31, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Indice in fisierul DocLib "
        '
        'rtxtLiniiIndice
        '
        Me.rtxtLiniiIndice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtLiniiIndice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtxtLiniiIndice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtxtLiniiIndice.ForeColor = System.Drawing.Color.Blue
        Me.rtxtLiniiIndice.Location = New System.Drawing.Point(15, 156)
        Me.rtxtLiniiIndice.Name = "rtxtLiniiIndice"
        Me.rtxtLiniiIndice.ReadOnly = True
        Me.rtxtLiniiIndice.Size = New System.Drawing.Size(593, 73)
        Me.rtxtLiniiIndice.TabIndex = 8
        Me.rtxtLiniiIndice.Text = ""
        Me.rtxtLiniiIndice.WordWrap = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(33, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Denumire"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkRetineAlegerea)
        Me.GroupBox1.Controls.Add(Me.btnPreiaSelectia)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txtValoare)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtDenumireIndice)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 245)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(593, 175)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Date ISDP"
        '
        'chkRetineAlegerea
        '
        Me.chkRetineAlegerea.AutoSize = True
        Me.chkRetineAlegerea.Location = New System.Drawing.Point(19, 147)
        Me.chkRetineAlegerea.Name = "chkRetineAlegerea"
        Me.chkRetineAlegerea.Size = New System.Drawing.Size(101, 17)
        Me.chkRetineAlegerea.TabIndex = 15
        Me.chkRetineAlegerea.Text = "Retine alegerea"
        Me.chkRetineAlegerea.UseVisualStyleBackColor = True
        '
        'btnPreiaSelectia
        '
        Me.btnPreiaSelectia.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPreiaSelectia.Location = New System.Drawing.Point(146, 78)
        Me.btnPreiaSelectia.Name = "btnPreiaSelectia"
        Me.btnPreiaSelectia.Size = New System.Drawing.Size(80, 23)
        Me.btnPreiaSelectia.TabIndex = 14
        Me.btnPreiaSelectia.Text = "Preia selectia"
        Me.btnPreiaSelectia.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkOreManop)
        Me.GroupBox2.Controls.Add(Me.chkGreutMat)
        Me.GroupBox2.Controls.Add(Me.chkTransport)
        Me.GroupBox2.Controls.Add(Me.chkUtilaj)
        Me.GroupBox2.Controls.Add(Me.chkManopera)
        Me.GroupBox2.Controls.Add(Me.chkMaterial)
        Me.GroupBox2.Location = New System.Drawing.Point(450, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(132, 147)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Aplicat la"
        '
        'chkOreManop
        '
        Me.chkOreManop.AutoSize = True
        Me.chkOreManop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkOreManop.Location = New System.Drawing.Point(17, 122)
        Me.chkOreManop.Name = "chkOreManop"
        Me.chkOreManop.Size = New System.Drawing.Size(100, 18)
        Me.chkOreManop.TabIndex = 5
        Me.chkOreManop.Text = "Ore Manopera"
        Me.chkOreManop.UseVisualStyleBackColor = True
        '
        'chkGreutMat
        '
        Me.chkGreutMat.AutoSize = True
        Me.chkGreutMat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkGreutMat.Location = New System.Drawing.Point(17, 102)
        Me.chkGreutMat.Name = "chkGreutMat"
        Me.chkGreutMat.Size = New System.Drawing.Size(113, 18)
        Me.chkGreutMat.TabIndex = 4
        Me.chkGreutMat.Text = "Greutate Material"
        Me.chkGreutMat.UseVisualStyleBackColor = True
        '
        'chkTransport
        '
        Me.chkTransport.AutoSize = True
        Me.chkTransport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTransport.Location = New System.Drawing.Point(17, 82)
        Me.chkTransport.Name = "chkTransport"
        Me.chkTransport.Size = New System.Drawing.Size(77, 18)
        Me.chkTransport.TabIndex = 3
        Me.chkTransport.Text = "Transport"
        Me.chkTransport.UseVisualStyleBackColor = True
        '
        'chkUtilaj
        '
        Me.chkUtilaj.AutoSize = True
        Me.chkUtilaj.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUtilaj.Location = New System.Drawing.Point(17, 62)
        Me.chkUtilaj.Name = "chkUtilaj"
        Me.chkUtilaj.Size = New System.Drawing.Size(55, 18)
        Me.chkUtilaj.TabIndex = 2
        Me.chkUtilaj.Text = "Utilaj"
        Me.chkUtilaj.UseVisualStyleBackColor = True
        '
        'chkManopera
        '
        Me.chkManopera.AutoSize = True
        Me.chkManopera.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkManopera.Location = New System.Drawing.Point(17, 42)
        Me.chkManopera.Name = "chkManopera"
        Me.chkManopera.Size = New System.Drawing.Size(80, 18)
        Me.chkManopera.TabIndex = 1
        Me.chkManopera.Text = "Manopera"
        Me.chkManopera.UseVisualStyleBackColor = True
        '
        'chkMaterial
        '
        Me.chkMaterial.AutoSize = True
        Me.chkMaterial.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMaterial.Location = New System.Drawing.Point(17, 22)
        Me.chkMaterial.Name = "chkMaterial"
        Me.chkMaterial.Size = New System.Drawing.Size(69, 18)
        Me.chkMaterial.TabIndex = 0
        Me.chkMaterial.Text = "Material"
        Me.chkMaterial.UseVisualStyleBackColor = True
        '
        'txtValoare
        '
        Me.txtValoare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoare.Location = New System.Drawing.Point(36, 78)
        Me.txtValoare.Name = "txtValoare"
        Me.txtValoare.Size = New System.Drawing.Size(104, 20)
        Me.txtValoare.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Valoare"
        '
        'txtDenumireIndice
        '
        Me.txtDenumireIndice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenumireIndice.Location = New System.Drawing.Point(36, 33)
        Me.txtDenumireIndice.Name = "txtDenumireIndice"
        Me.txtDenumireIndice.Size = New System.Drawing.Size(396, 20)
        Me.txtDenumireIndice.TabIndex = 10
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(425, 433)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(533, 433)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'frmEditIndiceRecapImpDocLib
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(620, 468)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rtxtLiniiIndice)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblDeviz)
        Me.Controls.Add(Me.lblObiect)
        Me.Controls.Add(Me.lblInvestitie)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEditIndiceRecapImpDocLib"
        Me.Text = "Editare Indice Recapitulatie"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblInvestitie As System.Windows.Forms.Label
    Friend WithEvents lblObiect As System.Windows.Forms.Label
    Friend WithEvents lblDeviz As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rtxtLiniiIndice As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTransport As System.Windows.Forms.CheckBox
    Friend WithEvents chkUtilaj As System.Windows.Forms.CheckBox
    Friend WithEvents chkManopera As System.Windows.Forms.CheckBox
    Friend WithEvents chkMaterial As System.Windows.Forms.CheckBox
    Friend WithEvents txtValoare As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDenumireIndice As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents chkOreManop As System.Windows.Forms.CheckBox
    Friend WithEvents chkGreutMat As System.Windows.Forms.CheckBox
    Friend WithEvents btnPreiaSelectia As System.Windows.Forms.Button
    Friend WithEvents chkRetineAlegerea As System.Windows.Forms.CheckBox
End Class
