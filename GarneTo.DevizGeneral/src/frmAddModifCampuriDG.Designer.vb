<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddModifCampuriDG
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddModifCampuriDG))
        Me.grbFormula = New System.Windows.Forms.GroupBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lstCampuri = New System.Windows.Forms.ListBox()
        Me.trvCapitole = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview()
        Me.grbCalculator = New System.Windows.Forms.GroupBox()
        Me.btnFunctie = New System.Windows.Forms.Button()
        Me.btnPunct = New System.Windows.Forms.Button()
        Me.btnInmultit = New System.Windows.Forms.Button()
        Me.btnImpartit = New System.Windows.Forms.Button()
        Me.btnMinus = New System.Windows.Forms.Button()
        Me.btnPlus = New System.Windows.Forms.Button()
        Me.btnParantezaDeschisa = New System.Windows.Forms.Button()
        Me.btnParantezaInchisa = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.txtFormula = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSimbol = New System.Windows.Forms.TextBox()
        Me.txtDenumire = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grbOptiuni = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rbtnFctCap = New System.Windows.Forms.RadioButton()
        Me.rbtnBool = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rbtnFunctie = New System.Windows.Forms.RadioButton()
        Me.rbtnNeeditabil = New System.Windows.Forms.RadioButton()
        Me.rbtnEditabil = New System.Windows.Forms.RadioButton()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnAdauga = New System.Windows.Forms.Button()
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grbDenumireSimbol = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grbFormula.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.grbCalculator.SuspendLayout()
        Me.grbOptiuni.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbDenumireSimbol.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbFormula
        '
        Me.grbFormula.Controls.Add(Me.SplitContainer1)
        Me.grbFormula.Controls.Add(Me.grbCalculator)
        Me.grbFormula.Controls.Add(Me.txtFormula)
        Me.grbFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbFormula.Location = New System.Drawing.Point(18, 159)
        Me.grbFormula.Name = "grbFormula"
        Me.grbFormula.Size = New System.Drawing.Size(715, 344)
        Me.grbFormula.TabIndex = 14
        Me.grbFormula.TabStop = False
        Me.grbFormula.Text = "Formula"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 19)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lstCampuri)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.trvCapitole)
        Me.SplitContainer1.Size = New System.Drawing.Size(557, 266)
        Me.SplitContainer1.SplitterDistance = 304
        Me.SplitContainer1.TabIndex = 10
        '
        'lstCampuri
        '
        Me.lstCampuri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCampuri.FormattingEnabled = True
        Me.lstCampuri.Location = New System.Drawing.Point(0, 0)
        Me.lstCampuri.Name = "lstCampuri"
        Me.lstCampuri.Size = New System.Drawing.Size(304, 264)
        Me.lstCampuri.TabIndex = 6
        '
        'trvCapitole
        '
        Me.trvCapitole.AfiseazaPozitieConcatenat = False
        Me.trvCapitole.AfiseazaSimbol = False
        Me.trvCapitole.AfiseazaWBS = False
        Me.trvCapitole.AutoCheckFii = False
        Me.trvCapitole.BackColor = System.Drawing.SystemColors.Control
        Me.trvCapitole.codParinteTop = CType(0, Long)
        Me.trvCapitole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvCapitole.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trvCapitole.ImageIndex = 0
        Me.trvCapitole.Indent = 20
        Me.trvCapitole.ItemHeight = 25
        Me.trvCapitole.Location = New System.Drawing.Point(0, 0)
        Me.trvCapitole.Name = "trvCapitole"
        Me.trvCapitole.OrdonareNoduriInParinte = "Denumire"
        Me.trvCapitole.PierdeSelectiaLaClick = False
        Me.trvCapitole.SelectedDataSourceNode = Nothing
        Me.trvCapitole.SelectedImageIndex = 0
        Me.trvCapitole.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvCapitole.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvCapitole.SelectedNodeKeepsNodeIcon = False
        Me.trvCapitole.SelectNodeAfterEdit = True
        Me.trvCapitole.SelectNodeOnMouseDown = False
        Me.trvCapitole.Size = New System.Drawing.Size(249, 266)
        Me.trvCapitole.TabIndex = 1
        '
        'grbCalculator
        '
        Me.grbCalculator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbCalculator.Controls.Add(Me.btnFunctie)
        Me.grbCalculator.Controls.Add(Me.btnPunct)
        Me.grbCalculator.Controls.Add(Me.btnInmultit)
        Me.grbCalculator.Controls.Add(Me.btnImpartit)
        Me.grbCalculator.Controls.Add(Me.btnMinus)
        Me.grbCalculator.Controls.Add(Me.btnPlus)
        Me.grbCalculator.Controls.Add(Me.btnParantezaDeschisa)
        Me.grbCalculator.Controls.Add(Me.btnParantezaInchisa)
        Me.grbCalculator.Controls.Add(Me.btn2)
        Me.grbCalculator.Controls.Add(Me.btn0)
        Me.grbCalculator.Controls.Add(Me.btn8)
        Me.grbCalculator.Controls.Add(Me.btn9)
        Me.grbCalculator.Controls.Add(Me.btn7)
        Me.grbCalculator.Controls.Add(Me.btn6)
        Me.grbCalculator.Controls.Add(Me.btn5)
        Me.grbCalculator.Controls.Add(Me.btn4)
        Me.grbCalculator.Controls.Add(Me.btn3)
        Me.grbCalculator.Controls.Add(Me.btn1)
        Me.grbCalculator.Location = New System.Drawing.Point(580, 81)
        Me.grbCalculator.Name = "grbCalculator"
        Me.grbCalculator.Size = New System.Drawing.Size(129, 157)
        Me.grbCalculator.TabIndex = 9
        Me.grbCalculator.TabStop = False
        '
        'btnFunctie
        '
        Me.btnFunctie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFunctie.Location = New System.Drawing.Point(65, 128)
        Me.btnFunctie.Name = "btnFunctie"
        Me.btnFunctie.Size = New System.Drawing.Size(53, 23)
        Me.btnFunctie.TabIndex = 17
        Me.btnFunctie.Text = "f(x)"
        Me.btnFunctie.UseVisualStyleBackColor = True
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
        'btnParantezaDeschisa
        '
        Me.btnParantezaDeschisa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnParantezaDeschisa.Location = New System.Drawing.Point(7, 128)
        Me.btnParantezaDeschisa.Name = "btnParantezaDeschisa"
        Me.btnParantezaDeschisa.Size = New System.Drawing.Size(25, 23)
        Me.btnParantezaDeschisa.TabIndex = 11
        Me.btnParantezaDeschisa.Text = "("
        Me.btnParantezaDeschisa.UseVisualStyleBackColor = True
        '
        'btnParantezaInchisa
        '
        Me.btnParantezaInchisa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnParantezaInchisa.Location = New System.Drawing.Point(34, 128)
        Me.btnParantezaInchisa.Name = "btnParantezaInchisa"
        Me.btnParantezaInchisa.Size = New System.Drawing.Size(25, 23)
        Me.btnParantezaInchisa.TabIndex = 10
        Me.btnParantezaInchisa.Text = ")"
        Me.btnParantezaInchisa.UseVisualStyleBackColor = True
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
        'txtFormula
        '
        Me.txtFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormula.Location = New System.Drawing.Point(6, 291)
        Me.txtFormula.Multiline = True
        Me.txtFormula.Name = "txtFormula"
        Me.txtFormula.Size = New System.Drawing.Size(703, 47)
        Me.txtFormula.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Denumirea campului"
        '
        'txtSimbol
        '
        Me.txtSimbol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSimbol.Location = New System.Drawing.Point(135, 70)
        Me.txtSimbol.Name = "txtSimbol"
        Me.txtSimbol.Size = New System.Drawing.Size(179, 20)
        Me.txtSimbol.TabIndex = 13
        '
        'txtDenumire
        '
        Me.txtDenumire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenumire.Location = New System.Drawing.Point(135, 28)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(179, 20)
        Me.txtDenumire.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Simbolul campului"
        '
        'grbOptiuni
        '
        Me.grbOptiuni.Controls.Add(Me.GroupBox6)
        Me.grbOptiuni.Controls.Add(Me.GroupBox5)
        Me.grbOptiuni.Controls.Add(Me.rbtnNeeditabil)
        Me.grbOptiuni.Controls.Add(Me.rbtnEditabil)
        Me.grbOptiuni.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbOptiuni.Location = New System.Drawing.Point(359, 39)
        Me.grbOptiuni.Name = "grbOptiuni"
        Me.grbOptiuni.Size = New System.Drawing.Size(374, 119)
        Me.grbOptiuni.TabIndex = 15
        Me.grbOptiuni.TabStop = False
        Me.grbOptiuni.Text = "Tipul campului"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbtnFctCap)
        Me.GroupBox6.Controls.Add(Me.rbtnBool)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(8, 34)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(220, 79)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        '
        'rbtnFctCap
        '
        Me.rbtnFctCap.AutoSize = True
        Me.rbtnFctCap.Checked = True
        Me.rbtnFctCap.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtnFctCap.Location = New System.Drawing.Point(7, 19)
        Me.rbtnFctCap.Name = "rbtnFctCap"
        Me.rbtnFctCap.Size = New System.Drawing.Size(223, 18)
        Me.rbtnFctCap.TabIndex = 1
        Me.rbtnFctCap.TabStop = True
        Me.rbtnFctCap.Text = "Valoare numerica sau functie de capitole"
        Me.rbtnFctCap.UseVisualStyleBackColor = True
        '
        'rbtnBool
        '
        Me.rbtnBool.AutoSize = True
        Me.rbtnBool.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtnBool.Location = New System.Drawing.Point(6, 56)
        Me.rbtnBool.Name = "rbtnBool"
        Me.rbtnBool.Size = New System.Drawing.Size(142, 18)
        Me.rbtnBool.TabIndex = 0
        Me.rbtnBool.TabStop = True
        Me.rbtnBool.Text = "Adevarat sau Fals (bifa)"
        Me.rbtnBool.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbtnFunctie)
        Me.GroupBox5.Location = New System.Drawing.Point(233, 44)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(133, 49)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'rbtnFunctie
        '
        Me.rbtnFunctie.AutoSize = True
        Me.rbtnFunctie.Checked = True
        Me.rbtnFunctie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtnFunctie.Location = New System.Drawing.Point(13, 19)
        Me.rbtnFunctie.Name = "rbtnFunctie"
        Me.rbtnFunctie.Size = New System.Drawing.Size(122, 18)
        Me.rbtnFunctie.TabIndex = 1
        Me.rbtnFunctie.TabStop = True
        Me.rbtnFunctie.Text = "Functie de coloane"
        Me.rbtnFunctie.UseVisualStyleBackColor = True
        '
        'rbtnNeeditabil
        '
        Me.rbtnNeeditabil.AutoSize = True
        Me.rbtnNeeditabil.Checked = True
        Me.rbtnNeeditabil.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtnNeeditabil.Location = New System.Drawing.Point(246, 17)
        Me.rbtnNeeditabil.Name = "rbtnNeeditabil"
        Me.rbtnNeeditabil.Size = New System.Drawing.Size(103, 18)
        Me.rbtnNeeditabil.TabIndex = 3
        Me.rbtnNeeditabil.TabStop = True
        Me.rbtnNeeditabil.Text = "Valori calculate"
        Me.rbtnNeeditabil.UseVisualStyleBackColor = True
        '
        'rbtnEditabil
        '
        Me.rbtnEditabil.AutoSize = True
        Me.rbtnEditabil.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtnEditabil.Location = New System.Drawing.Point(8, 17)
        Me.rbtnEditabil.Name = "rbtnEditabil"
        Me.rbtnEditabil.Size = New System.Drawing.Size(197, 18)
        Me.rbtnEditabil.TabIndex = 2
        Me.rbtnEditabil.TabStop = True
        Me.rbtnEditabil.Text = "Valori initiale (introduse de utilizator)"
        Me.rbtnEditabil.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(658, 511)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(585, 511)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(67, 23)
        Me.btnOk.TabIndex = 17
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnAdauga
        '
        Me.btnAdauga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAdauga.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdauga.Location = New System.Drawing.Point(18, 511)
        Me.btnAdauga.Name = "btnAdauga"
        Me.btnAdauga.Size = New System.Drawing.Size(67, 23)
        Me.btnAdauga.TabIndex = 18
        Me.btnAdauga.Text = "Adauga"
        Me.btnAdauga.UseVisualStyleBackColor = True
        Me.btnAdauga.Visible = False
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'grbDenumireSimbol
        '
        Me.grbDenumireSimbol.Controls.Add(Me.txtDenumire)
        Me.grbDenumireSimbol.Controls.Add(Me.Label1)
        Me.grbDenumireSimbol.Controls.Add(Me.txtSimbol)
        Me.grbDenumireSimbol.Controls.Add(Me.Label3)
        Me.grbDenumireSimbol.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbDenumireSimbol.Location = New System.Drawing.Point(18, 39)
        Me.grbDenumireSimbol.Name = "grbDenumireSimbol"
        Me.grbDenumireSimbol.Size = New System.Drawing.Size(336, 119)
        Me.grbDenumireSimbol.TabIndex = 19
        Me.grbDenumireSimbol.TabStop = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(737, 36)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Introduceti datele coloanei"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAddModifCampuriDG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 546)
        Me.Controls.Add(Me.grbFormula)
        Me.Controls.Add(Me.grbOptiuni)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grbDenumireSimbol)
        Me.Controls.Add(Me.btnAdauga)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAddModifCampuriDG"
        Me.Text = "Adauga / Modifica Camp"
        Me.grbFormula.ResumeLayout(False)
        Me.grbFormula.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.grbCalculator.ResumeLayout(False)
        Me.grbOptiuni.ResumeLayout(False)
        Me.grbOptiuni.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbDenumireSimbol.ResumeLayout(False)
        Me.grbDenumireSimbol.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbFormula As System.Windows.Forms.GroupBox
    Friend WithEvents grbCalculator As System.Windows.Forms.GroupBox
    Friend WithEvents btnPunct As System.Windows.Forms.Button
    Friend WithEvents btnInmultit As System.Windows.Forms.Button
    Friend WithEvents btnImpartit As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnParantezaDeschisa As System.Windows.Forms.Button
    Friend WithEvents btnParantezaInchisa As System.Windows.Forms.Button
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
    Friend WithEvents lstCampuri As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grbOptiuni As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnAdauga As System.Windows.Forms.Button
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents grbDenumireSimbol As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnFunctie As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents rbtnEditabil As System.Windows.Forms.RadioButton
    Public WithEvents rbtnFunctie As System.Windows.Forms.RadioButton
    Public WithEvents rbtnBool As System.Windows.Forms.RadioButton
    Public WithEvents rbtnFctCap As System.Windows.Forms.RadioButton
    Public WithEvents rbtnNeeditabil As System.Windows.Forms.RadioButton
    Public WithEvents txtFormula As System.Windows.Forms.TextBox
    Public WithEvents txtSimbol As System.Windows.Forms.TextBox
    Public WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents trvCapitole As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview

End Class
