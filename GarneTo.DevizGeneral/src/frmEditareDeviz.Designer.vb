<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditareDeviz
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDenumire = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbRecapitulatii = New System.Windows.Forms.ComboBox
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtMaterial = New GarneTo.Utilitare.NumericTextBox
        Me.txtTransport = New GarneTo.Utilitare.NumericTextBox
        Me.txtUtilaj = New GarneTo.Utilitare.NumericTextBox
        Me.txtManopera = New GarneTo.Utilitare.NumericTextBox
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Denumire"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Valoare materiale"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Valoare manopera"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Valoare utilaj"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Valoare transport"
        '
        'txtDenumire
        '
        Me.txtDenumire.Location = New System.Drawing.Point(151, 19)
        Me.txtDenumire.Name = "txtDenumire"
        Me.txtDenumire.Size = New System.Drawing.Size(194, 20)
        Me.txtDenumire.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(185, 189)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(270, 189)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(36, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Recapitulatie"
        '
        'cmbRecapitulatii
        '
        Me.cmbRecapitulatii.FormattingEnabled = True
        Me.cmbRecapitulatii.Location = New System.Drawing.Point(151, 154)
        Me.cmbRecapitulatii.Name = "cmbRecapitulatii"
        Me.cmbRecapitulatii.Size = New System.Drawing.Size(194, 21)
        Me.cmbRecapitulatii.TabIndex = 15
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'txtMaterial
        '
        Me.txtMaterial.Location = New System.Drawing.Point(151, 46)
        Me.txtMaterial.Name = "txtMaterial"
        Me.txtMaterial.NumberFormat = ""
        Me.txtMaterial.Size = New System.Drawing.Size(194, 20)
        Me.txtMaterial.TabIndex = 16
        Me.txtMaterial.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtTransport
        '
        Me.txtTransport.Location = New System.Drawing.Point(151, 127)
        Me.txtTransport.Name = "txtTransport"
        Me.txtTransport.NumberFormat = ""
        Me.txtTransport.Size = New System.Drawing.Size(194, 20)
        Me.txtTransport.TabIndex = 17
        Me.txtTransport.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtUtilaj
        '
        Me.txtUtilaj.Location = New System.Drawing.Point(151, 97)
        Me.txtUtilaj.Name = "txtUtilaj"
        Me.txtUtilaj.NumberFormat = ""
        Me.txtUtilaj.Size = New System.Drawing.Size(194, 20)
        Me.txtUtilaj.TabIndex = 18
        Me.txtUtilaj.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtManopera
        '
        Me.txtManopera.Location = New System.Drawing.Point(151, 73)
        Me.txtManopera.Name = "txtManopera"
        Me.txtManopera.NumberFormat = ""
        Me.txtManopera.Size = New System.Drawing.Size(194, 20)
        Me.txtManopera.TabIndex = 19
        Me.txtManopera.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'frmEditareDeviz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(380, 230)
        Me.Controls.Add(Me.txtManopera)
        Me.Controls.Add(Me.txtUtilaj)
        Me.Controls.Add(Me.txtTransport)
        Me.Controls.Add(Me.txtMaterial)
        Me.Controls.Add(Me.cmbRecapitulatii)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtDenumire)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmEditareDeviz"
        Me.Text = "frmEditareDeviz"
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbRecapitulatii As System.Windows.Forms.ComboBox
    Friend WithEvents err As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtManopera As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtUtilaj As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtTransport As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtMaterial As GarneTo.Utilitare.NumericTextBox
End Class
