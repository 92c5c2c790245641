<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddModifParamNC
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDenumire = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbUM = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSimbol = New DevizD.frmAddModifParamNC.SimbolTextBox
        Me.lstParametri = New System.Windows.Forms.ListBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnParanteze = New System.Windows.Forms.Button
        Me.btnPunct = New System.Windows.Forms.Button
        Me.btnInmultit = New System.Windows.Forms.Button
        Me.btnImpartit = New System.Windows.Forms.Button
        Me.btnMinus = New System.Windows.Forms.Button
        Me.btnPlus = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn0 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtnParametruCalculat = New System.Windows.Forms.RadioButton
        Me.rbtnParametruInitial = New System.Windows.Forms.RadioButton
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.txtFormula = New System.Windows.Forms.TextBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.btnAddUM = New System.Windows.Forms.Button
        Me.lblResursa = New System.Windows.Forms.Label
        Me.btnAdaugare = New System.Windows.Forms.Button
        Me.ckbCancelEdit = New System.Windows.Forms.CheckBox
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Denumire"
        '
        'txtDenumire
        '
        Me.txtDenumire.Location = New System.Drawing.Point(99, 25)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(293, 20)
        Me.txtDenumire.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(219, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "UM"
        '
        'cmbUM
        '
        Me.cmbUM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbUM.FormattingEnabled = True
        Me.cmbUM.Location = New System.Drawing.Point(249, 54)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(100, 21)
        Me.cmbUM.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Simbol"
        '
        'txtSimbol
        '
        Me.txtSimbol.Blocat = False
        Me.txtSimbol.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSimbol.Location = New System.Drawing.Point(99, 54)
        Me.txtSimbol.Name = "txtSimbol"
        Me.txtSimbol.Size = New System.Drawing.Size(100, 20)
        Me.txtSimbol.TabIndex = 1
        '
        'lstParametri
        '
        Me.lstParametri.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstParametri.FormattingEnabled = True
        Me.lstParametri.ItemHeight = 15
        Me.lstParametri.Location = New System.Drawing.Point(17, 29)
        Me.lstParametri.Name = "lstParametri"
        Me.lstParametri.Size = New System.Drawing.Size(217, 154)
        Me.lstParametri.TabIndex = 6
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnParanteze)
        Me.GroupBox3.Controls.Add(Me.btnPunct)
        Me.GroupBox3.Controls.Add(Me.btnInmultit)
        Me.GroupBox3.Controls.Add(Me.btnImpartit)
        Me.GroupBox3.Controls.Add(Me.btnMinus)
        Me.GroupBox3.Controls.Add(Me.btnPlus)
        Me.GroupBox3.Controls.Add(Me.btn2)
        Me.GroupBox3.Controls.Add(Me.btn0)
        Me.GroupBox3.Controls.Add(Me.btn8)
        Me.GroupBox3.Controls.Add(Me.btn9)
        Me.GroupBox3.Controls.Add(Me.btn7)
        Me.GroupBox3.Controls.Add(Me.btn6)
        Me.GroupBox3.Controls.Add(Me.btn5)
        Me.GroupBox3.Controls.Add(Me.btn4)
        Me.GroupBox3.Controls.Add(Me.btn3)
        Me.GroupBox3.Controls.Add(Me.btn1)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(241, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(159, 157)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        '
        'btnParanteze
        '
        Me.btnParanteze.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnParanteze.Location = New System.Drawing.Point(7, 130)
        Me.btnParanteze.Name = "btnParanteze"
        Me.btnParanteze.Size = New System.Drawing.Size(52, 23)
        Me.btnParanteze.TabIndex = 17
        Me.btnParanteze.Text = "( . . . )"
        Me.btnParanteze.UseVisualStyleBackColor = True
        '
        'btnPunct
        '
        Me.btnPunct.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPunct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPunct.Location = New System.Drawing.Point(63, 104)
        Me.btnPunct.Name = "btnPunct"
        Me.btnPunct.Size = New System.Drawing.Size(25, 23)
        Me.btnPunct.TabIndex = 16
        Me.btnPunct.Text = "."
        Me.btnPunct.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPunct.UseVisualStyleBackColor = True
        '
        'btnInmultit
        '
        Me.btnInmultit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInmultit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInmultit.Location = New System.Drawing.Point(93, 78)
        Me.btnInmultit.Name = "btnInmultit"
        Me.btnInmultit.Size = New System.Drawing.Size(25, 23)
        Me.btnInmultit.TabIndex = 15
        Me.btnInmultit.Text = "*"
        Me.btnInmultit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnInmultit.UseVisualStyleBackColor = True
        '
        'btnImpartit
        '
        Me.btnImpartit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnImpartit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpartit.Location = New System.Drawing.Point(93, 104)
        Me.btnImpartit.Name = "btnImpartit"
        Me.btnImpartit.Size = New System.Drawing.Size(25, 23)
        Me.btnImpartit.TabIndex = 14
        Me.btnImpartit.Text = "/"
        Me.btnImpartit.UseVisualStyleBackColor = True
        '
        'btnMinus
        '
        Me.btnMinus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinus.Location = New System.Drawing.Point(93, 48)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(25, 23)
        Me.btnMinus.TabIndex = 13
        Me.btnMinus.Text = "-"
        Me.btnMinus.UseVisualStyleBackColor = True
        '
        'btnPlus
        '
        Me.btnPlus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlus.Location = New System.Drawing.Point(93, 20)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(25, 23)
        Me.btnPlus.TabIndex = 12
        Me.btnPlus.Text = "+"
        Me.btnPlus.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn2.Location = New System.Drawing.Point(34, 77)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(25, 23)
        Me.btn2.TabIndex = 9
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn0
        '
        Me.btn0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn0.Location = New System.Drawing.Point(7, 105)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(52, 23)
        Me.btn0.TabIndex = 8
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn8.Location = New System.Drawing.Point(34, 20)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(25, 23)
        Me.btn8.TabIndex = 7
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn9.Location = New System.Drawing.Point(62, 20)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(25, 23)
        Me.btn9.TabIndex = 6
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn7.Location = New System.Drawing.Point(7, 20)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(25, 23)
        Me.btn7.TabIndex = 5
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn6.Location = New System.Drawing.Point(62, 48)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(25, 23)
        Me.btn6.TabIndex = 4
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn5.Location = New System.Drawing.Point(34, 48)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(25, 23)
        Me.btn5.TabIndex = 3
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn4.Location = New System.Drawing.Point(7, 49)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(25, 23)
        Me.btn4.TabIndex = 2
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn3.Location = New System.Drawing.Point(62, 77)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(25, 23)
        Me.btn3.TabIndex = 1
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn1.Location = New System.Drawing.Point(7, 78)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(25, 23)
        Me.btn1.TabIndex = 0
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Parametri existenti"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtnParametruCalculat)
        Me.GroupBox2.Controls.Add(Me.rbtnParametruInitial)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(30, 81)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(362, 66)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipul parametrului"
        '
        'rbtnParametruCalculat
        '
        Me.rbtnParametruCalculat.AutoSize = True
        Me.rbtnParametruCalculat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtnParametruCalculat.Location = New System.Drawing.Point(188, 25)
        Me.rbtnParametruCalculat.Name = "rbtnParametruCalculat"
        Me.rbtnParametruCalculat.Size = New System.Drawing.Size(119, 18)
        Me.rbtnParametruCalculat.TabIndex = 1
        Me.rbtnParametruCalculat.Text = "Parametru calculat"
        Me.rbtnParametruCalculat.UseVisualStyleBackColor = True
        '
        'rbtnParametruInitial
        '
        Me.rbtnParametruInitial.AutoSize = True
        Me.rbtnParametruInitial.Checked = True
        Me.rbtnParametruInitial.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtnParametruInitial.Location = New System.Drawing.Point(59, 25)
        Me.rbtnParametruInitial.Name = "rbtnParametruInitial"
        Me.rbtnParametruInitial.Size = New System.Drawing.Size(105, 18)
        Me.rbtnParametruInitial.TabIndex = 0
        Me.rbtnParametruInitial.TabStop = True
        Me.rbtnParametruInitial.Text = "Parametru initial"
        Me.rbtnParametruInitial.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(354, 439)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(273, 439)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBack.Location = New System.Drawing.Point(11, 439)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 2
        Me.btnBack.Text = "< Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(92, 439)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'txtFormula
        '
        Me.txtFormula.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormula.Location = New System.Drawing.Point(17, 195)
        Me.txtFormula.Name = "txtFormula"
        Me.txtFormula.Size = New System.Drawing.Size(383, 29)
        Me.txtFormula.TabIndex = 10
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 30)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnAddUM)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbUM)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtSimbol)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtDenumire)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtFormula)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lstParametri)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Size = New System.Drawing.Size(417, 391)
        Me.SplitContainer1.SplitterDistance = 154
        Me.SplitContainer1.TabIndex = 0
        '
        'btnAddUM
        '
        Me.btnAddUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnAddUM.Location = New System.Drawing.Point(355, 52)
        Me.btnAddUM.Name = "btnAddUM"
        Me.btnAddUM.Size = New System.Drawing.Size(37, 23)
        Me.btnAddUM.TabIndex = 10
        Me.btnAddUM.Text = ". . ."
        Me.btnAddUM.UseVisualStyleBackColor = True
        '
        'lblResursa
        '
        Me.lblResursa.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblResursa.Location = New System.Drawing.Point(0, 0)
        Me.lblResursa.Name = "lblResursa"
        Me.lblResursa.Size = New System.Drawing.Size(441, 23)
        Me.lblResursa.TabIndex = 5
        Me.lblResursa.Text = "Denumire resursa"
        Me.lblResursa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblResursa.Visible = False
        '
        'btnAdaugare
        '
        Me.btnAdaugare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdaugare.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdaugare.Location = New System.Drawing.Point(192, 439)
        Me.btnAdaugare.Name = "btnAdaugare"
        Me.btnAdaugare.Size = New System.Drawing.Size(75, 23)
        Me.btnAdaugare.TabIndex = 6
        Me.btnAdaugare.Text = "Adaugare"
        Me.btnAdaugare.UseVisualStyleBackColor = True
        '
        'ckbCancelEdit
        '
        Me.ckbCancelEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ckbCancelEdit.AutoSize = True
        Me.ckbCancelEdit.Location = New System.Drawing.Point(11, 443)
        Me.ckbCancelEdit.Name = "ckbCancelEdit"
        Me.ckbCancelEdit.Size = New System.Drawing.Size(251, 17)
        Me.ckbCancelEdit.TabIndex = 7
        Me.ckbCancelEdit.Text = "Nu imi mai solicita editarea formulei  la adaugare"
        Me.ckbCancelEdit.UseVisualStyleBackColor = True
        Me.ckbCancelEdit.Visible = False
        '
        'frmAddModifParamNC
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(441, 474)
        Me.Controls.Add(Me.ckbCancelEdit)
        Me.Controls.Add(Me.btnAdaugare)
        Me.Controls.Add(Me.lblResursa)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAddModifParamNC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adaugare / Modificare Parametru NC"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbUM As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSimbol As SimbolTextBox
    Friend WithEvents lstParametri As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnParametruCalculat As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnParametruInitial As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btnInmultit As System.Windows.Forms.Button
    Friend WithEvents btnImpartit As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnPunct As System.Windows.Forms.Button
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnParanteze As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblResursa As System.Windows.Forms.Label
    Friend WithEvents btnAdaugare As System.Windows.Forms.Button
    Friend WithEvents btnAddUM As System.Windows.Forms.Button
    Friend WithEvents ckbCancelEdit As System.Windows.Forms.CheckBox
    Private WithEvents txtFormula As System.Windows.Forms.TextBox
End Class
