namespace Garneto.ComparativInvestitii
{
    partial class frmSelectSetariColoane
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

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.btnCancel = new System.Windows.Forms.Button();
            this.btnOK = new System.Windows.Forms.Button();
            this.trvSetariColoane = new GarneTo.DataSourceComponents.Investitii_DataSourceTreeview();
            this.cmsOperatii = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.selectareToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.adaugareToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.redenumireToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.stergereToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this._dsTree = new GarneTo.DataSourceComponents.DSDate();
            this.timer1 = new System.Windows.Forms.Timer(this.components);
            this.cmsOperatii.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this._dsTree)).BeginInit();
            this.SuspendLayout();
            // 
            // btnCancel
            // 
            this.btnCancel.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Location = new System.Drawing.Point(409, 467);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(75, 23);
            this.btnCancel.TabIndex = 4;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.UseVisualStyleBackColor = true;
            // 
            // btnOK
            // 
            this.btnOK.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnOK.Location = new System.Drawing.Point(328, 467);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(75, 23);
            this.btnOK.TabIndex = 3;
            this.btnOK.Text = "OK";
            this.btnOK.UseVisualStyleBackColor = true;
            this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
            // 
            // trvSetariColoane
            // 
            this.trvSetariColoane.AfiseazaPozitieConcatenat = false;
            this.trvSetariColoane.AfiseazaSimbol = false;
            this.trvSetariColoane.AfiseazaWBS = false;
            this.trvSetariColoane.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.trvSetariColoane.AutoCheckFii = false;
            this.trvSetariColoane.BackColor = System.Drawing.SystemColors.Control;
            this.trvSetariColoane.codParinteTop = ((long)(1));
            this.trvSetariColoane.ContextMenuStrip = this.cmsOperatii;
            this.trvSetariColoane.HideSelection = false;
            this.trvSetariColoane.ImageIndex = 0;
            this.trvSetariColoane.Indent = 20;
            this.trvSetariColoane.ItemHeight = 25;
            this.trvSetariColoane.Location = new System.Drawing.Point(12, 12);
            this.trvSetariColoane.Name = "trvSetariColoane";
            this.trvSetariColoane.OrdonareNoduriInParinte = "Pozitie";
            this.trvSetariColoane.PierdeSelectiaLaClick = false;
            this.trvSetariColoane.SelectedDataSourceNode = null;
            this.trvSetariColoane.SelectedImageIndex = 0;
            this.trvSetariColoane.SelectedNodeBackColor = System.Drawing.Color.Silver;
            this.trvSetariColoane.SelectedNodeForeColor = System.Drawing.Color.MidnightBlue;
            this.trvSetariColoane.SelectedNodeKeepsNodeIcon = false;
            this.trvSetariColoane.SelectNodeAfterEdit = true;
            this.trvSetariColoane.SelectNodeOnMouseDown = true;
            this.trvSetariColoane.Size = new System.Drawing.Size(472, 449);
            this.trvSetariColoane.TabIndex = 5;
            this.trvSetariColoane.NodeMouseDoubleClick += new System.Windows.Forms.TreeNodeMouseClickEventHandler(this.trvSetariColoane_NodeMouseDoubleClick);
            this.trvSetariColoane.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.trvSetariColoane_AfterSelect);
            // 
            // cmsOperatii
            // 
            this.cmsOperatii.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.selectareToolStripMenuItem,
            this.adaugareToolStripMenuItem,
            this.redenumireToolStripMenuItem,
            this.stergereToolStripMenuItem});
            this.cmsOperatii.Name = "cmsOperatii";
            this.cmsOperatii.Size = new System.Drawing.Size(139, 92);
            // 
            // selectareToolStripMenuItem
            // 
            this.selectareToolStripMenuItem.Name = "selectareToolStripMenuItem";
            this.selectareToolStripMenuItem.Size = new System.Drawing.Size(138, 22);
            this.selectareToolStripMenuItem.Text = "Selectare";
            this.selectareToolStripMenuItem.Click += new System.EventHandler(this.selectareToolStripMenuItem_Click);
            // 
            // adaugareToolStripMenuItem
            // 
            this.adaugareToolStripMenuItem.Name = "adaugareToolStripMenuItem";
            this.adaugareToolStripMenuItem.Size = new System.Drawing.Size(138, 22);
            this.adaugareToolStripMenuItem.Text = "Adaugare";
            this.adaugareToolStripMenuItem.Click += new System.EventHandler(this.adaugareToolStripMenuItem_Click);
            // 
            // redenumireToolStripMenuItem
            // 
            this.redenumireToolStripMenuItem.Name = "redenumireToolStripMenuItem";
            this.redenumireToolStripMenuItem.Size = new System.Drawing.Size(138, 22);
            this.redenumireToolStripMenuItem.Text = "Redenumire";
            this.redenumireToolStripMenuItem.Click += new System.EventHandler(this.redenumireToolStripMenuItem_Click);
            // 
            // stergereToolStripMenuItem
            // 
            this.stergereToolStripMenuItem.Name = "stergereToolStripMenuItem";
            this.stergereToolStripMenuItem.Size = new System.Drawing.Size(138, 22);
            this.stergereToolStripMenuItem.Text = "Stergere";
            this.stergereToolStripMenuItem.Click += new System.EventHandler(this.stergereToolStripMenuItem_Click);
            // 
            // _dsTree
            // 
            this._dsTree.DataSetName = "DSDate";
            this._dsTree.EnforceConstraints = false;
            this._dsTree.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
            // 
            // timer1
            // 
            this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
            // 
            // frmSelectSetariColoane
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(496, 502);
            this.Controls.Add(this.trvSetariColoane);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.btnOK);
            this.Name = "frmSelectSetariColoane";
            this.Text = "Selectare / Adaugare setari predefinite coloane";
            this.Load += new System.EventHandler(this.frmSelectSetariColoane_Load);
            this.cmsOperatii.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this._dsTree)).EndInit();
            this.ResumeLayout(false);

        }

        private System.Windows.Forms.Button btnCancel;
        private System.Windows.Forms.Button btnOK;
        private GarneTo.DataSourceComponents.Investitii_DataSourceTreeview trvSetariColoane;
        private GarneTo.DataSourceComponents.DSDate _dsTree;
        private System.Windows.Forms.Timer timer1;
        private System.Windows.Forms.ContextMenuStrip cmsOperatii;
        private System.Windows.Forms.ToolStripMenuItem adaugareToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem redenumireToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem stergereToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem selectareToolStripMenuItem;
    }
}
