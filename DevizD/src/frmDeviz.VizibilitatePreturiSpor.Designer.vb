Imports GarneTo.Utilitare
Partial Class frmDeviz
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmi_Vizibilitate_CantitateCuSpor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_SporConsumMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_SporConsumManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_SporConsumUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_SporConsumTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_Vizibilitate_PretUnitarCuSpor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarFaraSporMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarFaraSporManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarFaraSporUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarFaraSporTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_IndexMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_IndexManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_IndexUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_IndexTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_IndexSantier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarCuSporMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarCuSporManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarCuSporUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_PretUnitarCuSporTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_Realizat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecont As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsDecontRealizat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRealizatDeloc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRealizatComplet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRealizatRest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRealizatProcentual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRealizatPartial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRenuntat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRenuntatDeloc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRenuntatComplet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRenuntatPartial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRenuntatProcentual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontRenuntatRest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontSuplimentat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontSuplimentatPartial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDecontSuplimentatProcentual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvTotaluri As DataGridViewExport
    Friend WithEvents TipDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaterialDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ManoperaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UtilajDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransportDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheltuieliDirecteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecapitulatieDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaterialBeneficiarDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndiceActualizareDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalActualDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TVADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalGeneralDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
