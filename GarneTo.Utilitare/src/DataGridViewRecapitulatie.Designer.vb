<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridViewRecapitulatie
    Inherits DataGridViewExport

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
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridExempluRecapitulatie
        '
        Me.AllowUserToAddRows = False
        Me.AllowUserToDeleteRows = False
        Me.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents dgcolDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolValoare As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolTipValoare As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolManopera As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolUtilaj As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolTransport As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolCodRecapitulatie As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolCodIndice As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents dgcolTipRand As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
