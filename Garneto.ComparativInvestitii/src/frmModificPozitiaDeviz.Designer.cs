namespace Garneto.ComparativInvestitii
{
    partial class frmModificPozitiaDeviz
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.tabControl1 = new System.Windows.Forms.TabControl();
            this.tpMutarePeUltimaPozitie = new System.Windows.Forms.TabPage();
            this.btnMutarePeUltimaPozitie = new System.Windows.Forms.Button();
            this.lblTitluPeUltimaPozitie = new System.Windows.Forms.Label();
            this.tpMutarePePozitiaSpecificata = new System.Windows.Forms.TabPage();
            this.txtPozitieSpecificata = new System.Windows.Forms.TextBox();
            this.btnMutarePePozitiaSpecificata = new System.Windows.Forms.Button();
            this.label1 = new System.Windows.Forms.Label();
            this.tpMutareDupaArtSelectat = new System.Windows.Forms.TabPage();
            this.dgvArticole = new GarneTo.Utilitare.DataGridViewExport();
            this.panel1 = new System.Windows.Forms.Panel();
            this.label3 = new System.Windows.Forms.Label();
            this.btnMutareDupaArtSelectat = new System.Windows.Forms.Button();
            this.label2 = new System.Windows.Forms.Label();
            this.timer1 = new System.Windows.Forms.Timer(this.components);
            this.tabControl1.SuspendLayout();
            this.tpMutarePeUltimaPozitie.SuspendLayout();
            this.tpMutarePePozitiaSpecificata.SuspendLayout();
            this.tpMutareDupaArtSelectat.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvArticole)).BeginInit();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // tabControl1
            // 
            this.tabControl1.Controls.Add(this.tpMutarePeUltimaPozitie);
            this.tabControl1.Controls.Add(this.tpMutarePePozitiaSpecificata);
            this.tabControl1.Controls.Add(this.tpMutareDupaArtSelectat);
            this.tabControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tabControl1.Location = new System.Drawing.Point(0, 0);
            this.tabControl1.Name = "tabControl1";
            this.tabControl1.SelectedIndex = 0;
            this.tabControl1.Size = new System.Drawing.Size(544, 270);
            this.tabControl1.TabIndex = 0;
            // 
            // tpMutarePeUltimaPozitie
            // 
            this.tpMutarePeUltimaPozitie.Controls.Add(this.btnMutarePeUltimaPozitie);
            this.tpMutarePeUltimaPozitie.Controls.Add(this.lblTitluPeUltimaPozitie);
            this.tpMutarePeUltimaPozitie.Location = new System.Drawing.Point(4, 22);
            this.tpMutarePeUltimaPozitie.Name = "tpMutarePeUltimaPozitie";
            this.tpMutarePeUltimaPozitie.Padding = new System.Windows.Forms.Padding(3);
            this.tpMutarePeUltimaPozitie.Size = new System.Drawing.Size(536, 244);
            this.tpMutarePeUltimaPozitie.TabIndex = 0;
            this.tpMutarePeUltimaPozitie.Text = "Pe ultima pozitie";
            this.tpMutarePeUltimaPozitie.UseVisualStyleBackColor = true;
            // 
            // btnMutarePeUltimaPozitie
            // 
            this.btnMutarePeUltimaPozitie.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnMutarePeUltimaPozitie.Location = new System.Drawing.Point(453, 213);
            this.btnMutarePeUltimaPozitie.Name = "btnMutarePeUltimaPozitie";
            this.btnMutarePeUltimaPozitie.Size = new System.Drawing.Size(75, 23);
            this.btnMutarePeUltimaPozitie.TabIndex = 9;
            this.btnMutarePeUltimaPozitie.Text = "Mutare";
            this.btnMutarePeUltimaPozitie.UseVisualStyleBackColor = true;
            this.btnMutarePeUltimaPozitie.Click += new System.EventHandler(this.btnMutarePeUltimaPozitie_Click);
            // 
            // lblTitluPeUltimaPozitie
            // 
            this.lblTitluPeUltimaPozitie.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTitluPeUltimaPozitie.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTitluPeUltimaPozitie.Location = new System.Drawing.Point(3, 3);
            this.lblTitluPeUltimaPozitie.Name = "lblTitluPeUltimaPozitie";
            this.lblTitluPeUltimaPozitie.Size = new System.Drawing.Size(530, 238);
            this.lblTitluPeUltimaPozitie.TabIndex = 8;
            this.lblTitluPeUltimaPozitie.Text = "Programul va muta articolul din devizul investitiei curente de pe pozitia acutala" +
                " pe ultima pozitie.\r\nApasati butonul Mutare pentru a muta articolul.";
            this.lblTitluPeUltimaPozitie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // tpMutarePePozitiaSpecificata
            // 
            this.tpMutarePePozitiaSpecificata.Controls.Add(this.txtPozitieSpecificata);
            this.tpMutarePePozitiaSpecificata.Controls.Add(this.btnMutarePePozitiaSpecificata);
            this.tpMutarePePozitiaSpecificata.Controls.Add(this.label1);
            this.tpMutarePePozitiaSpecificata.Location = new System.Drawing.Point(4, 22);
            this.tpMutarePePozitiaSpecificata.Name = "tpMutarePePozitiaSpecificata";
            this.tpMutarePePozitiaSpecificata.Padding = new System.Windows.Forms.Padding(3);
            this.tpMutarePePozitiaSpecificata.Size = new System.Drawing.Size(536, 244);
            this.tpMutarePePozitiaSpecificata.TabIndex = 1;
            this.tpMutarePePozitiaSpecificata.Text = "Mutare pe pozitia specificata";
            this.tpMutarePePozitiaSpecificata.UseVisualStyleBackColor = true;
            // 
            // txtPozitieSpecificata
            // 
            this.txtPozitieSpecificata.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.txtPozitieSpecificata.Location = new System.Drawing.Point(144, 92);
            this.txtPozitieSpecificata.Name = "txtPozitieSpecificata";
            this.txtPozitieSpecificata.Size = new System.Drawing.Size(262, 20);
            this.txtPozitieSpecificata.TabIndex = 12;
            // 
            // btnMutarePePozitiaSpecificata
            // 
            this.btnMutarePePozitiaSpecificata.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnMutarePePozitiaSpecificata.Location = new System.Drawing.Point(453, 213);
            this.btnMutarePePozitiaSpecificata.Name = "btnMutarePePozitiaSpecificata";
            this.btnMutarePePozitiaSpecificata.Size = new System.Drawing.Size(75, 23);
            this.btnMutarePePozitiaSpecificata.TabIndex = 10;
            this.btnMutarePePozitiaSpecificata.Text = "Mutare";
            this.btnMutarePePozitiaSpecificata.UseVisualStyleBackColor = true;
            this.btnMutarePePozitiaSpecificata.Click += new System.EventHandler(this.btnMutarePePozitiaSpecificata_Click);
            // 
            // label1
            // 
            this.label1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.Location = new System.Drawing.Point(3, 3);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(530, 238);
            this.label1.TabIndex = 11;
            this.label1.Text = "Programul va muta articolul din devizul investitiei curente de pe pozitia specifi" +
                "cata in caseta de text urmatoare\r\n\r\n\r\n\r\n\r\n\r\nApoi apasati butonul Mutare pentru a muta articolul.\r\n\r\n\r\n\r\n";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // tpMutareDupaArtSelectat
            // 
            this.tpMutareDupaArtSelectat.Controls.Add(this.dgvArticole);
            this.tpMutareDupaArtSelectat.Controls.Add(this.panel1);
            this.tpMutareDupaArtSelectat.Controls.Add(this.label2);
            this.tpMutareDupaArtSelectat.Location = new System.Drawing.Point(4, 22);
            this.tpMutareDupaArtSelectat.Name = "tpMutareDupaArtSelectat";
            this.tpMutareDupaArtSelectat.Padding = new System.Windows.Forms.Padding(3);
            this.tpMutareDupaArtSelectat.Size = new System.Drawing.Size(536, 244);
            this.tpMutareDupaArtSelectat.TabIndex = 2;
            this.tpMutareDupaArtSelectat.Text = "Dupa un articol selectat";
            this.tpMutareDupaArtSelectat.UseVisualStyleBackColor = true;
            // 
            // dgvArticole
            // 
            this.dgvArticole.AllowUserToAddRows = false;
            this.dgvArticole.AllowUserToDeleteRows = false;
            this.dgvArticole.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells;
            this.dgvArticole.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvArticole.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvArticole.Location = new System.Drawing.Point(3, 53);
            this.dgvArticole.Name = "dgvArticole";
            this.dgvArticole.ReadOnly = true;
            this.dgvArticole.Size = new System.Drawing.Size(530, 153);
            this.dgvArticole.TabIndex = 15;
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.label3);
            this.panel1.Controls.Add(this.btnMutareDupaArtSelectat);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panel1.Location = new System.Drawing.Point(3, 206);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(530, 35);
            this.panel1.TabIndex = 14;
            // 
            // label3
            // 
            this.label3.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.label3.AutoSize = true;
            this.label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.Location = new System.Drawing.Point(104, 11);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(340, 15);
            this.label3.TabIndex = 14;
            this.label3.Text = "Apoi apasati butonul Mutare pentru a muta articolul.";
            this.label3.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // btnMutareDupaArtSelectat
            // 
            this.btnMutareDupaArtSelectat.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnMutareDupaArtSelectat.Location = new System.Drawing.Point(450, 7);
            this.btnMutareDupaArtSelectat.Name = "btnMutareDupaArtSelectat";
            this.btnMutareDupaArtSelectat.Size = new System.Drawing.Size(75, 23);
            this.btnMutareDupaArtSelectat.TabIndex = 13;
            this.btnMutareDupaArtSelectat.Text = "Mutare";
            this.btnMutareDupaArtSelectat.UseVisualStyleBackColor = true;
            this.btnMutareDupaArtSelectat.Click += new System.EventHandler(this.btnMutareDupaArtSelectat_Click);
            // 
            // label2
            // 
            this.label2.Dock = System.Windows.Forms.DockStyle.Top;
            this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(3, 3);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(530, 50);
            this.label2.TabIndex = 12;
            this.label2.Text = "Programul va muta articolul din devizul investitiei curente de pe pozitia imediat" +
                " urmatoare liniei selectate.\r\nSelectati linia din deviz dupa care va fi mutat ar" +
                "ticolul:";
            this.label2.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // frmModificPozitiaDeviz
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(544, 270);
            this.Controls.Add(this.tabControl1);
            this.MinimumSize = new System.Drawing.Size(560, 308);
            this.Name = "frmModificPozitiaDeviz";
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = "frmModificPozitiaDeviz";
            this.tabControl1.ResumeLayout(false);
            this.tpMutarePeUltimaPozitie.ResumeLayout(false);
            this.tpMutarePePozitiaSpecificata.ResumeLayout(false);
            this.tpMutarePePozitiaSpecificata.PerformLayout();
            this.tpMutareDupaArtSelectat.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvArticole)).EndInit();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TabControl tabControl1;
        private System.Windows.Forms.TabPage tpMutarePeUltimaPozitie;
        private System.Windows.Forms.TabPage tpMutarePePozitiaSpecificata;
        private System.Windows.Forms.TabPage tpMutareDupaArtSelectat;
        private System.Windows.Forms.Button btnMutarePeUltimaPozitie;
        internal System.Windows.Forms.Label lblTitluPeUltimaPozitie;
        private System.Windows.Forms.Button btnMutarePePozitiaSpecificata;
        internal System.Windows.Forms.Label label1;
        private System.Windows.Forms.TextBox txtPozitieSpecificata;
        private System.Windows.Forms.Button btnMutareDupaArtSelectat;
        internal System.Windows.Forms.Label label2;
        private System.Windows.Forms.Panel panel1;
        private GarneTo.Utilitare.DataGridViewExport dgvArticole;
        internal System.Windows.Forms.Label label3;
        private System.Windows.Forms.Timer timer1;
    }
}
