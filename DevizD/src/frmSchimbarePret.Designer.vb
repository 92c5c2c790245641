<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchimbarePret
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
        Me.dgv = New GarneTo.Utilitare.DataGridViewExport()
        Me.ds = New System.Data.DataSet()
        Me.dtPreturi = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.cData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPret = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMoneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFurnizor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPreturi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgv.AutoGenerateColumns = False
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cData, Me.cPret, Me.cMoneda, Me.cCod, Me.cFurnizor})
        Me.dgv.DataMember = "Preturi"
        Me.dgv.DataSource = Me.ds
        Me.dgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgv.Location = New System.Drawing.Point(8, 3)
        Me.dgv.Name = "dgv"
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(494, 295)
        Me.dgv.TabIndex = 0
        '
        'ds
        '
        Me.ds.DataSetName = "Preturi"
        Me.ds.Tables.AddRange(New System.Data.DataTable() {Me.dtPreturi})
        '
        'dtPreturi
        '
        Me.dtPreturi.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.dtPreturi.TableName = "Preturi"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "Data"
        Me.DataColumn1.ColumnName = "Data"
        Me.DataColumn1.DataType = GetType(Date)
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Pret"
        Me.DataColumn2.ColumnName = "Pret"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Moneda"
        Me.DataColumn3.ColumnName = "Moneda"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Cod"
        Me.DataColumn4.ColumnName = "codPretEchipament"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Furnizor"
        Me.DataColumn5.ColumnName = "Furnizor"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(427, 304)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(346, 304)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'cData
        '
        Me.cData.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cData.DataPropertyName = "Data"
        Me.cData.FillWeight = 20.0!
        Me.cData.HeaderText = "Data"
        Me.cData.Name = "cData"
        '
        'cPret
        '
        Me.cPret.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cPret.DataPropertyName = "Pret"
        Me.cPret.FillWeight = 20.0!
        Me.cPret.HeaderText = "Pret"
        Me.cPret.Name = "cPret"
        '
        'cMoneda
        '
        Me.cMoneda.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cMoneda.DataPropertyName = "Moneda"
        Me.cMoneda.FillWeight = 20.0!
        Me.cMoneda.HeaderText = "Moneda"
        Me.cMoneda.Name = "cMoneda"
        '
        'cCod
        '
        Me.cCod.DataPropertyName = "codPretEchipament"
        Me.cCod.HeaderText = "codPretEchipament"
        Me.cCod.Name = "cCod"
        Me.cCod.Visible = False
        '
        'cFurnizor
        '
        Me.cFurnizor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cFurnizor.DataPropertyName = "Furnizor"
        Me.cFurnizor.FillWeight = 40.0!
        Me.cFurnizor.HeaderText = "Furnizor"
        Me.cFurnizor.Name = "cFurnizor"
        '
        'frmSchimbarePret
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(509, 333)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSchimbarePret"
        Me.Text = "Schimbare pret"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPreturi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgv As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents ds As System.Data.DataSet
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents dtPreturi As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents cData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMoneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFurnizor As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
