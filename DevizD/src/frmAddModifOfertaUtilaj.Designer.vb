<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddModifOfertaUtilaj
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
        Me.tbctrlOfertaUtilaj = New System.Windows.Forms.TabControl
        Me.tbFurnizori = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnFurnizor = New System.Windows.Forms.Button
        Me.rbtnFurnizorNou = New System.Windows.Forms.RadioButton
        Me.rbtnFurnizorExistent = New System.Windows.Forms.RadioButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.txtFurnizorNou = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFiltru = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.lstFurnizori = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbOfertaUtilaj = New System.Windows.Forms.TabPage
        Me.pnlOferta = New System.Windows.Forms.Panel
        Me.txtUM = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtConsumCarburant = New GarneTo.Utilitare.NumericTextBox
        Me.txtCodEx = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbTip = New System.Windows.Forms.ComboBox
        Me.txtDenumire = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbPretOfertaUtilaj = New System.Windows.Forms.TabPage
        Me.dtpDataPret = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbMoneda = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPret = New GarneTo.Utilitare.NumericTextBox
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.tbctrlOfertaUtilaj.SuspendLayout()
        Me.tbFurnizori.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tbOfertaUtilaj.SuspendLayout()
        Me.pnlOferta.SuspendLayout()
        Me.tbPretOfertaUtilaj.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbctrlOfertaUtilaj
        '
        Me.tbctrlOfertaUtilaj.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbctrlOfertaUtilaj.Controls.Add(Me.tbFurnizori)
        Me.tbctrlOfertaUtilaj.Controls.Add(Me.tbOfertaUtilaj)
        Me.tbctrlOfertaUtilaj.Controls.Add(Me.tbPretOfertaUtilaj)
        Me.tbctrlOfertaUtilaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbctrlOfertaUtilaj.Location = New System.Drawing.Point(0, 25)
        Me.tbctrlOfertaUtilaj.Name = "tbctrlOfertaUtilaj"
        Me.tbctrlOfertaUtilaj.SelectedIndex = 0
        Me.tbctrlOfertaUtilaj.Size = New System.Drawing.Size(470, 351)
        Me.tbctrlOfertaUtilaj.TabIndex = 0
        '
        'tbFurnizori
        '
        Me.tbFurnizori.Controls.Add(Me.SplitContainer1)
        Me.tbFurnizori.Controls.Add(Me.Panel3)
        Me.tbFurnizori.Location = New System.Drawing.Point(4, 25)
        Me.tbFurnizori.Name = "tbFurnizori"
        Me.tbFurnizori.Padding = New System.Windows.Forms.Padding(3)
        Me.tbFurnizori.Size = New System.Drawing.Size(462, 322)
        Me.tbFurnizori.TabIndex = 0
        Me.tbFurnizori.Text = "Furnizori"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnFurnizor)
        Me.GroupBox1.Controls.Add(Me.rbtnFurnizorNou)
        Me.GroupBox1.Controls.Add(Me.rbtnFurnizorExistent)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(50, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(334, 37)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'btnFurnizor
        '
        Me.btnFurnizor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFurnizor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFurnizor.ForeColor = System.Drawing.Color.Black
        Me.btnFurnizor.Location = New System.Drawing.Point(286, 8)
        Me.btnFurnizor.Name = "btnFurnizor"
        Me.btnFurnizor.Size = New System.Drawing.Size(36, 23)
        Me.btnFurnizor.TabIndex = 2
        Me.btnFurnizor.Text = ". . ."
        Me.btnFurnizor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFurnizor.UseVisualStyleBackColor = True
        '
        'rbtnFurnizorNou
        '
        Me.rbtnFurnizorNou.AutoSize = True
        Me.rbtnFurnizorNou.Location = New System.Drawing.Point(156, 14)
        Me.rbtnFurnizorNou.Name = "rbtnFurnizorNou"
        Me.rbtnFurnizorNou.Size = New System.Drawing.Size(95, 17)
        Me.rbtnFurnizorNou.TabIndex = 1
        Me.rbtnFurnizorNou.Text = "Furnizor nou"
        Me.rbtnFurnizorNou.UseVisualStyleBackColor = True
        '
        'rbtnFurnizorExistent
        '
        Me.rbtnFurnizorExistent.AutoSize = True
        Me.rbtnFurnizorExistent.Checked = True
        Me.rbtnFurnizorExistent.Location = New System.Drawing.Point(32, 14)
        Me.rbtnFurnizorExistent.Name = "rbtnFurnizorExistent"
        Me.rbtnFurnizorExistent.Size = New System.Drawing.Size(118, 17)
        Me.rbtnFurnizorExistent.TabIndex = 0
        Me.rbtnFurnizorExistent.TabStop = True
        Me.rbtnFurnizorExistent.Text = "Furnizor existent"
        Me.rbtnFurnizorExistent.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 103)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtFurnizorNou)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1Collapsed = True
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtFiltru)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lstFurnizori)
        Me.SplitContainer1.Size = New System.Drawing.Size(456, 216)
        Me.SplitContainer1.SplitterDistance = 151
        Me.SplitContainer1.TabIndex = 1
        '
        'txtFurnizorNou
        '
        Me.txtFurnizorNou.Location = New System.Drawing.Point(180, 82)
        Me.txtFurnizorNou.Name = "txtFurnizorNou"
        Me.txtFurnizorNou.Size = New System.Drawing.Size(176, 20)
        Me.txtFurnizorNou.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(73, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Denumire furnizor"
        '
        'txtFiltru
        '
        Me.txtFiltru.Location = New System.Drawing.Point(179, 17)
        Me.txtFiltru.Name = "txtFiltru"
        Me.txtFiltru.Size = New System.Drawing.Size(153, 20)
        Me.txtFiltru.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(125, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Filtru"
        '
        'lstFurnizori
        '
        Me.lstFurnizori.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstFurnizori.FormattingEnabled = True
        Me.lstFurnizori.Location = New System.Drawing.Point(19, 46)
        Me.lstFurnizori.Name = "lstFurnizori"
        Me.lstFurnizori.Size = New System.Drawing.Size(423, 160)
        Me.lstFurnizori.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(456, 57)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Alegeti furnizorul utilajului" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puteti alege un furnizor deja existent" & _
            " sau" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "puteti introduce numele unui nou furnizor"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbOfertaUtilaj
        '
        Me.tbOfertaUtilaj.Controls.Add(Me.pnlOferta)
        Me.tbOfertaUtilaj.Controls.Add(Me.Label3)
        Me.tbOfertaUtilaj.Location = New System.Drawing.Point(4, 25)
        Me.tbOfertaUtilaj.Name = "tbOfertaUtilaj"
        Me.tbOfertaUtilaj.Padding = New System.Windows.Forms.Padding(3)
        Me.tbOfertaUtilaj.Size = New System.Drawing.Size(462, 322)
        Me.tbOfertaUtilaj.TabIndex = 1
        Me.tbOfertaUtilaj.Text = "Oferta"
        '
        'pnlOferta
        '
        Me.pnlOferta.Controls.Add(Me.txtUM)
        Me.pnlOferta.Controls.Add(Me.Label14)
        Me.pnlOferta.Controls.Add(Me.Label4)
        Me.pnlOferta.Controls.Add(Me.txtConsumCarburant)
        Me.pnlOferta.Controls.Add(Me.txtCodEx)
        Me.pnlOferta.Controls.Add(Me.Label8)
        Me.pnlOferta.Controls.Add(Me.Label5)
        Me.pnlOferta.Controls.Add(Me.cmbTip)
        Me.pnlOferta.Controls.Add(Me.txtDenumire)
        Me.pnlOferta.Controls.Add(Me.Label7)
        Me.pnlOferta.Controls.Add(Me.Label6)
        Me.pnlOferta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOferta.Location = New System.Drawing.Point(3, 49)
        Me.pnlOferta.Name = "pnlOferta"
        Me.pnlOferta.Size = New System.Drawing.Size(456, 270)
        Me.pnlOferta.TabIndex = 11
        '
        'txtUM
        '
        Me.txtUM.Location = New System.Drawing.Point(73, 129)
        Me.txtUM.Name = "txtUM"
        Me.txtUM.ReadOnly = True
        Me.txtUM.Size = New System.Drawing.Size(124, 20)
        Me.txtUM.TabIndex = 12
        Me.txtUM.Text = "ore"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(203, 202)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(0, 13)
        Me.Label14.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Cod"
        '
        'txtConsumCarburant
        '
        Me.txtConsumCarburant.Location = New System.Drawing.Point(73, 199)
        Me.txtConsumCarburant.Name = "txtConsumCarburant"
        Me.txtConsumCarburant.NumberFormat = "0.###0"
        Me.txtConsumCarburant.Size = New System.Drawing.Size(124, 20)
        Me.txtConsumCarburant.TabIndex = 10
        Me.txtConsumCarburant.Text = "0,0000"
        Me.txtConsumCarburant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtConsumCarburant.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtCodEx
        '
        Me.txtCodEx.Location = New System.Drawing.Point(73, 32)
        Me.txtCodEx.Name = "txtCodEx"
        Me.txtCodEx.Size = New System.Drawing.Size(128, 20)
        Me.txtCodEx.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 199)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 26)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Consum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "carburant"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Denumire"
        '
        'cmbTip
        '
        Me.cmbTip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTip.FormattingEnabled = True
        Me.cmbTip.Items.AddRange(New Object() {"termic", "electric"})
        Me.cmbTip.Location = New System.Drawing.Point(73, 164)
        Me.cmbTip.Name = "cmbTip"
        Me.cmbTip.Size = New System.Drawing.Size(128, 21)
        Me.cmbTip.TabIndex = 8
        '
        'txtDenumire
        '
        Me.txtDenumire.Location = New System.Drawing.Point(73, 66)
        Me.txtDenumire.Multiline = True
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(329, 49)
        Me.txtDenumire.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 164)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Tip"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "UM"
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(456, 46)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Introduceti datele ofertei de utilaj"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPretOfertaUtilaj
        '
        Me.tbPretOfertaUtilaj.Controls.Add(Me.dtpDataPret)
        Me.tbPretOfertaUtilaj.Controls.Add(Me.Label12)
        Me.tbPretOfertaUtilaj.Controls.Add(Me.cmbMoneda)
        Me.tbPretOfertaUtilaj.Controls.Add(Me.Label11)
        Me.tbPretOfertaUtilaj.Controls.Add(Me.Label10)
        Me.tbPretOfertaUtilaj.Controls.Add(Me.Label9)
        Me.tbPretOfertaUtilaj.Controls.Add(Me.txtPret)
        Me.tbPretOfertaUtilaj.Location = New System.Drawing.Point(4, 25)
        Me.tbPretOfertaUtilaj.Name = "tbPretOfertaUtilaj"
        Me.tbPretOfertaUtilaj.Size = New System.Drawing.Size(462, 322)
        Me.tbPretOfertaUtilaj.TabIndex = 2
        Me.tbPretOfertaUtilaj.Text = "Pret"
        '
        'dtpDataPret
        '
        Me.dtpDataPret.CustomFormat = ""
        Me.dtpDataPret.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataPret.Location = New System.Drawing.Point(166, 199)
        Me.dtpDataPret.Name = "dtpDataPret"
        Me.dtpDataPret.Size = New System.Drawing.Size(134, 20)
        Me.dtpDataPret.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(122, 203)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Data:"
        '
        'cmbMoneda
        '
        Me.cmbMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMoneda.FormattingEnabled = True
        Me.cmbMoneda.Items.AddRange(New Object() {"lei", "euro"})
        Me.cmbMoneda.Location = New System.Drawing.Point(166, 157)
        Me.cmbMoneda.Name = "cmbMoneda"
        Me.cmbMoneda.Size = New System.Drawing.Size(134, 21)
        Me.cmbMoneda.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(106, 161)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Moneda:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(126, 122)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Pret:"
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(462, 43)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Introduceti datele pretului ofertei de utilaj"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPret
        '
        Me.txtPret.Location = New System.Drawing.Point(166, 118)
        Me.txtPret.Name = "txtPret"
        Me.txtPret.NumberFormat = "0.###0"
        Me.txtPret.Size = New System.Drawing.Size(134, 20)
        Me.txtPret.TabIndex = 2
        Me.txtPret.Text = "0,0000"
        Me.txtPret.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPret.Valoare = New Decimal(New Integer() {0, 0, 0, 262144})
        '
        'btnBack
        '
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBack.Location = New System.Drawing.Point(210, 3)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(62, 22)
        Me.btnBack.TabIndex = 1
        Me.btnBack.Text = "<Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(275, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(62, 22)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "Next>"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(340, 3)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(62, 22)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(405, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 22)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'Timer1
        '
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 376)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(470, 33)
        Me.Panel1.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(470, 25)
        Me.Panel2.TabIndex = 6
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(456, 100)
        Me.Panel3.TabIndex = 3
        '
        'frmAddModifOfertaUtilaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 409)
        Me.Controls.Add(Me.tbctrlOfertaUtilaj)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddModifOfertaUtilaj"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adauga Modifica Oferta Utilaj"
        Me.tbctrlOfertaUtilaj.ResumeLayout(False)
        Me.tbFurnizori.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.tbOfertaUtilaj.ResumeLayout(False)
        Me.pnlOferta.ResumeLayout(False)
        Me.pnlOferta.PerformLayout()
        Me.tbPretOfertaUtilaj.ResumeLayout(False)
        Me.tbPretOfertaUtilaj.PerformLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbctrlOfertaUtilaj As System.Windows.Forms.TabControl
    Friend WithEvents tbFurnizori As System.Windows.Forms.TabPage
    Friend WithEvents tbOfertaUtilaj As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbPretOfertaUtilaj As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnFurnizorNou As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnFurnizorExistent As System.Windows.Forms.RadioButton
    Friend WithEvents txtFurnizorNou As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstFurnizori As System.Windows.Forms.ListBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCodEx As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtConsumCarburant As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbTip As System.Windows.Forms.ComboBox
    Friend WithEvents txtPret As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents dtpDataPret As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnlOferta As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtFiltru As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtUM As System.Windows.Forms.TextBox
    Friend WithEvents btnFurnizor As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
