Partial Class frmAtasareEchipamente
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAtasareEchipamente))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.dgvEchipamenteAtasate = New GarneTo.Utilitare.DataGridViewExport
        Me.dgvtbc_codEchipament = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Pozitie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Simbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Denumire = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_UM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Cantitate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Ofertat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_RenuntatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Renuntat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_RealizatAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Realizat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Rest = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Adaugat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Pret = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_Moneda = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgvtbc_Piese = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_TipValoarePiese = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgvtbc_Transport = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_TipValoareTransport = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colValoare = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_NotaSubsol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_DataPret = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_codPartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvtbc_EchipamentBeneficiar = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.dgvtbc_DenumirePartener = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FisaTehnica = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsEchipAtasate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdaugEchipament = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEchipamentNouToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiListeEchipamente = New System.Windows.Forms.ToolStripMenuItem
        Me.AdaugareFisaTehnicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNotaDeSubsol = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificareEchipament = New System.Windows.Forms.ToolStripMenuItem
        Me.EditareFisaTehnicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEditNotaSubsol = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiPreluarePreturi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDinOferte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPretActualOferte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPretMaximOferte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPretMinimOferte = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDinAlteInvestitii = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPretActualInvestitii = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPretMaximInvestitii = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPretMinimInvestitii = New System.Windows.Forms.ToolStripMenuItem
        Me.IndexarePretToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiConsultarePreturi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReindexarePozitii = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiCut = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStergereAtasat = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ConsultaFurnizorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiColectieDeNote = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSchimbarePret = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlSumare = New System.Windows.Forms.Panel
        Me.txtCursEuro = New GarneTo.Utilitare.NumericTextBox
        Me.lblCursEuro = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTransportLei = New System.Windows.Forms.Label
        Me.txtValoareEuro = New GarneTo.Utilitare.NumericTextBox
        Me.txtTransportLei = New GarneTo.Utilitare.NumericTextBox
        Me.txtPieseEuro = New GarneTo.Utilitare.NumericTextBox
        Me.txtPretEuro = New GarneTo.Utilitare.NumericTextBox
        Me.lblPieseLei = New System.Windows.Forms.Label
        Me.txtPieseLei = New GarneTo.Utilitare.NumericTextBox
        Me.txtTransportEuro = New GarneTo.Utilitare.NumericTextBox
        Me.txtPretLei = New GarneTo.Utilitare.NumericTextBox
        Me.lblTotalLei = New System.Windows.Forms.Label
        Me.txtValoareLei = New GarneTo.Utilitare.NumericTextBox
        Me.lblValoareLei = New System.Windows.Forms.Label
        Me.tsmiNumarZecimale = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiZecimale1 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiZecimale2 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiZecimale3 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiZecimale4 = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn3 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn4 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsb___Cut = New System.Windows.Forms.ToolStripButton
        Me.tsb___Copy = New System.Windows.Forms.ToolStripButton
        Me.tsb___Paste = New System.Windows.Forms.ToolStripButton
        Me.tsb___Stergere = New System.Windows.Forms.ToolStripButton
        Me.tss___3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsb___MoveUp = New System.Windows.Forms.ToolStripButton
        Me.tsb___MoveDown = New System.Windows.Forms.ToolStripButton
        Me.tsb___Expand = New System.Windows.Forms.ToolStripButton
        Me.tsb___Colapse = New System.Windows.Forms.ToolStripButton
        Me.tss___2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsb___Cautare = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEditareEchipament = New System.Windows.Forms.ToolStripButton
        Me.btnCalculValoriSumare = New System.Windows.Forms.ToolStripButton
        Me.tsbSalvare = New System.Windows.Forms.ToolStripButton
        Me.tsbIesire = New System.Windows.Forms.ToolStripButton
        Me.DataGridViewComboBoxColumn5 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn6 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn7 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn8 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn9 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cmsAntetEchipAtasate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiArataAscundeSumare = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSeparatorColoane = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiSalvareSetariColoane = New System.Windows.Forms.ToolStripMenuItem
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.panNefolosite = New System.Windows.Forms.Panel
        Me.txtTransportProc = New GarneTo.Utilitare.NumericTextBox
        Me.txtPieseProc = New GarneTo.Utilitare.NumericTextBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.DSTrvInvObDev = New GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsFormular = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SalvareToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSalvareEchipamente = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.dgvEchipamenteAtasate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsEchipAtasate.SuspendLayout()
        Me.pnlSumare.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.cmsAntetEchipAtasate.SuspendLayout()
        Me.panNefolosite.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.cmsFormular.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ARW02UP.ICO")
        Me.ImageList1.Images.SetKeyName(1, "ARW02DN.ICO")
        '
        'dgvEchipamenteAtasate
        '
        Me.dgvEchipamenteAtasate.AfiseazaButonExport = True
        Me.dgvEchipamenteAtasate.AfiseazaButonExportPermanent = False
        Me.dgvEchipamenteAtasate.AllowUserToAddRows = False
        Me.dgvEchipamenteAtasate.AllowUserToDeleteRows = False
        Me.dgvEchipamenteAtasate.AutoGenerateColumns = False
        Me.dgvEchipamenteAtasate.AutoGerenareColoane = False
        Me.dgvEchipamenteAtasate.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvEchipamenteAtasate.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEchipamenteAtasate.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.dgvEchipamenteAtasate.ColumnHeadersHeight = 46
        Me.dgvEchipamenteAtasate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvtbc_codEchipament, Me.dgvtbc_Pozitie, Me.dgvtbc_Simbol, Me.dgvtbc_Denumire, Me.dgvtbc_UM, Me.dgvtbc_Cantitate, Me.dgvtbc_Ofertat, Me.dgvtbc_RenuntatAnterior, Me.dgvtbc_Renuntat, Me.dgvtbc_RealizatAnterior, Me.dgvtbc_Realizat, Me.dgvtbc_Rest, Me.dgvtbc_Adaugat, Me.dgvtbc_Pret, Me.dgvtbc_Moneda, Me.dgvtbc_Piese, Me.dgvtbc_TipValoarePiese, Me.dgvtbc_Transport, Me.dgvtbc_TipValoareTransport, Me.colValoare, Me.dgvtbc_NotaSubsol, Me.dgvtbc_DataPret, Me.dgvtbc_codPartener, Me.dgvtbc_EchipamentBeneficiar, Me.dgvtbc_DenumirePartener, Me.FisaTehnica})
        Me.dgvEchipamenteAtasate.ContextMenuStrip = Me.cmsEchipAtasate
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEchipamenteAtasate.DefaultCellStyle = DataGridViewCellStyle36
        Me.dgvEchipamenteAtasate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvEchipamenteAtasate.GridColor = System.Drawing.Color.Silver
        Me.dgvEchipamenteAtasate.Location = New System.Drawing.Point(0, 0)
        Me.dgvEchipamenteAtasate.Name = "dgvEchipamenteAtasate"
        Me.dgvEchipamenteAtasate.PermiteEditareaMultipla = False
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEchipamenteAtasate.RowHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.dgvEchipamenteAtasate.RowTemplate.Height = 30
        Me.dgvEchipamenteAtasate.Size = New System.Drawing.Size(639, 272)
        Me.dgvEchipamenteAtasate.TabIndex = 1
        '
        'dgvtbc_codEchipament
        '
        Me.dgvtbc_codEchipament.DataPropertyName = "codEchipament"
        Me.dgvtbc_codEchipament.HeaderText = "codEchipament"
        Me.dgvtbc_codEchipament.Name = "dgvtbc_codEchipament"
        Me.dgvtbc_codEchipament.ReadOnly = True
        Me.dgvtbc_codEchipament.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_codEchipament.Visible = False
        '
        'dgvtbc_Pozitie
        '
        Me.dgvtbc_Pozitie.DataPropertyName = "Pozitie"
        Me.dgvtbc_Pozitie.HeaderText = "Poz."
        Me.dgvtbc_Pozitie.Name = "dgvtbc_Pozitie"
        Me.dgvtbc_Pozitie.ReadOnly = True
        Me.dgvtbc_Pozitie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_Pozitie.Width = 30
        '
        'dgvtbc_Simbol
        '
        Me.dgvtbc_Simbol.DataPropertyName = "Simbol"
        Me.dgvtbc_Simbol.HeaderText = "Simbol"
        Me.dgvtbc_Simbol.Name = "dgvtbc_Simbol"
        Me.dgvtbc_Simbol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvtbc_Denumire
        '
        Me.dgvtbc_Denumire.DataPropertyName = "Denumire"
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_Denumire.DefaultCellStyle = DataGridViewCellStyle38
        Me.dgvtbc_Denumire.HeaderText = "Denumire"
        Me.dgvtbc_Denumire.Name = "dgvtbc_Denumire"
        Me.dgvtbc_Denumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_Denumire.Width = 250
        '
        'dgvtbc_UM
        '
        Me.dgvtbc_UM.DataPropertyName = "UM"
        Me.dgvtbc_UM.HeaderText = "UM"
        Me.dgvtbc_UM.Name = "dgvtbc_UM"
        Me.dgvtbc_UM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_UM.Width = 60
        '
        'dgvtbc_Cantitate
        '
        Me.dgvtbc_Cantitate.DataPropertyName = "Cantitate"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "N4"
        DataGridViewCellStyle39.NullValue = Nothing
        Me.dgvtbc_Cantitate.DefaultCellStyle = DataGridViewCellStyle39
        Me.dgvtbc_Cantitate.HeaderText = "Cantitate"
        Me.dgvtbc_Cantitate.Name = "dgvtbc_Cantitate"
        Me.dgvtbc_Cantitate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_Cantitate.Width = 50
        '
        'dgvtbc_Ofertat
        '
        Me.dgvtbc_Ofertat.DataPropertyName = "Ofertat"
        Me.dgvtbc_Ofertat.HeaderText = "Ofertat"
        Me.dgvtbc_Ofertat.Name = "dgvtbc_Ofertat"
        Me.dgvtbc_Ofertat.ReadOnly = True
        Me.dgvtbc_Ofertat.Visible = False
        '
        'dgvtbc_RenuntatAnterior
        '
        Me.dgvtbc_RenuntatAnterior.DataPropertyName = "RenuntatAnterior"
        Me.dgvtbc_RenuntatAnterior.HeaderText = "Renuntat Anterior"
        Me.dgvtbc_RenuntatAnterior.Name = "dgvtbc_RenuntatAnterior"
        Me.dgvtbc_RenuntatAnterior.ReadOnly = True
        Me.dgvtbc_RenuntatAnterior.Visible = False
        Me.dgvtbc_RenuntatAnterior.Width = 50
        '
        'dgvtbc_Renuntat
        '
        Me.dgvtbc_Renuntat.DataPropertyName = "Renuntat"
        Me.dgvtbc_Renuntat.HeaderText = "Renuntat"
        Me.dgvtbc_Renuntat.Name = "dgvtbc_Renuntat"
        Me.dgvtbc_Renuntat.Visible = False
        Me.dgvtbc_Renuntat.Width = 50
        '
        'dgvtbc_RealizatAnterior
        '
        Me.dgvtbc_RealizatAnterior.DataPropertyName = "RealizatAnterior"
        Me.dgvtbc_RealizatAnterior.HeaderText = "Realizat Anterior"
        Me.dgvtbc_RealizatAnterior.Name = "dgvtbc_RealizatAnterior"
        Me.dgvtbc_RealizatAnterior.ReadOnly = True
        Me.dgvtbc_RealizatAnterior.Visible = False
        Me.dgvtbc_RealizatAnterior.Width = 50
        '
        'dgvtbc_Realizat
        '
        Me.dgvtbc_Realizat.DataPropertyName = "Realizat"
        Me.dgvtbc_Realizat.HeaderText = "Realizat"
        Me.dgvtbc_Realizat.Name = "dgvtbc_Realizat"
        Me.dgvtbc_Realizat.Visible = False
        Me.dgvtbc_Realizat.Width = 50
        '
        'dgvtbc_Rest
        '
        Me.dgvtbc_Rest.DataPropertyName = "Rest"
        Me.dgvtbc_Rest.HeaderText = "Rest de realizat"
        Me.dgvtbc_Rest.Name = "dgvtbc_Rest"
        Me.dgvtbc_Rest.ReadOnly = True
        Me.dgvtbc_Rest.Visible = False
        Me.dgvtbc_Rest.Width = 50
        '
        'dgvtbc_Adaugat
        '
        Me.dgvtbc_Adaugat.DataPropertyName = "Adaugat"
        Me.dgvtbc_Adaugat.HeaderText = "Suplimentat"
        Me.dgvtbc_Adaugat.Name = "dgvtbc_Adaugat"
        Me.dgvtbc_Adaugat.Visible = False
        Me.dgvtbc_Adaugat.Width = 50
        '
        'dgvtbc_Pret
        '
        Me.dgvtbc_Pret.DataPropertyName = "Pret"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.NullValue = Nothing
        Me.dgvtbc_Pret.DefaultCellStyle = DataGridViewCellStyle40
        Me.dgvtbc_Pret.HeaderText = "Pret"
        Me.dgvtbc_Pret.Name = "dgvtbc_Pret"
        Me.dgvtbc_Pret.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_Pret.Width = 70
        '
        'dgvtbc_Moneda
        '
        Me.dgvtbc_Moneda.DataPropertyName = "Moneda"
        Me.dgvtbc_Moneda.HeaderText = "Moneda"
        Me.dgvtbc_Moneda.Items.AddRange(New Object() {"lei", "euro"})
        Me.dgvtbc_Moneda.Name = "dgvtbc_Moneda"
        Me.dgvtbc_Moneda.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_Moneda.Width = 70
        '
        'dgvtbc_Piese
        '
        Me.dgvtbc_Piese.DataPropertyName = "Piese"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.NullValue = Nothing
        Me.dgvtbc_Piese.DefaultCellStyle = DataGridViewCellStyle41
        Me.dgvtbc_Piese.HeaderText = "Piese"
        Me.dgvtbc_Piese.Name = "dgvtbc_Piese"
        Me.dgvtbc_Piese.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_Piese.Width = 70
        '
        'dgvtbc_TipValoarePiese
        '
        Me.dgvtbc_TipValoarePiese.DataPropertyName = "TipValoarePiese"
        Me.dgvtbc_TipValoarePiese.HeaderText = "Moneda"
        Me.dgvtbc_TipValoarePiese.Items.AddRange(New Object() {"lei", "euro", "%"})
        Me.dgvtbc_TipValoarePiese.Name = "dgvtbc_TipValoarePiese"
        Me.dgvtbc_TipValoarePiese.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_TipValoarePiese.Width = 45
        '
        'dgvtbc_Transport
        '
        Me.dgvtbc_Transport.DataPropertyName = "Transport"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.NullValue = Nothing
        Me.dgvtbc_Transport.DefaultCellStyle = DataGridViewCellStyle42
        Me.dgvtbc_Transport.HeaderText = "Transport"
        Me.dgvtbc_Transport.Name = "dgvtbc_Transport"
        Me.dgvtbc_Transport.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_Transport.Width = 70
        '
        'dgvtbc_TipValoareTransport
        '
        Me.dgvtbc_TipValoareTransport.DataPropertyName = "TipValoareTransport"
        Me.dgvtbc_TipValoareTransport.HeaderText = "Moneda"
        Me.dgvtbc_TipValoareTransport.Items.AddRange(New Object() {"lei", "euro", "%"})
        Me.dgvtbc_TipValoareTransport.Name = "dgvtbc_TipValoareTransport"
        Me.dgvtbc_TipValoareTransport.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_TipValoareTransport.Width = 45
        '
        'colValoare
        '
        Me.colValoare.DataPropertyName = "Total_Valoare_Expresie"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colValoare.DefaultCellStyle = DataGridViewCellStyle43
        Me.colValoare.HeaderText = "Valoare"
        Me.colValoare.Name = "colValoare"
        Me.colValoare.ReadOnly = True
        Me.colValoare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvtbc_NotaSubsol
        '
        Me.dgvtbc_NotaSubsol.DataPropertyName = "NotaSubsol"
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_NotaSubsol.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvtbc_NotaSubsol.HeaderText = "Nota Subsol"
        Me.dgvtbc_NotaSubsol.Name = "dgvtbc_NotaSubsol"
        Me.dgvtbc_NotaSubsol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_NotaSubsol.Width = 150
        '
        'dgvtbc_DataPret
        '
        Me.dgvtbc_DataPret.DataPropertyName = "DataPret"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.dgvtbc_DataPret.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvtbc_DataPret.HeaderText = "Data Pret"
        Me.dgvtbc_DataPret.Name = "dgvtbc_DataPret"
        Me.dgvtbc_DataPret.ReadOnly = True
        Me.dgvtbc_DataPret.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_DataPret.Width = 80
        '
        'dgvtbc_codPartener
        '
        Me.dgvtbc_codPartener.DataPropertyName = "codPartener"
        Me.dgvtbc_codPartener.HeaderText = "codPartener"
        Me.dgvtbc_codPartener.Name = "dgvtbc_codPartener"
        Me.dgvtbc_codPartener.ReadOnly = True
        Me.dgvtbc_codPartener.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_codPartener.Visible = False
        '
        'dgvtbc_EchipamentBeneficiar
        '
        Me.dgvtbc_EchipamentBeneficiar.DataPropertyName = "EchipamentBeneficiar"
        Me.dgvtbc_EchipamentBeneficiar.HeaderText = "B"
        Me.dgvtbc_EchipamentBeneficiar.Name = "dgvtbc_EchipamentBeneficiar"
        Me.dgvtbc_EchipamentBeneficiar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_EchipamentBeneficiar.Visible = False
        Me.dgvtbc_EchipamentBeneficiar.Width = 20
        '
        'dgvtbc_DenumirePartener
        '
        Me.dgvtbc_DenumirePartener.DataPropertyName = "DenumirePartener"
        Me.dgvtbc_DenumirePartener.HeaderText = "Furnizor"
        Me.dgvtbc_DenumirePartener.Name = "dgvtbc_DenumirePartener"
        Me.dgvtbc_DenumirePartener.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvtbc_DenumirePartener.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvtbc_DenumirePartener.Width = 130
        '
        'FisaTehnica
        '
        Me.FisaTehnica.DataPropertyName = "DenumireFisa"
        Me.FisaTehnica.HeaderText = "Fisa tehnica"
        Me.FisaTehnica.Name = "FisaTehnica"
        Me.FisaTehnica.ReadOnly = True
        Me.FisaTehnica.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cmsEchipAtasate
        '
        Me.cmsEchipAtasate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugEchipament, Me.AddEchipamentNouToolStripMenuItem, Me.tsmiListeEchipamente, Me.AdaugareFisaTehnicaToolStripMenuItem, Me.tsmiNotaDeSubsol, Me.tsmiModificareEchipament, Me.EditareFisaTehnicaToolStripMenuItem, Me.tsmiEditNotaSubsol, Me.ToolStripMenuItem1, Me.tsmiPreluarePreturi, Me.IndexarePretToolStripMenuItem, Me.tsmiConsultarePreturi, Me.tsmiReindexarePozitii, Me.ToolStripMenuItem3, Me.tsmiCut, Me.tsmiCopy, Me.tsmiPaste, Me.tsmiStergereAtasat, Me.ToolStripSeparator3, Me.ConsultaFurnizorToolStripMenuItem, Me.tsmiColectieDeNote, Me.tsmiSchimbarePret})
        Me.cmsEchipAtasate.Name = "cmsContinutEchip"
        Me.cmsEchipAtasate.Size = New System.Drawing.Size(212, 440)
        '
        'tsmiAdaugEchipament
        '
        Me.tsmiAdaugEchipament.Name = "tsmiAdaugEchipament"
        Me.tsmiAdaugEchipament.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.tsmiAdaugEchipament.Size = New System.Drawing.Size(211, 22)
        Me.tsmiAdaugEchipament.Text = "Adaugare"
        '
        'AddEchipamentNouToolStripMenuItem
        '
        Me.AddEchipamentNouToolStripMenuItem.Name = "AddEchipamentNouToolStripMenuItem"
        Me.AddEchipamentNouToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AddEchipamentNouToolStripMenuItem.Text = "Adaugare nou ..."
        '
        'tsmiListeEchipamente
        '
        Me.tsmiListeEchipamente.Name = "tsmiListeEchipamente"
        Me.tsmiListeEchipamente.Size = New System.Drawing.Size(211, 22)
        Me.tsmiListeEchipamente.Text = "Adaugare liste complete"
        '
        'AdaugareFisaTehnicaToolStripMenuItem
        '
        Me.AdaugareFisaTehnicaToolStripMenuItem.Name = "AdaugareFisaTehnicaToolStripMenuItem"
        Me.AdaugareFisaTehnicaToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AdaugareFisaTehnicaToolStripMenuItem.Text = "Adaugare Fisa Tehnica"
        '
        'tsmiNotaDeSubsol
        '
        Me.tsmiNotaDeSubsol.Name = "tsmiNotaDeSubsol"
        Me.tsmiNotaDeSubsol.Size = New System.Drawing.Size(211, 22)
        Me.tsmiNotaDeSubsol.Text = "Adaugare nota de subsol"
        '
        'tsmiModificareEchipament
        '
        Me.tsmiModificareEchipament.Name = "tsmiModificareEchipament"
        Me.tsmiModificareEchipament.Size = New System.Drawing.Size(211, 22)
        Me.tsmiModificareEchipament.Text = "Modificare Echipament"
        '
        'EditareFisaTehnicaToolStripMenuItem
        '
        Me.EditareFisaTehnicaToolStripMenuItem.Name = "EditareFisaTehnicaToolStripMenuItem"
        Me.EditareFisaTehnicaToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.EditareFisaTehnicaToolStripMenuItem.Text = "Modificare fisa tehnica"
        '
        'tsmiEditNotaSubsol
        '
        Me.tsmiEditNotaSubsol.Name = "tsmiEditNotaSubsol"
        Me.tsmiEditNotaSubsol.Size = New System.Drawing.Size(211, 22)
        Me.tsmiEditNotaSubsol.Text = "Modificare nota de subsol"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(208, 6)
        '
        'tsmiPreluarePreturi
        '
        Me.tsmiPreluarePreturi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDinOferte, Me.tsmiDinAlteInvestitii})
        Me.tsmiPreluarePreturi.Name = "tsmiPreluarePreturi"
        Me.tsmiPreluarePreturi.Size = New System.Drawing.Size(211, 22)
        Me.tsmiPreluarePreturi.Text = "Preluare preturi"
        '
        'tsmiDinOferte
        '
        Me.tsmiDinOferte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualOferte, Me.tsmiPretMaximOferte, Me.tsmiPretMinimOferte})
        Me.tsmiDinOferte.Name = "tsmiDinOferte"
        Me.tsmiDinOferte.Size = New System.Drawing.Size(160, 22)
        Me.tsmiDinOferte.Text = "din oferte"
        '
        'tsmiPretActualOferte
        '
        Me.tsmiPretActualOferte.Name = "tsmiPretActualOferte"
        Me.tsmiPretActualOferte.Size = New System.Drawing.Size(134, 22)
        Me.tsmiPretActualOferte.Text = "Pret actual"
        '
        'tsmiPretMaximOferte
        '
        Me.tsmiPretMaximOferte.Name = "tsmiPretMaximOferte"
        Me.tsmiPretMaximOferte.Size = New System.Drawing.Size(134, 22)
        Me.tsmiPretMaximOferte.Text = "Pret maxim"
        '
        'tsmiPretMinimOferte
        '
        Me.tsmiPretMinimOferte.Name = "tsmiPretMinimOferte"
        Me.tsmiPretMinimOferte.Size = New System.Drawing.Size(134, 22)
        Me.tsmiPretMinimOferte.Text = "Pret minim"
        '
        'tsmiDinAlteInvestitii
        '
        Me.tsmiDinAlteInvestitii.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPretActualInvestitii, Me.tsmiPretMaximInvestitii, Me.tsmiPretMinimInvestitii})
        Me.tsmiDinAlteInvestitii.Name = "tsmiDinAlteInvestitii"
        Me.tsmiDinAlteInvestitii.Size = New System.Drawing.Size(160, 22)
        Me.tsmiDinAlteInvestitii.Text = "din alte investitii"
        '
        'tsmiPretActualInvestitii
        '
        Me.tsmiPretActualInvestitii.Name = "tsmiPretActualInvestitii"
        Me.tsmiPretActualInvestitii.Size = New System.Drawing.Size(134, 22)
        Me.tsmiPretActualInvestitii.Text = "Pret actual"
        '
        'tsmiPretMaximInvestitii
        '
        Me.tsmiPretMaximInvestitii.Name = "tsmiPretMaximInvestitii"
        Me.tsmiPretMaximInvestitii.Size = New System.Drawing.Size(134, 22)
        Me.tsmiPretMaximInvestitii.Text = "Pret maxim"
        '
        'tsmiPretMinimInvestitii
        '
        Me.tsmiPretMinimInvestitii.Name = "tsmiPretMinimInvestitii"
        Me.tsmiPretMinimInvestitii.Size = New System.Drawing.Size(134, 22)
        Me.tsmiPretMinimInvestitii.Text = "Pret minim"
        '
        'IndexarePretToolStripMenuItem
        '
        Me.IndexarePretToolStripMenuItem.Name = "IndexarePretToolStripMenuItem"
        Me.IndexarePretToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.IndexarePretToolStripMenuItem.Text = "Indexare preturi"
        '
        'tsmiConsultarePreturi
        '
        Me.tsmiConsultarePreturi.Name = "tsmiConsultarePreturi"
        Me.tsmiConsultarePreturi.Size = New System.Drawing.Size(211, 22)
        Me.tsmiConsultarePreturi.Text = "Consultare Preturi"
        '
        'tsmiReindexarePozitii
        '
        Me.tsmiReindexarePozitii.Name = "tsmiReindexarePozitii"
        Me.tsmiReindexarePozitii.Size = New System.Drawing.Size(211, 22)
        Me.tsmiReindexarePozitii.Text = "Reindexare pozitii"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(208, 6)
        '
        'tsmiCut
        '
        Me.tsmiCut.Enabled = False
        Me.tsmiCut.Image = Global.DevizD.My.Resources.Resources.Editare_CUT
        Me.tsmiCut.Name = "tsmiCut"
        Me.tsmiCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmiCut.Size = New System.Drawing.Size(211, 22)
        Me.tsmiCut.Text = "Cut"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.Enabled = False
        Me.tsmiCopy.Image = Global.DevizD.My.Resources.Resources.Editare_COPY
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopy.Size = New System.Drawing.Size(211, 22)
        Me.tsmiCopy.Text = "Copy"
        '
        'tsmiPaste
        '
        Me.tsmiPaste.Enabled = False
        Me.tsmiPaste.Image = Global.DevizD.My.Resources.Resources.Editare_PASTE
        Me.tsmiPaste.Name = "tsmiPaste"
        Me.tsmiPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmiPaste.Size = New System.Drawing.Size(211, 22)
        Me.tsmiPaste.Text = "Paste"
        '
        'tsmiStergereAtasat
        '
        Me.tsmiStergereAtasat.Image = Global.DevizD.My.Resources.Resources.Editare_DELETE
        Me.tsmiStergereAtasat.Name = "tsmiStergereAtasat"
        Me.tsmiStergereAtasat.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiStergereAtasat.Size = New System.Drawing.Size(211, 22)
        Me.tsmiStergereAtasat.Text = "Stergere"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(208, 6)
        '
        'ConsultaFurnizorToolStripMenuItem
        '
        Me.ConsultaFurnizorToolStripMenuItem.Name = "ConsultaFurnizorToolStripMenuItem"
        Me.ConsultaFurnizorToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ConsultaFurnizorToolStripMenuItem.Text = "Consulta lista furnizorilor"
        '
        'tsmiColectieDeNote
        '
        Me.tsmiColectieDeNote.Enabled = False
        Me.tsmiColectieDeNote.Name = "tsmiColectieDeNote"
        Me.tsmiColectieDeNote.Size = New System.Drawing.Size(211, 22)
        Me.tsmiColectieDeNote.Text = "Colectie de note"
        Me.tsmiColectieDeNote.Visible = False
        '
        'tsmiSchimbarePret
        '
        Me.tsmiSchimbarePret.Enabled = False
        Me.tsmiSchimbarePret.Name = "tsmiSchimbarePret"
        Me.tsmiSchimbarePret.Size = New System.Drawing.Size(211, 22)
        Me.tsmiSchimbarePret.Text = "Consultare oferta"
        Me.tsmiSchimbarePret.Visible = False
        '
        'pnlSumare
        '
        Me.pnlSumare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSumare.Controls.Add(Me.txtCursEuro)
        Me.pnlSumare.Controls.Add(Me.lblCursEuro)
        Me.pnlSumare.Controls.Add(Me.Label2)
        Me.pnlSumare.Controls.Add(Me.Label1)
        Me.pnlSumare.Controls.Add(Me.lblTransportLei)
        Me.pnlSumare.Controls.Add(Me.txtValoareEuro)
        Me.pnlSumare.Controls.Add(Me.txtTransportLei)
        Me.pnlSumare.Controls.Add(Me.txtPieseEuro)
        Me.pnlSumare.Controls.Add(Me.txtPretEuro)
        Me.pnlSumare.Controls.Add(Me.lblPieseLei)
        Me.pnlSumare.Controls.Add(Me.txtPieseLei)
        Me.pnlSumare.Controls.Add(Me.txtTransportEuro)
        Me.pnlSumare.Controls.Add(Me.txtPretLei)
        Me.pnlSumare.Controls.Add(Me.lblTotalLei)
        Me.pnlSumare.Controls.Add(Me.txtValoareLei)
        Me.pnlSumare.Controls.Add(Me.lblValoareLei)
        Me.pnlSumare.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSumare.Location = New System.Drawing.Point(0, 272)
        Me.pnlSumare.Name = "pnlSumare"
        Me.pnlSumare.Size = New System.Drawing.Size(639, 82)
        Me.pnlSumare.TabIndex = 8
        '
        'txtCursEuro
        '
        Me.txtCursEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtCursEuro.BackColor = System.Drawing.Color.White
        Me.txtCursEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCursEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCursEuro.Location = New System.Drawing.Point(544, 42)
        Me.txtCursEuro.Name = "txtCursEuro"
        Me.txtCursEuro.NumberFormat = "#,##0.00"
        Me.txtCursEuro.ReadOnly = True
        Me.txtCursEuro.Size = New System.Drawing.Size(81, 20)
        Me.txtCursEuro.TabIndex = 59
        Me.txtCursEuro.TabStop = False
        Me.txtCursEuro.Text = "0,00"
        Me.txtCursEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCursEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblCursEuro
        '
        Me.lblCursEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCursEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCursEuro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCursEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCursEuro.ForeColor = System.Drawing.Color.Black
        Me.lblCursEuro.Location = New System.Drawing.Point(544, 23)
        Me.lblCursEuro.Name = "lblCursEuro"
        Me.lblCursEuro.Size = New System.Drawing.Size(81, 20)
        Me.lblCursEuro.TabIndex = 58
        Me.lblCursEuro.Text = "Curs euro"
        Me.lblCursEuro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "euro"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "lei"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTransportLei
        '
        Me.lblTransportLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTransportLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTransportLei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTransportLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransportLei.ForeColor = System.Drawing.Color.Black
        Me.lblTransportLei.Location = New System.Drawing.Point(295, 12)
        Me.lblTransportLei.Name = "lblTransportLei"
        Me.lblTransportLei.Size = New System.Drawing.Size(116, 20)
        Me.lblTransportLei.TabIndex = 45
        Me.lblTransportLei.Text = "Transport"
        Me.lblTransportLei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtValoareEuro
        '
        Me.txtValoareEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtValoareEuro.BackColor = System.Drawing.Color.White
        Me.txtValoareEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareEuro.Location = New System.Drawing.Point(51, 50)
        Me.txtValoareEuro.Name = "txtValoareEuro"
        Me.txtValoareEuro.NumberFormat = "#,##0.00"
        Me.txtValoareEuro.ReadOnly = True
        Me.txtValoareEuro.Size = New System.Drawing.Size(116, 20)
        Me.txtValoareEuro.TabIndex = 52
        Me.txtValoareEuro.TabStop = False
        Me.txtValoareEuro.Text = "0,00"
        Me.txtValoareEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtTransportLei
        '
        Me.txtTransportLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtTransportLei.BackColor = System.Drawing.Color.White
        Me.txtTransportLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransportLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportLei.Location = New System.Drawing.Point(295, 31)
        Me.txtTransportLei.Name = "txtTransportLei"
        Me.txtTransportLei.NumberFormat = "#,##0.00"
        Me.txtTransportLei.ReadOnly = True
        Me.txtTransportLei.Size = New System.Drawing.Size(116, 20)
        Me.txtTransportLei.TabIndex = 46
        Me.txtTransportLei.TabStop = False
        Me.txtTransportLei.Text = "0,00"
        Me.txtTransportLei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTransportLei.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtPieseEuro
        '
        Me.txtPieseEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPieseEuro.BackColor = System.Drawing.Color.White
        Me.txtPieseEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPieseEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPieseEuro.Location = New System.Drawing.Point(173, 50)
        Me.txtPieseEuro.Name = "txtPieseEuro"
        Me.txtPieseEuro.NumberFormat = "#,##0.00"
        Me.txtPieseEuro.ReadOnly = True
        Me.txtPieseEuro.Size = New System.Drawing.Size(116, 20)
        Me.txtPieseEuro.TabIndex = 37
        Me.txtPieseEuro.TabStop = False
        Me.txtPieseEuro.Text = "0,00"
        Me.txtPieseEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPieseEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtPretEuro
        '
        Me.txtPretEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPretEuro.BackColor = System.Drawing.Color.White
        Me.txtPretEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretEuro.Location = New System.Drawing.Point(421, 50)
        Me.txtPretEuro.Name = "txtPretEuro"
        Me.txtPretEuro.NumberFormat = "#,##0.00"
        Me.txtPretEuro.ReadOnly = True
        Me.txtPretEuro.Size = New System.Drawing.Size(116, 20)
        Me.txtPretEuro.TabIndex = 36
        Me.txtPretEuro.TabStop = False
        Me.txtPretEuro.Text = "0,00"
        Me.txtPretEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblPieseLei
        '
        Me.lblPieseLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPieseLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPieseLei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPieseLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPieseLei.ForeColor = System.Drawing.Color.Black
        Me.lblPieseLei.Location = New System.Drawing.Point(173, 12)
        Me.lblPieseLei.Name = "lblPieseLei"
        Me.lblPieseLei.Size = New System.Drawing.Size(116, 20)
        Me.lblPieseLei.TabIndex = 41
        Me.lblPieseLei.Text = "Piese"
        Me.lblPieseLei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPieseLei
        '
        Me.txtPieseLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPieseLei.BackColor = System.Drawing.Color.White
        Me.txtPieseLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPieseLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPieseLei.Location = New System.Drawing.Point(173, 31)
        Me.txtPieseLei.Name = "txtPieseLei"
        Me.txtPieseLei.NumberFormat = "#,##0.00"
        Me.txtPieseLei.ReadOnly = True
        Me.txtPieseLei.Size = New System.Drawing.Size(116, 20)
        Me.txtPieseLei.TabIndex = 42
        Me.txtPieseLei.TabStop = False
        Me.txtPieseLei.Text = "0,00"
        Me.txtPieseLei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPieseLei.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtTransportEuro
        '
        Me.txtTransportEuro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtTransportEuro.BackColor = System.Drawing.Color.White
        Me.txtTransportEuro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransportEuro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportEuro.Location = New System.Drawing.Point(295, 50)
        Me.txtTransportEuro.Name = "txtTransportEuro"
        Me.txtTransportEuro.NumberFormat = "#,##0.00"
        Me.txtTransportEuro.ReadOnly = True
        Me.txtTransportEuro.Size = New System.Drawing.Size(116, 20)
        Me.txtTransportEuro.TabIndex = 38
        Me.txtTransportEuro.TabStop = False
        Me.txtTransportEuro.Text = "0,00"
        Me.txtTransportEuro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTransportEuro.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtPretLei
        '
        Me.txtPretLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPretLei.BackColor = System.Drawing.Color.White
        Me.txtPretLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretLei.Location = New System.Drawing.Point(421, 31)
        Me.txtPretLei.Name = "txtPretLei"
        Me.txtPretLei.NumberFormat = "#,##0.00"
        Me.txtPretLei.ReadOnly = True
        Me.txtPretLei.Size = New System.Drawing.Size(116, 20)
        Me.txtPretLei.TabIndex = 40
        Me.txtPretLei.TabStop = False
        Me.txtPretLei.Text = "0,00"
        Me.txtPretLei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPretLei.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTotalLei
        '
        Me.lblTotalLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTotalLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalLei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotalLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalLei.ForeColor = System.Drawing.Color.Black
        Me.lblTotalLei.Location = New System.Drawing.Point(421, 12)
        Me.lblTotalLei.Name = "lblTotalLei"
        Me.lblTotalLei.Size = New System.Drawing.Size(116, 20)
        Me.lblTotalLei.TabIndex = 39
        Me.lblTotalLei.Text = "Total"
        Me.lblTotalLei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtValoareLei
        '
        Me.txtValoareLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtValoareLei.BackColor = System.Drawing.Color.White
        Me.txtValoareLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValoareLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoareLei.Location = New System.Drawing.Point(51, 31)
        Me.txtValoareLei.Name = "txtValoareLei"
        Me.txtValoareLei.NumberFormat = "#,##0.00"
        Me.txtValoareLei.ReadOnly = True
        Me.txtValoareLei.Size = New System.Drawing.Size(116, 20)
        Me.txtValoareLei.TabIndex = 50
        Me.txtValoareLei.TabStop = False
        Me.txtValoareLei.Text = "0,00"
        Me.txtValoareLei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValoareLei.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblValoareLei
        '
        Me.lblValoareLei.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblValoareLei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValoareLei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblValoareLei.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValoareLei.ForeColor = System.Drawing.Color.Black
        Me.lblValoareLei.Location = New System.Drawing.Point(51, 12)
        Me.lblValoareLei.Name = "lblValoareLei"
        Me.lblValoareLei.Size = New System.Drawing.Size(116, 20)
        Me.lblValoareLei.TabIndex = 49
        Me.lblValoareLei.Text = "Valoare"
        Me.lblValoareLei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tsmiNumarZecimale
        '
        Me.tsmiNumarZecimale.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiZecimale1, Me.tsmiZecimale2, Me.tsmiZecimale3, Me.tsmiZecimale4})
        Me.tsmiNumarZecimale.Enabled = False
        Me.tsmiNumarZecimale.Name = "tsmiNumarZecimale"
        Me.tsmiNumarZecimale.Size = New System.Drawing.Size(195, 22)
        Me.tsmiNumarZecimale.Text = "Numar zecimale"
        Me.tsmiNumarZecimale.Visible = False
        '
        'tsmiZecimale1
        '
        Me.tsmiZecimale1.Name = "tsmiZecimale1"
        Me.tsmiZecimale1.Size = New System.Drawing.Size(80, 22)
        Me.tsmiZecimale1.Text = "1"
        '
        'tsmiZecimale2
        '
        Me.tsmiZecimale2.Name = "tsmiZecimale2"
        Me.tsmiZecimale2.Size = New System.Drawing.Size(80, 22)
        Me.tsmiZecimale2.Text = "2"
        '
        'tsmiZecimale3
        '
        Me.tsmiZecimale3.Name = "tsmiZecimale3"
        Me.tsmiZecimale3.Size = New System.Drawing.Size(80, 22)
        Me.tsmiZecimale3.Text = "3"
        '
        'tsmiZecimale4
        '
        Me.tsmiZecimale4.Checked = True
        Me.tsmiZecimale4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiZecimale4.Name = "tsmiZecimale4"
        Me.tsmiZecimale4.Size = New System.Drawing.Size(80, 22)
        Me.tsmiZecimale4.Text = "4"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewComboBoxColumn1.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewComboBoxColumn2
        '
        Me.DataGridViewComboBoxColumn2.DataPropertyName = "DenumireCapitol"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewComboBoxColumn2.HeaderText = "Capitol"
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        Me.DataGridViewComboBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewComboBoxColumn3
        '
        Me.DataGridViewComboBoxColumn3.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewComboBoxColumn3.DropDownWidth = 250
        Me.DataGridViewComboBoxColumn3.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn3.Name = "DataGridViewComboBoxColumn3"
        Me.DataGridViewComboBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn3.Width = 130
        '
        'DataGridViewComboBoxColumn4
        '
        Me.DataGridViewComboBoxColumn4.DataPropertyName = "DenumireCapitol"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewComboBoxColumn4.DropDownWidth = 250
        Me.DataGridViewComboBoxColumn4.HeaderText = "Capitol"
        Me.DataGridViewComboBoxColumn4.Name = "DataGridViewComboBoxColumn4"
        Me.DataGridViewComboBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn4.Width = 175
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb___Cut, Me.tsb___Copy, Me.tsb___Paste, Me.tsb___Stergere, Me.tss___3, Me.tsb___MoveUp, Me.tsb___MoveDown, Me.tsb___Expand, Me.tsb___Colapse, Me.tss___2, Me.tsb___Cautare, Me.ToolStripSeparator1, Me.tsbEditareEchipament, Me.btnCalculValoriSumare, Me.tsbSalvare, Me.tsbIesire})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(855, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsb___Cut
        '
        Me.tsb___Cut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cut.Enabled = False
        Me.tsb___Cut.Image = Global.DevizD.My.Resources.Resources.Editare_CUT
        Me.tsb___Cut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cut.Name = "tsb___Cut"
        Me.tsb___Cut.Size = New System.Drawing.Size(23, 22)
        Me.tsb___Cut.Text = "Cut"
        Me.tsb___Cut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsb___Copy
        '
        Me.tsb___Copy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Copy.Enabled = False
        Me.tsb___Copy.Image = Global.DevizD.My.Resources.Resources.Editare_COPY
        Me.tsb___Copy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Copy.Name = "tsb___Copy"
        Me.tsb___Copy.Size = New System.Drawing.Size(23, 22)
        Me.tsb___Copy.Text = "Copy"
        Me.tsb___Copy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsb___Paste
        '
        Me.tsb___Paste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Paste.Enabled = False
        Me.tsb___Paste.Image = Global.DevizD.My.Resources.Resources.Editare_PASTE
        Me.tsb___Paste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Paste.Name = "tsb___Paste"
        Me.tsb___Paste.Size = New System.Drawing.Size(23, 22)
        Me.tsb___Paste.Text = "Paste"
        Me.tsb___Paste.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsb___Stergere
        '
        Me.tsb___Stergere.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Stergere.Image = Global.DevizD.My.Resources.Resources.Editare_DELETE
        Me.tsb___Stergere.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Stergere.Name = "tsb___Stergere"
        Me.tsb___Stergere.Size = New System.Drawing.Size(23, 22)
        Me.tsb___Stergere.Text = "Stergere"
        Me.tsb___Stergere.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tss___3
        '
        Me.tss___3.Name = "tss___3"
        Me.tss___3.Size = New System.Drawing.Size(6, 25)
        '
        'tsb___MoveUp
        '
        Me.tsb___MoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___MoveUp.Image = Global.DevizD.My.Resources.Resources.Editare_Move_UP
        Me.tsb___MoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___MoveUp.Name = "tsb___MoveUp"
        Me.tsb___MoveUp.Size = New System.Drawing.Size(23, 22)
        Me.tsb___MoveUp.Text = "Muta in sus"
        Me.tsb___MoveUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsb___MoveUp.ToolTipText = "Mutare o pozitie mai sus"
        '
        'tsb___MoveDown
        '
        Me.tsb___MoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___MoveDown.Image = Global.DevizD.My.Resources.Resources.Editare_Move_DOWN
        Me.tsb___MoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___MoveDown.Name = "tsb___MoveDown"
        Me.tsb___MoveDown.Size = New System.Drawing.Size(23, 22)
        Me.tsb___MoveDown.Text = "Muta in jos"
        Me.tsb___MoveDown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsb___MoveDown.ToolTipText = "Mutare o pozitie mai jos"
        '
        'tsb___Expand
        '
        Me.tsb___Expand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Expand.Enabled = False
        Me.tsb___Expand.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Expand
        Me.tsb___Expand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Expand.Name = "tsb___Expand"
        Me.tsb___Expand.Size = New System.Drawing.Size(23, 22)
        Me.tsb___Expand.Text = "Extinde"
        Me.tsb___Expand.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsb___Colapse
        '
        Me.tsb___Colapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Colapse.Enabled = False
        Me.tsb___Colapse.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Collapse
        Me.tsb___Colapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Colapse.Name = "tsb___Colapse"
        Me.tsb___Colapse.Size = New System.Drawing.Size(23, 22)
        Me.tsb___Colapse.Text = "Restrange"
        Me.tsb___Colapse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tss___2
        '
        Me.tss___2.Name = "tss___2"
        Me.tss___2.Size = New System.Drawing.Size(6, 25)
        '
        'tsb___Cautare
        '
        Me.tsb___Cautare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb___Cautare.Enabled = False
        Me.tsb___Cautare.Image = Global.DevizD.My.Resources.Resources.Editare_Cautare_1
        Me.tsb___Cautare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb___Cautare.Name = "tsb___Cautare"
        Me.tsb___Cautare.Size = New System.Drawing.Size(23, 22)
        Me.tsb___Cautare.Text = "Cautare"
        Me.tsb___Cautare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbEditareEchipament
        '
        Me.tsbEditareEchipament.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEditareEchipament.Image = Global.DevizD.My.Resources.Resources.Diverse_Editare
        Me.tsbEditareEchipament.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditareEchipament.Name = "tsbEditareEchipament"
        Me.tsbEditareEchipament.Size = New System.Drawing.Size(23, 22)
        Me.tsbEditareEchipament.Text = "Editare"
        Me.tsbEditareEchipament.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCalculValoriSumare
        '
        Me.btnCalculValoriSumare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCalculValoriSumare.Image = Global.DevizD.My.Resources.Resources.Vizualizare_Calculare
        Me.btnCalculValoriSumare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalculValoriSumare.Name = "btnCalculValoriSumare"
        Me.btnCalculValoriSumare.Size = New System.Drawing.Size(23, 22)
        Me.btnCalculValoriSumare.Text = "Calcul Sumare"
        Me.btnCalculValoriSumare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbSalvare
        '
        Me.tsbSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSalvare.Enabled = False
        Me.tsbSalvare.Image = Global.DevizD.My.Resources.Resources.General_Salvare
        Me.tsbSalvare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalvare.Name = "tsbSalvare"
        Me.tsbSalvare.Size = New System.Drawing.Size(23, 22)
        Me.tsbSalvare.Text = "Salvare"
        Me.tsbSalvare.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSalvare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbIesire
        '
        Me.tsbIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbIesire.Image = Global.DevizD.My.Resources.Resources.General_Iesire
        Me.tsbIesire.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbIesire.Name = "tsbIesire"
        Me.tsbIesire.Size = New System.Drawing.Size(23, 22)
        Me.tsbIesire.Text = "Iesire"
        Me.tsbIesire.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DataGridViewComboBoxColumn5
        '
        Me.DataGridViewComboBoxColumn5.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn5.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewComboBoxColumn5.DropDownWidth = 250
        Me.DataGridViewComboBoxColumn5.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn5.Name = "DataGridViewComboBoxColumn5"
        Me.DataGridViewComboBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn5.Width = 130
        '
        'DataGridViewComboBoxColumn6
        '
        Me.DataGridViewComboBoxColumn6.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn6.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewComboBoxColumn6.DropDownWidth = 250
        Me.DataGridViewComboBoxColumn6.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn6.Name = "DataGridViewComboBoxColumn6"
        Me.DataGridViewComboBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn6.Width = 130
        '
        'DataGridViewComboBoxColumn7
        '
        Me.DataGridViewComboBoxColumn7.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn7.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewComboBoxColumn7.DropDownWidth = 250
        Me.DataGridViewComboBoxColumn7.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn7.Name = "DataGridViewComboBoxColumn7"
        Me.DataGridViewComboBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn7.Width = 130
        '
        'DataGridViewComboBoxColumn8
        '
        Me.DataGridViewComboBoxColumn8.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn8.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewComboBoxColumn8.DropDownWidth = 250
        Me.DataGridViewComboBoxColumn8.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn8.Name = "DataGridViewComboBoxColumn8"
        Me.DataGridViewComboBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn8.Width = 130
        '
        'DataGridViewComboBoxColumn9
        '
        Me.DataGridViewComboBoxColumn9.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn9.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewComboBoxColumn9.DropDownWidth = 250
        Me.DataGridViewComboBoxColumn9.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn9.Name = "DataGridViewComboBoxColumn9"
        Me.DataGridViewComboBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn9.Width = 130
        '
        'cmsAntetEchipAtasate
        '
        Me.cmsAntetEchipAtasate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNumarZecimale, Me.tsmiArataAscundeSumare, Me.tsSeparatorColoane, Me.tsmiSalvareSetariColoane})
        Me.cmsAntetEchipAtasate.Name = "cmsAntetEchipAtasate"
        Me.cmsAntetEchipAtasate.Size = New System.Drawing.Size(196, 76)
        '
        'tsmiArataAscundeSumare
        '
        Me.tsmiArataAscundeSumare.Name = "tsmiArataAscundeSumare"
        Me.tsmiArataAscundeSumare.Size = New System.Drawing.Size(195, 22)
        Me.tsmiArataAscundeSumare.Text = "Arata/Ascunde sumare"
        '
        'tsSeparatorColoane
        '
        Me.tsSeparatorColoane.Name = "tsSeparatorColoane"
        Me.tsSeparatorColoane.Size = New System.Drawing.Size(192, 6)
        '
        'tsmiSalvareSetariColoane
        '
        Me.tsmiSalvareSetariColoane.Name = "tsmiSalvareSetariColoane"
        Me.tsmiSalvareSetariColoane.Size = New System.Drawing.Size(195, 22)
        Me.tsmiSalvareSetariColoane.Text = "Salvare setari coloane"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Enabled = False
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(548, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(116, 20)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "Pret (euro)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label26.Visible = False
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Enabled = False
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(684, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(116, 20)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "Transport (euro)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label25.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Enabled = False
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(298, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 20)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Piese (%)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Enabled = False
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(176, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 20)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Valoare (euro)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Enabled = False
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(426, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Transport (%)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Visible = False
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Enabled = False
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(54, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(116, 20)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "Piese (euro)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label24.Visible = False
        '
        'panNefolosite
        '
        Me.panNefolosite.Controls.Add(Me.Label24)
        Me.panNefolosite.Controls.Add(Me.Label5)
        Me.panNefolosite.Controls.Add(Me.Label7)
        Me.panNefolosite.Controls.Add(Me.txtTransportProc)
        Me.panNefolosite.Controls.Add(Me.Label3)
        Me.panNefolosite.Controls.Add(Me.txtPieseProc)
        Me.panNefolosite.Controls.Add(Me.Label25)
        Me.panNefolosite.Controls.Add(Me.Label26)
        Me.panNefolosite.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panNefolosite.Location = New System.Drawing.Point(0, 379)
        Me.panNefolosite.Name = "panNefolosite"
        Me.panNefolosite.Size = New System.Drawing.Size(855, 49)
        Me.panNefolosite.TabIndex = 53
        Me.panNefolosite.Visible = False
        '
        'txtTransportProc
        '
        Me.txtTransportProc.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtTransportProc.BackColor = System.Drawing.Color.White
        Me.txtTransportProc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransportProc.Enabled = False
        Me.txtTransportProc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportProc.Location = New System.Drawing.Point(426, 24)
        Me.txtTransportProc.Name = "txtTransportProc"
        Me.txtTransportProc.NumberFormat = "#,##0.00"
        Me.txtTransportProc.ReadOnly = True
        Me.txtTransportProc.Size = New System.Drawing.Size(116, 20)
        Me.txtTransportProc.TabIndex = 48
        Me.txtTransportProc.TabStop = False
        Me.txtTransportProc.Text = "0,00"
        Me.txtTransportProc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTransportProc.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTransportProc.Visible = False
        '
        'txtPieseProc
        '
        Me.txtPieseProc.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPieseProc.BackColor = System.Drawing.Color.White
        Me.txtPieseProc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPieseProc.Enabled = False
        Me.txtPieseProc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPieseProc.Location = New System.Drawing.Point(298, 24)
        Me.txtPieseProc.Name = "txtPieseProc"
        Me.txtPieseProc.NumberFormat = "#,##0.00"
        Me.txtPieseProc.ReadOnly = True
        Me.txtPieseProc.Size = New System.Drawing.Size(116, 20)
        Me.txtPieseProc.TabIndex = 44
        Me.txtPieseProc.TabStop = False
        Me.txtPieseProc.Text = "0,00"
        Me.txtPieseProc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPieseProc.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPieseProc.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DSTrvInvObDev)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvEchipamenteAtasate)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlSumare)
        Me.SplitContainer1.Size = New System.Drawing.Size(855, 354)
        Me.SplitContainer1.SplitterDistance = 212
        Me.SplitContainer1.TabIndex = 54
        '
        'DSTrvInvObDev
        '
        Me.DSTrvInvObDev.AfiseazaPozitieConcatenat = False
        Me.DSTrvInvObDev.AfiseazaPozitieInParinte = False
        Me.DSTrvInvObDev.AfiseazaSimbol = False
        Me.DSTrvInvObDev.AfiseazaWBS = False
        Me.DSTrvInvObDev.AutoCheckFii = False
        Me.DSTrvInvObDev.BackColor = System.Drawing.SystemColors.Control
        Me.DSTrvInvObDev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DSTrvInvObDev.codParinteTop = CType(0, Long)
        Me.DSTrvInvObDev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DSTrvInvObDev.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DSTrvInvObDev.ImageIndex = 0
        Me.DSTrvInvObDev.IncarcareTreeComplet = True
        Me.DSTrvInvObDev.Indent = 20
        Me.DSTrvInvObDev.ItemHeight = 25
        Me.DSTrvInvObDev.Location = New System.Drawing.Point(0, 0)
        Me.DSTrvInvObDev.Name = "DSTrvInvObDev"
        Me.DSTrvInvObDev.NiveluriAscunse = ""
        Me.DSTrvInvObDev.OrdonareNoduriInParinte = Nothing
        Me.DSTrvInvObDev.PierdeSelectiaLaClick = False
        Me.DSTrvInvObDev.SelectedDataSourceNode = Nothing
        Me.DSTrvInvObDev.SelectedImageIndex = 0
        Me.DSTrvInvObDev.SelectedNodeBackColor = System.Drawing.Color.Silver
        Me.DSTrvInvObDev.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue
        Me.DSTrvInvObDev.SelectedNodeKeepsNodeIcon = False
        Me.DSTrvInvObDev.SelectNodeAfterEdit = True
        Me.DSTrvInvObDev.SelectNodeOnMouseDown = False
        Me.DSTrvInvObDev.Size = New System.Drawing.Size(212, 354)
        Me.DSTrvInvObDev.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "codEchipament"
        Me.DataGridViewTextBoxColumn1.HeaderText = "codEchipament"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Pozitie"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Poz."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 30
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Denumire"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn3.HeaderText = "Denumire"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 250
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "UM"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn4.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Cantitate"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Format = "N4"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cantitate"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Ofertat"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N4"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn6.HeaderText = "Ofertat"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "RenuntatAnterior"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Renuntat Anterior"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Renuntat"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn8.HeaderText = "Renuntat"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "RealizatAnterior"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Realizat Anterior"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Realizat"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn10.HeaderText = "Realizat"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Rest"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Rest de realizat"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 50
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Adaugat"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn12.HeaderText = "Suplimentat"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 50
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Pret"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Format = "N4"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn13.HeaderText = "Pret"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 70
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Piese"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Format = "N4"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn14.HeaderText = "Piese"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 70
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Transport"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Format = "N4"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn15.HeaderText = "Transport"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 70
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Valoare"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn16.HeaderText = "Valoare"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 70
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "NotaSubsol"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn17.HeaderText = "Nota Subsol"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 150
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "DataPret"
        DataGridViewCellStyle44.Format = "d"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Pret"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "codPartener"
        DataGridViewCellStyle45.Format = "d"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn19.HeaderText = "codPartener"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "DenumireFisa"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn20.HeaderText = "FisaTehnica"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 130
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "DenumireFisa"
        Me.DataGridViewTextBoxColumn21.HeaderText = "FisaTehnica"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 130
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "DenumireFisa"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Fisa tehnica"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cmsFormular
        '
        Me.cmsFormular.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalvareToolStripMenuItem1})
        Me.cmsFormular.Name = "cmsFormular"
        Me.cmsFormular.Size = New System.Drawing.Size(152, 26)
        '
        'SalvareToolStripMenuItem1
        '
        Me.SalvareToolStripMenuItem1.Name = "SalvareToolStripMenuItem1"
        Me.SalvareToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SalvareToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.SalvareToolStripMenuItem1.Text = "Salvare"
        Me.SalvareToolStripMenuItem1.Visible = False
        '
        'tsmiSalvareEchipamente
        '
        Me.tsmiSalvareEchipamente.Enabled = False
        Me.tsmiSalvareEchipamente.Name = "tsmiSalvareEchipamente"
        Me.tsmiSalvareEchipamente.Size = New System.Drawing.Size(211, 22)
        Me.tsmiSalvareEchipamente.Text = "Salvare echipamente"
        Me.tsmiSalvareEchipamente.Visible = False
        '
        'frmAtasareEchipamente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(855, 428)
        Me.ContextMenuStrip = Me.cmsFormular
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.panNefolosite)
        Me.MinimumSize = New System.Drawing.Size(751, 435)
        Me.Name = "frmAtasareEchipamente"
        Me.ShowInTaskbar = False
        Me.Text = "Editare lista de echipamente"
        CType(Me.dgvEchipamenteAtasate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsEchipAtasate.ResumeLayout(False)
        Me.pnlSumare.ResumeLayout(False)
        Me.pnlSumare.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.cmsAntetEchipAtasate.ResumeLayout(False)
        Me.panNefolosite.ResumeLayout(False)
        Me.panNefolosite.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.cmsFormular.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
