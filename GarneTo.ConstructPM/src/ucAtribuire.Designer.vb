''' <summary>
''' Wizard step 5: phases and their activities in KsTreeList1; a click on column 1 of an activity opens its resources.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucAtribuire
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
        Me.KsTreeList1 = New MyMultiColTree.KSTreeList
        Me.SuspendLayout()
        Me.KsTreeList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KsTreeList1.Name = "KsTreeList1"
        Me.KsTreeList1.TabIndex = 0
        Me.Controls.Add(Me.KsTreeList1)
        Me.Name = "ucAtribuire"
        Me.Size = New System.Drawing.Size(545, 348)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents KsTreeList1 As MyMultiColTree.KSTreeList

End Class
