<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlegeIntervalDate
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
        Me.btnFiltreaza = New System.Windows.Forms.Button()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpFinish = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnRenunta = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnFiltreaza
        '
        Me.btnFiltreaza.Location = New System.Drawing.Point(28, 61)
        Me.btnFiltreaza.Name = "btnFiltreaza"
        Me.btnFiltreaza.Size = New System.Drawing.Size(80, 22)
        Me.btnFiltreaza.TabIndex = 81
        Me.btnFiltreaza.Text = "Selecteaza"
        Me.btnFiltreaza.UseVisualStyleBackColor = False
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStart.Location = New System.Drawing.Point(106, 9)
        Me.dtpStart.MinDate = New Date(1800, 3, 24, 0, 0, 0, 0)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(88, 20)
        Me.dtpStart.TabIndex = 77
        Me.dtpStart.Value = New Date(2007, 11, 21, 0, 0, 0, 0)
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Data de inceput"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpFinish
        '
        Me.dtpFinish.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFinish.Location = New System.Drawing.Point(106, 35)
        Me.dtpFinish.MinDate = New Date(1800, 3, 24, 0, 0, 0, 0)
        Me.dtpFinish.Name = "dtpFinish"
        Me.dtpFinish.Size = New System.Drawing.Size(88, 20)
        Me.dtpFinish.TabIndex = 78
        Me.dtpFinish.Value = New Date(2007, 11, 21, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Data sfarsit"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRenunta
        '
        Me.btnRenunta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRenunta.Location = New System.Drawing.Point(114, 61)
        Me.btnRenunta.Name = "btnRenunta"
        Me.btnRenunta.Size = New System.Drawing.Size(80, 22)
        Me.btnRenunta.TabIndex = 83
        Me.btnRenunta.Text = "Renunta"
        Me.btnRenunta.UseVisualStyleBackColor = False
        '
        'frmAlegeIntervalDate
        '
        Me.AcceptButton = Me.btnFiltreaza
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnRenunta
        Me.ClientSize = New System.Drawing.Size(201, 90)
        Me.Controls.Add(Me.btnRenunta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnFiltreaza)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpFinish)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAlegeIntervalDate"
        Me.Text = "Interval"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnFiltreaza As System.Windows.Forms.Button
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpFinish As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRenunta As System.Windows.Forms.Button
End Class
