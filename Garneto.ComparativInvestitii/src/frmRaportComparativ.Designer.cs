namespace Garneto.ComparativInvestitii
{
    partial class frmRaportComparativ
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
            this.dgvRaportComparativ = new GarneTo.Utilitare.DataGridViewExport();
            this.pozitieDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.legatDeDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.observatieDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.cmsRaportComparativ = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.tsmiAdaugare = new System.Windows.Forms.ToolStripMenuItem();
            this.toolStripSeparator4 = new System.Windows.Forms.ToolStripSeparator();
            this.tsmiCut = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiCopy = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiPaste = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiDelete = new System.Windows.Forms.ToolStripMenuItem();
            this.toolStripSeparator5 = new System.Windows.Forms.ToolStripSeparator();
            this.tsmiSortareAutomataInvestitie = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiMoveUp = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiMoveDown = new System.Windows.Forms.ToolStripMenuItem();
            this.toolStripSeparator6 = new System.Windows.Forms.ToolStripSeparator();
            this.tsmiDeschideRaport = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiSalvare = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiInchidere = new System.Windows.Forms.ToolStripMenuItem();
            this.dataView1 = new System.Data.DataView();
            this._dsRaportComparativ = new Garneto.ComparativInvestitii.dsComparativ();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblDenumire = new System.Windows.Forms.Label();
            this.splitter1 = new System.Windows.Forms.Splitter();
            this.colapPanel1 = new GarneTo.Utilitare.ColapPanel();
            this.txtEditare = new System.Windows.Forms.TextBox();
            this.panel2 = new System.Windows.Forms.Panel();
            this.btnSalveazaEditarea = new System.Windows.Forms.Button();
            this.tsComparativ = new System.Windows.Forms.ToolStrip();
            this.tsbAdaugare = new System.Windows.Forms.ToolStripButton();
            this.toolStripSeparator2 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbCut = new System.Windows.Forms.ToolStripButton();
            this.tsbCopy = new System.Windows.Forms.ToolStripButton();
            this.tsbPaste = new System.Windows.Forms.ToolStripButton();
            this.tsbSterge = new System.Windows.Forms.ToolStripButton();
            this.toolStripSeparator3 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbSortareAutomataInvestitie = new System.Windows.Forms.ToolStripButton();
            this.tsbMoveDown = new System.Windows.Forms.ToolStripButton();
            this.tsbMoveUp = new System.Windows.Forms.ToolStripButton();
            this.toolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbDeschideRaport = new System.Windows.Forms.ToolStripButton();
            this.tsbSalvare = new System.Windows.Forms.ToolStripButton();
            this.tsbIesire = new System.Windows.Forms.ToolStripButton();
            this.dataGridViewTextBoxColumn1 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.dataGridViewTextBoxColumn2 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.dataGridViewTextBoxColumn3 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            ((System.ComponentModel.ISupportInitialize)(this.dgvRaportComparativ)).BeginInit();
            this.cmsRaportComparativ.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dataView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this._dsRaportComparativ)).BeginInit();
            this.panel1.SuspendLayout();
            this.colapPanel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.tsComparativ.SuspendLayout();
            this.SuspendLayout();
            // 
            // dgvRaportComparativ
            // 
            this.dgvRaportComparativ.AllowUserToAddRows = false;
            this.dgvRaportComparativ.AllowUserToDeleteRows = false;
            this.dgvRaportComparativ.AutoGenerateColumns = false;
            this.dgvRaportComparativ.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells;
            dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control;
            dataGridViewCellStyle1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(238)));
            dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText;
            dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
            this.dgvRaportComparativ.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1;
            this.dgvRaportComparativ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvRaportComparativ.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.pozitieDataGridViewTextBoxColumn,
            this.legatDeDataGridViewTextBoxColumn,
            this.observatieDataGridViewTextBoxColumn});
            this.dgvRaportComparativ.ContextMenuStrip = this.cmsRaportComparativ;
            this.dgvRaportComparativ.DataSource = this.dataView1;
            dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window;
            dataGridViewCellStyle2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(238)));
            dataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText;
            dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
            this.dgvRaportComparativ.DefaultCellStyle = dataGridViewCellStyle2;
            this.dgvRaportComparativ.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvRaportComparativ.Location = new System.Drawing.Point(0, 26);
            this.dgvRaportComparativ.Name = "dgvRaportComparativ";
            this.dgvRaportComparativ.Size = new System.Drawing.Size(653, 378);
            this.dgvRaportComparativ.TabIndex = 0;
            this.dgvRaportComparativ.CurrentCellChanged += new System.EventHandler(this.dataGridView1_CurrentCellChanged);
            // 
            // pozitieDataGridViewTextBoxColumn
            // 
            this.pozitieDataGridViewTextBoxColumn.DataPropertyName = "Pozitie";
            this.pozitieDataGridViewTextBoxColumn.HeaderText = "Pozitie";
            this.pozitieDataGridViewTextBoxColumn.Name = "pozitieDataGridViewTextBoxColumn";
            this.pozitieDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            this.pozitieDataGridViewTextBoxColumn.Visible = false;
            this.pozitieDataGridViewTextBoxColumn.Width = 50;
            // 
            // legatDeDataGridViewTextBoxColumn
            // 
            this.legatDeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.legatDeDataGridViewTextBoxColumn.DataPropertyName = "LegatDe";
            this.legatDeDataGridViewTextBoxColumn.HeaderText = "Denumire (legat de)";
            this.legatDeDataGridViewTextBoxColumn.Name = "legatDeDataGridViewTextBoxColumn";
            this.legatDeDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // 
            // observatieDataGridViewTextBoxColumn
            // 
            this.observatieDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.observatieDataGridViewTextBoxColumn.DataPropertyName = "Observatie";
            this.observatieDataGridViewTextBoxColumn.HeaderText = "Observatie";
            this.observatieDataGridViewTextBoxColumn.Name = "observatieDataGridViewTextBoxColumn";
            this.observatieDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // 
            // cmsRaportComparativ
            // 
            this.cmsRaportComparativ.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsmiAdaugare,
            this.toolStripSeparator4,
            this.tsmiCut,
            this.tsmiCopy,
            this.tsmiPaste,
            this.tsmiDelete,
            this.toolStripSeparator5,
            this.tsmiSortareAutomataInvestitie,
            this.tsmiMoveUp,
            this.tsmiMoveDown,
            this.toolStripSeparator6,
            this.tsmiDeschideRaport,
            this.tsmiSalvare,
            this.tsmiInchidere});
            this.cmsRaportComparativ.Name = "contextMenuStrip1";
            this.cmsRaportComparativ.Size = new System.Drawing.Size(231, 264);
            // 
            // tsmiAdaugare
            // 
            this.tsmiAdaugare.Image = global::Garneto.ComparativInvestitii.Properties.Resources.FolderInvestitieAdd;
            this.tsmiAdaugare.Name = "tsmiAdaugare";
            this.tsmiAdaugare.ShortcutKeys = System.Windows.Forms.Keys.F2;
            this.tsmiAdaugare.Size = new System.Drawing.Size(230, 22);
            this.tsmiAdaugare.Text = "Adaugare";
            this.tsmiAdaugare.Click += new System.EventHandler(this.tsbAdaugare_Click);
            // 
            // toolStripSeparator4
            // 
            this.toolStripSeparator4.Name = "toolStripSeparator4";
            this.toolStripSeparator4.Size = new System.Drawing.Size(227, 6);
            // 
            // tsmiCut
            // 
            this.tsmiCut.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Cut;
            this.tsmiCut.Name = "tsmiCut";
            this.tsmiCut.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.X)));
            this.tsmiCut.Size = new System.Drawing.Size(230, 22);
            this.tsmiCut.Text = "Decupare";
            this.tsmiCut.Click += new System.EventHandler(this.tsbCut_Click);
            // 
            // tsmiCopy
            // 
            this.tsmiCopy.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Copy;
            this.tsmiCopy.Name = "tsmiCopy";
            this.tsmiCopy.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.C)));
            this.tsmiCopy.Size = new System.Drawing.Size(230, 22);
            this.tsmiCopy.Text = "Copiere";
            this.tsmiCopy.Click += new System.EventHandler(this.tsbCopy_Click);
            // 
            // tsmiPaste
            // 
            this.tsmiPaste.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Paste;
            this.tsmiPaste.Name = "tsmiPaste";
            this.tsmiPaste.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.V)));
            this.tsmiPaste.Size = new System.Drawing.Size(230, 22);
            this.tsmiPaste.Text = "Lipire";
            this.tsmiPaste.Click += new System.EventHandler(this.tsbPaste_Click);
            // 
            // tsmiDelete
            // 
            this.tsmiDelete.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Delete;
            this.tsmiDelete.Name = "tsmiDelete";
            this.tsmiDelete.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Shift | System.Windows.Forms.Keys.Delete)));
            this.tsmiDelete.Size = new System.Drawing.Size(230, 22);
            this.tsmiDelete.Text = "Stergere";
            this.tsmiDelete.Click += new System.EventHandler(this.tsbSterge_Click);
            // 
            // toolStripSeparator5
            // 
            this.toolStripSeparator5.Name = "toolStripSeparator5";
            this.toolStripSeparator5.Size = new System.Drawing.Size(227, 6);
            // 
            // tsmiSortareAutomataInvestitie
            // 
            this.tsmiSortareAutomataInvestitie.Image = global::Garneto.ComparativInvestitii.Properties.Resources.SortDen;
            this.tsmiSortareAutomataInvestitie.Name = "tsmiSortareAutomataInvestitie";
            this.tsmiSortareAutomataInvestitie.Size = new System.Drawing.Size(230, 22);
            this.tsmiSortareAutomataInvestitie.Text = "Sortare dupa denumire";
            this.tsmiSortareAutomataInvestitie.Click += new System.EventHandler(this.tsbSortareAutomataInvestitie_Click);
            // 
            // tsmiMoveUp
            // 
            this.tsmiMoveUp.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Move_Up;
            this.tsmiMoveUp.Name = "tsmiMoveUp";
            this.tsmiMoveUp.ShortcutKeys = ((System.Windows.Forms.Keys)(((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.Shift) | System.Windows.Forms.Keys.Up)));
            this.tsmiMoveUp.Size = new System.Drawing.Size(230, 22);
            this.tsmiMoveUp.Text = "Muta in sus";
            this.tsmiMoveUp.Click += new System.EventHandler(this.tsbMoveUp_Click);
            // 
            // tsmiMoveDown
            // 
            this.tsmiMoveDown.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Move_Down;
            this.tsmiMoveDown.Name = "tsmiMoveDown";
            this.tsmiMoveDown.ShortcutKeys = ((System.Windows.Forms.Keys)(((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.Shift) | System.Windows.Forms.Keys.Down)));
            this.tsmiMoveDown.Size = new System.Drawing.Size(230, 22);
            this.tsmiMoveDown.Text = "Muta in jos";
            this.tsmiMoveDown.Click += new System.EventHandler(this.tsbMoveDown_Click);
            // 
            // toolStripSeparator6
            // 
            this.toolStripSeparator6.Name = "toolStripSeparator6";
            this.toolStripSeparator6.Size = new System.Drawing.Size(227, 6);
            // 
            // tsmiDeschideRaport
            // 
            this.tsmiDeschideRaport.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Printer;
            this.tsmiDeschideRaport.Name = "tsmiDeschideRaport";
            this.tsmiDeschideRaport.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.P)));
            this.tsmiDeschideRaport.Size = new System.Drawing.Size(230, 22);
            this.tsmiDeschideRaport.Text = "Deschide raport";
            this.tsmiDeschideRaport.Click += new System.EventHandler(this.tsbDeschideRaport_Click);
            // 
            // tsmiSalvare
            // 
            this.tsmiSalvare.Image = global::Garneto.ComparativInvestitii.Properties.Resources.save;
            this.tsmiSalvare.Name = "tsmiSalvare";
            this.tsmiSalvare.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.S)));
            this.tsmiSalvare.Size = new System.Drawing.Size(230, 22);
            this.tsmiSalvare.Text = "Salvare";
            this.tsmiSalvare.Click += new System.EventHandler(this.tsbSalvare_Click);
            // 
            // tsmiInchidere
            // 
            this.tsmiInchidere.Image = global::Garneto.ComparativInvestitii.Properties.Resources.exiticon;
            this.tsmiInchidere.Name = "tsmiInchidere";
            this.tsmiInchidere.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.Alt | System.Windows.Forms.Keys.F4)));
            this.tsmiInchidere.Size = new System.Drawing.Size(230, 22);
            this.tsmiInchidere.Text = "Inchidere";
            this.tsmiInchidere.Click += new System.EventHandler(this.tsbIesire_Click);
            // 
            // dataView1
            // 
            this.dataView1.Sort = "Pozitie";
            this.dataView1.Table = this._dsRaportComparativ.ComparativInvestitiiRaport;
            // 
            // _dsRaportComparativ
            // 
            this._dsRaportComparativ.DataSetName = "dsComparativ";
            this._dsRaportComparativ.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
            // 
            // panel1
            // 
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.dgvRaportComparativ);
            this.panel1.Controls.Add(this.lblDenumire);
            this.panel1.Controls.Add(this.splitter1);
            this.panel1.Controls.Add(this.colapPanel1);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel1.Location = new System.Drawing.Point(0, 39);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(655, 536);
            this.panel1.TabIndex = 2;
            // 
            // lblDenumire
            // 
            this.lblDenumire.AutoSize = true;
            this.lblDenumire.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblDenumire.Location = new System.Drawing.Point(0, 0);
            this.lblDenumire.Name = "lblDenumire";
            this.lblDenumire.Size = new System.Drawing.Size(66, 26);
            this.lblDenumire.TabIndex = 3;
            this.lblDenumire.Text = "Comparativ: \r\nInvestitia: ";
            // 
            // splitter1
            // 
            this.splitter1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.splitter1.Location = new System.Drawing.Point(0, 404);
            this.splitter1.Name = "splitter1";
            this.splitter1.Size = new System.Drawing.Size(653, 10);
            this.splitter1.TabIndex = 2;
            this.splitter1.TabStop = false;
            // 
            // colapPanel1
            // 
            this.colapPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.colapPanel1.Collapsed = false;
            this.colapPanel1.Controls.Add(this.panel2);
            this.colapPanel1.Controls.Add(this.txtEditare);
            this.colapPanel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.colapPanel1.enableCollapseButton = true;
            this.colapPanel1.HeightWhenCollapsed = 27;
            this.colapPanel1.HeightWhenOpen = 120;
            this.colapPanel1.labelBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.colapPanel1.labelFont = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(238)));
            this.colapPanel1.LabelForeColor = System.Drawing.SystemColors.ControlText;
            this.colapPanel1.Location = new System.Drawing.Point(0, 414);
            this.colapPanel1.MinimumHeightWhenOpen = 120;
            this.colapPanel1.Name = "colapPanel1";
            this.colapPanel1.OpenUp = true;
            this.colapPanel1.ShowTitle = false;
            this.colapPanel1.Size = new System.Drawing.Size(653, 120);
            this.colapPanel1.TabIndex = 1;
            this.colapPanel1.Title = "";
            this.colapPanel1.CollapsedChanged += new GarneTo.Utilitare.ColapPanel.CollapsedChangedEventHandler(this.colapPanel1_CollapsedChanged);
            // 
            // txtEditare
            // 
            this.txtEditare.Dock = System.Windows.Forms.DockStyle.Fill;
            this.txtEditare.Location = new System.Drawing.Point(0, 27);
            this.txtEditare.Multiline = true;
            this.txtEditare.Name = "txtEditare";
            this.txtEditare.ScrollBars = System.Windows.Forms.ScrollBars.Both;
            this.txtEditare.Size = new System.Drawing.Size(651, 91);
            this.txtEditare.TabIndex = 5;
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.btnSalveazaEditarea);
            this.panel2.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panel2.Location = new System.Drawing.Point(0, 90);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(651, 28);
            this.panel2.TabIndex = 4;
            // 
            // btnSalveazaEditarea
            // 
            this.btnSalveazaEditarea.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnSalveazaEditarea.Location = new System.Drawing.Point(456, 3);
            this.btnSalveazaEditarea.Name = "btnSalveazaEditarea";
            this.btnSalveazaEditarea.Size = new System.Drawing.Size(170, 23);
            this.btnSalveazaEditarea.TabIndex = 4;
            this.btnSalveazaEditarea.Text = "Salveaza valoaea in tabel";
            this.btnSalveazaEditarea.UseVisualStyleBackColor = true;
            this.btnSalveazaEditarea.Click += new System.EventHandler(this.btnSalveazaEditarea_Click);
            // 
            // tsComparativ
            // 
            this.tsComparativ.AutoSize = false;
            this.tsComparativ.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden;
            this.tsComparativ.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsbAdaugare,
            this.toolStripSeparator2,
            this.tsbCut,
            this.tsbCopy,
            this.tsbPaste,
            this.tsbSterge,
            this.toolStripSeparator3,
            this.tsbSortareAutomataInvestitie,
            this.tsbMoveDown,
            this.tsbMoveUp,
            this.toolStripSeparator1,
            this.tsbDeschideRaport,
            this.tsbSalvare,
            this.tsbIesire});
            this.tsComparativ.Location = new System.Drawing.Point(0, 0);
            this.tsComparativ.Name = "tsComparativ";
            this.tsComparativ.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional;
            this.tsComparativ.Size = new System.Drawing.Size(655, 39);
            this.tsComparativ.TabIndex = 97;
            // 
            // tsbAdaugare
            // 
            this.tsbAdaugare.AutoSize = false;
            this.tsbAdaugare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbAdaugare.Image = global::Garneto.ComparativInvestitii.Properties.Resources.FolderInvestitieAdd;
            this.tsbAdaugare.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbAdaugare.Name = "tsbAdaugare";
            this.tsbAdaugare.Size = new System.Drawing.Size(36, 36);
            this.tsbAdaugare.Text = "Adaugare";
            this.tsbAdaugare.Click += new System.EventHandler(this.tsbAdaugare_Click);
            // 
            // toolStripSeparator2
            // 
            this.toolStripSeparator2.Name = "toolStripSeparator2";
            this.toolStripSeparator2.Size = new System.Drawing.Size(6, 39);
            // 
            // tsbCut
            // 
            this.tsbCut.AutoSize = false;
            this.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbCut.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Cut;
            this.tsbCut.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbCut.Name = "tsbCut";
            this.tsbCut.Size = new System.Drawing.Size(36, 36);
            this.tsbCut.Text = "Decupare";
            this.tsbCut.Click += new System.EventHandler(this.tsbCut_Click);
            // 
            // tsbCopy
            // 
            this.tsbCopy.AutoSize = false;
            this.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbCopy.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Copy;
            this.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbCopy.Name = "tsbCopy";
            this.tsbCopy.Size = new System.Drawing.Size(36, 36);
            this.tsbCopy.Text = "Copeiere";
            this.tsbCopy.Click += new System.EventHandler(this.tsbCopy_Click);
            // 
            // tsbPaste
            // 
            this.tsbPaste.AutoSize = false;
            this.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbPaste.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Paste;
            this.tsbPaste.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbPaste.Name = "tsbPaste";
            this.tsbPaste.Size = new System.Drawing.Size(36, 36);
            this.tsbPaste.Text = "Lipire";
            this.tsbPaste.Click += new System.EventHandler(this.tsbPaste_Click);
            // 
            // tsbSterge
            // 
            this.tsbSterge.AutoSize = false;
            this.tsbSterge.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbSterge.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Delete;
            this.tsbSterge.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbSterge.Name = "tsbSterge";
            this.tsbSterge.Size = new System.Drawing.Size(36, 36);
            this.tsbSterge.Text = "Stergere";
            this.tsbSterge.Click += new System.EventHandler(this.tsbSterge_Click);
            // 
            // toolStripSeparator3
            // 
            this.toolStripSeparator3.Name = "toolStripSeparator3";
            this.toolStripSeparator3.Size = new System.Drawing.Size(6, 39);
            // 
            // tsbSortareAutomataInvestitie
            // 
            this.tsbSortareAutomataInvestitie.AutoSize = false;
            this.tsbSortareAutomataInvestitie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbSortareAutomataInvestitie.Image = global::Garneto.ComparativInvestitii.Properties.Resources.SortDen;
            this.tsbSortareAutomataInvestitie.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbSortareAutomataInvestitie.Name = "tsbSortareAutomataInvestitie";
            this.tsbSortareAutomataInvestitie.Size = new System.Drawing.Size(36, 36);
            this.tsbSortareAutomataInvestitie.Text = "Sortare denumire";
            this.tsbSortareAutomataInvestitie.ToolTipText = "Muta linia sus";
            this.tsbSortareAutomataInvestitie.Click += new System.EventHandler(this.tsbSortareAutomataInvestitie_Click);
            // 
            // tsbMoveDown
            // 
            this.tsbMoveDown.AutoSize = false;
            this.tsbMoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbMoveDown.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Move_Down;
            this.tsbMoveDown.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbMoveDown.Name = "tsbMoveDown";
            this.tsbMoveDown.Size = new System.Drawing.Size(36, 36);
            this.tsbMoveDown.Text = "Muta jos";
            this.tsbMoveDown.ToolTipText = "Muta linia jos";
            this.tsbMoveDown.Click += new System.EventHandler(this.tsbMoveDown_Click);
            // 
            // tsbMoveUp
            // 
            this.tsbMoveUp.AutoSize = false;
            this.tsbMoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbMoveUp.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Move_Up;
            this.tsbMoveUp.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbMoveUp.Name = "tsbMoveUp";
            this.tsbMoveUp.Size = new System.Drawing.Size(36, 36);
            this.tsbMoveUp.Text = "Muta sus";
            this.tsbMoveUp.ToolTipText = "Muta linia sus";
            this.tsbMoveUp.Click += new System.EventHandler(this.tsbMoveUp_Click);
            // 
            // toolStripSeparator1
            // 
            this.toolStripSeparator1.Name = "toolStripSeparator1";
            this.toolStripSeparator1.Size = new System.Drawing.Size(6, 39);
            // 
            // tsbDeschideRaport
            // 
            this.tsbDeschideRaport.AutoSize = false;
            this.tsbDeschideRaport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbDeschideRaport.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Printer;
            this.tsbDeschideRaport.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbDeschideRaport.Name = "tsbDeschideRaport";
            this.tsbDeschideRaport.Size = new System.Drawing.Size(36, 36);
            this.tsbDeschideRaport.Text = "Deschide raport";
            this.tsbDeschideRaport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.tsbDeschideRaport.Click += new System.EventHandler(this.tsbDeschideRaport_Click);
            // 
            // tsbSalvare
            // 
            this.tsbSalvare.AutoSize = false;
            this.tsbSalvare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbSalvare.Image = global::Garneto.ComparativInvestitii.Properties.Resources.save;
            this.tsbSalvare.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbSalvare.Name = "tsbSalvare";
            this.tsbSalvare.Size = new System.Drawing.Size(36, 36);
            this.tsbSalvare.Text = "Salvare";
            this.tsbSalvare.Click += new System.EventHandler(this.tsbSalvare_Click);
            // 
            // tsbIesire
            // 
            this.tsbIesire.AutoSize = false;
            this.tsbIesire.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbIesire.Image = global::Garneto.ComparativInvestitii.Properties.Resources.exiticon;
            this.tsbIesire.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbIesire.Name = "tsbIesire";
            this.tsbIesire.Size = new System.Drawing.Size(36, 36);
            this.tsbIesire.Text = "Iesire";
            this.tsbIesire.Click += new System.EventHandler(this.tsbIesire_Click);
            // 
            // dataGridViewTextBoxColumn1
            // 
            this.dataGridViewTextBoxColumn1.DataPropertyName = "Pozitie";
            this.dataGridViewTextBoxColumn1.HeaderText = "Pozitie";
            this.dataGridViewTextBoxColumn1.Name = "dataGridViewTextBoxColumn1";
            this.dataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            this.dataGridViewTextBoxColumn1.Width = 50;
            // 
            // dataGridViewTextBoxColumn2
            // 
            this.dataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.dataGridViewTextBoxColumn2.DataPropertyName = "LegatDe";
            this.dataGridViewTextBoxColumn2.HeaderText = "LegatDe";
            this.dataGridViewTextBoxColumn2.Name = "dataGridViewTextBoxColumn2";
            this.dataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // 
            // dataGridViewTextBoxColumn3
            // 
            this.dataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.dataGridViewTextBoxColumn3.DataPropertyName = "Observatie";
            this.dataGridViewTextBoxColumn3.HeaderText = "Observatie";
            this.dataGridViewTextBoxColumn3.Name = "dataGridViewTextBoxColumn3";
            this.dataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // 
            // frmRaportComparativ
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(655, 575);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.tsComparativ);
            this.Name = "frmRaportComparativ";
            this.Text = "Raport Comparativ";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmRaportComparativ_FormClosing);
            ((System.ComponentModel.ISupportInitialize)(this.dgvRaportComparativ)).EndInit();
            this.cmsRaportComparativ.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dataView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this._dsRaportComparativ)).EndInit();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.colapPanel1.ResumeLayout(false);
            this.colapPanel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.tsComparativ.ResumeLayout(false);
            this.tsComparativ.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private GarneTo.Utilitare.DataGridViewExport dgvRaportComparativ;
        private dsComparativ _dsRaportComparativ;
        private GarneTo.Utilitare.ColapPanel colapPanel1;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Splitter splitter1;
        private System.Windows.Forms.Panel panel2;
        private System.Windows.Forms.Button btnSalveazaEditarea;
        private System.Windows.Forms.TextBox txtEditare;
        private System.Data.DataView dataView1;
        public System.Windows.Forms.ToolStrip tsComparativ;
        internal System.Windows.Forms.ToolStripButton tsbAdaugare;
        internal System.Windows.Forms.ToolStripButton tsbSterge;
        internal System.Windows.Forms.ToolStripSeparator toolStripSeparator1;
        internal System.Windows.Forms.ToolStripButton tsbSalvare;
        internal System.Windows.Forms.ToolStripButton tsbIesire;
        internal System.Windows.Forms.ToolStripButton tsbMoveUp;
        internal System.Windows.Forms.ToolStripButton tsbMoveDown;
        internal System.Windows.Forms.ToolStripSeparator toolStripSeparator2;
        internal System.Windows.Forms.ToolStripButton tsbCut;
        internal System.Windows.Forms.ToolStripButton tsbCopy;
        internal System.Windows.Forms.ToolStripButton tsbPaste;
        internal System.Windows.Forms.ToolStripSeparator toolStripSeparator3;
        private System.Windows.Forms.ContextMenuStrip cmsRaportComparativ;
        private System.Windows.Forms.ToolStripMenuItem tsmiAdaugare;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator4;
        private System.Windows.Forms.ToolStripMenuItem tsmiCut;
        private System.Windows.Forms.ToolStripMenuItem tsmiCopy;
        private System.Windows.Forms.ToolStripMenuItem tsmiPaste;
        private System.Windows.Forms.ToolStripMenuItem tsmiDelete;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator5;
        private System.Windows.Forms.ToolStripMenuItem tsmiMoveUp;
        private System.Windows.Forms.ToolStripMenuItem tsmiMoveDown;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator6;
        private System.Windows.Forms.ToolStripMenuItem tsmiSalvare;
        private System.Windows.Forms.ToolStripMenuItem tsmiInchidere;
        private System.Windows.Forms.Label lblDenumire;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn1;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn2;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn3;
        internal System.Windows.Forms.ToolStripButton tsbSortareAutomataInvestitie;
        private System.Windows.Forms.ToolStripMenuItem tsmiSortareAutomataInvestitie;
        private System.Windows.Forms.DataGridViewTextBoxColumn pozitieDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn legatDeDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn observatieDataGridViewTextBoxColumn;
        internal System.Windows.Forms.ToolStripButton tsbDeschideRaport;
        private System.Windows.Forms.ToolStripMenuItem tsmiDeschideRaport;
    }
}
