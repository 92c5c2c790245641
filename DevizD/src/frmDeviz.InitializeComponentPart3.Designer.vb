Partial Class frmDeviz
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeviz))
        '
        'tsmi_Vizibilitate_Ofertat
        '
        Me.tsmi_Vizibilitate_Ofertat.Text = "Ofertat"
        Me.tsmi_Vizibilitate_Ofertat.Visible = False
        '
        'tsmi_Vizibilitate_RenuntatAnterior
        '
        Me.tsmi_Vizibilitate_RenuntatAnterior.Checked = True
        Me.tsmi_Vizibilitate_RenuntatAnterior.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_RenuntatAnterior.Name = "tsmi_Vizibilitate_RenuntatAnterior"
        Me.tsmi_Vizibilitate_RenuntatAnterior.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_RenuntatAnterior.Tag = "Renuntat anterior"
        Me.tsmi_Vizibilitate_RenuntatAnterior.Text = "Renuntat anterior"
        Me.tsmi_Vizibilitate_RenuntatAnterior.Visible = False
        '
        'tsmi_Vizibilitate_Renuntat
        '
        Me.tsmi_Vizibilitate_Renuntat.Checked = True
        Me.tsmi_Vizibilitate_Renuntat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_Renuntat.Name = "tsmi_Vizibilitate_Renuntat"
        Me.tsmi_Vizibilitate_Renuntat.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Renuntat.Tag = "Renuntat"
        Me.tsmi_Vizibilitate_Renuntat.Text = "Renuntat"
        Me.tsmi_Vizibilitate_Renuntat.Visible = False
        '
        'tsmi_Vizibilitate_RealizatAnterior
        '
        Me.tsmi_Vizibilitate_RealizatAnterior.Checked = True
        Me.tsmi_Vizibilitate_RealizatAnterior.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_RealizatAnterior.Name = "tsmi_Vizibilitate_RealizatAnterior"
        Me.tsmi_Vizibilitate_RealizatAnterior.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_RealizatAnterior.Tag = "Realizat anterior"
        Me.tsmi_Vizibilitate_RealizatAnterior.Text = "Realizat anterior"
        Me.tsmi_Vizibilitate_RealizatAnterior.Visible = False
        '
        'tsmi_Vizibilitate_Realizat
        '
        Me.tsmi_Vizibilitate_Realizat.Checked = True
        Me.tsmi_Vizibilitate_Realizat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_Realizat.Name = "tsmi_Vizibilitate_Realizat"
        Me.tsmi_Vizibilitate_Realizat.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Realizat.Tag = "Realizat"
        Me.tsmi_Vizibilitate_Realizat.Text = "Realizat"
        Me.tsmi_Vizibilitate_Realizat.Visible = False
        '
        'tsmi_Vizibilitate_Nerealizat
        '
        Me.tsmi_Vizibilitate_Nerealizat.Checked = True
        Me.tsmi_Vizibilitate_Nerealizat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_Nerealizat.Name = "tsmi_Vizibilitate_Nerealizat"
        Me.tsmi_Vizibilitate_Nerealizat.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Nerealizat.Tag = "Nerealizat"
        Me.tsmi_Vizibilitate_Nerealizat.Text = "Nerealizat"
        Me.tsmi_Vizibilitate_Nerealizat.Visible = False
        '
        'tsmi_Vizibilitate_Suplimentat
        '
        Me.tsmi_Vizibilitate_Suplimentat.Name = "tsmi_Vizibilitate_Suplimentat"
        Me.tsmi_Vizibilitate_Suplimentat.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Suplimentat.Tag = "Suplimentat"
        Me.tsmi_Vizibilitate_Suplimentat.Text = "Suplimentat"
        Me.tsmi_Vizibilitate_Suplimentat.Visible = False
        '
        'tsmi_Vizibilitate_SporConsumContainer
        '
        Me.tsmi_Vizibilitate_SporConsumContainer.DropDown = Me.cmsSporConsumContainer
        Me.tsmi_Vizibilitate_SporConsumContainer.Name = "tsmi_Vizibilitate_SporConsumContainer"
        Me.tsmi_Vizibilitate_SporConsumContainer.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_SporConsumContainer.Tag = "Sporul consumului"
        Me.tsmi_Vizibilitate_SporConsumContainer.Text = "Sporul consumului"
        '
        'cmsSporConsumContainer
        '
        Me.cmsSporConsumContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Vizibilitate_SporConsumMaterial, Me.tsmi_Vizibilitate_SporConsumManopera, Me.tsmi_Vizibilitate_SporConsumUtilaj, Me.tsmi_Vizibilitate_SporConsumTransport})
        Me.cmsSporConsumContainer.Name = "cmsSporConsumContainer"
        Me.cmsSporConsumContainer.OwnerItem = Me.tsmi_Vizibilitate_SporConsumContainer
        Me.cmsSporConsumContainer.Size = New System.Drawing.Size(129, 92)
        '
        'tsmi_Vizibilitate_SporConsumMaterial
        '
        Me.tsmi_Vizibilitate_SporConsumMaterial.Name = "tsmi_Vizibilitate_SporConsumMaterial"
        Me.tsmi_Vizibilitate_SporConsumMaterial.Size = New System.Drawing.Size(128, 22)
        Me.tsmi_Vizibilitate_SporConsumMaterial.Tag = "Sporul consumului Material"
        Me.tsmi_Vizibilitate_SporConsumMaterial.Text = "Material"
        '
        'tsmi_Vizibilitate_SporConsumManopera
        '
        Me.tsmi_Vizibilitate_SporConsumManopera.Name = "tsmi_Vizibilitate_SporConsumManopera"
        Me.tsmi_Vizibilitate_SporConsumManopera.Size = New System.Drawing.Size(128, 22)
        Me.tsmi_Vizibilitate_SporConsumManopera.Tag = "Sporul consumului Manopera"
        Me.tsmi_Vizibilitate_SporConsumManopera.Text = "Manopera"
        '
        'tsmi_Vizibilitate_SporConsumUtilaj
        '
        Me.tsmi_Vizibilitate_SporConsumUtilaj.Name = "tsmi_Vizibilitate_SporConsumUtilaj"
        Me.tsmi_Vizibilitate_SporConsumUtilaj.Size = New System.Drawing.Size(128, 22)
        Me.tsmi_Vizibilitate_SporConsumUtilaj.Tag = "Sporul consumului Utilaj"
        Me.tsmi_Vizibilitate_SporConsumUtilaj.Text = "Utilaj"
        '
        'tsmi_Vizibilitate_SporConsumTransport
        '
        Me.tsmi_Vizibilitate_SporConsumTransport.Name = "tsmi_Vizibilitate_SporConsumTransport"
        Me.tsmi_Vizibilitate_SporConsumTransport.Size = New System.Drawing.Size(128, 22)
        Me.tsmi_Vizibilitate_SporConsumTransport.Tag = "Sporul consumului Transport"
        Me.tsmi_Vizibilitate_SporConsumTransport.Text = "Transport"
        '
        'tssep2
        '
        Me.tssep2.Name = "tssep2"
        Me.tssep2.Size = New System.Drawing.Size(286, 6)
        '
        'tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer
        '
        Me.tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer.DropDown = Me.cmsPretUnitarFaraSporDetaliatContainer
        Me.tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer.Name = "tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer.Tag = "Pret unitar detaliat resurse (fara spor)"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer.Text = "Pret unitar detaliat resurse (fara spor)"
        '
        'cmsPretUnitarFaraSporDetaliatContainer
        '
        Me.cmsPretUnitarFaraSporDetaliatContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Vizibilitate_PretUnitarTransportSantier, Me.tsmi_Vizibilitate_PretUnitarFaraSpor, Me.tsmi_Vizibilitate_PretUnitarFaraSporMaterial, Me.tsmi_Vizibilitate_PretUnitarFaraSporManopera, Me.tsmi_Vizibilitate_PretUnitarFaraSporUtilaj, Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport, Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA, Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht, Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier})
        Me.cmsPretUnitarFaraSporDetaliatContainer.Name = "cmsPretUnitarFaraSporDetaliatContainer"
        Me.cmsPretUnitarFaraSporDetaliatContainer.OwnerItem = Me.tsmi_Vizibilitate_PretUnitarFaraSporDetaliatContainer
        Me.cmsPretUnitarFaraSporDetaliatContainer.Size = New System.Drawing.Size(266, 202)
        '
        'tsmi_Vizibilitate_PretUnitarTransportSantier
        '
        Me.tsmi_Vizibilitate_PretUnitarTransportSantier.Name = "tsmi_Vizibilitate_PretUnitarTransportSantier"
        Me.tsmi_Vizibilitate_PretUnitarTransportSantier.Size = New System.Drawing.Size(265, 22)
        Me.tsmi_Vizibilitate_PretUnitarTransportSantier.Tag = "Pret unitar transport santier"
        Me.tsmi_Vizibilitate_PretUnitarTransportSantier.Text = "Pret unitar transport santier (editare)"
        '
        'tsmi_Vizibilitate_PretUnitarFaraSpor
        '
        Me.tsmi_Vizibilitate_PretUnitarFaraSpor.Name = "tsmi_Vizibilitate_PretUnitarFaraSpor"
        Me.tsmi_Vizibilitate_PretUnitarFaraSpor.Size = New System.Drawing.Size(265, 22)
        Me.tsmi_Vizibilitate_PretUnitarFaraSpor.Tag = "Pret unitar (fara spor)"
        Me.tsmi_Vizibilitate_PretUnitarFaraSpor.Text = "Pret unitar"
        '
        'tsmi_Vizibilitate_PretUnitarFaraSporMaterial
        '
        Me.tsmi_Vizibilitate_PretUnitarFaraSporMaterial.Name = "tsmi_Vizibilitate_PretUnitarFaraSporMaterial"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporMaterial.Size = New System.Drawing.Size(265, 22)
        Me.tsmi_Vizibilitate_PretUnitarFaraSporMaterial.Tag = "Pret unitar detaliat resurse (fara spor) Material"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporMaterial.Text = "Material"
        '
        'tsmi_Vizibilitate_PretUnitarFaraSporManopera
        '
        Me.tsmi_Vizibilitate_PretUnitarFaraSporManopera.Name = "tsmi_Vizibilitate_PretUnitarFaraSporManopera"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporManopera.Size = New System.Drawing.Size(265, 22)
        Me.tsmi_Vizibilitate_PretUnitarFaraSporManopera.Tag = "Pret unitar detaliat resurse (fara spor)Manopera"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporManopera.Text = "Manopera"
        '
        'tsmi_Vizibilitate_PretUnitarFaraSporUtilaj
        '
        Me.tsmi_Vizibilitate_PretUnitarFaraSporUtilaj.Name = "tsmi_Vizibilitate_PretUnitarFaraSporUtilaj"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporUtilaj.Size = New System.Drawing.Size(265, 22)
        Me.tsmi_Vizibilitate_PretUnitarFaraSporUtilaj.Tag = "Pret unitar detaliat resurse (fara spor)Utilaj"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporUtilaj.Text = "Utilaj"
        '
        'tsmi_Vizibilitate_PretUnitarFaraSporTransport
        '
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport.Name = "tsmi_Vizibilitate_PretUnitarFaraSporTransport"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport.Size = New System.Drawing.Size(265, 22)
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport.Tag = "Pret unitar detaliat resurse (fara spor)Transport"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport.Text = "Transport"
        '
        'tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA
        '
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA.Name = "tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA.Size = New System.Drawing.Size(265, 22)
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA.Tag = "Pret unitar detaliat resurse (fara spor)Transport Articole TRA"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA.Text = "Transport Articole TRA"
        '
        'tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht
        '
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht.Name = "tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht.Size = New System.Drawing.Size(265, 22)
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht.Tag = "Pret unitar detaliat resurse (fara spor)Transport Fraht"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht.Text = "Transport Fraht"
        '
        'tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier
        '
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier.Name = "tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier.Size = New System.Drawing.Size(265, 22)
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier.Tag = "Pret unitar detaliat resurse (fara spor)Transport Santier"
        Me.tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier.Text = "Transport Santier"
        '
        'tsmi_Vizibilitate_IndexContainer
        '
        Me.tsmi_Vizibilitate_IndexContainer.DropDown = Me.cmsIndexContainer
        Me.tsmi_Vizibilitate_IndexContainer.Name = "tsmi_Vizibilitate_IndexContainer"
        Me.tsmi_Vizibilitate_IndexContainer.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_IndexContainer.Tag = "Sporul pretului unitar"
        Me.tsmi_Vizibilitate_IndexContainer.Text = "Sporul pretului unitar"
        '
        'cmsIndexContainer
        '
        Me.cmsIndexContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Vizibilitate_IndexMaterial, Me.tsmi_Vizibilitate_IndexManopera, Me.tsmi_Vizibilitate_IndexUtilaj, Me.tsmi_Vizibilitate_IndexTransport, Me.tsmi_Vizibilitate_IndexSantier})
        Me.cmsIndexContainer.Name = "cmsIndexContainer"
        Me.cmsIndexContainer.OwnerItem = Me.tsmi_Vizibilitate_IndexContainer
        Me.cmsIndexContainer.Size = New System.Drawing.Size(129, 114)
        '
        'tsmi_Vizibilitate_IndexMaterial
        '
        Me.tsmi_Vizibilitate_IndexMaterial.Name = "tsmi_Vizibilitate_IndexMaterial"
        Me.tsmi_Vizibilitate_IndexMaterial.Size = New System.Drawing.Size(128, 22)
        Me.tsmi_Vizibilitate_IndexMaterial.Tag = "Sporul pretului unitar Material"
        Me.tsmi_Vizibilitate_IndexMaterial.Text = "Material"
        '
        'tsmi_Vizibilitate_IndexManopera
        '
        Me.tsmi_Vizibilitate_IndexManopera.Name = "tsmi_Vizibilitate_IndexManopera"
        Me.tsmi_Vizibilitate_IndexManopera.Size = New System.Drawing.Size(128, 22)
        Me.tsmi_Vizibilitate_IndexManopera.Tag = "Sporul pretului unitar Manopera"
        Me.tsmi_Vizibilitate_IndexManopera.Text = "Manopera"
        '
        'tsmi_Vizibilitate_IndexUtilaj
        '
        Me.tsmi_Vizibilitate_IndexUtilaj.Name = "tsmi_Vizibilitate_IndexUtilaj"
        Me.tsmi_Vizibilitate_IndexUtilaj.Size = New System.Drawing.Size(128, 22)
        Me.tsmi_Vizibilitate_IndexUtilaj.Tag = "Sporul pretului unitar Utilaj"
        Me.tsmi_Vizibilitate_IndexUtilaj.Text = "Utilaj"
        '
        'tsmi_Vizibilitate_IndexTransport
        '
        Me.tsmi_Vizibilitate_IndexTransport.Name = "tsmi_Vizibilitate_IndexTransport"
        Me.tsmi_Vizibilitate_IndexTransport.Size = New System.Drawing.Size(128, 22)
        Me.tsmi_Vizibilitate_IndexTransport.Tag = "Sporul pretului unitar Transport"
        Me.tsmi_Vizibilitate_IndexTransport.Text = "Transport"
        '
        'tsmi_Vizibilitate_IndexSantier
        '
        Me.tsmi_Vizibilitate_IndexSantier.Name = "tsmi_Vizibilitate_IndexSantier"
        Me.tsmi_Vizibilitate_IndexSantier.Size = New System.Drawing.Size(128, 22)
        Me.tsmi_Vizibilitate_IndexSantier.Tag = "Sporul pretului unitar Santier"
        Me.tsmi_Vizibilitate_IndexSantier.Text = "Santier"
        '
        'tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer
        '
        Me.tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer.DropDown = Me.cmsPretUnitarCuSporDetaliatContainer
        Me.tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer.Name = "tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer"
        Me.tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer.Tag = "Pret Unitar detaliat resurse (inclusiv spor)"
        Me.tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer.Text = "Pret Unitar detaliat resurse (inclusiv spor)"
        '
        'cmsPretUnitarCuSporDetaliatContainer
        '
        Me.cmsPretUnitarCuSporDetaliatContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Vizibilitate_PretUnitarCuSpor, Me.tsmi_Vizibilitate_PretUnitarCuSporMaterial, Me.tsmi_Vizibilitate_PretUnitarCuSporManopera, Me.tsmi_Vizibilitate_PretUnitarCuSporUtilaj, Me.tsmi_Vizibilitate_PretUnitarCuSporTransport, Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA, Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht, Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier})
        Me.cmsPretUnitarCuSporDetaliatContainer.Name = "cmsPretUnitarCuSporDetaliatContainer"
        Me.cmsPretUnitarCuSporDetaliatContainer.OwnerItem = Me.tsmi_Vizibilitate_PretUnitarCuSporDetaliatContainer
        Me.cmsPretUnitarCuSporDetaliatContainer.Size = New System.Drawing.Size(195, 180)
        '
        'tsmi_Vizibilitate_PretUnitarCuSpor
        '
        Me.tsmi_Vizibilitate_PretUnitarCuSpor.Checked = True
        Me.tsmi_Vizibilitate_PretUnitarCuSpor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_PretUnitarCuSpor.Name = "tsmi_Vizibilitate_PretUnitarCuSpor"
        Me.tsmi_Vizibilitate_PretUnitarCuSpor.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretUnitarCuSpor.Tag = "Pret unitar (inclusiv spor)"
        Me.tsmi_Vizibilitate_PretUnitarCuSpor.Text = "Pret unitar"
        '
        'tsmi_Vizibilitate_PretUnitarCuSporMaterial
        '
        Me.tsmi_Vizibilitate_PretUnitarCuSporMaterial.Name = "tsmi_Vizibilitate_PretUnitarCuSporMaterial"
        Me.tsmi_Vizibilitate_PretUnitarCuSporMaterial.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretUnitarCuSporMaterial.Tag = "Pret Unitar detaliat resurse (inclusiv spor) Material"
        Me.tsmi_Vizibilitate_PretUnitarCuSporMaterial.Text = "Material"
        '
        'tsmi_Vizibilitate_PretUnitarCuSporManopera
        '
        Me.tsmi_Vizibilitate_PretUnitarCuSporManopera.Name = "tsmi_Vizibilitate_PretUnitarCuSporManopera"
        Me.tsmi_Vizibilitate_PretUnitarCuSporManopera.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretUnitarCuSporManopera.Tag = "Pret Unitar detaliat resurse (inclusiv spor) Manopera"
        Me.tsmi_Vizibilitate_PretUnitarCuSporManopera.Text = "Manopera"
        '
        'tsmi_Vizibilitate_PretUnitarCuSporUtilaj
        '
        Me.tsmi_Vizibilitate_PretUnitarCuSporUtilaj.Name = "tsmi_Vizibilitate_PretUnitarCuSporUtilaj"
        Me.tsmi_Vizibilitate_PretUnitarCuSporUtilaj.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretUnitarCuSporUtilaj.Tag = "Pret Unitar detaliat resurse (inclusiv spor) Utilaj"
        Me.tsmi_Vizibilitate_PretUnitarCuSporUtilaj.Text = "Utilaj"
        '
        'tsmi_Vizibilitate_PretUnitarCuSporTransport
        '
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport.Name = "tsmi_Vizibilitate_PretUnitarCuSporTransport"
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport.Tag = "Pret Unitar detaliat resurse (inclusiv spor) Transport"
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport.Text = "Transport"
        '
        'tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA
        '
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA.Name = "tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA"
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA.Tag = "Pret Unitar detaliat resurse (inclusiv spor) Transport Articole TRA"
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA.Text = "Transport Articole TRA"
        '
        'tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht
        '
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht.Name = "tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht"
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht.Tag = "Pret Unitar detaliat resurse (inclusiv spor) Transport Fraht"
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht.Text = "Transport Fraht"
        '
        'tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier
        '
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier.Name = "tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier"
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier.Tag = "Pret Unitar detaliat resurse (inclusiv spor) Transport Santier"
        Me.tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier.Text = "Transport Santier"
        '
        'tsmi_Vizibilitate_PretTotalContainer
        '
        Me.tsmi_Vizibilitate_PretTotalContainer.DropDown = Me.cmsPretTotalContainer
        Me.tsmi_Vizibilitate_PretTotalContainer.Name = "tsmi_Vizibilitate_PretTotalContainer"
        Me.tsmi_Vizibilitate_PretTotalContainer.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_PretTotalContainer.Tag = "Valoare totala detaliata articole"
        Me.tsmi_Vizibilitate_PretTotalContainer.Text = "Valoare totala detaliata articole"
        '
        'cmsPretTotalContainer
        '
        Me.cmsPretTotalContainer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Vizibilitate_PretTotal, Me.tsmi_Vizibilitate_PretTotalMateriale, Me.tsmi_Vizibilitate_PretTotalManopera, Me.tsmi_Vizibilitate_PretTotalUtilaj, Me.tsmi_Vizibilitate_PretTotalTransport, Me.tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA, Me.tsmi_Vizibilitate_PretTotalTransport_Fraht, Me.tsmi_Vizibilitate_PretTotalTransport_Santier})
        Me.cmsPretTotalContainer.Name = "cmsPretUnitarCuSporDetaliatContainer"
        Me.cmsPretTotalContainer.OwnerItem = Me.tsmi_Vizibilitate_PretTotalContainer
        Me.cmsPretTotalContainer.Size = New System.Drawing.Size(195, 180)
        '
        'tsmi_Vizibilitate_PretTotal
        '
        Me.tsmi_Vizibilitate_PretTotal.Checked = True
        Me.tsmi_Vizibilitate_PretTotal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_PretTotal.Name = "tsmi_Vizibilitate_PretTotal"
        Me.tsmi_Vizibilitate_PretTotal.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretTotal.Tag = "Valoare totala articole"
        Me.tsmi_Vizibilitate_PretTotal.Text = "Valoare totala articole"
        '
        'tsmi_Vizibilitate_PretTotalMateriale
        '
        Me.tsmi_Vizibilitate_PretTotalMateriale.Name = "tsmi_Vizibilitate_PretTotalMateriale"
        Me.tsmi_Vizibilitate_PretTotalMateriale.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretTotalMateriale.Tag = "Valoare totala detaliata articole Material"
        Me.tsmi_Vizibilitate_PretTotalMateriale.Text = "Material"
        '
        'tsmi_Vizibilitate_PretTotalManopera
        '
        Me.tsmi_Vizibilitate_PretTotalManopera.Name = "tsmi_Vizibilitate_PretTotalManopera"
        Me.tsmi_Vizibilitate_PretTotalManopera.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretTotalManopera.Tag = "Valoare totala detaliata articole Manopera"
        Me.tsmi_Vizibilitate_PretTotalManopera.Text = "Manopera"
        '
        'tsmi_Vizibilitate_PretTotalUtilaj
        '
        Me.tsmi_Vizibilitate_PretTotalUtilaj.Name = "tsmi_Vizibilitate_PretTotalUtilaj"
        Me.tsmi_Vizibilitate_PretTotalUtilaj.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretTotalUtilaj.Tag = "Valoare totala detaliata articole Utilaj"
        Me.tsmi_Vizibilitate_PretTotalUtilaj.Text = "Utilaj"
        '
        'tsmi_Vizibilitate_PretTotalTransport
        '
        Me.tsmi_Vizibilitate_PretTotalTransport.Name = "tsmi_Vizibilitate_PretTotalTransport"
        Me.tsmi_Vizibilitate_PretTotalTransport.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretTotalTransport.Tag = "Valoare totala detaliata articole Transport"
        Me.tsmi_Vizibilitate_PretTotalTransport.Text = "Transport"
        '
        'tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA
        '
        Me.tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA.Name = "tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA"
        Me.tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA.Tag = "Valoare totala detaliata articole Transport Articole TRA"
        Me.tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA.Text = "Transport Articole TRA"
        '
        'tsmi_Vizibilitate_PretTotalTransport_Fraht
        '
        Me.tsmi_Vizibilitate_PretTotalTransport_Fraht.Name = "tsmi_Vizibilitate_PretTotalTransport_Fraht"
        Me.tsmi_Vizibilitate_PretTotalTransport_Fraht.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretTotalTransport_Fraht.Tag = "Valoare totala detaliata articole Transport Fraht"
        Me.tsmi_Vizibilitate_PretTotalTransport_Fraht.Text = "Transport Fraht"
        '
        'tsmi_Vizibilitate_PretTotalTransport_Santier
        '
        Me.tsmi_Vizibilitate_PretTotalTransport_Santier.Name = "tsmi_Vizibilitate_PretTotalTransport_Santier"
        Me.tsmi_Vizibilitate_PretTotalTransport_Santier.Size = New System.Drawing.Size(194, 22)
        Me.tsmi_Vizibilitate_PretTotalTransport_Santier.Tag = "Valoare totala detaliata articole Transport Santier"
        Me.tsmi_Vizibilitate_PretTotalTransport_Santier.Text = "Transport Santier"
        '
        'tsmi_Vizibilitate_Pondere
        '
        Me.tsmi_Vizibilitate_Pondere.Name = "tsmi_Vizibilitate_Pondere"
        Me.tsmi_Vizibilitate_Pondere.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Pondere.Tag = "Pondere"
        Me.tsmi_Vizibilitate_Pondere.Text = "Pondere"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(286, 6)
        '
        'tsmi_Vizibilitate_NoteDeSubsol
        '
        Me.tsmi_Vizibilitate_NoteDeSubsol.Name = "tsmi_Vizibilitate_NoteDeSubsol"
        Me.tsmi_Vizibilitate_NoteDeSubsol.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_NoteDeSubsol.Tag = "Note de subsol"
        Me.tsmi_Vizibilitate_NoteDeSubsol.Text = "Note de subsol"
        '
        'tsmi_Vizibilitate_ObservatiiInterne
        '
        Me.tsmi_Vizibilitate_ObservatiiInterne.Name = "tsmi_Vizibilitate_ObservatiiInterne"
        Me.tsmi_Vizibilitate_ObservatiiInterne.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_ObservatiiInterne.Tag = "Observatii Interne"
        Me.tsmi_Vizibilitate_ObservatiiInterne.Text = "Observatii Interne"
        '
        'tsmi_Vizibilitate_Explicitat
        '
        Me.tsmi_Vizibilitate_Explicitat.Checked = True
        Me.tsmi_Vizibilitate_Explicitat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_Vizibilitate_Explicitat.Name = "tsmi_Vizibilitate_Explicitat"
        Me.tsmi_Vizibilitate_Explicitat.Size = New System.Drawing.Size(289, 22)
        Me.tsmi_Vizibilitate_Explicitat.Tag = "Articol explicitat in raport"
        Me.tsmi_Vizibilitate_Explicitat.Text = "Articol explicitat in raport"
        '
        'tssep3
        '
        Me.tssep3.Name = "tssep3"
        Me.tssep3.Size = New System.Drawing.Size(286, 6)
        Me.tssep3.Tag = "G"
        '
        'tsmiPanouRecapitulatie
        '
        Me.tsmiPanouRecapitulatie.Name = "tsmiPanouRecapitulatie"
        Me.tsmiPanouRecapitulatie.Size = New System.Drawing.Size(289, 22)
        Me.tsmiPanouRecapitulatie.Tag = "Panou recapitulatie"
        Me.tsmiPanouRecapitulatie.Text = "Panou recapitulatie"
        '
        'tsmiPanouTotaluri
        '
        Me.tsmiPanouTotaluri.DropDown = Me.cmsTotaluri
        Me.tsmiPanouTotaluri.Name = "tsmiPanouTotaluri"
        Me.tsmiPanouTotaluri.Size = New System.Drawing.Size(289, 22)
        Me.tsmiPanouTotaluri.Tag = "Panou totaluri"
        Me.tsmiPanouTotaluri.Text = "Panou totaluri"
        '
        'cmsTotaluri
        '
        Me.cmsTotaluri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAfiseazaLinii, Me.tsmiAfiseazaColoane})
        Me.cmsTotaluri.Name = "cmsTotaluri"
        Me.cmsTotaluri.OwnerItem = Me.tsmiPanouTotaluri
        Me.cmsTotaluri.Size = New System.Drawing.Size(165, 48)
        '
        'tsmiAfiseazaLinii
        '
        Me.tsmiAfiseazaLinii.DropDown = Me.cmsTotaluriAfiseazaLinii
        Me.tsmiAfiseazaLinii.Name = "tsmiAfiseazaLinii"
        Me.tsmiAfiseazaLinii.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAfiseazaLinii.Tag = "Afiseaza Linii"
        Me.tsmiAfiseazaLinii.Text = "Afiseaza Linii"
        '
        'cmsTotaluriAfiseazaLinii
        '
        Me.cmsTotaluriAfiseazaLinii.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestLiniiToolStripMenuItem})
        Me.cmsTotaluriAfiseazaLinii.Name = "cmsTotaluri"
        Me.cmsTotaluriAfiseazaLinii.OwnerItem = Me.tsmiAfiseazaLinii
        Me.cmsTotaluriAfiseazaLinii.Size = New System.Drawing.Size(116, 26)
        '
        'TestLiniiToolStripMenuItem
        '
        Me.TestLiniiToolStripMenuItem.Name = "TestLiniiToolStripMenuItem"
        Me.TestLiniiToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.TestLiniiToolStripMenuItem.Text = "testLinii"
        '
        'tsmiAfiseazaColoane
        '
        Me.tsmiAfiseazaColoane.DropDown = Me.cmsTotaluriAfiseazaColoane
        Me.tsmiAfiseazaColoane.Name = "tsmiAfiseazaColoane"
        Me.tsmiAfiseazaColoane.Size = New System.Drawing.Size(164, 22)
        Me.tsmiAfiseazaColoane.Tag = "Afiseaza Coloane"
        Me.tsmiAfiseazaColoane.Text = "Afiseaza Coloane"
        '
        'cmsTotaluriAfiseazaColoane
        '
        Me.cmsTotaluriAfiseazaColoane.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestColoaneToolStripMenuItem})
        Me.cmsTotaluriAfiseazaColoane.Name = "cmsTotaluri"
        Me.cmsTotaluriAfiseazaColoane.OwnerItem = Me.tsmiAfiseazaColoane
        Me.cmsTotaluriAfiseazaColoane.Size = New System.Drawing.Size(138, 26)
        '
        'TestColoaneToolStripMenuItem
        '
        Me.TestColoaneToolStripMenuItem.Name = "TestColoaneToolStripMenuItem"
        Me.TestColoaneToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.TestColoaneToolStripMenuItem.Text = "testColoane"
        '
        'tsmiPanouActualizariDecontare
        '
        Me.tsmiPanouActualizariDecontare.Name = "tsmiPanouActualizariDecontare"
        Me.tsmiPanouActualizariDecontare.Size = New System.Drawing.Size(289, 22)
        Me.tsmiPanouActualizariDecontare.Tag = "Panou actualizari decontare"
        Me.tsmiPanouActualizariDecontare.Text = "Panou actualizari decontare"
        Me.tsmiPanouActualizariDecontare.Visible = False
        '
        'tssep4
        '
        Me.tssep4.Name = "tssep4"
        Me.tssep4.Size = New System.Drawing.Size(286, 6)
        '
        'tsmiSalvareSetariColoane
        '
        Me.tsmiSalvareSetariColoane.Name = "tsmiSalvareSetariColoane"
        Me.tsmiSalvareSetariColoane.Size = New System.Drawing.Size(289, 22)
        Me.tsmiSalvareSetariColoane.Tag = "Salvare setari coloane"
        Me.tsmiSalvareSetariColoane.Text = "Salvare setari coloane"
        '
        'AscunsToolStripMenuItem
        '
        Me.AscunsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem})
        Me.AscunsToolStripMenuItem.Name = "AscunsToolStripMenuItem"
        Me.AscunsToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.AscunsToolStripMenuItem.Text = "Ascuns"
        Me.AscunsToolStripMenuItem.Visible = False
        '
        'AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem
        '
        Me.AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem.Name = "AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem"
        Me.AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem.Size = New System.Drawing.Size(366, 22)
        Me.AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem.Text = "Afiseaza panou coduri si alte detalii"
        '
        'ctmPaste
        '
        Me.ctmPaste.DropDown = Me.cmsOptiuniPaste
        Me.ctmPaste.Enabled = False
        Me.ctmPaste.Image = My.Resources.Resources.Editare_PASTE
        Me.ctmPaste.Name = "ctmPaste"
        Me.ctmPaste.ShortcutKeyDisplayString = ""
        Me.ctmPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ctmPaste.Size = New System.Drawing.Size(218, 22)
        Me.ctmPaste.Text = "Paste"
        '
        'btnCalculInves
        '
        Me.btnCalculInves.AutoSize = False
        Me.btnCalculInves.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCalculInves.DropDown = Me.cmsCalculSporuri
        Me.btnCalculInves.Image = My.Resources.Resources.Vizualizare_PreluareFormula
        Me.btnCalculInves.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalculInves.Name = "btnCalculInves"
        Me.btnCalculInves.Size = New System.Drawing.Size(44, 36)
        Me.btnCalculInves.Text = "Calcul invers"
        Me.btnCalculInves.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnOptiuniCalculare
        '
        Me.tsbtnOptiuniCalculare.AutoSize = False
        Me.tsbtnOptiuniCalculare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.tsbtnOptiuniCalculare.DropDown = Me.cmsOptiuniCalculare
        Me.tsbtnOptiuniCalculare.Image = My.Resources.Resources.Vizualizare_Calculare
        Me.tsbtnOptiuniCalculare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOptiuniCalculare.Name = "tsbtnOptiuniCalculare"
        Me.tsbtnOptiuniCalculare.Size = New System.Drawing.Size(10, 36)
        '
        'tsddbRapoarteDeviz
        '
        Me.tsddbRapoarteDeviz.AutoSize = False
        Me.tsddbRapoarteDeviz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsddbRapoarteDeviz.DropDown = Me.cmsRapoarteDeviz
        Me.tsddbRapoarteDeviz.Image = My.Resources.Resources.General_Printer
        Me.tsddbRapoarteDeviz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbRapoarteDeviz.Name = "tsddbRapoarteDeviz"
        Me.tsddbRapoarteDeviz.Size = New System.Drawing.Size(42, 36)
        Me.tsddbRapoarteDeviz.Text = "Rapoarte"
        Me.tsddbRapoarteDeviz.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmsDeviz
        '
        Me.cmsDeviz.AllowMerge = False
        Me.cmsDeviz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.cmnInlocuire, Me.tsmiIncadrare, Me.cmnScadRes, Me.ResursaDinListaToolStripMenuItem, Me.ToolStripSeparator10, Me.ctmCut, Me.ctmCopy, Me.ctmPaste, Me.ctmStergArticol, Me.ctmModPoz, Me.tstbModificPozitie, Me.MenuItem2, Me.tsmiGrupareNC, Me.DegrupareToolStripMenuItem, Me.tsmiCalculCantitate, Me.tsmiPreiaGreutate, Me.tsmiEditareReteta, Me.tsmiSetare, Me.ToolStripMenuItem4, Me.ToolStripDropDownButton1, Me.ToolStripMenuItem6, Me.ctmReindexarePozitii, Me.tsmiSetareParametriiNormaCompusa, Me.tsmiArticol, Me.ctmCalcul, Me.tsmiComenziAlias, Me.tsmiUtile})
        Me.cmsDeviz.Name = "ctmDeviz"
        Me.cmsDeviz.Size = New System.Drawing.Size(219, 597)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnAdaugareArticol, Me.tsmiAdaugareSF, Me.tsmiaddArtGen, Me.ctmAdaugDinLista})
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.Editare_Adaugare
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem2.Text = "Adaugare"
        '
        'cmnAdaugareArticol
        '
        Me.cmnAdaugareArticol.Image = My.Resources.Resources.EditorDeviz_Adaugare_ArticolSurse
        Me.cmnAdaugareArticol.Name = "cmnAdaugareArticol"
        Me.cmnAdaugareArticol.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmnAdaugareArticol.Size = New System.Drawing.Size(198, 22)
        Me.cmnAdaugareArticol.Text = "Articol"
        '
        'tsmiAdaugareSF
        '
        Me.tsmiAdaugareSF.Image = My.Resources.Resources.EditorDeviz_Adaugare_StadiuFizic
        Me.tsmiAdaugareSF.Name = "tsmiAdaugareSF"
        Me.tsmiAdaugareSF.Size = New System.Drawing.Size(198, 22)
        Me.tsmiAdaugareSF.Text = "Stadiu fizic"
        '
        'tsmiaddArtGen
        '
        Me.tsmiaddArtGen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdaugare1ArticolGeneric, Me.tsmiAdaugare10ArticoleGenerice, Me.tstbAdaugareNumarArticoleGenerice})
        Me.tsmiaddArtGen.Image = My.Resources.Resources.EditorDeviz_Adaugare_ArticolGeneric
        Me.tsmiaddArtGen.Name = "tsmiaddArtGen"
        Me.tsmiaddArtGen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.tsmiaddArtGen.ShowShortcutKeys = False
        Me.tsmiaddArtGen.Size = New System.Drawing.Size(198, 22)
        Me.tsmiaddArtGen.Text = "Articol generic"
        '
        'tsmiAdaugare1ArticolGeneric
        '
        Me.tsmiAdaugare1ArticolGeneric.Name = "tsmiAdaugare1ArticolGeneric"
        Me.tsmiAdaugare1ArticolGeneric.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.tsmiAdaugare1ArticolGeneric.Size = New System.Drawing.Size(226, 22)
        Me.tsmiAdaugare1ArticolGeneric.Text = "1 Articol generic"
        '
        'tsmiAdaugare10ArticoleGenerice
        '
        Me.tsmiAdaugare10ArticoleGenerice.Name = "tsmiAdaugare10ArticoleGenerice"
        Me.tsmiAdaugare10ArticoleGenerice.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.tsmiAdaugare10ArticoleGenerice.Size = New System.Drawing.Size(226, 22)
        Me.tsmiAdaugare10ArticoleGenerice.Text = "10 Articole generice"
        '
        'tstbAdaugareNumarArticoleGenerice
        '
        Me.tstbAdaugareNumarArticoleGenerice.Name = "tstbAdaugareNumarArticoleGenerice"
        Me.tstbAdaugareNumarArticoleGenerice.Size = New System.Drawing.Size(100, 23)
        Me.tstbAdaugareNumarArticoleGenerice.Text = "10"
        '
        'ctmAdaugDinLista
        '
        Me.ctmAdaugDinLista.Image = My.Resources.Resources.EditorDeviz_Adaugare_ResursaDinLista
        Me.ctmAdaugDinLista.Name = "ctmAdaugDinLista"
        Me.ctmAdaugDinLista.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.ctmAdaugDinLista.Size = New System.Drawing.Size(198, 22)
        Me.ctmAdaugDinLista.Text = "Resursa din lista"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnInserareArticol, Me.cmnInserareStadiuFizic, Me.cmnInserareArticolGeneric})
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.Editare_Inserare
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem3.Text = "Inserare"
        '
        'cmnInserareArticol
        '
        Me.cmnInserareArticol.Image = My.Resources.Resources.EditorDeviz_Adaugare_ArticolSurse
        Me.cmnInserareArticol.Name = "cmnInserareArticol"
        Me.cmnInserareArticol.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.cmnInserareArticol.Size = New System.Drawing.Size(160, 22)
        Me.cmnInserareArticol.Text = "Articol"
        '
        'cmnInserareStadiuFizic
        '
        Me.cmnInserareStadiuFizic.Image = My.Resources.Resources.EditorDeviz_Adaugare_StadiuFizic
        Me.cmnInserareStadiuFizic.Name = "cmnInserareStadiuFizic"
        Me.cmnInserareStadiuFizic.Size = New System.Drawing.Size(160, 22)
        Me.cmnInserareStadiuFizic.Text = "Stadiu fizic"
        '
        'cmnInserareArticolGeneric
        '
        Me.cmnInserareArticolGeneric.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiInserare1ArticolGeneric, Me.tsmiInserare10ArticoleGenerice, Me.tstbInserareNumarArticoleGenerice})
        Me.cmnInserareArticolGeneric.Image = My.Resources.Resources.EditorDeviz_Adaugare_ArticolGeneric
        Me.cmnInserareArticolGeneric.Name = "cmnInserareArticolGeneric"
        Me.cmnInserareArticolGeneric.Size = New System.Drawing.Size(160, 22)
        Me.cmnInserareArticolGeneric.Text = "Articol generic"
        '
        'tsmiInserare1ArticolGeneric
        '
        Me.tsmiInserare1ArticolGeneric.Name = "tsmiInserare1ArticolGeneric"
        Me.tsmiInserare1ArticolGeneric.Size = New System.Drawing.Size(178, 22)
        Me.tsmiInserare1ArticolGeneric.Text = "1 Articol generic"
        '
        'tsmiInserare10ArticoleGenerice
        '
        Me.tsmiInserare10ArticoleGenerice.Name = "tsmiInserare10ArticoleGenerice"
        Me.tsmiInserare10ArticoleGenerice.Size = New System.Drawing.Size(178, 22)
        Me.tsmiInserare10ArticoleGenerice.Text = "10 Articole generice"
        '
        'tstbInserareNumarArticoleGenerice
        '
        Me.tstbInserareNumarArticoleGenerice.Name = "tstbInserareNumarArticoleGenerice"
        Me.tstbInserareNumarArticoleGenerice.Size = New System.Drawing.Size(100, 23)
        Me.tstbInserareNumarArticoleGenerice.Text = "10"
        '
        'cmnInlocuire
        '
        Me.cmnInlocuire.Image = My.Resources.Resources.Editare_Inlocuire
        Me.cmnInlocuire.Name = "cmnInlocuire"
        Me.cmnInlocuire.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.cmnInlocuire.Size = New System.Drawing.Size(218, 22)
        Me.cmnInlocuire.Text = "Inlocuire"
        '
        'tsmiIncadrare
        '
        Me.tsmiIncadrare.Image = My.Resources.Resources.EditorDeviz_Incadrare
        Me.tsmiIncadrare.Name = "tsmiIncadrare"
        Me.tsmiIncadrare.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.tsmiIncadrare.Size = New System.Drawing.Size(218, 22)
        Me.tsmiIncadrare.Text = "Incadrare"
        '
        'cmnScadRes
        '
        Me.cmnScadRes.Enabled = False
        Me.cmnScadRes.Image = My.Resources.Resources.Editare_Scadere
        Me.cmnScadRes.Name = "cmnScadRes"
        Me.cmnScadRes.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.cmnScadRes.Size = New System.Drawing.Size(218, 22)
        Me.cmnScadRes.Text = "Scad explicit"
        '
        'ResursaDinListaToolStripMenuItem
        '
        Me.ResursaDinListaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncludeInRetetaArticoluluiToolStripMenuItem, Me.ExpliciteazaResursaToolStripMenuItem})
        Me.ResursaDinListaToolStripMenuItem.Name = "ResursaDinListaToolStripMenuItem"
        Me.ResursaDinListaToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ResursaDinListaToolStripMenuItem.Text = "Resursa din lista/reteta"
        '
        'IncludeInRetetaArticoluluiToolStripMenuItem
        '
        Me.IncludeInRetetaArticoluluiToolStripMenuItem.Name = "IncludeInRetetaArticoluluiToolStripMenuItem"
        Me.IncludeInRetetaArticoluluiToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.IncludeInRetetaArticoluluiToolStripMenuItem.Text = "Include in reteta articolului"
        '
        'ExpliciteazaResursaToolStripMenuItem
        '
        Me.ExpliciteazaResursaToolStripMenuItem.Name = "ExpliciteazaResursaToolStripMenuItem"
        Me.ExpliciteazaResursaToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ExpliciteazaResursaToolStripMenuItem.Text = "Expliciteaza resursa"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(215, 6)
        '
        'ctmCut
        '
        Me.ctmCut.Image = My.Resources.Resources.Editare_CUT
        Me.ctmCut.Name = "ctmCut"
        Me.ctmCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ctmCut.Size = New System.Drawing.Size(218, 22)
        Me.ctmCut.Text = "Cut"
        '
        'ctmCopy
        '
        Me.ctmCopy.Image = My.Resources.Resources.Editare_COPY
        Me.ctmCopy.Name = "ctmCopy"
        Me.ctmCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ctmCopy.Size = New System.Drawing.Size(218, 22)
        Me.ctmCopy.Text = "Copy"
        '
        'ctmStergArticol
        '
        Me.ctmStergArticol.Image = My.Resources.Resources.Editare_DELETE
        Me.ctmStergArticol.Name = "ctmStergArticol"
        Me.ctmStergArticol.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.ctmStergArticol.Size = New System.Drawing.Size(218, 22)
        Me.ctmStergArticol.Text = "Stergere"
        '
        'ctmModPoz
        '
        Me.ctmModPoz.Image = My.Resources.Resources.Editare_Pozitie
        Me.ctmModPoz.Name = "ctmModPoz"
        Me.ctmModPoz.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ctmModPoz.Size = New System.Drawing.Size(218, 22)
        Me.ctmModPoz.Text = "Modific pozitie"
        '
        'tstbModificPozitie
        '
        Me.tstbModificPozitie.ForeColor = System.Drawing.Color.Gray
        Me.tstbModificPozitie.Name = "tstbModificPozitie"
        Me.tstbModificPozitie.Size = New System.Drawing.Size(115, 23)
        Me.tstbModificPozitie.Tag = "Mutare in pozitia: "
        Me.tstbModificPozitie.Visible = False
        '
        'MenuItem2
        '
        Me.MenuItem2.Name = "MenuItem2"
        Me.MenuItem2.Size = New System.Drawing.Size(215, 6)
        '
        'tsmiGrupareNC
        '
        Me.tsmiGrupareNC.Image = My.Resources.Resources.Diverse_Grupare
        Me.tsmiGrupareNC.Name = "tsmiGrupareNC"
        Me.tsmiGrupareNC.Size = New System.Drawing.Size(218, 22)
        Me.tsmiGrupareNC.Text = "Grupare"
        '
        'DegrupareToolStripMenuItem
        '
        Me.DegrupareToolStripMenuItem.Image = My.Resources.Resources.Diverse_Degrupare
        Me.DegrupareToolStripMenuItem.Name = "DegrupareToolStripMenuItem"
        Me.DegrupareToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.DegrupareToolStripMenuItem.Text = "Degrupare"
        '
        'tsmiCalculCantitate
        '
        Me.tsmiCalculCantitate.Image = My.Resources.Resources.Editare_CalculCantitate
        Me.tsmiCalculCantitate.Name = "tsmiCalculCantitate"
        Me.tsmiCalculCantitate.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.tsmiCalculCantitate.Size = New System.Drawing.Size(218, 22)
        Me.tsmiCalculCantitate.Text = "Calcul cantitate"
        '
        'tsmiPreiaGreutate
        '
        Me.tsmiPreiaGreutate.Image = My.Resources.Resources.Diverse_Comment
        Me.tsmiPreiaGreutate.Name = "tsmiPreiaGreutate"
        Me.tsmiPreiaGreutate.Size = New System.Drawing.Size(218, 22)
        Me.tsmiPreiaGreutate.Text = "Preluare greutate"
        '
        'tsmiEditareReteta
        '
        Me.tsmiEditareReteta.Image = My.Resources.Resources.EditorDeviz_SelectareArticoleGenerice
        Me.tsmiEditareReteta.Name = "tsmiEditareReteta"
        Me.tsmiEditareReteta.Size = New System.Drawing.Size(218, 22)
        Me.tsmiEditareReteta.Text = "Editare articol"
        '
        'tsmiSetare
        '
        Me.tsmiSetare.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSetareSimbol, Me.tsmiSetareDenumire, Me.tsmiSetareUM, Me.tsmiSetareSpor, Me.tsmiSetareIndex, Me.tsmiSetareNumarPuncte, Me.tsmiSetareCantitate, Me.tsmiSetareCantitateDecont, Me.tsmiSetareCantitateTotala, Me.tsmiSetarePretTransportSantier, Me.tsmiSetareNotaDeSubsol, Me.tsmiSetareObservatiiInterne})
        Me.tsmiSetare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiSetare.Name = "tsmiSetare"
        Me.tsmiSetare.Size = New System.Drawing.Size(218, 22)
        Me.tsmiSetare.Text = "Editare multipla"
        '
        'tsmiSetareSimbol
        '
        Me.tsmiSetareSimbol.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiSetareSimbol.Name = "tsmiSetareSimbol"
        Me.tsmiSetareSimbol.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareSimbol.Text = "Simbol"
        '
        'tsmiSetareDenumire
        '
        Me.tsmiSetareDenumire.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiSetareDenumire.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tsmiSetareDenumire.Name = "tsmiSetareDenumire"
        Me.tsmiSetareDenumire.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareDenumire.Text = "Denumire"
        '
        'tsmiSetareUM
        '
        Me.tsmiSetareUM.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiSetareUM.Name = "tsmiSetareUM"
        Me.tsmiSetareUM.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareUM.Text = "UM"
        '
        'tsmiSetareSpor
        '
        Me.tsmiSetareSpor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSetareSporToate, Me.tsmiSetareSporMaterial, Me.tsmiSetareSporManopera, Me.tsmiSetareSporUtilaj, Me.tsmiSetareSporTransport, Me.tsmiResetareSporuri})
        Me.tsmiSetareSpor.Image = CType(resources.GetObject("tsmiSetareSpor.Image"), System.Drawing.Image)
        Me.tsmiSetareSpor.Name = "tsmiSetareSpor"
        Me.tsmiSetareSpor.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareSpor.Text = "Spor"
        '
        'tsmiSetareSporToate
        '
        Me.tsmiSetareSporToate.Name = "tsmiSetareSporToate"
        Me.tsmiSetareSporToate.Size = New System.Drawing.Size(159, 22)
        Me.tsmiSetareSporToate.Text = "Toate"
        '
        'tsmiSetareSporMaterial
        '
        Me.tsmiSetareSporMaterial.Image = My.Resources.Resources.Resurse_1_Material
        Me.tsmiSetareSporMaterial.Name = "tsmiSetareSporMaterial"
    End Sub

End Class
