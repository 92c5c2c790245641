<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRaportUM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRaportUM))
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblMC = New System.Windows.Forms.Label
        Me.txtRaport = New System.Windows.Forms.TextBox
        Me.lblMT = New System.Windows.Forms.Label
        Me.lbltxtRaport = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblRaport = New System.Windows.Forms.Label
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblMat = New System.Windows.Forms.Label
        Me.lblOfertaMat = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnReverse = New System.Windows.Forms.Button
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.Location = New System.Drawing.Point(376, 256)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'lblMC
        '
        Me.lblMC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMC.Location = New System.Drawing.Point(8, 40)
        Me.lblMC.Name = "lblMC"
        Me.lblMC.Size = New System.Drawing.Size(207, 40)
        Me.lblMC.TabIndex = 2
        Me.lblMC.Text = "Label1"
        '
        'txtRaport
        '
        Me.txtRaport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRaport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRaport.Location = New System.Drawing.Point(256, 200)
        Me.txtRaport.Name = "txtRaport"
        Me.txtRaport.Size = New System.Drawing.Size(48, 20)
        Me.txtRaport.TabIndex = 3
        '
        'lblMT
        '
        Me.lblMT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMT.Location = New System.Drawing.Point(309, 40)
        Me.lblMT.Name = "lblMT"
        Me.lblMT.Size = New System.Drawing.Size(219, 40)
        Me.lblMT.TabIndex = 4
        Me.lblMT.Text = "Label2"
        '
        'lbltxtRaport
        '
        Me.lbltxtRaport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltxtRaport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbltxtRaport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrorProvider1.SetIconAlignment(Me.lbltxtRaport, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.lbltxtRaport.Location = New System.Drawing.Point(152, 200)
        Me.lbltxtRaport.Name = "lbltxtRaport"
        Me.lbltxtRaport.Size = New System.Drawing.Size(104, 20)
        Me.lbltxtRaport.TabIndex = 5
        Me.lbltxtRaport.Text = "  Raport"
        Me.lbltxtRaport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(228, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "="
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRaport
        '
        Me.lblRaport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRaport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRaport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRaport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRaport.Location = New System.Drawing.Point(253, 40)
        Me.lblRaport.Name = "lblRaport"
        Me.lblRaport.Size = New System.Drawing.Size(56, 40)
        Me.lblRaport.TabIndex = 7
        Me.lblRaport.Text = "?,????"
        Me.lblRaport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblMat
        '
        Me.lblMat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrorProvider1.SetIconAlignment(Me.lblMat, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.lblMat.Location = New System.Drawing.Point(253, 21)
        Me.lblMat.Name = "lblMat"
        Me.lblMat.Size = New System.Drawing.Size(275, 20)
        Me.lblMat.TabIndex = 11
        Me.lblMat.Text = "  Material"
        Me.lblMat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOfertaMat
        '
        Me.lblOfertaMat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOfertaMat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblOfertaMat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrorProvider1.SetIconAlignment(Me.lblOfertaMat, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.lblOfertaMat.Location = New System.Drawing.Point(8, 21)
        Me.lblOfertaMat.Name = "lblOfertaMat"
        Me.lblOfertaMat.Size = New System.Drawing.Size(207, 20)
        Me.lblOfertaMat.TabIndex = 12
        Me.lblOfertaMat.Text = "  Oferta de material"
        Me.lblOfertaMat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Location = New System.Drawing.Point(456, 256)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(536, 56)
        Me.Panel1.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(534, 54)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnReverse)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lblRaport)
        Me.Panel2.Controls.Add(Me.lblMC)
        Me.Panel2.Controls.Add(Me.lblMT)
        Me.Panel2.Controls.Add(Me.lblOfertaMat)
        Me.Panel2.Controls.Add(Me.lblMat)
        Me.Panel2.Location = New System.Drawing.Point(8, 80)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(536, 96)
        Me.Panel2.TabIndex = 10
        '
        'btnReverse
        '
        Me.btnReverse.BackgroundImage = My.Resources.Resources.Resurse_revers_raport
        Me.btnReverse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnReverse.Location = New System.Drawing.Point(221, 21)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(26, 28)
        Me.btnReverse.TabIndex = 13
        Me.btnReverse.UseVisualStyleBackColor = True
        '
        'frmRaportUM
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(549, 291)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lbltxtRaport)
        Me.Controls.Add(Me.txtRaport)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRaportUM"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Raport UM"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRaport As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblMC As System.Windows.Forms.Label
    Friend WithEvents lblMT As System.Windows.Forms.Label
    Friend WithEvents lblRaport As System.Windows.Forms.Label
    Friend WithEvents lbltxtRaport As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblMat As System.Windows.Forms.Label
    Friend WithEvents lblOfertaMat As System.Windows.Forms.Label
    Friend WithEvents btnReverse As System.Windows.Forms.Button
End Class
