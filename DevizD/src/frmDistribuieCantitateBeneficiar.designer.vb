<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDistribuieCantitateBeneficiar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDistribuieCantitateBeneficiar))
        Me.pan1 = New System.Windows.Forms.Panel()
        Me.chkAplicaSelectate = New System.Windows.Forms.CheckBox()
        Me.cmbTipSortare = New System.Windows.Forms.ComboBox()
        Me.cmbColoanaSortare = New System.Windows.Forms.ComboBox()
        Me.rbtDistribuireManuala = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbtProcentual = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbtDistribuieCompletPeArticol = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblMesaj = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pan1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pan1
        '
        Me.pan1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan1.Controls.Add(Me.RadioButton1)
        Me.pan1.Controls.Add(Me.Label2)
        Me.pan1.Controls.Add(Me.chkAplicaSelectate)
        Me.pan1.Controls.Add(Me.cmbTipSortare)
        Me.pan1.Controls.Add(Me.cmbColoanaSortare)
        Me.pan1.Controls.Add(Me.rbtDistribuireManuala)
        Me.pan1.Controls.Add(Me.Label3)
        Me.pan1.Controls.Add(Me.rbtProcentual)
        Me.pan1.Controls.Add(Me.Label6)
        Me.pan1.Controls.Add(Me.Label1)
        Me.pan1.Controls.Add(Me.rbtDistribuieCompletPeArticol)
        Me.pan1.Location = New System.Drawing.Point(12, 62)
        Me.pan1.Name = "pan1"
        Me.pan1.Size = New System.Drawing.Size(618, 166)
        Me.pan1.TabIndex = 76
        '
        'chkAplicaSelectate
        '
        Me.chkAplicaSelectate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAplicaSelectate.AutoSize = True
        Me.chkAplicaSelectate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAplicaSelectate.Location = New System.Drawing.Point(312, 144)
        Me.chkAplicaSelectate.Name = "chkAplicaSelectate"
        Me.chkAplicaSelectate.Size = New System.Drawing.Size(299, 17)
        Me.chkAplicaSelectate.TabIndex = 71
        Me.chkAplicaSelectate.Text = "Se aplica doar la resursele selectate in fereastra principala"
        Me.chkAplicaSelectate.UseVisualStyleBackColor = True
        '
        'cmbTipSortare
        '
        Me.cmbTipSortare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipSortare.Enabled = False
        Me.cmbTipSortare.FormattingEnabled = True
        Me.cmbTipSortare.Location = New System.Drawing.Point(413, 61)
        Me.cmbTipSortare.Name = "cmbTipSortare"
        Me.cmbTipSortare.Size = New System.Drawing.Size(79, 21)
        Me.cmbTipSortare.TabIndex = 70
        '
        'cmbColoanaSortare
        '
        Me.cmbColoanaSortare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColoanaSortare.Enabled = False
        Me.cmbColoanaSortare.FormattingEnabled = True
        Me.cmbColoanaSortare.Location = New System.Drawing.Point(220, 61)
        Me.cmbColoanaSortare.Name = "cmbColoanaSortare"
        Me.cmbColoanaSortare.Size = New System.Drawing.Size(187, 21)
        Me.cmbColoanaSortare.TabIndex = 69
        '
        'rbtDistribuireManuala
        '
        Me.rbtDistribuireManuala.AutoSize = True
        Me.rbtDistribuireManuala.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtDistribuireManuala.Location = New System.Drawing.Point(136, 86)
        Me.rbtDistribuireManuala.Name = "rbtDistribuireManuala"
        Me.rbtDistribuireManuala.Size = New System.Drawing.Size(439, 18)
        Me.rbtDistribuireManuala.TabIndex = 67
        Me.rbtDistribuireManuala.Text = "     Distribui manual cantitatea si vreau sa fiu avertizat cind depasesc cantitatea " & _
            "setata"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 21)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Manual"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtProcentual
        '
        Me.rbtProcentual.AutoSize = True
        Me.rbtProcentual.Checked = True
        Me.rbtProcentual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtProcentual.Location = New System.Drawing.Point(136, 9)
        Me.rbtProcentual.Name = "rbtProcentual"
        Me.rbtProcentual.Size = New System.Drawing.Size(330, 18)
        Me.rbtProcentual.TabIndex = 60
        Me.rbtProcentual.TabStop = True
        Me.rbtProcentual.Text = "     Distribuire valoare procentual din cantitatea totala pe articole"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 21)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "Procentual"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 21)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Complet"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbtDistribuieCompletPeArticol
        '
        Me.rbtDistribuieCompletPeArticol.AutoSize = True
        Me.rbtDistribuieCompletPeArticol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtDistribuieCompletPeArticol.Location = New System.Drawing.Point(136, 37)
        Me.rbtDistribuieCompletPeArticol.Name = "rbtDistribuieCompletPeArticol"
        Me.rbtDistribuieCompletPeArticol.Size = New System.Drawing.Size(306, 18)
        Me.rbtDistribuieCompletPeArticol.TabIndex = 62
        Me.rbtDistribuieCompletPeArticol.Text = "     Distribuire completa a cantitatii beneficiar ordonat dupa:"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMesaj)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(619, 44)
        Me.Panel1.TabIndex = 77
        '
        'lblMesaj
        '
        Me.lblMesaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMesaj.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaj.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMesaj.Location = New System.Drawing.Point(32, 0)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(585, 42)
        Me.lblMesaj.TabIndex = 56
        Me.lblMesaj.Text = "             Alegeti tipul de distribuire a cantitatii de material beneficiar pe artico" & _
            "le"
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 42)
        Me.Label4.TabIndex = 68
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(556, 234)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 79
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        '
        'Timer1
        '
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(136, 115)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(199, 18)
        Me.RadioButton1.TabIndex = 72
        Me.RadioButton1.Text = "     Renunt la cantitatea suplimentara"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 21)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Renunt"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmDistribuieCantitateBeneficiar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 264)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pan1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDistribuieCantitateBeneficiar"
        Me.Text = "frmDistribuieCantitateBeneficiar"
        Me.pan1.ResumeLayout(False)
        Me.pan1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pan1 As System.Windows.Forms.Panel
    Friend WithEvents rbtDistribuireManuala As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbtProcentual As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbtDistribuieCompletPeArticol As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cmbTipSortare As System.Windows.Forms.ComboBox
    Friend WithEvents cmbColoanaSortare As System.Windows.Forms.ComboBox
    Friend WithEvents chkAplicaSelectate As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
