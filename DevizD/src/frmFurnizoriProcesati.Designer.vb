<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFurnizoriProcesati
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.trvFurnizoriExcel = New System.Windows.Forms.TreeView
        Me.cmsTree = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsAddPartenerNou = New System.Windows.Forms.ToolStripMenuItem
        Me.dgvFurnizoriEchivalenti = New GarneTo.Utilitare.DataGridViewExport
        Me.Adresa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Atribute = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Banca = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BifaFiltru = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CNPContact = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodCM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodFiscal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodPostal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cont = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Contact = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrupaCM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Localitate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Mobil = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RegCom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Telefon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TreeJud = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmsGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsEchivalare = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.cmsTree.SuspendLayout()
        CType(Me.dgvFurnizoriEchivalenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCancel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnOk)
        Me.SplitContainer1.Size = New System.Drawing.Size(708, 473)
        Me.SplitContainer1.SplitterDistance = 439
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.trvFurnizoriExcel)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dgvFurnizoriEchivalenti)
        Me.SplitContainer2.Size = New System.Drawing.Size(708, 439)
        Me.SplitContainer2.SplitterDistance = 255
        Me.SplitContainer2.TabIndex = 0
        '
        'trvFurnizoriExcel
        '
        Me.trvFurnizoriExcel.ContextMenuStrip = Me.cmsTree
        Me.trvFurnizoriExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvFurnizoriExcel.Location = New System.Drawing.Point(0, 0)
        Me.trvFurnizoriExcel.Name = "trvFurnizoriExcel"
        Me.trvFurnizoriExcel.Size = New System.Drawing.Size(255, 439)
        Me.trvFurnizoriExcel.TabIndex = 0
        '
        'cmsTree
        '
        Me.cmsTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsAddPartenerNou})
        Me.cmsTree.Name = "cmsTree"
        Me.cmsTree.Size = New System.Drawing.Size(214, 26)
        '
        'cmsAddPartenerNou
        '
        Me.cmsAddPartenerNou.Name = "cmsAddPartenerNou"
        Me.cmsAddPartenerNou.Size = New System.Drawing.Size(213, 22)
        Me.cmsAddPartenerNou.Text = "Adaugare ca Partener Nou"
        '
        'dgvFurnizoriEchivalenti
        '
        Me.dgvFurnizoriEchivalenti.AllowUserToAddRows = False
        Me.dgvFurnizoriEchivalenti.AllowUserToDeleteRows = False
        Me.dgvFurnizoriEchivalenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFurnizoriEchivalenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Adresa, Me.Atribute, Me.Banca, Me.BifaFiltru, Me.CNPContact, Me.CodCM, Me.CodFiscal, Me.CodPartener, Me.CodPostal, Me.Cont, Me.Contact, Me.Denumire, Me.Email, Me.Fax, Me.GrupaCM, Me.Localitate, Me.Mobil, Me.RegCom, Me.Telefon, Me.TreeJud})
        Me.dgvFurnizoriEchivalenti.ContextMenuStrip = Me.cmsGrid
        Me.dgvFurnizoriEchivalenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFurnizoriEchivalenti.Location = New System.Drawing.Point(0, 0)
        Me.dgvFurnizoriEchivalenti.MultiSelect = False
        Me.dgvFurnizoriEchivalenti.Name = "dgvFurnizoriEchivalenti"
        Me.dgvFurnizoriEchivalenti.ReadOnly = True
        Me.dgvFurnizoriEchivalenti.Size = New System.Drawing.Size(449, 439)
        Me.dgvFurnizoriEchivalenti.TabIndex = 0
        '
        'Adresa
        '
        Me.Adresa.DataPropertyName = "Adresa"
        Me.Adresa.HeaderText = "Adresa"
        Me.Adresa.Name = "Adresa"
        Me.Adresa.ReadOnly = True
        Me.Adresa.Visible = False
        '
        'Atribute
        '
        Me.Atribute.DataPropertyName = "Atribute"
        Me.Atribute.HeaderText = "Atribute"
        Me.Atribute.Name = "Atribute"
        Me.Atribute.ReadOnly = True
        Me.Atribute.Visible = False
        '
        'Banca
        '
        Me.Banca.DataPropertyName = "Banca"
        Me.Banca.HeaderText = "Banca"
        Me.Banca.Name = "Banca"
        Me.Banca.ReadOnly = True
        Me.Banca.Visible = False
        '
        'BifaFiltru
        '
        Me.BifaFiltru.DataPropertyName = "BifaFiltru"
        Me.BifaFiltru.HeaderText = "BifaFiltru"
        Me.BifaFiltru.Name = "BifaFiltru"
        Me.BifaFiltru.ReadOnly = True
        Me.BifaFiltru.Visible = False
        '
        'CNPContact
        '
        Me.CNPContact.DataPropertyName = "CNPContact"
        Me.CNPContact.HeaderText = "CNPContact"
        Me.CNPContact.Name = "CNPContact"
        Me.CNPContact.ReadOnly = True
        Me.CNPContact.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CNPContact.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CNPContact.Visible = False
        '
        'CodCM
        '
        Me.CodCM.DataPropertyName = "CodCM"
        Me.CodCM.HeaderText = "CodCM"
        Me.CodCM.Name = "CodCM"
        Me.CodCM.ReadOnly = True
        Me.CodCM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CodCM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CodCM.Visible = False
        '
        'CodFiscal
        '
        Me.CodFiscal.DataPropertyName = "CodFiscal"
        Me.CodFiscal.HeaderText = "CodFiscal"
        Me.CodFiscal.Name = "CodFiscal"
        Me.CodFiscal.ReadOnly = True
        Me.CodFiscal.Visible = False
        '
        'CodPartener
        '
        Me.CodPartener.DataPropertyName = "CodPartener"
        Me.CodPartener.HeaderText = "CodPartener"
        Me.CodPartener.Name = "CodPartener"
        Me.CodPartener.ReadOnly = True
        Me.CodPartener.Visible = False
        '
        'CodPostal
        '
        Me.CodPostal.DataPropertyName = "CodPostal"
        Me.CodPostal.HeaderText = "CodPostal"
        Me.CodPostal.Name = "CodPostal"
        Me.CodPostal.ReadOnly = True
        Me.CodPostal.Visible = False
        '
        'Cont
        '
        Me.Cont.DataPropertyName = "Cont"
        Me.Cont.HeaderText = "Cont"
        Me.Cont.Name = "Cont"
        Me.Cont.ReadOnly = True
        Me.Cont.Visible = False
        '
        'Contact
        '
        Me.Contact.DataPropertyName = "Contact"
        Me.Contact.HeaderText = "Contact"
        Me.Contact.Name = "Contact"
        Me.Contact.ReadOnly = True
        '
        'Denumire
        '
        Me.Denumire.DataPropertyName = "Denumire"
        Me.Denumire.HeaderText = "Denumire"
        Me.Denumire.Name = "Denumire"
        Me.Denumire.ReadOnly = True
        '
        'Email
        '
        Me.Email.DataPropertyName = "Email"
        Me.Email.HeaderText = "Email"
        Me.Email.Name = "Email"
        Me.Email.ReadOnly = True
        Me.Email.Visible = False
        '
        'Fax
        '
        Me.Fax.DataPropertyName = "Fax"
        Me.Fax.HeaderText = "Fax"
        Me.Fax.Name = "Fax"
        Me.Fax.ReadOnly = True
        Me.Fax.Visible = False
        '
        'GrupaCM
        '
        Me.GrupaCM.DataPropertyName = "GrupaCM"
        Me.GrupaCM.HeaderText = "GrupaCM"
        Me.GrupaCM.Name = "GrupaCM"
        Me.GrupaCM.ReadOnly = True
        Me.GrupaCM.Visible = False
        '
        'Localitate
        '
        Me.Localitate.DataPropertyName = "Localitate"
        Me.Localitate.HeaderText = "Localitate"
        Me.Localitate.Name = "Localitate"
        Me.Localitate.ReadOnly = True
        '
        'Mobil
        '
        Me.Mobil.DataPropertyName = "Mobil"
        Me.Mobil.HeaderText = "Mobil"
        Me.Mobil.Name = "Mobil"
        Me.Mobil.ReadOnly = True
        Me.Mobil.Visible = False
        '
        'RegCom
        '
        Me.RegCom.DataPropertyName = "RegCom"
        Me.RegCom.HeaderText = "RegCom"
        Me.RegCom.Name = "RegCom"
        Me.RegCom.ReadOnly = True
        Me.RegCom.Visible = False
        '
        'Telefon
        '
        Me.Telefon.DataPropertyName = "Telefon"
        Me.Telefon.HeaderText = "Telefon"
        Me.Telefon.Name = "Telefon"
        Me.Telefon.ReadOnly = True
        Me.Telefon.Visible = False
        '
        'TreeJud
        '
        Me.TreeJud.DataPropertyName = "TreeJud"
        Me.TreeJud.HeaderText = "TreeJud"
        Me.TreeJud.Name = "TreeJud"
        Me.TreeJud.ReadOnly = True
        Me.TreeJud.Visible = False
        '
        'cmsGrid
        '
        Me.cmsGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsEchivalare})
        Me.cmsGrid.Name = "cmsGrid"
        Me.cmsGrid.Size = New System.Drawing.Size(153, 48)
        '
        'cmsEchivalare
        '
        Me.cmsEchivalare.Name = "cmsEchivalare"
        Me.cmsEchivalare.Size = New System.Drawing.Size(152, 22)
        Me.cmsEchivalare.Text = "Echivaleaza"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(621, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(540, 4)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'frmFurnizoriProcesati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 473)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmFurnizoriProcesati"
        Me.Text = "Procesare Furnizori"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.cmsTree.ResumeLayout(False)
        CType(Me.dgvFurnizoriEchivalenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsGrid.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents trvFurnizoriExcel As System.Windows.Forms.TreeView
    Friend WithEvents dgvFurnizoriEchivalenti As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents Adresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Atribute As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Banca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BifaFiltru As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CNPContact As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodCM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodFiscal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodPartener As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodPostal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Contact As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrupaCM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Localitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mobil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RegCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TreeJud As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmsTree As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsAddPartenerNou As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsEchivalare As System.Windows.Forms.ToolStripMenuItem
End Class
