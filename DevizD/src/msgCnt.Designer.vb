<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class msgCnt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.txtCntRes = New System.Windows.Forms.TextBox
        Me.txtUmRes = New System.Windows.Forms.Label
        Me.lblCnt = New System.Windows.Forms.Label
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblFurn = New System.Windows.Forms.Label
        Me.txtFurn = New System.Windows.Forms.TextBox
        Me.btnFurn = New System.Windows.Forms.Button
        Me.cmbFurnizor = New System.Windows.Forms.ComboBox
        Me.ckbPozitie = New System.Windows.Forms.CheckBox
        Me.cmbMoneda = New System.Windows.Forms.ComboBox
        Me.lblFraht = New System.Windows.Forms.Label
        Me.txtFraht = New System.Windows.Forms.TextBox
        Me.cmbMonedaFraht = New System.Windows.Forms.ComboBox
        Me.chkRealizatRest = New System.Windows.Forms.CheckBox
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(232, 185)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 55
        Me.btnCancel.Text = "Cancel"
        '
        'btnOk
        '
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(152, 185)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        '
        'lblTitlu
        '
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(312, 80)
        Me.lblTitlu.TabIndex = 14
        Me.lblTitlu.Text = "        Label1"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCntRes
        '
        Me.txtCntRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCntRes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCntRes.Location = New System.Drawing.Point(120, 95)
        Me.txtCntRes.Name = "txtCntRes"
        Me.txtCntRes.Size = New System.Drawing.Size(120, 22)
        Me.txtCntRes.TabIndex = 0
        Me.txtCntRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUmRes
        '
        Me.txtUmRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUmRes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUmRes.Location = New System.Drawing.Point(240, 96)
        Me.txtUmRes.Name = "txtUmRes"
        Me.txtUmRes.Size = New System.Drawing.Size(64, 22)
        Me.txtUmRes.TabIndex = 41
        Me.txtUmRes.Text = "UM"
        Me.txtUmRes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCnt
        '
        Me.lblCnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnt.Location = New System.Drawing.Point(8, 95)
        Me.lblCnt.Name = "lblCnt"
        Me.lblCnt.Size = New System.Drawing.Size(112, 22)
        Me.lblCnt.TabIndex = 42
        Me.lblCnt.Text = "Cantitate"
        Me.lblCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'lblFurn
        '
        Me.lblFurn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFurn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFurn.Location = New System.Drawing.Point(8, 128)
        Me.lblFurn.Name = "lblFurn"
        Me.lblFurn.Size = New System.Drawing.Size(112, 22)
        Me.lblFurn.TabIndex = 45
        Me.lblFurn.Text = "Furnizor"
        Me.lblFurn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFurn.Visible = False
        '
        'txtFurn
        '
        Me.txtFurn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFurn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFurn.Location = New System.Drawing.Point(120, 128)
        Me.txtFurn.Name = "txtFurn"
        Me.txtFurn.Size = New System.Drawing.Size(152, 22)
        Me.txtFurn.TabIndex = 1
        Me.txtFurn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFurn.Visible = False
        '
        'btnFurn
        '
        Me.btnFurn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFurn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnFurn.Location = New System.Drawing.Point(272, 128)
        Me.btnFurn.Name = "btnFurn"
        Me.btnFurn.Size = New System.Drawing.Size(32, 22)
        Me.btnFurn.TabIndex = 46
        Me.btnFurn.Text = ". . ."
        Me.btnFurn.Visible = False
        '
        'cmbFurnizor
        '
        Me.cmbFurnizor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbFurnizor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFurnizor.Location = New System.Drawing.Point(120, 129)
        Me.cmbFurnizor.Name = "cmbFurnizor"
        Me.cmbFurnizor.Size = New System.Drawing.Size(152, 22)
        Me.cmbFurnizor.TabIndex = 56
        Me.cmbFurnizor.Visible = False
        '
        'ckbPozitie
        '
        Me.ckbPozitie.Location = New System.Drawing.Point(8, 190)
        Me.ckbPozitie.Name = "ckbPozitie"
        Me.ckbPozitie.Size = New System.Drawing.Size(120, 16)
        Me.ckbPozitie.TabIndex = 57
        Me.ckbPozitie.Text = "Pe aceeasi pozitie"
        Me.ckbPozitie.Visible = False
        '
        'cmbMoneda
        '
        Me.cmbMoneda.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMoneda.Items.AddRange(New Object() {"lei", "euro"})
        Me.cmbMoneda.Location = New System.Drawing.Point(240, 95)
        Me.cmbMoneda.Name = "cmbMoneda"
        Me.cmbMoneda.Size = New System.Drawing.Size(64, 22)
        Me.cmbMoneda.TabIndex = 58
        Me.cmbMoneda.Visible = False
        '
        'lblFraht
        '
        Me.lblFraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFraht.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFraht.Location = New System.Drawing.Point(8, 157)
        Me.lblFraht.Name = "lblFraht"
        Me.lblFraht.Size = New System.Drawing.Size(112, 22)
        Me.lblFraht.TabIndex = 60
        Me.lblFraht.Text = "Fraht"
        Me.lblFraht.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFraht.Visible = False
        '
        'txtFraht
        '
        Me.txtFraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFraht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFraht.Location = New System.Drawing.Point(120, 157)
        Me.txtFraht.Name = "txtFraht"
        Me.txtFraht.Size = New System.Drawing.Size(114, 22)
        Me.txtFraht.TabIndex = 59
        Me.txtFraht.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFraht.Visible = False
        '
        'cmbMonedaFraht
        '
        Me.cmbMonedaFraht.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbMonedaFraht.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonedaFraht.Items.AddRange(New Object() {"lei", "euro"})
        Me.cmbMonedaFraht.Location = New System.Drawing.Point(240, 158)
        Me.cmbMonedaFraht.Name = "cmbMonedaFraht"
        Me.cmbMonedaFraht.Size = New System.Drawing.Size(64, 22)
        Me.cmbMonedaFraht.TabIndex = 61
        Me.cmbMonedaFraht.Visible = False
        '
        'chkRealizatRest
        '
        Me.chkRealizatRest.Location = New System.Drawing.Point(8, 190)
        Me.chkRealizatRest.Name = "chkRealizatRest"
        Me.chkRealizatRest.Size = New System.Drawing.Size(120, 16)
        Me.chkRealizatRest.TabIndex = 62
        Me.chkRealizatRest.Text = "Realizat rest"
        Me.chkRealizatRest.Visible = False
        '
        'msgCnt
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(313, 219)
        Me.Controls.Add(Me.chkRealizatRest)
        Me.Controls.Add(Me.cmbMonedaFraht)
        Me.Controls.Add(Me.lblFraht)
        Me.Controls.Add(Me.txtFraht)
        Me.Controls.Add(Me.btnFurn)
        Me.Controls.Add(Me.lblFurn)
        Me.Controls.Add(Me.lblCnt)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.txtCntRes)
        Me.Controls.Add(Me.txtFurn)
        Me.Controls.Add(Me.cmbFurnizor)
        Me.Controls.Add(Me.cmbMoneda)
        Me.Controls.Add(Me.txtUmRes)
        Me.Controls.Add(Me.ckbPozitie)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "msgCnt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cantitate"
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtCntRes As System.Windows.Forms.TextBox
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents txtUmRes As System.Windows.Forms.Label
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblFurn As System.Windows.Forms.Label
    Friend WithEvents txtFurn As System.Windows.Forms.TextBox
    Friend WithEvents btnFurn As System.Windows.Forms.Button
    Friend WithEvents lblCnt As System.Windows.Forms.Label
    Friend WithEvents cmbFurnizor As System.Windows.Forms.ComboBox
    Friend WithEvents ckbPozitie As System.Windows.Forms.CheckBox
    Friend WithEvents cmbMoneda As System.Windows.Forms.ComboBox
    Friend WithEvents lblFraht As System.Windows.Forms.Label
    Friend WithEvents txtFraht As System.Windows.Forms.TextBox
    Friend WithEvents cmbMonedaFraht As System.Windows.Forms.ComboBox
    Friend WithEvents chkRealizatRest As System.Windows.Forms.CheckBox
End Class
