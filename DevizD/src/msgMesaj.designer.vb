<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class msgMesaj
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
        Me.boxIndicatoare = New System.Windows.Forms.GroupBox
        Me.lblAr = New System.Windows.Forms.Label
        Me.lblin = New System.Windows.Forms.Label
        Me.lblVar = New System.Windows.Forms.Label
        Me.lblArt = New System.Windows.Forms.Label
        Me.lblCap = New System.Windows.Forms.Label
        Me.lblCapitol = New System.Windows.Forms.Label
        Me.lblVarianta = New System.Windows.Forms.Label
        Me.lblIndicator = New System.Windows.Forms.Label
        Me.lblInd = New System.Windows.Forms.Label
        Me.lblArticol = New System.Windows.Forms.Label
        Me.lblVr = New System.Windows.Forms.Label
        Me.lblCp = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.butOk = New System.Windows.Forms.Button
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblMesaj = New System.Windows.Forms.Label
        Me.boxIndicatoare.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'boxIndicatoare
        '
        Me.boxIndicatoare.Controls.Add(Me.lblAr)
        Me.boxIndicatoare.Controls.Add(Me.lblin)
        Me.boxIndicatoare.Controls.Add(Me.lblVar)
        Me.boxIndicatoare.Controls.Add(Me.lblArt)
        Me.boxIndicatoare.Controls.Add(Me.lblCap)
        Me.boxIndicatoare.Controls.Add(Me.lblCapitol)
        Me.boxIndicatoare.Controls.Add(Me.lblVarianta)
        Me.boxIndicatoare.Controls.Add(Me.lblIndicator)
        Me.boxIndicatoare.Controls.Add(Me.lblInd)
        Me.boxIndicatoare.Controls.Add(Me.lblArticol)
        Me.boxIndicatoare.Controls.Add(Me.lblVr)
        Me.boxIndicatoare.Controls.Add(Me.lblCp)
        Me.boxIndicatoare.Location = New System.Drawing.Point(0, 80)
        Me.boxIndicatoare.Name = "boxIndicatoare"
        Me.boxIndicatoare.Size = New System.Drawing.Size(592, 144)
        Me.boxIndicatoare.TabIndex = 12
        Me.boxIndicatoare.TabStop = False
        Me.boxIndicatoare.Visible = False
        '
        'lblAr
        '
        Me.lblAr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAr.Location = New System.Drawing.Point(88, 72)
        Me.lblAr.Name = "lblAr"
        Me.lblAr.Size = New System.Drawing.Size(104, 32)
        Me.lblAr.TabIndex = 56
        Me.lblAr.Text = "ar"
        Me.lblAr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblin
        '
        Me.lblin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblin.Location = New System.Drawing.Point(88, 12)
        Me.lblin.Name = "lblin"
        Me.lblin.Size = New System.Drawing.Size(104, 28)
        Me.lblin.TabIndex = 53
        Me.lblin.Text = "in"
        Me.lblin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVar
        '
        Me.lblVar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVar.Location = New System.Drawing.Point(8, 104)
        Me.lblVar.Name = "lblVar"
        Me.lblVar.Size = New System.Drawing.Size(80, 32)
        Me.lblVar.TabIndex = 52
        Me.lblVar.Text = "var"
        Me.lblVar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArt
        '
        Me.lblArt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArt.Location = New System.Drawing.Point(8, 72)
        Me.lblArt.Name = "lblArt"
        Me.lblArt.Size = New System.Drawing.Size(80, 32)
        Me.lblArt.TabIndex = 51
        Me.lblArt.Text = "art"
        Me.lblArt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCap
        '
        Me.lblCap.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCap.Location = New System.Drawing.Point(8, 40)
        Me.lblCap.Name = "lblCap"
        Me.lblCap.Size = New System.Drawing.Size(80, 32)
        Me.lblCap.TabIndex = 50
        Me.lblCap.Text = "cap"
        Me.lblCap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCapitol
        '
        Me.lblCapitol.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapitol.Location = New System.Drawing.Point(192, 40)
        Me.lblCapitol.Name = "lblCapitol"
        Me.lblCapitol.Size = New System.Drawing.Size(392, 32)
        Me.lblCapitol.TabIndex = 49
        Me.lblCapitol.Text = "capitol"
        Me.lblCapitol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVarianta
        '
        Me.lblVarianta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVarianta.Location = New System.Drawing.Point(192, 104)
        Me.lblVarianta.Name = "lblVarianta"
        Me.lblVarianta.Size = New System.Drawing.Size(392, 32)
        Me.lblVarianta.TabIndex = 47
        Me.lblVarianta.Text = "varianta"
        Me.lblVarianta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIndicator
        '
        Me.lblIndicator.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndicator.Location = New System.Drawing.Point(192, 12)
        Me.lblIndicator.Name = "lblIndicator"
        Me.lblIndicator.Size = New System.Drawing.Size(392, 28)
        Me.lblIndicator.TabIndex = 46
        Me.lblIndicator.Text = "indicator"
        Me.lblIndicator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInd
        '
        Me.lblInd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInd.Location = New System.Drawing.Point(8, 12)
        Me.lblInd.Name = "lblInd"
        Me.lblInd.Size = New System.Drawing.Size(80, 28)
        Me.lblInd.TabIndex = 45
        Me.lblInd.Text = "ind"
        Me.lblInd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblArticol
        '
        Me.lblArticol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArticol.Location = New System.Drawing.Point(192, 72)
        Me.lblArticol.Name = "lblArticol"
        Me.lblArticol.Size = New System.Drawing.Size(392, 32)
        Me.lblArticol.TabIndex = 48
        Me.lblArticol.Text = "articol"
        Me.lblArticol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVr
        '
        Me.lblVr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVr.Location = New System.Drawing.Point(88, 104)
        Me.lblVr.Name = "lblVr"
        Me.lblVr.Size = New System.Drawing.Size(104, 32)
        Me.lblVr.TabIndex = 55
        Me.lblVr.Text = "vr"
        Me.lblVr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCp
        '
        Me.lblCp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCp.Location = New System.Drawing.Point(88, 40)
        Me.lblCp.Name = "lblCp"
        Me.lblCp.Size = New System.Drawing.Size(104, 32)
        Me.lblCp.TabIndex = 54
        Me.lblCp.Text = "cp"
        Me.lblCp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(504, 232)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Nu"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'butOk
        '
        Me.butOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.butOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butOk.Location = New System.Drawing.Point(424, 232)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(75, 23)
        Me.butOk.TabIndex = 10
        Me.butOk.Text = "Da"
        Me.butOk.UseVisualStyleBackColor = False
        '
        'lblTitlu
        '
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(596, 64)
        Me.lblTitlu.TabIndex = 8
        Me.lblTitlu.Text = "              Test"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblMesaj)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(592, 144)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(5, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(579, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "       Apasati   "" Da ""  daca doriti sa continuati , sau  "" Nu ""  daca renunt" & _
            "ati !"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMesaj
        '
        Me.lblMesaj.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMesaj.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaj.Location = New System.Drawing.Point(5, 9)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(579, 95)
        Me.lblMesaj.TabIndex = 0
        Me.lblMesaj.Text = "Label1"
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'msgMesaj
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(594, 266)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.lblTitlu)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.boxIndicatoare)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "msgMesaj"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mesaj"
        Me.boxIndicatoare.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxIndicatoare As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents lblAr As System.Windows.Forms.Label
    Friend WithEvents lblin As System.Windows.Forms.Label
    Friend WithEvents lblVar As System.Windows.Forms.Label
    Friend WithEvents lblArt As System.Windows.Forms.Label
    Friend WithEvents lblCap As System.Windows.Forms.Label
    Friend WithEvents lblCapitol As System.Windows.Forms.Label
    Friend WithEvents lblVarianta As System.Windows.Forms.Label
    Friend WithEvents lblIndicator As System.Windows.Forms.Label
    Friend WithEvents lblInd As System.Windows.Forms.Label
    Friend WithEvents lblArticol As System.Windows.Forms.Label
    Friend WithEvents lblVr As System.Windows.Forms.Label
    Friend WithEvents lblCp As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
End Class
