<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class msgSchimbaDenumire
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnRenunt = New System.Windows.Forms.Button
        Me.lblMesaj = New System.Windows.Forms.Label
        Me.btnDa = New System.Windows.Forms.Button
        Me.txtInput = New System.Windows.Forms.TextBox
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'btnRenunt
        '
        Me.btnRenunt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRenunt.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunt.Location = New System.Drawing.Point(290, 151)
        Me.btnRenunt.Name = "btnRenunt"
        Me.btnRenunt.Size = New System.Drawing.Size(88, 24)
        Me.btnRenunt.TabIndex = 8
        Me.btnRenunt.Text = "Cancel"
        '
        'lblMesaj
        '
        Me.lblMesaj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMesaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMesaj.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaj.Location = New System.Drawing.Point(12, 9)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(366, 64)
        Me.lblMesaj.TabIndex = 7
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDa
        '
        Me.btnDa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDa.Location = New System.Drawing.Point(194, 151)
        Me.btnDa.Name = "btnDa"
        Me.btnDa.Size = New System.Drawing.Size(88, 24)
        Me.btnDa.TabIndex = 6
        Me.btnDa.Text = "OK"
        '
        'txtInput
        '
        Me.txtInput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInput.Location = New System.Drawing.Point(12, 87)
        Me.txtInput.MaxLength = 255
        Me.txtInput.Multiline = True
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(366, 58)
        Me.txtInput.TabIndex = 5
        '
        'msgSchimbaDenumire
        '
        Me.AcceptButton = Me.btnDa
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnRenunt
        Me.ClientSize = New System.Drawing.Size(390, 187)
        Me.Controls.Add(Me.btnRenunt)
        Me.Controls.Add(Me.lblMesaj)
        Me.Controls.Add(Me.btnDa)
        Me.Controls.Add(Me.txtInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(396, 211)
        Me.Name = "msgSchimbaDenumire"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnRenunt As System.Windows.Forms.Button
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents btnDa As System.Windows.Forms.Button
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
End Class
