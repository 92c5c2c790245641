<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportLST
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
        Me.lblTitlu = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAlegeCaleLista = New System.Windows.Forms.Button()
        Me.txtCaleLista = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMatExtrase = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNrMat = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnImportMat = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstMateriale = New System.Windows.Forms.ListBox()
        Me.btnAlegeCaleMat = New System.Windows.Forms.Button()
        Me.txtCaleMat = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckbLeiNoi = New System.Windows.Forms.CheckBox()
        Me.tabLST = New System.Windows.Forms.TabControl()
        Me.pagMateriale = New System.Windows.Forms.TabPage()
        Me.OpenFileDiag = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabLST.SuspendLayout()
        Me.pagMateriale.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitlu
        '
        Me.lblTitlu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitlu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitlu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTitlu.Location = New System.Drawing.Point(0, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(781, 57)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "Importul materialelor din fisiere doclib cu extensia .LST"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAlegeCaleLista)
        Me.Panel1.Controls.Add(Me.txtCaleLista)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtMatExtrase)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtNrMat)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btnImportMat)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lstMateriale)
        Me.Panel1.Controls.Add(Me.btnAlegeCaleMat)
        Me.Panel1.Controls.Add(Me.txtCaleMat)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(767, 372)
        Me.Panel1.TabIndex = 1
        '
        'btnAlegeCaleLista
        '
        Me.btnAlegeCaleLista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAlegeCaleLista.Location = New System.Drawing.Point(702, 86)
        Me.btnAlegeCaleLista.Name = "btnAlegeCaleLista"
        Me.btnAlegeCaleLista.Size = New System.Drawing.Size(35, 21)
        Me.btnAlegeCaleLista.TabIndex = 13
        Me.btnAlegeCaleLista.Text = "..."
        Me.btnAlegeCaleLista.UseVisualStyleBackColor = True
        '
        'txtCaleLista
        '
        Me.txtCaleLista.BackColor = System.Drawing.Color.White
        Me.txtCaleLista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCaleLista.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaleLista.Location = New System.Drawing.Point(214, 86)
        Me.txtCaleLista.Name = "txtCaleLista"
        Me.txtCaleLista.ReadOnly = True
        Me.txtCaleLista.Size = New System.Drawing.Size(482, 21)
        Me.txtCaleLista.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(12, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(202, 21)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Calea catre fisierul Liste.LST"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMatExtrase
        '
        Me.txtMatExtrase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMatExtrase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatExtrase.Location = New System.Drawing.Point(374, 344)
        Me.txtMatExtrase.Name = "txtMatExtrase"
        Me.txtMatExtrase.Size = New System.Drawing.Size(98, 21)
        Me.txtMatExtrase.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(275, 344)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 21)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Materiale extrase"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNrMat
        '
        Me.txtNrMat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNrMat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNrMat.Location = New System.Drawing.Point(110, 344)
        Me.txtNrMat.Name = "txtNrMat"
        Me.txtNrMat.Size = New System.Drawing.Size(98, 21)
        Me.txtNrMat.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(12, 344)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 21)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Numar resurse"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImportMat
        '
        Me.btnImportMat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportMat.Location = New System.Drawing.Point(600, 344)
        Me.btnImportMat.Name = "btnImportMat"
        Me.btnImportMat.Size = New System.Drawing.Size(137, 22)
        Me.btnImportMat.TabIndex = 6
        Me.btnImportMat.Text = "Start import"
        Me.btnImportMat.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(12, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 21)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Continutul fisierului"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstMateriale
        '
        Me.lstMateriale.FormattingEnabled = True
        Me.lstMateriale.Location = New System.Drawing.Point(12, 143)
        Me.lstMateriale.Name = "lstMateriale"
        Me.lstMateriale.Size = New System.Drawing.Size(725, 186)
        Me.lstMateriale.TabIndex = 4
        '
        'btnAlegeCaleMat
        '
        Me.btnAlegeCaleMat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAlegeCaleMat.Location = New System.Drawing.Point(702, 57)
        Me.btnAlegeCaleMat.Name = "btnAlegeCaleMat"
        Me.btnAlegeCaleMat.Size = New System.Drawing.Size(35, 21)
        Me.btnAlegeCaleMat.TabIndex = 3
        Me.btnAlegeCaleMat.Text = "..."
        Me.btnAlegeCaleMat.UseVisualStyleBackColor = True
        '
        'txtCaleMat
        '
        Me.txtCaleMat.BackColor = System.Drawing.Color.White
        Me.txtCaleMat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCaleMat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaleMat.Location = New System.Drawing.Point(214, 57)
        Me.txtCaleMat.Name = "txtCaleMat"
        Me.txtCaleMat.ReadOnly = True
        Me.txtCaleMat.Size = New System.Drawing.Size(482, 21)
        Me.txtCaleMat.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(12, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Calea catre fisierul Materiale.LST"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ckbLeiNoi)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(767, 46)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Optiuni de import"
        '
        'ckbLeiNoi
        '
        Me.ckbLeiNoi.AutoSize = True
        Me.ckbLeiNoi.Checked = True
        Me.ckbLeiNoi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbLeiNoi.Location = New System.Drawing.Point(18, 19)
        Me.ckbLeiNoi.Name = "ckbLeiNoi"
        Me.ckbLeiNoi.Size = New System.Drawing.Size(190, 17)
        Me.ckbLeiNoi.TabIndex = 0
        Me.ckbLeiNoi.Text = "Preturile materialelor sunt in Lei Noi"
        Me.ckbLeiNoi.UseVisualStyleBackColor = True
        '
        'tabLST
        '
        Me.tabLST.Controls.Add(Me.pagMateriale)
        Me.tabLST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabLST.Location = New System.Drawing.Point(0, 57)
        Me.tabLST.Name = "tabLST"
        Me.tabLST.SelectedIndex = 0
        Me.tabLST.Size = New System.Drawing.Size(781, 404)
        Me.tabLST.TabIndex = 2
        '
        'pagMateriale
        '
        Me.pagMateriale.BackColor = System.Drawing.Color.Silver
        Me.pagMateriale.Controls.Add(Me.Panel1)
        Me.pagMateriale.Location = New System.Drawing.Point(4, 22)
        Me.pagMateriale.Name = "pagMateriale"
        Me.pagMateriale.Padding = New System.Windows.Forms.Padding(3)
        Me.pagMateriale.Size = New System.Drawing.Size(773, 378)
        Me.pagMateriale.TabIndex = 0
        Me.pagMateriale.Text = "Materiale"
        '
        'OpenFileDiag
        '
        Me.OpenFileDiag.DefaultExt = "lst"
        Me.OpenFileDiag.Filter = "Fisiere lst|*.lst"
        '
        'frmImportLST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(781, 461)
        Me.Controls.Add(Me.tabLST)
        Me.Controls.Add(Me.lblTitlu)
        Me.Name = "frmImportLST"
        Me.Text = "Import materiale din LST"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabLST.ResumeLayout(False)
        Me.pagMateriale.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbLeiNoi As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCaleMat As System.Windows.Forms.TextBox
    Friend WithEvents tabLST As System.Windows.Forms.TabControl
    Friend WithEvents pagMateriale As System.Windows.Forms.TabPage
    Friend WithEvents btnImportMat As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstMateriale As System.Windows.Forms.ListBox
    Friend WithEvents btnAlegeCaleMat As System.Windows.Forms.Button
    Friend WithEvents OpenFileDiag As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtNrMat As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMatExtrase As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAlegeCaleLista As System.Windows.Forms.Button
    Friend WithEvents txtCaleLista As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
