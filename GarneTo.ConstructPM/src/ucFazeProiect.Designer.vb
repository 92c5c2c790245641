''' <summary>
''' Wizard step 2: the project's phases, one per row of dgvFaze (column 0).
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucFazeProiect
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
        Me.dgvFaze = New System.Windows.Forms.DataGridView
        Me.colFaza = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvFaze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.dgvFaze.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFaza})
        Me.dgvFaze.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFaze.Name = "dgvFaze"
        Me.dgvFaze.TabIndex = 0
        Me.colFaza.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colFaza.HeaderText = "Faze proiect"
        Me.colFaza.Name = "colFaza"
        Me.Controls.Add(Me.dgvFaze)
        Me.Name = "ucFazeProiect"
        Me.Size = New System.Drawing.Size(545, 348)
        CType(Me.dgvFaze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents dgvFaze As System.Windows.Forms.DataGridView
    Friend WithEvents colFaza As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
