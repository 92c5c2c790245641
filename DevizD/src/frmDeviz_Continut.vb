Option Compare Text

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Declarari Componente"
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeviz))
        '
        'tsmiSetareSporMaterial
        '
        Me.tsmiSetareSporMaterial.Size = New System.Drawing.Size(159, 22)
        Me.tsmiSetareSporMaterial.Text = "Material"
        '
        'tsmiSetareSporManopera
        '
        Me.tsmiSetareSporManopera.Image = My.Resources.Resources.Resurse_2_Manopera
        Me.tsmiSetareSporManopera.Name = "tsmiSetareSporManopera"
        Me.tsmiSetareSporManopera.Size = New System.Drawing.Size(159, 22)
        Me.tsmiSetareSporManopera.Text = "Manopera"
        '
        'tsmiSetareSporUtilaj
        '
        Me.tsmiSetareSporUtilaj.Image = My.Resources.Resources.Resurse_3_Utilaj
        Me.tsmiSetareSporUtilaj.Name = "tsmiSetareSporUtilaj"
        Me.tsmiSetareSporUtilaj.Size = New System.Drawing.Size(159, 22)
        Me.tsmiSetareSporUtilaj.Text = "Utilaj"
        '
        'tsmiSetareSporTransport
        '
        Me.tsmiSetareSporTransport.Image = My.Resources.Resources.Resurse_4_Transport
        Me.tsmiSetareSporTransport.Name = "tsmiSetareSporTransport"
        Me.tsmiSetareSporTransport.Size = New System.Drawing.Size(159, 22)
        Me.tsmiSetareSporTransport.Text = "Transport"
        '
        'tsmiResetareSporuri
        '
        Me.tsmiResetareSporuri.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmiResetareSporuri.Name = "tsmiResetareSporuri"
        Me.tsmiResetareSporuri.Size = New System.Drawing.Size(159, 22)
        Me.tsmiResetareSporuri.Text = "Resetare Sporuri"
        '
        'tsmiSetareIndex
        '
        Me.tsmiSetareIndex.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSetareIndexToate, Me.tsmiSetareIndexMaterial, Me.tsmiSetareIndexManopera, Me.tsmiSetareIndexUtilaj, Me.tsmiSetareIndexTransport, Me.tsmiSetareIndexSantier, Me.tsmiResetareIndex})
        Me.tsmiSetareIndex.Image = CType(resources.GetObject("tsmiSetareIndex.Image"), System.Drawing.Image)
        Me.tsmiSetareIndex.Name = "tsmiSetareIndex"
        Me.tsmiSetareIndex.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareIndex.Text = "Index"
        '
        'tsmiSetareIndexToate
        '
        Me.tsmiSetareIndexToate.Name = "tsmiSetareIndexToate"
        Me.tsmiSetareIndexToate.Size = New System.Drawing.Size(149, 22)
        Me.tsmiSetareIndexToate.Text = "Toate"
        '
        'tsmiSetareIndexMaterial
        '
        Me.tsmiSetareIndexMaterial.Image = My.Resources.Resources.Resurse_1_Material
        Me.tsmiSetareIndexMaterial.Name = "tsmiSetareIndexMaterial"
        Me.tsmiSetareIndexMaterial.Size = New System.Drawing.Size(149, 22)
        Me.tsmiSetareIndexMaterial.Text = "Material"
        '
        'tsmiSetareIndexManopera
        '
        Me.tsmiSetareIndexManopera.Image = My.Resources.Resources.Resurse_2_Manopera
        Me.tsmiSetareIndexManopera.Name = "tsmiSetareIndexManopera"
        Me.tsmiSetareIndexManopera.Size = New System.Drawing.Size(149, 22)
        Me.tsmiSetareIndexManopera.Text = "Manopera"
        '
        'tsmiSetareIndexUtilaj
        '
        Me.tsmiSetareIndexUtilaj.Image = My.Resources.Resources.Resurse_3_Utilaj
        Me.tsmiSetareIndexUtilaj.Name = "tsmiSetareIndexUtilaj"
        Me.tsmiSetareIndexUtilaj.Size = New System.Drawing.Size(149, 22)
        Me.tsmiSetareIndexUtilaj.Text = "Utilaj"
        '
        'tsmiSetareIndexTransport
        '
        Me.tsmiSetareIndexTransport.Image = My.Resources.Resources.Resurse_4_Transport
        Me.tsmiSetareIndexTransport.Name = "tsmiSetareIndexTransport"
        Me.tsmiSetareIndexTransport.Size = New System.Drawing.Size(149, 22)
        Me.tsmiSetareIndexTransport.Text = "Transport"
        '
        'tsmiSetareIndexSantier
        '
        Me.tsmiSetareIndexSantier.Image = My.Resources.Resources.Resurse_4_Transport
        Me.tsmiSetareIndexSantier.Name = "tsmiSetareIndexSantier"
        Me.tsmiSetareIndexSantier.Size = New System.Drawing.Size(149, 22)
        Me.tsmiSetareIndexSantier.Text = "Santier"
        '
        'tsmiResetareIndex
        '
        Me.tsmiResetareIndex.Image = My.Resources.Resources.Editare_DELETE
        Me.tsmiResetareIndex.Name = "tsmiResetareIndex"
        Me.tsmiResetareIndex.Size = New System.Drawing.Size(149, 22)
        Me.tsmiResetareIndex.Text = "Resetare Index"
        '
        'tsmiSetareNumarPuncte
        '
        Me.tsmiSetareNumarPuncte.Name = "tsmiSetareNumarPuncte"
        Me.tsmiSetareNumarPuncte.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareNumarPuncte.Text = "Numar Puncte"
        '
        'tsmiSetareCantitate
        '
        Me.tsmiSetareCantitate.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiSetareCantitate.Name = "tsmiSetareCantitate"
        Me.tsmiSetareCantitate.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareCantitate.Text = "Cantitate"
        '
        'tsmiSetareCantitateDecont
        '
        Me.tsmiSetareCantitateDecont.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsDecontRealizat, Me.cmsDecontRenuntat, Me.cmsDecontSuplimentat})
        Me.tsmiSetareCantitateDecont.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiSetareCantitateDecont.Name = "tsmiSetareCantitateDecont"
        Me.tsmiSetareCantitateDecont.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareCantitateDecont.Text = "Cantitate"
        '
        'cmsDecontRealizat
        '
        Me.cmsDecontRealizat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsDecontRealizatDeloc, Me.cmsDecontRealizatComplet, Me.cmsDecontRealizatRest, Me.cmsDecontRealizatProcentual, Me.cmsDecontRealizatPartial})
        Me.cmsDecontRealizat.Name = "cmsDecontRealizat"
        Me.cmsDecontRealizat.Size = New System.Drawing.Size(195, 22)
        Me.cmsDecontRealizat.Text = "Cantitate Realizata"
        '
        'cmsDecontRealizatDeloc
        '
        Me.cmsDecontRealizatDeloc.Name = "cmsDecontRealizatDeloc"
        Me.cmsDecontRealizatDeloc.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRealizatDeloc.Tag = "RzDB"
        Me.cmsDecontRealizatDeloc.Text = "Deloc"
        '
        'cmsDecontRealizatComplet
        '
        Me.cmsDecontRealizatComplet.Name = "cmsDecontRealizatComplet"
        Me.cmsDecontRealizatComplet.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRealizatComplet.Tag = "RzDB"
        Me.cmsDecontRealizatComplet.Text = "Complet"
        '
        'cmsDecontRealizatRest
        '
        Me.cmsDecontRealizatRest.Name = "cmsDecontRealizatRest"
        Me.cmsDecontRealizatRest.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRealizatRest.Tag = "RzDB"
        Me.cmsDecontRealizatRest.Text = "Rest"
        '
        'cmsDecontRealizatProcentual
        '
        Me.cmsDecontRealizatProcentual.Name = "cmsDecontRealizatProcentual"
        Me.cmsDecontRealizatProcentual.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRealizatProcentual.Tag = "RzDB"
        Me.cmsDecontRealizatProcentual.Text = "Procentual"
        '
        'cmsDecontRealizatPartial
        '
        Me.cmsDecontRealizatPartial.Name = "cmsDecontRealizatPartial"
        Me.cmsDecontRealizatPartial.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRealizatPartial.Tag = "RzDB"
        Me.cmsDecontRealizatPartial.Text = "Partial"
        '
        'cmsDecontRenuntat
        '
        Me.cmsDecontRenuntat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsDecontRenuntatDeloc, Me.cmsDecontRenuntatComplet, Me.cmsDecontRenuntatPartial, Me.cmsDecontRenuntatProcentual, Me.cmsDecontRenuntatRest})
        Me.cmsDecontRenuntat.Name = "cmsDecontRenuntat"
        Me.cmsDecontRenuntat.Size = New System.Drawing.Size(195, 22)
        Me.cmsDecontRenuntat.Text = "Cantitate Renuntata"
        '
        'cmsDecontRenuntatDeloc
        '
        Me.cmsDecontRenuntatDeloc.Name = "cmsDecontRenuntatDeloc"
        Me.cmsDecontRenuntatDeloc.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRenuntatDeloc.Tag = "RtDB"
        Me.cmsDecontRenuntatDeloc.Text = "Deloc"
        '
        'cmsDecontRenuntatComplet
        '
        Me.cmsDecontRenuntatComplet.Name = "cmsDecontRenuntatComplet"
        Me.cmsDecontRenuntatComplet.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRenuntatComplet.Tag = "RtDB"
        Me.cmsDecontRenuntatComplet.Text = "Complet"
        '
        'cmsDecontRenuntatPartial
        '
        Me.cmsDecontRenuntatPartial.Name = "cmsDecontRenuntatPartial"
        Me.cmsDecontRenuntatPartial.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRenuntatPartial.Tag = "RtDB"
        Me.cmsDecontRenuntatPartial.Text = "Partial"
        '
        'cmsDecontRenuntatProcentual
        '
        Me.cmsDecontRenuntatProcentual.Name = "cmsDecontRenuntatProcentual"
        Me.cmsDecontRenuntatProcentual.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRenuntatProcentual.Tag = "RtDB"
        Me.cmsDecontRenuntatProcentual.Text = "Procentual"
        '
        'cmsDecontRenuntatRest
        '
        Me.cmsDecontRenuntatRest.Name = "cmsDecontRenuntatRest"
        Me.cmsDecontRenuntatRest.Size = New System.Drawing.Size(131, 22)
        Me.cmsDecontRenuntatRest.Tag = "RtDB"
        Me.cmsDecontRenuntatRest.Text = "Rest"
        '
        'cmsDecontSuplimentat
        '
        Me.cmsDecontSuplimentat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsDecontSuplimentatPartial, Me.cmsDecontSuplimentatProcentual})
        Me.cmsDecontSuplimentat.Name = "cmsDecontSuplimentat"
        Me.cmsDecontSuplimentat.Size = New System.Drawing.Size(195, 22)
        Me.cmsDecontSuplimentat.Text = "Cantitate Suplimentata"
        '
        'cmsDecontSuplimentatPartial
        '
        Me.cmsDecontSuplimentatPartial.Name = "cmsDecontSuplimentatPartial"
        Me.cmsDecontSuplimentatPartial.ShowShortcutKeys = False
        Me.cmsDecontSuplimentatPartial.Size = New System.Drawing.Size(124, 22)
        Me.cmsDecontSuplimentatPartial.Tag = "AdDB"
        Me.cmsDecontSuplimentatPartial.Text = "Partial"
        '
        'cmsDecontSuplimentatProcentual
        '
        Me.cmsDecontSuplimentatProcentual.Name = "cmsDecontSuplimentatProcentual"
        Me.cmsDecontSuplimentatProcentual.ShowShortcutKeys = False
        Me.cmsDecontSuplimentatProcentual.Size = New System.Drawing.Size(124, 22)
        Me.cmsDecontSuplimentatProcentual.Tag = "AdDB"
        Me.cmsDecontSuplimentatProcentual.Text = "Procentual"
        '
        'tsmiSetareCantitateTotala
        '
        Me.tsmiSetareCantitateTotala.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiSetareCantitateTotala.Name = "tsmiSetareCantitateTotala"
        Me.tsmiSetareCantitateTotala.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmiSetareCantitateTotala.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareCantitateTotala.Text = "Cantitate totala"
        '
        'tsmiSetarePretTransportSantier
        '
        Me.tsmiSetarePretTransportSantier.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiSetarePretTransportSantier.Name = "tsmiSetarePretTransportSantier"
        Me.tsmiSetarePretTransportSantier.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetarePretTransportSantier.Text = "Pret transport santier"
        '
        'tsmiSetareNotaDeSubsol
        '
        Me.tsmiSetareNotaDeSubsol.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiSetareNotaDeSubsol.Name = "tsmiSetareNotaDeSubsol"
        Me.tsmiSetareNotaDeSubsol.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareNotaDeSubsol.Text = "Nota de subsol"
        '
        'tsmiSetareObservatiiInterne
        '
        Me.tsmiSetareObservatiiInterne.Name = "tsmiSetareObservatiiInterne"
        Me.tsmiSetareObservatiiInterne.Size = New System.Drawing.Size(192, 22)
        Me.tsmiSetareObservatiiInterne.Text = "Observatii Interne"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(215, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.Editare_Cautare_1
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem6.Text = "Cautare"
        '
        'ctmReindexarePozitii
        '
        Me.ctmReindexarePozitii.Image = My.Resources.Resources.General_Recalculare_Pozitie
        Me.ctmReindexarePozitii.Name = "ctmReindexarePozitii"
        Me.ctmReindexarePozitii.Size = New System.Drawing.Size(218, 22)
        Me.ctmReindexarePozitii.Text = "Reindexare pozitii"
        '
        'tsmiSetareParametriiNormaCompusa
        '
        Me.tsmiSetareParametriiNormaCompusa.Name = "tsmiSetareParametriiNormaCompusa"
        Me.tsmiSetareParametriiNormaCompusa.Size = New System.Drawing.Size(218, 22)
        Me.tsmiSetareParametriiNormaCompusa.Text = "Parametrii norma compusa"
        '
        'tsmiArticol
        '
        Me.tsmiArticol.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmExpliciteaza, Me.tsmiExpandareReteta, Me.tsmiRestrangereReteta})
        Me.tsmiArticol.Name = "tsmiArticol"
        Me.tsmiArticol.Size = New System.Drawing.Size(218, 22)
        Me.tsmiArticol.Text = "Articol"
        '
        'ctmExpliciteaza
        '
        Me.ctmExpliciteaza.Name = "ctmExpliciteaza"
        Me.ctmExpliciteaza.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ctmExpliciteaza.Size = New System.Drawing.Size(260, 22)
        Me.ctmExpliciteaza.Text = "Explictieaza norma in raport"
        '
        'tsmiExpandareReteta
        '
        Me.tsmiExpandareReteta.Name = "tsmiExpandareReteta"
        Me.tsmiExpandareReteta.Size = New System.Drawing.Size(260, 22)
        Me.tsmiExpandareReteta.Text = "Expandare reteta"
        '
        'tsmiRestrangereReteta
        '
        Me.tsmiRestrangereReteta.Name = "tsmiRestrangereReteta"
        Me.tsmiRestrangereReteta.Size = New System.Drawing.Size(260, 22)
        Me.tsmiRestrangereReteta.Text = "Restrangere reteta"
        '
        'tsmiComenziAlias
        '
        Me.tsmiComenziAlias.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreluareAlias, Me.tsmiPreluareAutomataAlias, Me.tsmiResetareAlias})
        Me.tsmiComenziAlias.Name = "tsmiComenziAlias"
        Me.tsmiComenziAlias.Size = New System.Drawing.Size(218, 22)
        Me.tsmiComenziAlias.Text = "Alias"
        '
        'tsmiPreluareAlias
        '
        Me.tsmiPreluareAlias.Name = "tsmiPreluareAlias"
        Me.tsmiPreluareAlias.Size = New System.Drawing.Size(171, 22)
        Me.tsmiPreluareAlias.Text = "Consulta Alias"
        '
        'tsmiPreluareAutomataAlias
        '
        Me.tsmiPreluareAutomataAlias.Name = "tsmiPreluareAutomataAlias"
        Me.tsmiPreluareAutomataAlias.Size = New System.Drawing.Size(171, 22)
        Me.tsmiPreluareAutomataAlias.Text = "Preluare automata"
        '
        'tsmiResetareAlias
        '
        Me.tsmiResetareAlias.Name = "tsmiResetareAlias"
        Me.tsmiResetareAlias.Size = New System.Drawing.Size(171, 22)
        Me.tsmiResetareAlias.Text = "Resetare"
        '
        'tsmiUtile
        '
        Me.tsmiUtile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiTransformareAGInResurse})
        Me.tsmiUtile.Name = "tsmiUtile"
        Me.tsmiUtile.Size = New System.Drawing.Size(218, 22)
        Me.tsmiUtile.Text = "Utile"
        '
        'tsmiTransformareAGInResurse
        '
        Me.tsmiTransformareAGInResurse.Name = "tsmiTransformareAGInResurse"
        Me.tsmiTransformareAGInResurse.Size = New System.Drawing.Size(236, 22)
        Me.tsmiTransformareAGInResurse.Text = "Transformare AG-uri in resurse"
        '
        'tsmiCntRealizat
        '
        Me.tsmiCntRealizat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRealizatDeloc, Me.tsmiRealizatRest, Me.tsmiRealizatComplet, Me.tsmiRealizatProcentual, Me.tsmiRealizatPartial})
        Me.tsmiCntRealizat.Enabled = False
        Me.tsmiCntRealizat.Name = "tsmiCntRealizat"
        Me.tsmiCntRealizat.Size = New System.Drawing.Size(195, 22)
        Me.tsmiCntRealizat.Text = "Cantitate Realizata"
        '
        'tsmiRealizatDeloc
        '
        Me.tsmiRealizatDeloc.Name = "tsmiRealizatDeloc"
        Me.tsmiRealizatDeloc.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatDeloc.Tag = "RzDB"
        Me.tsmiRealizatDeloc.Text = "Deloc"
        '
        'tsmiRealizatRest
        '
        Me.tsmiRealizatRest.Name = "tsmiRealizatRest"
        Me.tsmiRealizatRest.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatRest.Tag = "RzDB"
        Me.tsmiRealizatRest.Text = "Rest"
        '
        'tsmiRealizatComplet
        '
        Me.tsmiRealizatComplet.Name = "tsmiRealizatComplet"
        Me.tsmiRealizatComplet.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatComplet.Tag = "RzDB"
        Me.tsmiRealizatComplet.Text = "Complet"
        '
        'tsmiRealizatProcentual
        '
        Me.tsmiRealizatProcentual.Name = "tsmiRealizatProcentual"
        Me.tsmiRealizatProcentual.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatProcentual.Tag = "RzDB"
        Me.tsmiRealizatProcentual.Text = "Procentual"
        '
        'tsmiRealizatPartial
        '
        Me.tsmiRealizatPartial.Name = "tsmiRealizatPartial"
        Me.tsmiRealizatPartial.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRealizatPartial.Tag = "RzDB"
        Me.tsmiRealizatPartial.Text = "Partial"
        '
        'tsmiRenuntArticol
        '
        Me.tsmiRenuntArticol.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRenuntDeloc, Me.tsmiRenuntRest, Me.tsmiRenuntComplet, Me.tsmiRenuntPartial, Me.tsmiRenuntProcentual})
        Me.tsmiRenuntArticol.Enabled = False
        Me.tsmiRenuntArticol.Name = "tsmiRenuntArticol"
        Me.tsmiRenuntArticol.Size = New System.Drawing.Size(195, 22)
        Me.tsmiRenuntArticol.Text = "Cantitate Renuntata"
        '
        'tsmiRenuntDeloc
        '
        Me.tsmiRenuntDeloc.Name = "tsmiRenuntDeloc"
        Me.tsmiRenuntDeloc.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntDeloc.Tag = "RtDB"
        Me.tsmiRenuntDeloc.Text = "Deloc"
        '
        'tsmiRenuntRest
        '
        Me.tsmiRenuntRest.Name = "tsmiRenuntRest"
        Me.tsmiRenuntRest.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntRest.Tag = "RtDB"
        Me.tsmiRenuntRest.Text = "Rest"
        '
        'tsmiRenuntComplet
        '
        Me.tsmiRenuntComplet.Name = "tsmiRenuntComplet"
        Me.tsmiRenuntComplet.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntComplet.Tag = "RtDB"
        Me.tsmiRenuntComplet.Text = "Complet"
        '
        'tsmiRenuntPartial
        '
        Me.tsmiRenuntPartial.Name = "tsmiRenuntPartial"
        Me.tsmiRenuntPartial.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntPartial.Tag = "RtDB"
        Me.tsmiRenuntPartial.Text = "Partial"
        '
        'tsmiRenuntProcentual
        '
        Me.tsmiRenuntProcentual.Name = "tsmiRenuntProcentual"
        Me.tsmiRenuntProcentual.Size = New System.Drawing.Size(131, 22)
        Me.tsmiRenuntProcentual.Tag = "RtDB"
        Me.tsmiRenuntProcentual.Text = "Procentual"
        '
        'CantitateSuplimentataToolStripMenuItem
        '
        Me.CantitateSuplimentataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSuplimentatPartial, Me.tsmiSuplimentatProcentual})
        Me.CantitateSuplimentataToolStripMenuItem.Enabled = False
        Me.CantitateSuplimentataToolStripMenuItem.Name = "CantitateSuplimentataToolStripMenuItem"
        Me.CantitateSuplimentataToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.CantitateSuplimentataToolStripMenuItem.Text = "Cantitate Suplimentata"
        Me.CantitateSuplimentataToolStripMenuItem.Visible = False
        '
        'tsmiSuplimentatPartial
        '
        Me.tsmiSuplimentatPartial.Enabled = False
        Me.tsmiSuplimentatPartial.Name = "tsmiSuplimentatPartial"
        Me.tsmiSuplimentatPartial.ShowShortcutKeys = False
        Me.tsmiSuplimentatPartial.Size = New System.Drawing.Size(124, 22)
        Me.tsmiSuplimentatPartial.Tag = "AdDB"
        Me.tsmiSuplimentatPartial.Text = "Partial"
        Me.tsmiSuplimentatPartial.Visible = False
        '
        'tsmiSuplimentatProcentual
        '
        Me.tsmiSuplimentatProcentual.Enabled = False
        Me.tsmiSuplimentatProcentual.Name = "tsmiSuplimentatProcentual"
        Me.tsmiSuplimentatProcentual.ShowShortcutKeys = False
        Me.tsmiSuplimentatProcentual.Size = New System.Drawing.Size(124, 22)
        Me.tsmiSuplimentatProcentual.Tag = "AdDB"
        Me.tsmiSuplimentatProcentual.Text = "Procentual"
        Me.tsmiSuplimentatProcentual.Visible = False
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'panDecontActualizarePretFerm
        '
        Me.panDecontActualizarePretFerm.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermDiferentaManopera)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label1)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label2)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label3)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label4)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermManoperaDecont)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermManoperaOferta)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label5)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermMaterialDecont)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermTotalDecont)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermTransportDecont)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermUtilajDecont)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermMaterialOferta)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermTotalOferta)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermTransportOferta)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermUtilajOferta)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.btnCalculActualizarePretFerm)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.btnActualizareOferta)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label6)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label7)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label9)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label10)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label11)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermDiferentaMaterial)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermDiferentaTotal)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label12)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermDiferentaTransport)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.Label13)
        Me.panDecontActualizarePretFerm.Controls.Add(Me.txtActualizarePretFermDiferentaUtilaj)
        Me.panDecontActualizarePretFerm.Location = New System.Drawing.Point(587, 3)
        Me.panDecontActualizarePretFerm.Name = "panDecontActualizarePretFerm"
        Me.panDecontActualizarePretFerm.Size = New System.Drawing.Size(485, 99)
        Me.panDecontActualizarePretFerm.TabIndex = 158
        '
        'txtActualizarePretFermDiferentaManopera
        '
        Me.txtActualizarePretFermDiferentaManopera.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermDiferentaManopera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermDiferentaManopera.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermDiferentaManopera.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermDiferentaManopera.Location = New System.Drawing.Point(95, 75)
        Me.txtActualizarePretFermDiferentaManopera.Name = "txtActualizarePretFermDiferentaManopera"
        Me.txtActualizarePretFermDiferentaManopera.NumberFormat = ""
        Me.txtActualizarePretFermDiferentaManopera.ReadOnly = True
        Me.txtActualizarePretFermDiferentaManopera.Size = New System.Drawing.Size(63, 20)
        Me.txtActualizarePretFermDiferentaManopera.TabIndex = 188
        Me.txtActualizarePretFermDiferentaManopera.Text = "0"
        Me.txtActualizarePretFermDiferentaManopera.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermDiferentaManopera.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(158, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 20)
        Me.Label1.TabIndex = 187
        Me.Label1.Text = "%"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(324, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 20)
        Me.Label2.TabIndex = 186
        Me.Label2.Text = "%"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(241, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 20)
        Me.Label3.TabIndex = 185
        Me.Label3.Text = "%"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(76, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 20)
        Me.Label4.TabIndex = 184
        Me.Label4.Text = "%"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizarePretFermManoperaDecont
        '
        Me.txtActualizarePretFermManoperaDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermManoperaDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermManoperaDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermManoperaDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermManoperaDecont.Location = New System.Drawing.Point(95, 56)
        Me.txtActualizarePretFermManoperaDecont.Name = "txtActualizarePretFermManoperaDecont"
        Me.txtActualizarePretFermManoperaDecont.NumberFormat = ""
        Me.txtActualizarePretFermManoperaDecont.ReadOnly = True
        Me.txtActualizarePretFermManoperaDecont.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizarePretFermManoperaDecont.TabIndex = 183
        Me.txtActualizarePretFermManoperaDecont.Text = "0"
        Me.txtActualizarePretFermManoperaDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermManoperaDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizarePretFermManoperaOferta
        '
        Me.txtActualizarePretFermManoperaOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermManoperaOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermManoperaOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermManoperaOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermManoperaOferta.Location = New System.Drawing.Point(95, 37)
        Me.txtActualizarePretFermManoperaOferta.Name = "txtActualizarePretFermManoperaOferta"
        Me.txtActualizarePretFermManoperaOferta.NumberFormat = ""
        Me.txtActualizarePretFermManoperaOferta.ReadOnly = True
        Me.txtActualizarePretFermManoperaOferta.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizarePretFermManoperaOferta.TabIndex = 182
        Me.txtActualizarePretFermManoperaOferta.Text = "0"
        Me.txtActualizarePretFermManoperaOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermManoperaOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(95, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 20)
        Me.Label5.TabIndex = 181
        Me.Label5.Text = "Manopera"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizarePretFermMaterialDecont
        '
        Me.txtActualizarePretFermMaterialDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermMaterialDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermMaterialDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermMaterialDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermMaterialDecont.Location = New System.Drawing.Point(12, 56)
        Me.txtActualizarePretFermMaterialDecont.Name = "txtActualizarePretFermMaterialDecont"
        Me.txtActualizarePretFermMaterialDecont.NumberFormat = ""
        Me.txtActualizarePretFermMaterialDecont.ReadOnly = True
        Me.txtActualizarePretFermMaterialDecont.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizarePretFermMaterialDecont.TabIndex = 177
        Me.txtActualizarePretFermMaterialDecont.Text = "0"
        Me.txtActualizarePretFermMaterialDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermMaterialDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizarePretFermTotalDecont
        '
        Me.txtActualizarePretFermTotalDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermTotalDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermTotalDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermTotalDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermTotalDecont.Location = New System.Drawing.Point(344, 56)
        Me.txtActualizarePretFermTotalDecont.Name = "txtActualizarePretFermTotalDecont"
        Me.txtActualizarePretFermTotalDecont.NumberFormat = ""
        Me.txtActualizarePretFermTotalDecont.ReadOnly = True
        Me.txtActualizarePretFermTotalDecont.Size = New System.Drawing.Size(96, 20)
        Me.txtActualizarePretFermTotalDecont.TabIndex = 178
        Me.txtActualizarePretFermTotalDecont.Text = "0"
        Me.txtActualizarePretFermTotalDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermTotalDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizarePretFermTransportDecont
        '
        Me.txtActualizarePretFermTransportDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermTransportDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermTransportDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermTransportDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermTransportDecont.Location = New System.Drawing.Point(261, 56)
        Me.txtActualizarePretFermTransportDecont.Name = "txtActualizarePretFermTransportDecont"
        Me.txtActualizarePretFermTransportDecont.NumberFormat = ""
        Me.txtActualizarePretFermTransportDecont.ReadOnly = True
        Me.txtActualizarePretFermTransportDecont.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizarePretFermTransportDecont.TabIndex = 179
        Me.txtActualizarePretFermTransportDecont.Text = "0"
        Me.txtActualizarePretFermTransportDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermTransportDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizarePretFermUtilajDecont
        '
        Me.txtActualizarePretFermUtilajDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermUtilajDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermUtilajDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermUtilajDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermUtilajDecont.Location = New System.Drawing.Point(178, 56)
        Me.txtActualizarePretFermUtilajDecont.Name = "txtActualizarePretFermUtilajDecont"
        Me.txtActualizarePretFermUtilajDecont.NumberFormat = ""
        Me.txtActualizarePretFermUtilajDecont.ReadOnly = True
        Me.txtActualizarePretFermUtilajDecont.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizarePretFermUtilajDecont.TabIndex = 180
        Me.txtActualizarePretFermUtilajDecont.Text = "0"
        Me.txtActualizarePretFermUtilajDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermUtilajDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizarePretFermMaterialOferta
        '
        Me.txtActualizarePretFermMaterialOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermMaterialOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermMaterialOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermMaterialOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermMaterialOferta.Location = New System.Drawing.Point(12, 37)
        Me.txtActualizarePretFermMaterialOferta.Name = "txtActualizarePretFermMaterialOferta"
        Me.txtActualizarePretFermMaterialOferta.NumberFormat = ""
        Me.txtActualizarePretFermMaterialOferta.ReadOnly = True
        Me.txtActualizarePretFermMaterialOferta.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizarePretFermMaterialOferta.TabIndex = 173
        Me.txtActualizarePretFermMaterialOferta.Text = "0"
        Me.txtActualizarePretFermMaterialOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermMaterialOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizarePretFermTotalOferta
        '
        Me.txtActualizarePretFermTotalOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermTotalOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermTotalOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermTotalOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermTotalOferta.Location = New System.Drawing.Point(344, 37)
        Me.txtActualizarePretFermTotalOferta.Name = "txtActualizarePretFermTotalOferta"
        Me.txtActualizarePretFermTotalOferta.NumberFormat = ""
        Me.txtActualizarePretFermTotalOferta.ReadOnly = True
        Me.txtActualizarePretFermTotalOferta.Size = New System.Drawing.Size(96, 20)
        Me.txtActualizarePretFermTotalOferta.TabIndex = 174
        Me.txtActualizarePretFermTotalOferta.Text = "0"
        Me.txtActualizarePretFermTotalOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermTotalOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizarePretFermTransportOferta
        '
        Me.txtActualizarePretFermTransportOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermTransportOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermTransportOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermTransportOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermTransportOferta.Location = New System.Drawing.Point(261, 37)
        Me.txtActualizarePretFermTransportOferta.Name = "txtActualizarePretFermTransportOferta"
        Me.txtActualizarePretFermTransportOferta.NumberFormat = ""
        Me.txtActualizarePretFermTransportOferta.ReadOnly = True
        Me.txtActualizarePretFermTransportOferta.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizarePretFermTransportOferta.TabIndex = 175
        Me.txtActualizarePretFermTransportOferta.Text = "0"
        Me.txtActualizarePretFermTransportOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermTransportOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizarePretFermUtilajOferta
        '
        Me.txtActualizarePretFermUtilajOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePretFermUtilajOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePretFermUtilajOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePretFermUtilajOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePretFermUtilajOferta.Location = New System.Drawing.Point(178, 37)
        Me.txtActualizarePretFermUtilajOferta.Name = "txtActualizarePretFermUtilajOferta"
        Me.txtActualizarePretFermUtilajOferta.NumberFormat = ""
        Me.txtActualizarePretFermUtilajOferta.ReadOnly = True
        Me.txtActualizarePretFermUtilajOferta.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizarePretFermUtilajOferta.TabIndex = 176
        Me.txtActualizarePretFermUtilajOferta.Text = "0"
        Me.txtActualizarePretFermUtilajOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePretFermUtilajOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnCalculActualizarePretFerm
        '
        Me.btnCalculActualizarePretFerm.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnCalculActualizarePretFerm.BackColor = System.Drawing.SystemColors.Control
        Me.btnCalculActualizarePretFerm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalculActualizarePretFerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculActualizarePretFerm.Location = New System.Drawing.Point(447, 34)
        Me.btnCalculActualizarePretFerm.Name = "btnCalculActualizarePretFerm"
        Me.btnCalculActualizarePretFerm.Size = New System.Drawing.Size(27, 26)
        Me.btnCalculActualizarePretFerm.TabIndex = 172
        Me.btnCalculActualizarePretFerm.Text = "+"
        Me.btnCalculActualizarePretFerm.UseVisualStyleBackColor = False
        '
        'btnActualizareOferta
        '
        Me.btnActualizareOferta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnActualizareOferta.BackColor = System.Drawing.SystemColors.Control
        Me.btnActualizareOferta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnActualizareOferta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnActualizareOferta.Location = New System.Drawing.Point(447, 99)
        Me.btnActualizareOferta.Name = "btnActualizareOferta"
        Me.btnActualizareOferta.Size = New System.Drawing.Size(27, 20)
        Me.btnActualizareOferta.TabIndex = 171
        Me.btnActualizareOferta.Text = ". . ."
        Me.btnActualizareOferta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnActualizareOferta.UseVisualStyleBackColor = False
        Me.btnActualizareOferta.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(428, 16)
        Me.Label6.TabIndex = 167
        Me.Label6.Text = "Totaluri actualizate"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(261, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 20)
        Me.Label7.TabIndex = 164
        Me.Label7.Text = "Transport"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub
#End Region

End Class
