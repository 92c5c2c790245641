<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptiuniRaportareNew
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

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvPrototip As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents DsRapoarte1 As DevizD.dsOptiuniRaportare
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rtbEditIncheiere As System.Windows.Forms.RichTextBox
    Friend WithEvents DsUpdate1 As DevizD.dsUpdate
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents txtValoareText As System.Windows.Forms.TextBox
    Friend WithEvents txtValoareNumerica As System.Windows.Forms.TextBox
    Friend WithEvents lblValoareText As System.Windows.Forms.Label
    Friend WithEvents lblIncheiere As System.Windows.Forms.Label
    Friend WithEvents lblValoareNumerica As System.Windows.Forms.Label
    Friend WithEvents btnDeschideImagine As System.Windows.Forms.Button
    Friend WithEvents picImagine As System.Windows.Forms.PictureBox
    Friend WithEvents lblTextSiImagine As System.Windows.Forms.Label
    Friend WithEvents rtbTextSiImagine As System.Windows.Forms.RichTextBox
    Friend WithEvents panPreview As System.Windows.Forms.Panel
    Friend WithEvents panDetalii As System.Windows.Forms.Panel
    Friend WithEvents colcodOptiune As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colExtinsRestrans As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCheckBox As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValoare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colButon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCloseDetalii As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents tabValoriOptiuni As System.Windows.Forms.TabControl
    Friend WithEvents pagValoriText As System.Windows.Forms.TabPage
    Friend WithEvents pagOptiuniAntet As System.Windows.Forms.TabPage
    Friend WithEvents lblOptiuniAntet As System.Windows.Forms.Label
    Friend WithEvents dgvOptiuniAntet As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents btnCloseOptiuniAntet As System.Windows.Forms.Button
    Friend WithEvents dgcolPozitieElement As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolTipElement As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolDenumireElement As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolVizibil As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
