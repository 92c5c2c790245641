namespace Garneto.Diagnoza
{
    partial class frmConfigurare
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
            this.splitContainer1 = new System.Windows.Forms.SplitContainer();
            this.dgvConfigurare = new System.Windows.Forms.DataGridView();
            this.dgcolDenumireConfigurare = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.dgcolTipValidare = new System.Windows.Forms.DataGridViewComboBoxColumn();
            this.dgvCaracteristici = new System.Windows.Forms.DataGridView();
            this.dgcolVerificare = new System.Windows.Forms.DataGridViewCheckBoxColumn();
            this.dgcolDenumireCaracteristica = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.btnSalvare = new System.Windows.Forms.Button();
            this.btnInchidere = new System.Windows.Forms.Button();
            this.splitContainer1.Panel1.SuspendLayout();
            this.splitContainer1.Panel2.SuspendLayout();
            this.splitContainer1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvConfigurare)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dgvCaracteristici)).BeginInit();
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
            this.splitContainer1.Panel1.Controls.Add(this.dgvConfigurare);
            // 
            // splitContainer1.Panel2
            // 
            this.splitContainer1.Panel2.Controls.Add(this.dgvCaracteristici);
            this.splitContainer1.Size = new System.Drawing.Size(606, 417);
            this.splitContainer1.SplitterDistance = 190;
            this.splitContainer1.TabIndex = 0;
            // 
            // dgvConfigurare
            // 
            this.dgvConfigurare.AllowUserToAddRows = false;
            this.dgvConfigurare.AllowUserToDeleteRows = false;
            this.dgvConfigurare.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvConfigurare.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.dgcolDenumireConfigurare,
            this.dgcolTipValidare});
            this.dgvConfigurare.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvConfigurare.Location = new System.Drawing.Point(0, 0);
            this.dgvConfigurare.MultiSelect = false;
            this.dgvConfigurare.Name = "dgvConfigurare";
            this.dgvConfigurare.Size = new System.Drawing.Size(606, 190);
            this.dgvConfigurare.TabIndex = 0;
            this.dgvConfigurare.CurrentCellChanged += new System.EventHandler(this.dgvConfigurare_CurrentCellChanged);
            this.dgvConfigurare.DataError += new System.Windows.Forms.DataGridViewDataErrorEventHandler(this.dgvConfigurare_DataError);
            // 
            // dgcolDenumireConfigurare
            // 
            this.dgcolDenumireConfigurare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.dgcolDenumireConfigurare.HeaderText = "Apelare";
            this.dgcolDenumireConfigurare.Name = "dgcolDenumireConfigurare";
            this.dgcolDenumireConfigurare.ReadOnly = true;
            // 
            // dgcolTipValidare
            // 
            this.dgcolTipValidare.HeaderText = "Tip validare";
            this.dgcolTipValidare.Name = "dgcolTipValidare";
            this.dgcolTipValidare.Width = 120;
            // 
            // dgvCaracteristici
            // 
            this.dgvCaracteristici.AllowUserToAddRows = false;
            this.dgvCaracteristici.AllowUserToDeleteRows = false;
            this.dgvCaracteristici.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvCaracteristici.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.dgcolVerificare,
            this.dgcolDenumireCaracteristica});
            this.dgvCaracteristici.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvCaracteristici.Location = new System.Drawing.Point(0, 0);
            this.dgvCaracteristici.Name = "dgvCaracteristici";
            this.dgvCaracteristici.Size = new System.Drawing.Size(606, 223);
            this.dgvCaracteristici.TabIndex = 0;
            this.dgvCaracteristici.CurrentCellDirtyStateChanged += new System.EventHandler(this.dgvCaracteristici_CurrentCellDirtyStateChanged);
            this.dgvCaracteristici.CellValueChanged += new System.Windows.Forms.DataGridViewCellEventHandler(this.dgvCaracteristici_CellValueChanged);
            // 
            // dgcolVerificare
            // 
            this.dgcolVerificare.HeaderText = "Verificare";
            this.dgcolVerificare.Name = "dgcolVerificare";
            this.dgcolVerificare.Width = 65;
            // 
            // dgcolDenumireCaracteristica
            // 
            this.dgcolDenumireCaracteristica.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.dgcolDenumireCaracteristica.HeaderText = "Descriere";
            this.dgcolDenumireCaracteristica.Name = "dgcolDenumireCaracteristica";
            this.dgcolDenumireCaracteristica.ReadOnly = true;
            // 
            // btnSalvare
            // 
            this.btnSalvare.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnSalvare.Location = new System.Drawing.Point(462, 435);
            this.btnSalvare.Name = "btnSalvare";
            this.btnSalvare.Size = new System.Drawing.Size(75, 23);
            this.btnSalvare.TabIndex = 1;
            this.btnSalvare.Text = "Salvare";
            this.btnSalvare.UseVisualStyleBackColor = true;
            this.btnSalvare.Click += new System.EventHandler(this.btnSalvare_Click);
            // 
            // btnInchidere
            // 
            this.btnInchidere.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnInchidere.Location = new System.Drawing.Point(543, 435);
            this.btnInchidere.Name = "btnInchidere";
            this.btnInchidere.Size = new System.Drawing.Size(75, 23);
            this.btnInchidere.TabIndex = 2;
            this.btnInchidere.Text = "Inchidere";
            this.btnInchidere.UseVisualStyleBackColor = true;
            this.btnInchidere.Click += new System.EventHandler(this.btnInchidere_Click);
            // 
            // frmConfigurare
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.btnInchidere;
            this.ClientSize = new System.Drawing.Size(630, 470);
            this.Controls.Add(this.btnInchidere);
            this.Controls.Add(this.btnSalvare);
            this.Controls.Add(this.splitContainer1);
            this.Name = "frmConfigurare";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Configurare verificarea integritatii proiectelor";
            this.splitContainer1.Panel1.ResumeLayout(false);
            this.splitContainer1.Panel2.ResumeLayout(false);
            this.splitContainer1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvConfigurare)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dgvCaracteristici)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.SplitContainer splitContainer1;
        private System.Windows.Forms.DataGridView dgvConfigurare;
        private System.Windows.Forms.DataGridViewTextBoxColumn dgcolDenumireConfigurare;
        private System.Windows.Forms.DataGridViewComboBoxColumn dgcolTipValidare;
        private System.Windows.Forms.DataGridView dgvCaracteristici;
        private System.Windows.Forms.DataGridViewCheckBoxColumn dgcolVerificare;
        private System.Windows.Forms.DataGridViewTextBoxColumn dgcolDenumireCaracteristica;
        private System.Windows.Forms.Button btnSalvare;
        private System.Windows.Forms.Button btnInchidere;
    }
}
