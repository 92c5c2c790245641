namespace Garneto.Diagnoza
{
    partial class frmDiagnoza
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
            this.splitContainer1 = new System.Windows.Forms.SplitContainer();
            this.dgvDiagnoza = new GarneTo.Utilitare.DataGridViewExport();
            this.dgcolRemediaza = new System.Windows.Forms.DataGridViewCheckBoxColumn();
            this.dgcolIgnorare = new System.Windows.Forms.DataGridViewCheckBoxColumn();
            this.dgcolDescriere = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.dgcolStare = new System.Windows.Forms.DataGridViewComboBoxColumn();
            this.dgcolSolutii = new System.Windows.Forms.DataGridViewButtonColumn();
            this.splitContainer2 = new System.Windows.Forms.SplitContainer();
            this.txtDetalii = new System.Windows.Forms.RichTextBox();
            this.dgvRezultate = new GarneTo.Utilitare.DataGridViewExport();
            this.cmsRemediere = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.tsmiRemediere = new System.Windows.Forms.ToolStripMenuItem();
            this.btnRemediere = new System.Windows.Forms.Button();
            this.btnInchidere = new System.Windows.Forms.Button();
            this.btnStartDiagnoza = new System.Windows.Forms.Button();
            this.bwDiagnoza = new System.ComponentModel.BackgroundWorker();
            this.bwRemediere = new System.ComponentModel.BackgroundWorker();
            this.dataGridViewTextBoxColumn1 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.dataGridViewTextBoxColumn2 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.btnIgnorare = new System.Windows.Forms.Button();
            this.cbIgnorare = new System.Windows.Forms.CheckBox();
            this.splitContainer1.Panel1.SuspendLayout();
            this.splitContainer1.Panel2.SuspendLayout();
            this.splitContainer1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvDiagnoza)).BeginInit();
            this.splitContainer2.Panel1.SuspendLayout();
            this.splitContainer2.Panel2.SuspendLayout();
            this.splitContainer2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvRezultate)).BeginInit();
            this.cmsRemediere.SuspendLayout();
            this.SuspendLayout();
            // 
            // splitContainer1
            // 
            this.splitContainer1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.splitContainer1.Location = new System.Drawing.Point(12, 12);
            this.splitContainer1.Name = "splitContainer1";
            this.splitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal;
            // 
            // splitContainer1.Panel1
            // 
            this.splitContainer1.Panel1.Controls.Add(this.dgvDiagnoza);
            // 
            // splitContainer1.Panel2
            // 
            this.splitContainer1.Panel2.Controls.Add(this.splitContainer2);
            this.splitContainer1.Size = new System.Drawing.Size(706, 497);
            this.splitContainer1.SplitterDistance = 247;
            this.splitContainer1.TabIndex = 0;
            // 
            // dgvDiagnoza
            // 
            this.dgvDiagnoza.AfiseazaButonExport = true;
            this.dgvDiagnoza.AfiseazaButonExportPermanent = false;
            this.dgvDiagnoza.AllowUserToAddRows = false;
            this.dgvDiagnoza.AllowUserToDeleteRows = false;
            this.dgvDiagnoza.AutoGenerateColumns = false;
            this.dgvDiagnoza.AutoGerenareColoane = false;
            this.dgvDiagnoza.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvDiagnoza.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.dgcolRemediaza,
            this.dgcolIgnorare,
            this.dgcolDescriere,
            this.dgcolStare,
            this.dgcolSolutii});
            this.dgvDiagnoza.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvDiagnoza.Location = new System.Drawing.Point(0, 0);
            this.dgvDiagnoza.Name = "dgvDiagnoza";
            this.dgvDiagnoza.PermiteEditareaMultipla = false;
            this.dgvDiagnoza.Size = new System.Drawing.Size(706, 247);
            this.dgvDiagnoza.TabIndex = 0;
            this.dgvDiagnoza.MouseDown += new System.Windows.Forms.MouseEventHandler(this.dgvDiagnoza_MouseDown);
            this.dgvDiagnoza.RowPrePaint += new System.Windows.Forms.DataGridViewRowPrePaintEventHandler(this.dgvDiagnoza_RowPrePaint);
            this.dgvDiagnoza.CurrentCellChanged += new System.EventHandler(this.dgvDiagnoza_CurrentCellChanged);
            this.dgvDiagnoza.DataError += new System.Windows.Forms.DataGridViewDataErrorEventHandler(this.dgvDiagnoza_DataError);
            this.dgvDiagnoza.CellContentClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.dgvDiagnoza_CellContentClick);
            // 
            // dgcolRemediaza
            // 
            this.dgcolRemediaza.HeaderText = "Remediaza";
            this.dgcolRemediaza.Name = "dgcolRemediaza";
            this.dgcolRemediaza.Width = 65;
            // 
            // dgcolIgnorare
            // 
            this.dgcolIgnorare.HeaderText = "Ignorare";
            this.dgcolIgnorare.Name = "dgcolIgnorare";
            this.dgcolIgnorare.Width = 65;
            // 
            // dgcolDescriere
            // 
            this.dgcolDescriere.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.dgcolDescriere.HeaderText = "Descriere (Detalii)";
            this.dgcolDescriere.Name = "dgcolDescriere";
            this.dgcolDescriere.ReadOnly = true;
            this.dgcolDescriere.Resizable = System.Windows.Forms.DataGridViewTriState.True;
            // 
            // dgcolStare
            // 
            this.dgcolStare.HeaderText = "Stare";
            this.dgcolStare.Name = "dgcolStare";
            this.dgcolStare.ReadOnly = true;
            // 
            // dgcolSolutii
            // 
            this.dgcolSolutii.HeaderText = "Solutii";
            this.dgcolSolutii.Name = "dgcolSolutii";
            this.dgcolSolutii.ReadOnly = true;
            this.dgcolSolutii.Resizable = System.Windows.Forms.DataGridViewTriState.True;
            this.dgcolSolutii.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic;
            this.dgcolSolutii.Width = 198;
            // 
            // splitContainer2
            // 
            this.splitContainer2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.splitContainer2.Location = new System.Drawing.Point(0, 0);
            this.splitContainer2.Name = "splitContainer2";
            this.splitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal;
            // 
            // splitContainer2.Panel1
            // 
            this.splitContainer2.Panel1.Controls.Add(this.txtDetalii);
            // 
            // splitContainer2.Panel2
            // 
            this.splitContainer2.Panel2.Controls.Add(this.dgvRezultate);
            this.splitContainer2.Size = new System.Drawing.Size(706, 246);
            this.splitContainer2.SplitterDistance = 123;
            this.splitContainer2.TabIndex = 1;
            // 
            // txtDetalii
            // 
            this.txtDetalii.Dock = System.Windows.Forms.DockStyle.Fill;
            this.txtDetalii.Font = new System.Drawing.Font("Verdana", 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(238)));
            this.txtDetalii.Location = new System.Drawing.Point(0, 0);
            this.txtDetalii.Name = "txtDetalii";
            this.txtDetalii.ReadOnly = true;
            this.txtDetalii.Size = new System.Drawing.Size(706, 123);
            this.txtDetalii.TabIndex = 0;
            this.txtDetalii.Text = "";
            // 
            // dgvRezultate
            // 
            this.dgvRezultate.AfiseazaButonExport = true;
            this.dgvRezultate.AfiseazaButonExportPermanent = false;
            this.dgvRezultate.AllowUserToAddRows = false;
            this.dgvRezultate.AllowUserToDeleteRows = false;
            this.dgvRezultate.AutoGerenareColoane = true;
            this.dgvRezultate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvRezultate.ContextMenuStrip = this.cmsRemediere;
            this.dgvRezultate.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvRezultate.Location = new System.Drawing.Point(0, 0);
            this.dgvRezultate.Name = "dgvRezultate";
            this.dgvRezultate.PermiteEditareaMultipla = false;
            this.dgvRezultate.ReadOnly = true;
            this.dgvRezultate.Size = new System.Drawing.Size(706, 119);
            this.dgvRezultate.TabIndex = 0;
            this.dgvRezultate.MouseDown += new System.Windows.Forms.MouseEventHandler(this.dgvRezultate_MouseDown);
            this.dgvRezultate.DataError += new System.Windows.Forms.DataGridViewDataErrorEventHandler(this.dgvRezultate_DataError);
            // 
            // cmsRemediere
            // 
            this.cmsRemediere.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsmiRemediere});
            this.cmsRemediere.Name = "cmsRemediere";
            this.cmsRemediere.Size = new System.Drawing.Size(131, 26);
            this.cmsRemediere.Opening += new System.ComponentModel.CancelEventHandler(this.cmsRemediere_Opening);
            // 
            // tsmiRemediere
            // 
            this.tsmiRemediere.Name = "tsmiRemediere";
            this.tsmiRemediere.Size = new System.Drawing.Size(130, 22);
            this.tsmiRemediere.Text = "Remediere";
            this.tsmiRemediere.Click += new System.EventHandler(this.tsmiRemediere_Click);
            // 
            // btnRemediere
            // 
            this.btnRemediere.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnRemediere.Location = new System.Drawing.Point(449, 525);
            this.btnRemediere.Name = "btnRemediere";
            this.btnRemediere.Size = new System.Drawing.Size(75, 23);
            this.btnRemediere.TabIndex = 1;
            this.btnRemediere.Text = "Remediere";
            this.btnRemediere.UseVisualStyleBackColor = true;
            this.btnRemediere.Click += new System.EventHandler(this.btnRemediere_Click);
            // 
            // btnInchidere
            // 
            this.btnInchidere.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnInchidere.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnInchidere.Location = new System.Drawing.Point(641, 525);
            this.btnInchidere.Name = "btnInchidere";
            this.btnInchidere.Size = new System.Drawing.Size(75, 23);
            this.btnInchidere.TabIndex = 2;
            this.btnInchidere.Text = "Inchidere";
            this.btnInchidere.UseVisualStyleBackColor = true;
            this.btnInchidere.Click += new System.EventHandler(this.btnInchidere_Click);
            // 
            // btnStartDiagnoza
            // 
            this.btnStartDiagnoza.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnStartDiagnoza.Location = new System.Drawing.Point(344, 525);
            this.btnStartDiagnoza.Name = "btnStartDiagnoza";
            this.btnStartDiagnoza.Size = new System.Drawing.Size(84, 23);
            this.btnStartDiagnoza.TabIndex = 3;
            this.btnStartDiagnoza.Text = "Start diagnoza";
            this.btnStartDiagnoza.UseVisualStyleBackColor = true;
            this.btnStartDiagnoza.Click += new System.EventHandler(this.btnStartDiagnoza_Click);
            // 
            // bwDiagnoza
            // 
            this.bwDiagnoza.WorkerReportsProgress = true;
            this.bwDiagnoza.DoWork += new System.ComponentModel.DoWorkEventHandler(this.bwDiagnoza_DoWork);
            this.bwDiagnoza.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(this.bwDiagnoza_RunWorkerCompleted);
            this.bwDiagnoza.ProgressChanged += new System.ComponentModel.ProgressChangedEventHandler(this.bwDiagnoza_ProgressChanged);
            // 
            // bwRemediere
            // 
            this.bwRemediere.WorkerReportsProgress = true;
            this.bwRemediere.DoWork += new System.ComponentModel.DoWorkEventHandler(this.bwRemediere_DoWork);
            this.bwRemediere.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(this.bwRemediere_RunWorkerCompleted);
            this.bwRemediere.ProgressChanged += new System.ComponentModel.ProgressChangedEventHandler(this.bwRemediere_ProgressChanged);
            // 
            // dataGridViewTextBoxColumn1
            // 
            this.dataGridViewTextBoxColumn1.HeaderText = "Descriere (Detalii)";
            this.dataGridViewTextBoxColumn1.Name = "dataGridViewTextBoxColumn1";
            this.dataGridViewTextBoxColumn1.ReadOnly = true;
            this.dataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.True;
            this.dataGridViewTextBoxColumn1.Width = 200;
            // 
            // dataGridViewTextBoxColumn2
            // 
            this.dataGridViewTextBoxColumn2.HeaderText = "Solutii";
            this.dataGridViewTextBoxColumn2.Name = "dataGridViewTextBoxColumn2";
            this.dataGridViewTextBoxColumn2.ReadOnly = true;
            // 
            // btnIgnorare
            // 
            this.btnIgnorare.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnIgnorare.Location = new System.Drawing.Point(545, 525);
            this.btnIgnorare.Name = "btnIgnorare";
            this.btnIgnorare.Size = new System.Drawing.Size(75, 23);
            this.btnIgnorare.TabIndex = 5;
            this.btnIgnorare.Text = "Ignorare";
            this.btnIgnorare.UseVisualStyleBackColor = true;
            this.btnIgnorare.Click += new System.EventHandler(this.btnIgnorare_Click);
            // 
            // cbIgnorare
            // 
            this.cbIgnorare.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left)));
            this.cbIgnorare.AutoSize = true;
            this.cbIgnorare.Location = new System.Drawing.Point(12, 529);
            this.cbIgnorare.Name = "cbIgnorare";
            this.cbIgnorare.Size = new System.Drawing.Size(221, 17);
            this.cbIgnorare.TabIndex = 6;
            this.cbIgnorare.Text = "Nu repeta verificarea in aceasta investitie";
            this.cbIgnorare.UseVisualStyleBackColor = true;
            // 
            // frmDiagnoza
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.btnInchidere;
            this.ClientSize = new System.Drawing.Size(730, 566);
            this.Controls.Add(this.btnIgnorare);
            this.Controls.Add(this.cbIgnorare);
            this.Controls.Add(this.btnStartDiagnoza);
            this.Controls.Add(this.btnInchidere);
            this.Controls.Add(this.btnRemediere);
            this.Controls.Add(this.splitContainer1);
            this.Name = "frmDiagnoza";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Verificarea integritatii proiectului";
            this.Shown += new System.EventHandler(this.frmDiagnoza_Shown);
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.frmDiagnoza_FormClosed);
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmDiagnoza_FormClosing);
            this.splitContainer1.Panel1.ResumeLayout(false);
            this.splitContainer1.Panel2.ResumeLayout(false);
            this.splitContainer1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvDiagnoza)).EndInit();
            this.splitContainer2.Panel1.ResumeLayout(false);
            this.splitContainer2.Panel2.ResumeLayout(false);
            this.splitContainer2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvRezultate)).EndInit();
            this.cmsRemediere.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.SplitContainer splitContainer1;
        private System.Windows.Forms.Button btnRemediere;
        private System.Windows.Forms.Button btnInchidere;
        private GarneTo.Utilitare.DataGridViewExport dgvDiagnoza;
        private System.Windows.Forms.Button btnStartDiagnoza;
        private System.ComponentModel.BackgroundWorker bwDiagnoza;
        private System.ComponentModel.BackgroundWorker bwRemediere;
        private System.Windows.Forms.RichTextBox txtDetalii;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn1;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn2;
        private System.Windows.Forms.SplitContainer splitContainer2;
        private GarneTo.Utilitare.DataGridViewExport dgvRezultate;
        private System.Windows.Forms.Button btnIgnorare;
        private System.Windows.Forms.DataGridViewCheckBoxColumn dgcolRemediaza;
        private System.Windows.Forms.DataGridViewCheckBoxColumn dgcolIgnorare;
        private System.Windows.Forms.DataGridViewTextBoxColumn dgcolDescriere;
        private System.Windows.Forms.DataGridViewComboBoxColumn dgcolStare;
        private System.Windows.Forms.DataGridViewButtonColumn dgcolSolutii;
        private System.Windows.Forms.ContextMenuStrip cmsRemediere;
        private System.Windows.Forms.ToolStripMenuItem tsmiRemediere;
        private System.Windows.Forms.CheckBox cbIgnorare;
    }
}
