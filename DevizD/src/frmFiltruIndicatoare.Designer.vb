<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiltruIndicatoare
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager( _
            GetType(frmFiltruIndicatoare))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.rtbDenumireFiltru = New System.Windows.Forms.RichTextBox
        Me.trvIndicatoare = New GarneTo.DataSourceComponents.dataSourceTreeView
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmbSelectFiltru = New System.Windows.Forms.ComboBox
        Me.panTop = New System.Windows.Forms.Panel
        Me.panSelectItem = New System.Windows.Forms.Panel
        Me.panSetDenumire = New System.Windows.Forms.Panel
        Me.panTree = New System.Windows.Forms.Panel
        Me.panBotom = New System.Windows.Forms.Panel
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTop.SuspendLayout()
        Me.panSelectItem.SuspendLayout()
        Me.panSetDenumire.SuspendLayout()
        Me.panTree.SuspendLayout()
        Me.panBotom.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(426, 45)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "    Selectati indicatoarele pentru care doriti sa faceti cautarea normelor in modu" & _
            "lul de adaugare in deviz"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(366, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnCancel.TabIndex = 95
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(286, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 23)
        Me.btnOK.TabIndex = 96
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'rtbDenumireFiltru
        '
        Me.rtbDenumireFiltru.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbDenumireFiltru.Location = New System.Drawing.Point(12, 6)
        Me.rtbDenumireFiltru.Multiline = False
        Me.rtbDenumireFiltru.Name = "rtbDenumireFiltru"
        Me.rtbDenumireFiltru.Size = New System.Drawing.Size(426, 21)
        Me.rtbDenumireFiltru.TabIndex = 97
        Me.rtbDenumireFiltru.Text = ""
        '
        'trvIndicatoare
        '
        Me.trvIndicatoare.AfiseazaPozitieConcatenat = False
        Me.trvIndicatoare.AfiseazaSimbol = False
        Me.trvIndicatoare.AfiseazaWBS = False
        Me.trvIndicatoare.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvIndicatoare.AutoCheckFii = True
        Me.trvIndicatoare.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.trvIndicatoare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.trvIndicatoare.CheckBoxes = True
        Me.trvIndicatoare.codParinteTop = CType(-1, Long)
        Me.trvIndicatoare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.trvIndicatoare.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trvIndicatoare.ForeColor = System.Drawing.Color.Black
        Me.trvIndicatoare.FullRowSelect = True
        Me.trvIndicatoare.HideSelection = False
        Me.trvIndicatoare.HotTracking = True
        Me.trvIndicatoare.Indent = 20
        Me.trvIndicatoare.ItemHeight = 20
        Me.trvIndicatoare.Location = New System.Drawing.Point(12, 6)
        Me.trvIndicatoare.Name = "trvIndicatoare"
        Me.trvIndicatoare.OrdonareNoduriInParinte = "Denumire"
        Me.trvIndicatoare.PathSeparator = "/"
        Me.trvIndicatoare.PierdeSelectiaLaClick = False
        Me.trvIndicatoare.SelectedDataSourceNode = Nothing
        Me.trvIndicatoare.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.trvIndicatoare.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.trvIndicatoare.SelectedNodeKeepsNodeIcon = False
        Me.trvIndicatoare.SelectNodeAfterEdit = False
        Me.trvIndicatoare.SelectNodeOnMouseDown = True
        Me.trvIndicatoare.Size = New System.Drawing.Size(426, 362)
        Me.trvIndicatoare.Sorted = True
        Me.trvIndicatoare.TabIndex = 98
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cmbSelectFiltru
        '
        Me.cmbSelectFiltru.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSelectFiltru.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelectFiltru.FormattingEnabled = True
        Me.cmbSelectFiltru.Location = New System.Drawing.Point(12, 7)
        Me.cmbSelectFiltru.Name = "cmbSelectFiltru"
        Me.cmbSelectFiltru.Size = New System.Drawing.Size(426, 21)
        Me.cmbSelectFiltru.TabIndex = 99
        '
        'panTop
        '
        Me.panTop.Controls.Add(Me.Label1)
        Me.panTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panTop.Location = New System.Drawing.Point(0, 0)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(450, 54)
        Me.panTop.TabIndex = 100
        '
        'panSelectItem
        '
        Me.panSelectItem.Controls.Add(Me.cmbSelectFiltru)
        Me.panSelectItem.Dock = System.Windows.Forms.DockStyle.Top
        Me.panSelectItem.Location = New System.Drawing.Point(0, 54)
        Me.panSelectItem.Name = "panSelectItem"
        Me.panSelectItem.Size = New System.Drawing.Size(450, 28)
        Me.panSelectItem.TabIndex = 101
        Me.panSelectItem.Visible = False
        '
        'panSetDenumire
        '
        Me.panSetDenumire.Controls.Add(Me.rtbDenumireFiltru)
        Me.panSetDenumire.Dock = System.Windows.Forms.DockStyle.Top
        Me.panSetDenumire.Location = New System.Drawing.Point(0, 82)
        Me.panSetDenumire.Name = "panSetDenumire"
        Me.panSetDenumire.Size = New System.Drawing.Size(450, 29)
        Me.panSetDenumire.TabIndex = 102
        Me.panSetDenumire.Visible = False
        '
        'panTree
        '
        Me.panTree.Controls.Add(Me.trvIndicatoare)
        Me.panTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTree.Location = New System.Drawing.Point(0, 111)
        Me.panTree.Name = "panTree"
        Me.panTree.Size = New System.Drawing.Size(450, 374)
        Me.panTree.TabIndex = 103
        '
        'panBotom
        '
        Me.panBotom.Controls.Add(Me.btnCancel)
        Me.panBotom.Controls.Add(Me.btnOK)
        Me.panBotom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBotom.Location = New System.Drawing.Point(0, 485)
        Me.panBotom.Name = "panBotom"
        Me.panBotom.Size = New System.Drawing.Size(450, 34)
        Me.panBotom.TabIndex = 104
        '
        'frmFiltruIndicatoare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(450, 519)
        Me.Controls.Add(Me.panTree)
        Me.Controls.Add(Me.panBotom)
        Me.Controls.Add(Me.panSetDenumire)
        Me.Controls.Add(Me.panSelectItem)
        Me.Controls.Add(Me.panTop)
        Me.Name = "frmFiltruIndicatoare"
        Me.Text = "Filtrare indicatoare"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTop.ResumeLayout(False)
        Me.panSelectItem.ResumeLayout(False)
        Me.panSetDenumire.ResumeLayout(False)
        Me.panTree.ResumeLayout(False)
        Me.panBotom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents rtbDenumireFiltru As System.Windows.Forms.RichTextBox
    Friend WithEvents trvIndicatoare As GarneTo.DataSourceComponents.dataSourceTreeView
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmbSelectFiltru As System.Windows.Forms.ComboBox
    Friend WithEvents panSetDenumire As System.Windows.Forms.Panel
    Friend WithEvents panSelectItem As System.Windows.Forms.Panel
    Friend WithEvents panTop As System.Windows.Forms.Panel
    Friend WithEvents panTree As System.Windows.Forms.Panel
    Friend WithEvents panBotom As System.Windows.Forms.Panel
End Class
