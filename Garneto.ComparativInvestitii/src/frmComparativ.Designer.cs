namespace Garneto.ComparativInvestitii
{
    partial class frmComparativ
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
            this.tsComparativ = new System.Windows.Forms.ToolStrip();
            this.tsddbInvestitii = new System.Windows.Forms.ToolStripDropDownButton();
            this.toolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbMutaLinia = new System.Windows.Forms.ToolStripButton();
            this.tsbSetariColoane = new System.Windows.Forms.ToolStripButton();
            this.tsbNote = new System.Windows.Forms.ToolStripButton();
            this.toolStripSeparator2 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbInchideTab = new System.Windows.Forms.ToolStripButton();
            this.tsbIesire = new System.Windows.Forms.ToolStripButton();
            this.tcComparativ = new System.Windows.Forms.TabControl();
            this.cmsCapTabel = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.tsmiSetariColoane = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiSalvareSetariColoane = new System.Windows.Forms.ToolStripMenuItem();
            this.toolStripSeparator3 = new System.Windows.Forms.ToolStripSeparator();
            this.cmsLinii = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.tsmiDeschideDeviz = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiListaResurse = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiRetetaArticol = new System.Windows.Forms.ToolStripMenuItem();
            this.toolStripSeparator4 = new System.Windows.Forms.ToolStripSeparator();
            this.tsmiMutaLinia = new System.Windows.Forms.ToolStripMenuItem();
            this.toolStripSeparator5 = new System.Windows.Forms.ToolStripSeparator();
            this.tsmiAdaugaNota = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiNote = new System.Windows.Forms.ToolStripMenuItem();
            this.tsComparativ.SuspendLayout();
            this.cmsCapTabel.SuspendLayout();
            this.cmsLinii.SuspendLayout();
            this.SuspendLayout();
            // 
            // tsComparativ
            // 
            this.tsComparativ.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsddbInvestitii,
            this.toolStripSeparator1,
            this.tsbMutaLinia,
            this.tsbSetariColoane,
            this.tsbNote,
            this.toolStripSeparator2,
            this.tsbInchideTab,
            this.tsbIesire});
            this.tsComparativ.Location = new System.Drawing.Point(0, 0);
            this.tsComparativ.Name = "tsComparativ";
            this.tsComparativ.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional;
            this.tsComparativ.Size = new System.Drawing.Size(884, 39);
            this.tsComparativ.TabIndex = 0;
            // 
            // tsddbInvestitii
            // 
            this.tsddbInvestitii.Name = "tsddbInvestitii";
            this.tsddbInvestitii.Size = new System.Drawing.Size(70, 36);
            this.tsddbInvestitii.Text = "Investitii";
            // 
            // toolStripSeparator1
            // 
            this.toolStripSeparator1.Name = "toolStripSeparator1";
            this.toolStripSeparator1.Size = new System.Drawing.Size(6, 39);
            // 
            // tsbMutaLinia
            // 
            this.tsbMutaLinia.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Move_Down;
            this.tsbMutaLinia.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbMutaLinia.Name = "tsbMutaLinia";
            this.tsbMutaLinia.Size = new System.Drawing.Size(80, 36);
            this.tsbMutaLinia.Text = "Muta linia";
            this.tsbMutaLinia.Click += new System.EventHandler(this.tsbMutaLinia_Click);
            // 
            // tsbSetariColoane
            // 
            this.tsbSetariColoane.Image = global::Garneto.ComparativInvestitii.Properties.Resources.SortDen;
            this.tsbSetariColoane.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbSetariColoane.Name = "tsbSetariColoane";
            this.tsbSetariColoane.Size = new System.Drawing.Size(100, 36);
            this.tsbSetariColoane.Text = "Setari coloane";
            this.tsbSetariColoane.Click += new System.EventHandler(this.tsmiSetariColoane_Click);
            // 
            // tsbNote
            // 
            this.tsbNote.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Printer;
            this.tsbNote.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbNote.Name = "tsbNote";
            this.tsbNote.Size = new System.Drawing.Size(60, 36);
            this.tsbNote.Text = "Note";
            this.tsbNote.Click += new System.EventHandler(this.tsmiNote_Click);
            // 
            // toolStripSeparator2
            // 
            this.toolStripSeparator2.Name = "toolStripSeparator2";
            this.toolStripSeparator2.Size = new System.Drawing.Size(6, 39);
            // 
            // tsbInchideTab
            // 
            this.tsbInchideTab.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Delete;
            this.tsbInchideTab.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbInchideTab.Name = "tsbInchideTab";
            this.tsbInchideTab.Size = new System.Drawing.Size(90, 36);
            this.tsbInchideTab.Text = "Inchide tab";
            this.tsbInchideTab.Click += new System.EventHandler(this.tsbInchideTab_Click);
            // 
            // tsbIesire
            // 
            this.tsbIesire.Image = global::Garneto.ComparativInvestitii.Properties.Resources.exiticon;
            this.tsbIesire.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbIesire.Name = "tsbIesire";
            this.tsbIesire.Size = new System.Drawing.Size(60, 36);
            this.tsbIesire.Text = "Iesire";
            this.tsbIesire.Click += new System.EventHandler(this.tsbIesire_Click);
            // 
            // tcComparativ
            // 
            this.tcComparativ.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcComparativ.Location = new System.Drawing.Point(0, 39);
            this.tcComparativ.Name = "tcComparativ";
            this.tcComparativ.SelectedIndex = 0;
            this.tcComparativ.Size = new System.Drawing.Size(884, 522);
            this.tcComparativ.TabIndex = 1;
            // 
            // cmsCapTabel
            // 
            this.cmsCapTabel.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsmiSetariColoane,
            this.tsmiSalvareSetariColoane,
            this.toolStripSeparator3});
            this.cmsCapTabel.Name = "cmsCapTabel";
            this.cmsCapTabel.Size = new System.Drawing.Size(211, 54);
            this.cmsCapTabel.Opening += new System.ComponentModel.CancelEventHandler(this.cmsCapTabel_Opening);
            // 
            // tsmiSetariColoane
            // 
            this.tsmiSetariColoane.Name = "tsmiSetariColoane";
            this.tsmiSetariColoane.Size = new System.Drawing.Size(210, 22);
            this.tsmiSetariColoane.Text = "Setari predefinite coloane...";
            this.tsmiSetariColoane.Click += new System.EventHandler(this.tsmiSetariColoane_Click);
            // 
            // tsmiSalvareSetariColoane
            // 
            this.tsmiSalvareSetariColoane.Image = global::Garneto.ComparativInvestitii.Properties.Resources.save;
            this.tsmiSalvareSetariColoane.Name = "tsmiSalvareSetariColoane";
            this.tsmiSalvareSetariColoane.Size = new System.Drawing.Size(210, 22);
            this.tsmiSalvareSetariColoane.Text = "Salvare setari coloane";
            this.tsmiSalvareSetariColoane.Click += new System.EventHandler(this.tsmiSalvareSetariColoane_Click);
            // 
            // toolStripSeparator3
            // 
            this.toolStripSeparator3.Name = "toolStripSeparator3";
            this.toolStripSeparator3.Size = new System.Drawing.Size(207, 6);
            // 
            // cmsLinii
            // 
            this.cmsLinii.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsmiDeschideDeviz,
            this.tsmiListaResurse,
            this.tsmiRetetaArticol,
            this.toolStripSeparator4,
            this.tsmiMutaLinia,
            this.toolStripSeparator5,
            this.tsmiAdaugaNota,
            this.tsmiNote});
            this.cmsLinii.Name = "cmsLinii";
            this.cmsLinii.Size = new System.Drawing.Size(211, 148);
            this.cmsLinii.Opening += new System.ComponentModel.CancelEventHandler(this.cmsLinii_Opening);
            // 
            // tsmiDeschideDeviz
            // 
            this.tsmiDeschideDeviz.Name = "tsmiDeschideDeviz";
            this.tsmiDeschideDeviz.Size = new System.Drawing.Size(210, 22);
            this.tsmiDeschideDeviz.Text = "Articolele devizelor";
            this.tsmiDeschideDeviz.Click += new System.EventHandler(this.tsmiDeschideDeviz_Click);
            // 
            // tsmiListaResurse
            // 
            this.tsmiListaResurse.Name = "tsmiListaResurse";
            this.tsmiListaResurse.Size = new System.Drawing.Size(210, 22);
            this.tsmiListaResurse.Text = "Resursele devizelor";
            this.tsmiListaResurse.Click += new System.EventHandler(this.tsmiListaResurse_Click);
            // 
            // tsmiRetetaArticol
            // 
            this.tsmiRetetaArticol.Name = "tsmiRetetaArticol";
            this.tsmiRetetaArticol.Size = new System.Drawing.Size(210, 22);
            this.tsmiRetetaArticol.Text = "Reteta articolelor";
            this.tsmiRetetaArticol.Click += new System.EventHandler(this.tsmiRetetaArticol_Click);
            // 
            // toolStripSeparator4
            // 
            this.toolStripSeparator4.Name = "toolStripSeparator4";
            this.toolStripSeparator4.Size = new System.Drawing.Size(207, 6);
            // 
            // tsmiMutaLinia
            // 
            this.tsmiMutaLinia.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Move_Down;
            this.tsmiMutaLinia.Name = "tsmiMutaLinia";
            this.tsmiMutaLinia.Size = new System.Drawing.Size(210, 22);
            this.tsmiMutaLinia.Text = "Muta linia...";
            this.tsmiMutaLinia.Click += new System.EventHandler(this.tsbMutaLinia_Click);
            // 
            // toolStripSeparator5
            // 
            this.toolStripSeparator5.Name = "toolStripSeparator5";
            this.toolStripSeparator5.Size = new System.Drawing.Size(207, 6);
            // 
            // tsmiAdaugaNota
            // 
            this.tsmiAdaugaNota.Image = global::Garneto.ComparativInvestitii.Properties.Resources.FolderInvestitieAdd;
            this.tsmiAdaugaNota.Name = "tsmiAdaugaNota";
            this.tsmiAdaugaNota.Size = new System.Drawing.Size(210, 22);
            this.tsmiAdaugaNota.Text = "Adauga nota";
            this.tsmiAdaugaNota.Click += new System.EventHandler(this.tsmiAdaugaNota_Click);
            // 
            // tsmiNote
            // 
            this.tsmiNote.Image = global::Garneto.ComparativInvestitii.Properties.Resources.Printer;
            this.tsmiNote.Name = "tsmiNote";
            this.tsmiNote.Size = new System.Drawing.Size(210, 22);
            this.tsmiNote.Text = "Notele investitiei";
            this.tsmiNote.Click += new System.EventHandler(this.tsmiNote_Click);
            // 
            // frmComparativ
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(884, 561);
            this.Controls.Add(this.tcComparativ);
            this.Controls.Add(this.tsComparativ);
            this.Name = "frmComparativ";
            this.Text = "Comparativ investitii";
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.frmComparativ_FormClosed);
            this.tsComparativ.ResumeLayout(false);
            this.tsComparativ.PerformLayout();
            this.cmsCapTabel.ResumeLayout(false);
            this.cmsLinii.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.ToolStrip tsComparativ;
        private System.Windows.Forms.ToolStripDropDownButton tsddbInvestitii;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator1;
        private System.Windows.Forms.ToolStripButton tsbMutaLinia;
        private System.Windows.Forms.ToolStripButton tsbSetariColoane;
        private System.Windows.Forms.ToolStripButton tsbNote;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator2;
        private System.Windows.Forms.ToolStripButton tsbInchideTab;
        private System.Windows.Forms.ToolStripButton tsbIesire;
        private System.Windows.Forms.TabControl tcComparativ;
        private System.Windows.Forms.ContextMenuStrip cmsCapTabel;
        private System.Windows.Forms.ToolStripMenuItem tsmiSetariColoane;
        private System.Windows.Forms.ToolStripMenuItem tsmiSalvareSetariColoane;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator3;
        private System.Windows.Forms.ContextMenuStrip cmsLinii;
        private System.Windows.Forms.ToolStripMenuItem tsmiDeschideDeviz;
        private System.Windows.Forms.ToolStripMenuItem tsmiListaResurse;
        private System.Windows.Forms.ToolStripMenuItem tsmiRetetaArticol;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator4;
        private System.Windows.Forms.ToolStripMenuItem tsmiMutaLinia;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator5;
        private System.Windows.Forms.ToolStripMenuItem tsmiAdaugaNota;
        private System.Windows.Forms.ToolStripMenuItem tsmiNote;
    }
}
