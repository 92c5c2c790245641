<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParametriDG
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvParametri = New GarneTo.Utilitare.DataGridViewExport
        Me.dsParametriDG = New dsEditareDG
        Me.SimbolDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DenumireDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ValoareStringDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvParametri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsParametriDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(434, 44)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Introduceti parametrii necesari functionarii devizului general"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(347, 333)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 26
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(255, 333)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 25
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Simbol"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Simbol"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Denumire"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Valoare"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Valoare"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'dgvParametri
        '
        Me.dgvParametri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvParametri.AutoGenerateColumns = False
        Me.dgvParametri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvParametri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SimbolDataGridViewTextBoxColumn, Me.DenumireDataGridViewTextBoxColumn, Me.ValoareStringDataGridViewTextBoxColumn})
        Me.dgvParametri.DataMember = "ParametriSablonDevizGeneral"
        Me.dgvParametri.DataSource = Me.dsParametriDG
        Me.dgvParametri.Location = New System.Drawing.Point(12, 59)
        Me.dgvParametri.Name = "dgvParametri"
        Me.dgvParametri.Size = New System.Drawing.Size(410, 264)
        Me.dgvParametri.TabIndex = 0
        '
        'dsParametriDG
        '
        Me.dsParametriDG.DataSetName = "dsEditareDG"
        Me.dsParametriDG.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SimbolDataGridViewTextBoxColumn
        '
        Me.SimbolDataGridViewTextBoxColumn.DataPropertyName = "Simbol"
        Me.SimbolDataGridViewTextBoxColumn.HeaderText = "Simbol"
        Me.SimbolDataGridViewTextBoxColumn.Name = "SimbolDataGridViewTextBoxColumn"
        '
        'DenumireDataGridViewTextBoxColumn
        '
        Me.DenumireDataGridViewTextBoxColumn.DataPropertyName = "Denumire"
        Me.DenumireDataGridViewTextBoxColumn.HeaderText = "Denumire"
        Me.DenumireDataGridViewTextBoxColumn.Name = "DenumireDataGridViewTextBoxColumn"
        '
        'ValoareStringDataGridViewTextBoxColumn
        '
        Me.ValoareStringDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ValoareStringDataGridViewTextBoxColumn.DataPropertyName = "ValoareString"
        Me.ValoareStringDataGridViewTextBoxColumn.HeaderText = "Valoare"
        Me.ValoareStringDataGridViewTextBoxColumn.Name = "ValoareStringDataGridViewTextBoxColumn"
        '
        'frmParametriDG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 364)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dgvParametri)
        Me.MinimumSize = New System.Drawing.Size(450, 400)
        Me.Name = "frmParametriDG"
        Me.Text = "Parametri deviz general"
        CType(Me.dgvParametri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsParametriDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvParametri As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents dsParametriDG As GarneTo.DevizGeneral.dsEditareDG
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SimbolDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DenumireDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValoareStringDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
