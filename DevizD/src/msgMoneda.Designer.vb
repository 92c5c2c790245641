<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class msgMoneda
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblMesaj = New System.Windows.Forms.Label
        Me.panMoneda = New System.Windows.Forms.Panel
        Me.cboMon = New System.Windows.Forms.ComboBox
        Me.lblRap = New System.Windows.Forms.Label
        Me.txtRap = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.rbtRaport = New System.Windows.Forms.RadioButton
        Me.rbtLei = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.rbtEuro = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.panPret = New System.Windows.Forms.Panel
        Me.ckbSalt = New System.Windows.Forms.CheckBox
        Me.lblPret = New System.Windows.Forms.Label
        Me.txtPret = New System.Windows.Forms.TextBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Panel1.SuspendLayout()
        Me.panMoneda.SuspendLayout()
        Me.panPret.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMesaj)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(496, 64)
        Me.Panel1.TabIndex = 75
        '
        'lblMesaj
        '
        Me.lblMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMesaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaj.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMesaj.Location = New System.Drawing.Point(0, 0)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(494, 62)
        Me.lblMesaj.TabIndex = 56
        Me.lblMesaj.Text = "             Materialul din bonul de consum  ..."
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panMoneda
        '
        Me.panMoneda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panMoneda.Controls.Add(Me.cboMon)
        Me.panMoneda.Controls.Add(Me.lblRap)
        Me.panMoneda.Controls.Add(Me.txtRap)
        Me.panMoneda.Controls.Add(Me.Label7)
        Me.panMoneda.Controls.Add(Me.rbtRaport)
        Me.panMoneda.Controls.Add(Me.rbtLei)
        Me.panMoneda.Controls.Add(Me.Label10)
        Me.panMoneda.Controls.Add(Me.rbtEuro)
        Me.panMoneda.Controls.Add(Me.Label11)
        Me.panMoneda.Location = New System.Drawing.Point(8, 80)
        Me.panMoneda.Name = "panMoneda"
        Me.panMoneda.Size = New System.Drawing.Size(496, 144)
        Me.panMoneda.TabIndex = 79
        Me.panMoneda.Visible = False
        '
        'cboMon
        '
        Me.cboMon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMon.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMon.Location = New System.Drawing.Point(400, 112)
        Me.cboMon.Name = "cboMon"
        Me.cboMon.Size = New System.Drawing.Size(88, 21)
        Me.cboMon.TabIndex = 84
        Me.cboMon.Visible = False
        '
        'lblRap
        '
        Me.lblRap.BackColor = System.Drawing.Color.Silver
        Me.lblRap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRap.Location = New System.Drawing.Point(408, 112)
        Me.lblRap.Name = "lblRap"
        Me.lblRap.Size = New System.Drawing.Size(80, 21)
        Me.lblRap.TabIndex = 83
        Me.lblRap.Text = " la 1 Euro"
        Me.lblRap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRap.Visible = False
        '
        'txtRap
        '
        Me.txtRap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRap.Location = New System.Drawing.Point(312, 112)
        Me.txtRap.Name = "txtRap"
        Me.txtRap.Size = New System.Drawing.Size(88, 20)
        Me.txtRap.TabIndex = 82
        Me.txtRap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRap.Visible = False
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 21)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "Raport"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtRaport
        '
        Me.rbtRaport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtRaport.Location = New System.Drawing.Point(136, 56)
        Me.rbtRaport.Name = "rbtRaport"
        Me.rbtRaport.Size = New System.Drawing.Size(352, 24)
        Me.rbtRaport.TabIndex = 67
        Me.rbtRaport.Text = "     Raportul intre simbolul monetar si euro este de ..."
        '
        'rbtLei
        '
        Me.rbtLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtLei.Location = New System.Drawing.Point(136, 8)
        Me.rbtLei.Name = "rbtLei"
        Me.rbtLei.Size = New System.Drawing.Size(352, 24)
        Me.rbtLei.TabIndex = 63
        Me.rbtLei.Text = "     Simbolul reprezinta lei vechi (ROL)"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 21)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "Euro"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtEuro
        '
        Me.rbtEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtEuro.Location = New System.Drawing.Point(136, 32)
        Me.rbtEuro.Name = "rbtEuro"
        Me.rbtEuro.Size = New System.Drawing.Size(352, 24)
        Me.rbtEuro.TabIndex = 62
        Me.rbtEuro.Text = "     Simbolul reprezinta Euro"
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 21)
        Me.Label11.TabIndex = 66
        Me.Label11.Text = "Lei"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(432, 232)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 80
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(352, 232)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 81
        Me.Button1.Text = "OK"
        '
        'panPret
        '
        Me.panPret.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPret.Controls.Add(Me.ckbSalt)
        Me.panPret.Controls.Add(Me.lblPret)
        Me.panPret.Controls.Add(Me.txtPret)
        Me.panPret.Location = New System.Drawing.Point(8, 80)
        Me.panPret.Name = "panPret"
        Me.panPret.Size = New System.Drawing.Size(496, 110)
        Me.panPret.TabIndex = 84
        Me.panPret.Visible = False
        '
        'ckbSalt
        '
        Me.ckbSalt.Location = New System.Drawing.Point(112, 8)
        Me.ckbSalt.Name = "ckbSalt"
        Me.ckbSalt.Size = New System.Drawing.Size(224, 24)
        Me.ckbSalt.TabIndex = 84
        Me.ckbSalt.Text = "Renunt la oferta aceasta"
        '
        'lblPret
        '
        Me.lblPret.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPret.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPret.Location = New System.Drawing.Point(64, 40)
        Me.lblPret.Name = "lblPret"
        Me.lblPret.Size = New System.Drawing.Size(48, 21)
        Me.lblPret.TabIndex = 83
        Me.lblPret.Text = "Curs"
        Me.lblPret.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPret
        '
        Me.txtPret.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPret.Location = New System.Drawing.Point(112, 40)
        Me.txtPret.Name = "txtPret"
        Me.txtPret.Size = New System.Drawing.Size(136, 20)
        Me.txtPret.TabIndex = 82
        Me.txtPret.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.MenuItem1.Text = "Renunt"
        '
        'msgMoneda
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(512, 261)
        Me.ContextMenu = Me.ContextMenu1
        Me.Controls.Add(Me.panMoneda)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panPret)
        Me.Name = "msgMoneda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmMoneda"
        Me.Panel1.ResumeLayout(False)
        Me.panMoneda.ResumeLayout(False)
        Me.panMoneda.PerformLayout()
        Me.panPret.ResumeLayout(False)
        Me.panPret.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rbtRaport As System.Windows.Forms.RadioButton
    Friend WithEvents rbtEuro As System.Windows.Forms.RadioButton
    Friend WithEvents txtRap As System.Windows.Forms.TextBox
    Friend WithEvents lblRap As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblPret As System.Windows.Forms.Label
    Friend WithEvents txtPret As System.Windows.Forms.TextBox
    Friend WithEvents panMoneda As System.Windows.Forms.Panel
    Friend WithEvents panPret As System.Windows.Forms.Panel
    Friend WithEvents ckbSalt As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cboMon As System.Windows.Forms.ComboBox
    Friend WithEvents rbtLei As System.Windows.Forms.RadioButton

End Class
