''' <summary>
''' Wizard step 3: the activities of the phase chosen in cbFaze, one per row of dgvActivitati (column 0).
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucTaskuriProiect
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbFaze = New System.Windows.Forms.ComboBox
        Me.dgvActivitati = New System.Windows.Forms.DataGridView
        Me.colActivitate = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvActivitati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.cbFaze.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbFaze.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFaze.Name = "cbFaze"
        Me.cbFaze.TabIndex = 0
        Me.dgvActivitati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colActivitate})
        Me.dgvActivitati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvActivitati.Name = "dgvActivitati"
        Me.dgvActivitati.TabIndex = 1
        Me.colActivitate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colActivitate.HeaderText = "Activitati"
        Me.colActivitate.Name = "colActivitate"
        Me.Controls.Add(Me.dgvActivitati)
        Me.Controls.Add(Me.cbFaze)
        Me.Name = "ucTaskuriProiect"
        Me.Size = New System.Drawing.Size(545, 348)
        CType(Me.dgvActivitati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents cbFaze As System.Windows.Forms.ComboBox
    Friend WithEvents dgvActivitati As System.Windows.Forms.DataGridView
    Friend WithEvents colActivitate As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
