<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiltru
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
        Me.lblAfiseaza = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbUnu = New System.Windows.Forms.ComboBox
        Me.txtUnu = New System.Windows.Forms.TextBox
        Me.cmbDoi = New System.Windows.Forms.ComboBox
        Me.txtDoi = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblCamp = New System.Windows.Forms.Label
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Afiseaza"
        '
        'lblAfiseaza
        '
        Me.lblAfiseaza.AutoSize = True
        Me.lblAfiseaza.Location = New System.Drawing.Point(77, 11)
        Me.lblAfiseaza.Name = "lblAfiseaza"
        Me.lblAfiseaza.Size = New System.Drawing.Size(39, 13)
        Me.lblAfiseaza.TabIndex = 1
        Me.lblAfiseaza.Text = "Label2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "dupa criteriul :"
        '
        'cmbUnu
        '
        Me.cmbUnu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbUnu.FormattingEnabled = True
        Me.cmbUnu.Location = New System.Drawing.Point(26, 58)
        Me.cmbUnu.Name = "cmbUnu"
        Me.cmbUnu.Size = New System.Drawing.Size(121, 21)
        Me.cmbUnu.TabIndex = 3
        '
        'txtUnu
        '
        Me.txtUnu.Location = New System.Drawing.Point(162, 58)
        Me.txtUnu.Name = "txtUnu"
        Me.txtUnu.Size = New System.Drawing.Size(161, 20)
        Me.txtUnu.TabIndex = 4
        '
        'cmbDoi
        '
        Me.cmbDoi.Enabled = False
        Me.cmbDoi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbDoi.FormattingEnabled = True
        Me.cmbDoi.Location = New System.Drawing.Point(338, 57)
        Me.cmbDoi.Name = "cmbDoi"
        Me.cmbDoi.Size = New System.Drawing.Size(121, 21)
        Me.cmbDoi.TabIndex = 5
        '
        'txtDoi
        '
        Me.txtDoi.Enabled = False
        Me.txtDoi.Location = New System.Drawing.Point(474, 58)
        Me.txtDoi.Name = "txtDoi"
        Me.txtDoi.Size = New System.Drawing.Size(161, 20)
        Me.txtDoi.TabIndex = 6
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(502, 89)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(570, 89)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(62, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblCamp
        '
        Me.lblCamp.AutoSize = True
        Me.lblCamp.Location = New System.Drawing.Point(104, 33)
        Me.lblCamp.Name = "lblCamp"
        Me.lblCamp.Size = New System.Drawing.Size(44, 13)
        Me.lblCamp.TabIndex = 9
        Me.lblCamp.Text = "lblCamp"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'frmFiltru
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(660, 124)
        Me.Controls.Add(Me.lblCamp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtDoi)
        Me.Controls.Add(Me.cmbDoi)
        Me.Controls.Add(Me.txtUnu)
        Me.Controls.Add(Me.cmbUnu)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblAfiseaza)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmFiltru"
        Me.Text = "Filtru"
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblAfiseaza As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbUnu As System.Windows.Forms.ComboBox
    Friend WithEvents txtUnu As System.Windows.Forms.TextBox
    Friend WithEvents cmbDoi As System.Windows.Forms.ComboBox
    Friend WithEvents txtDoi As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblCamp As System.Windows.Forms.Label
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
End Class
