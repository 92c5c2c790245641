Partial Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizAdaugModifResurse))
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnOKFinish = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.chkAfisare = New System.Windows.Forms.CheckBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.chkAdaugInReteta = New System.Windows.Forms.CheckBox()
        Me.tabResurse = New System.Windows.Forms.TabControl()
        Me.tabMaterial = New System.Windows.Forms.TabPage()
        Me.ckbVagonabil = New System.Windows.Forms.CheckBox()
        Me.cboGrupeMateriale = New System.Windows.Forms.ComboBox()
        Me.lblGrupaMateriale = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cboMonedaFraht = New System.Windows.Forms.ComboBox()
        Me.lblMonedaFraht = New System.Windows.Forms.Label()
        Me.txtFraht = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblFraht = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtGreutate = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.chkAdaugIn = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ckbAtasareOferta = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtDenMatTeh = New System.Windows.Forms.TextBox()
        Me.btnCoduri = New System.Windows.Forms.Button()
        Me.cboCAEN = New System.Windows.Forms.ComboBox()
        Me.txtCod = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.lblClasificare = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblCantitatea = New System.Windows.Forms.Label()
        Me.cboMoneda = New System.Windows.Forms.ComboBox()
        Me.txtCantitatea = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblLista = New System.Windows.Forms.Label()
        Me.cboUMMatTeh = New System.Windows.Forms.ComboBox()
        Me.cboLista = New System.Windows.Forms.ComboBox()
        Me.txtPretRef = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.SplitButton1 = New GarneTo.CommonControls.SplitButton()
        Me.cmsCAEN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCod = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCuvCheie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDenumire = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblGreutate = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblUMMatTeh = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.btnUMnoua = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.SplitButton3 = New GarneTo.CommonControls.SplitButton()
        Me.cmsVedereCAEN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAfisareCAEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAfisareCheie = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAfisareDen = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblDenMatTeh = New System.Windows.Forms.Label()
        Me.tabMatOferta = New System.Windows.Forms.TabPage()
        Me.dtpDataMaxOferta = New System.Windows.Forms.DateTimePicker()
        Me.dtpDataOferta = New System.Windows.Forms.DateTimePicker()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.btnUmNouMatOferta = New System.Windows.Forms.Button()
        Me.btnFurnNouMatOferta = New System.Windows.Forms.Button()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.cbUmMatOferta = New System.Windows.Forms.ComboBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.tbDenMatOferta = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.cbMonedaMatOferta = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.cbFurnMatOferta = New System.Windows.Forms.ComboBox()
        Me.cbCAENMatOferta = New System.Windows.Forms.ComboBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.btnCodExMatOferta = New System.Windows.Forms.Button()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.sbVedereMatOferta = New GarneTo.CommonControls.SplitButton()
        Me.tbPrRefMatOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.sbSortareMatOferta = New GarneTo.CommonControls.SplitButton()
        Me.tbCodExMatOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabManopera = New System.Windows.Forms.TabPage()
        Me.SplitButton2 = New GarneTo.CommonControls.SplitButton()
        Me.cmsCOR = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiOrdCOR = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOrdDen = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitButtonMan = New GarneTo.CommonControls.SplitButton()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.lblRetetaMan = New System.Windows.Forms.Label()
        Me.dtpDataMan = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboMonedaMan = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ckbSugereazaCOR = New System.Windows.Forms.CheckBox()
        Me.btnCoduriMan = New System.Windows.Forms.Button()
        Me.ckbSugereazaCAEN = New System.Windows.Forms.CheckBox()
        Me.cboCOR2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCodMan = New System.Windows.Forms.Label()
        Me.cboCOR1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtUMMan = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDenMan = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPretMan = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtCodMan = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtRetetaMan = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabPretManopera = New System.Windows.Forms.TabPage()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txtRetetaMan1 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.dtpDataMan1 = New System.Windows.Forms.DateTimePicker()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.cboMonedaMan1 = New System.Windows.Forms.ComboBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txtUMMan1 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txtPretMan1 = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabUtilaj = New System.Windows.Forms.TabPage()
        Me.cboMonedaUtiCostDiv = New System.Windows.Forms.ComboBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cboMonedaUtiCostMan = New System.Windows.Forms.ComboBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.cboCateg = New System.Windows.Forms.ComboBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.lblRetetaUti = New System.Windows.Forms.Label()
        Me.dtpDataUti = New System.Windows.Forms.DateTimePicker()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.cboMonedaUti = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.btnCoduriUt = New System.Windows.Forms.Button()
        Me.LbAlteCheltPeOra = New System.Windows.Forms.Label()
        Me.LbPretManPeOra = New System.Windows.Forms.Label()
        Me.txtTipConsum = New System.Windows.Forms.TextBox()
        Me.txtConsum = New System.Windows.Forms.TextBox()
        Me.lblConsum = New System.Windows.Forms.Label()
        Me.lblCodUti = New System.Windows.Forms.Label()
        Me.cboTipUtilaj = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtUMUti = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDenUti = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtRetetaUti = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtPretUti = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtAlteCheltPeOra = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtPretManPeOra = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtCodUti = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabPretUtilaj = New System.Windows.Forms.TabPage()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtRetetaUti1 = New System.Windows.Forms.TextBox()
        Me.lblRetetaUti1 = New System.Windows.Forms.Label()
        Me.dtpDataUti1 = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cboMonedaUti1 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPretUti1 = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabUtOferta = New System.Windows.Forms.TabPage()
        Me.tbConsumUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tbPretUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.cbMonedaUtOferta = New System.Windows.Forms.ComboBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.dtpDataUtOferta = New System.Windows.Forms.DateTimePicker()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.tbUmUtOferta = New System.Windows.Forms.TextBox()
        Me.btnFurnUtOferta = New System.Windows.Forms.Button()
        Me.cbFurnUtOferta = New System.Windows.Forms.ComboBox()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.cbMonAltePretUtOferta = New System.Windows.Forms.ComboBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.cbMonPretManUtOferta = New System.Windows.Forms.ComboBox()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.tbTipConsumUtOferta = New System.Windows.Forms.TextBox()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.cbTipUtOferta = New System.Windows.Forms.ComboBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.tbDenUtOferta = New System.Windows.Forms.TextBox()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.tbAltePretUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tbPretManUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tbCodExUtOferta = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabTransport = New System.Windows.Forms.TabPage()
        Me.txtRetetaTra = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.lblRetetaTra = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.txtConsumTr = New System.Windows.Forms.TextBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.cboCategTra = New System.Windows.Forms.ComboBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.cboMonedaTraCostDiv = New System.Windows.Forms.ComboBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.cboMonedaTrCostMan = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.dtpDataTransport = New System.Windows.Forms.DateTimePicker()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cmbMonedaTransport = New System.Windows.Forms.ComboBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.btnCoduriTransp = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbUMTransport = New System.Windows.Forms.ComboBox()
        Me.UM = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDenumireTransport = New System.Windows.Forms.TextBox()
        Me.txtTrAlteCheltPeOra = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtPretTrManPeOra = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtPretTransport = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtCodTransport = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabPretTransport = New System.Windows.Forms.TabPage()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.dtpDataTransport1 = New System.Windows.Forms.DateTimePicker()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmbMonedaTransport1 = New System.Windows.Forms.ComboBox()
        Me.Moneda = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtPretTransport1 = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabMijlocTransport = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.cboAlteCheltMonedaMijTran = New System.Windows.Forms.ComboBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.cboPretManMonedaMijTran = New System.Windows.Forms.ComboBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.cboCategMijTra = New System.Windows.Forms.ComboBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.dtpDataMijlTran = New System.Windows.Forms.DateTimePicker()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.cboMonedaMijlTran = New System.Windows.Forms.ComboBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtDenMijlTran = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtVitMedMijlTran = New System.Windows.Forms.TextBox()
        Me.txtCapacitate = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cboProprietateMijlTran = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboTipMijlTran = New System.Windows.Forms.ComboBox()
        Me.txtConsumMijTr = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtAlteCheltMijTran = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtPretManMijTran = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtPretMijlTran = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabPretMijlocTransport = New System.Windows.Forms.TabPage()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.dtpDataMijlTran1 = New System.Windows.Forms.DateTimePicker()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboMonedaMijlTran1 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtPretMijlTran1 = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabEchipament = New System.Windows.Forms.TabPage()
        Me.txtSimbolEchipament = New System.Windows.Forms.TextBox()
        Me.lblSimbol = New System.Windows.Forms.Label()
        Me.cbModificaSurse = New System.Windows.Forms.CheckBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.cboMonedaEchipCostDiv = New System.Windows.Forms.ComboBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.cboMonedaEchipCostMan = New System.Windows.Forms.ComboBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.cboCategEchip = New System.Windows.Forms.ComboBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.lblEchip = New System.Windows.Forms.Label()
        Me.btnFurnNou = New System.Windows.Forms.Button()
        Me.cboFurnizor = New System.Windows.Forms.ComboBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.dtpDataEchip = New System.Windows.Forms.DateTimePicker()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.cboMonedaEchip = New System.Windows.Forms.ComboBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.cboFisaTehnica = New System.Windows.Forms.ComboBox()
        Me.btnEditFisa = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cboUMechip = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDenEchip = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtEchipAlteCheltPeOra = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtPretEchipManPeOra = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtRetetaEchip = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.txtPretEchip = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.tabPretEchipament = New System.Windows.Forms.TabPage()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtRetetaEchip1 = New System.Windows.Forms.TextBox()
        Me.lblRetetaEchip = New System.Windows.Forms.Label()
        Me.btnFurnNou1 = New System.Windows.Forms.Button()
        Me.cboFurnizor1 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dtpDataEchip1 = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cboMonedaEchip1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPretEchip1 = New GarneTo.Utilitare.TextBoxMasca.TextBoxMasca()
        Me.cmsFisaTehnica = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuModificareFisa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStergereFisa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeatasareFisa = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.pnlResursa = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAdauga = New System.Windows.Forms.Button()
        Me.btnFwd = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.pnlTop = New System.Windows.Forms.Panel()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabResurse.SuspendLayout()
        Me.tabMaterial.SuspendLayout()
        Me.cmsCAEN.SuspendLayout()
        Me.cmsVedereCAEN.SuspendLayout()
        Me.tabMatOferta.SuspendLayout()
        Me.tabManopera.SuspendLayout()
        Me.cmsCOR.SuspendLayout()
        Me.tabPretManopera.SuspendLayout()
        Me.tabUtilaj.SuspendLayout()
        Me.tabPretUtilaj.SuspendLayout()
        Me.tabUtOferta.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tabTransport.SuspendLayout()
        Me.tabPretTransport.SuspendLayout()
        Me.tabMijlocTransport.SuspendLayout()
        Me.tabPretMijlocTransport.SuspendLayout()
        Me.tabEchipament.SuspendLayout()
        Me.tabPretEchipament.SuspendLayout()
        Me.cmsFisaTehnica.SuspendLayout()
        Me.pnlResursa.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBack.Location = New System.Drawing.Point(251, 16)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(67, 24)
        Me.btnBack.TabIndex = 9
        Me.btnBack.TabStop = False
        Me.btnBack.Text = "< Back"
        Me.btnBack.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(324, 16)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(66, 24)
        Me.btnNext.TabIndex = 4
        Me.btnNext.Text = "Next >"
        Me.btnNext.Visible = False
        '
        'btnOKFinish
        '
        Me.btnOKFinish.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOKFinish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOKFinish.Location = New System.Drawing.Point(480, 16)
        Me.btnOKFinish.Name = "btnOKFinish"
        Me.btnOKFinish.Size = New System.Drawing.Size(65, 24)
        Me.btnOKFinish.TabIndex = 4
        Me.btnOKFinish.TabStop = False
        Me.btnOKFinish.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(551, 16)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 24)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'chkAfisare
        '
        Me.chkAfisare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAfisare.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAfisare.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAfisare.Location = New System.Drawing.Point(73, 10)
        Me.chkAfisare.Name = "chkAfisare"
        Me.chkAfisare.Size = New System.Drawing.Size(128, 17)
        Me.chkAfisare.TabIndex = 7
        Me.chkAfisare.Text = "Adaugare repetata"
        Me.chkAfisare.Visible = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataMember = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'chkAdaugInReteta
        '
        Me.chkAdaugInReteta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAdaugInReteta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAdaugInReteta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdaugInReteta.Location = New System.Drawing.Point(73, 28)
        Me.chkAdaugInReteta.Name = "chkAdaugInReteta"
        Me.chkAdaugInReteta.Size = New System.Drawing.Size(128, 18)
        Me.chkAdaugInReteta.TabIndex = 10
        Me.chkAdaugInReteta.Text = "Adaugare in reteta"
        Me.chkAdaugInReteta.Visible = False
        '
        'tabResurse
        '
        Me.tabResurse.Controls.Add(Me.tabMaterial)
        Me.tabResurse.Controls.Add(Me.tabMatOferta)
        Me.tabResurse.Controls.Add(Me.tabManopera)
        Me.tabResurse.Controls.Add(Me.tabPretManopera)
        Me.tabResurse.Controls.Add(Me.tabUtilaj)
        Me.tabResurse.Controls.Add(Me.tabPretUtilaj)
        Me.tabResurse.Controls.Add(Me.tabUtOferta)
        Me.tabResurse.Controls.Add(Me.tabTransport)
        Me.tabResurse.Controls.Add(Me.tabPretTransport)
        Me.tabResurse.Controls.Add(Me.tabMijlocTransport)
        Me.tabResurse.Controls.Add(Me.tabPretMijlocTransport)
        Me.tabResurse.Controls.Add(Me.tabEchipament)
        Me.tabResurse.Controls.Add(Me.tabPretEchipament)
        Me.tabResurse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabResurse.Location = New System.Drawing.Point(0, 25)
        Me.tabResurse.Name = "tabResurse"
        Me.tabResurse.SelectedIndex = 0
        Me.tabResurse.Size = New System.Drawing.Size(623, 418)
        Me.tabResurse.TabIndex = 11
        '
        'tabMaterial
        '
        Me.tabMaterial.Controls.Add(Me.ckbVagonabil)
        Me.tabMaterial.Controls.Add(Me.cboGrupeMateriale)
        Me.tabMaterial.Controls.Add(Me.lblGrupaMateriale)
        Me.tabMaterial.Controls.Add(Me.Label42)
        Me.tabMaterial.Controls.Add(Me.cboMonedaFraht)
        Me.tabMaterial.Controls.Add(Me.lblMonedaFraht)
        Me.tabMaterial.Controls.Add(Me.txtFraht)
        Me.tabMaterial.Controls.Add(Me.Label38)
        Me.tabMaterial.Controls.Add(Me.lblFraht)
        Me.tabMaterial.Controls.Add(Me.CheckBox1)
        Me.tabMaterial.Controls.Add(Me.txtGreutate)
        Me.tabMaterial.Controls.Add(Me.Label53)
        Me.tabMaterial.Controls.Add(Me.Label52)
        Me.tabMaterial.Controls.Add(Me.chkAdaugIn)
        Me.tabMaterial.Controls.Add(Me.Label51)
        Me.tabMaterial.Controls.Add(Me.ckbAtasareOferta)
        Me.tabMaterial.Controls.Add(Me.Label50)
        Me.tabMaterial.Controls.Add(Me.txtDenMatTeh)
        Me.tabMaterial.Controls.Add(Me.btnCoduri)
        Me.tabMaterial.Controls.Add(Me.cboCAEN)
        Me.tabMaterial.Controls.Add(Me.txtCod)
        Me.tabMaterial.Controls.Add(Me.lblClasificare)
        Me.tabMaterial.Controls.Add(Me.Label39)
        Me.tabMaterial.Controls.Add(Me.lblCantitatea)
        Me.tabMaterial.Controls.Add(Me.cboMoneda)
        Me.tabMaterial.Controls.Add(Me.txtCantitatea)
        Me.tabMaterial.Controls.Add(Me.Label40)
        Me.tabMaterial.Controls.Add(Me.lblLista)
        Me.tabMaterial.Controls.Add(Me.cboUMMatTeh)
        Me.tabMaterial.Controls.Add(Me.cboLista)
        Me.tabMaterial.Controls.Add(Me.txtPretRef)
        Me.tabMaterial.Controls.Add(Me.Label41)
        Me.tabMaterial.Controls.Add(Me.SplitButton1)
        Me.tabMaterial.Controls.Add(Me.lblGreutate)
        Me.tabMaterial.Controls.Add(Me.Label47)
        Me.tabMaterial.Controls.Add(Me.lblUMMatTeh)
        Me.tabMaterial.Controls.Add(Me.Label48)
        Me.tabMaterial.Controls.Add(Me.btnUMnoua)
        Me.tabMaterial.Controls.Add(Me.Label49)
        Me.tabMaterial.Controls.Add(Me.SplitButton3)
        Me.tabMaterial.Controls.Add(Me.lblDenMatTeh)
        Me.tabMaterial.Location = New System.Drawing.Point(4, 25)
        Me.tabMaterial.Name = "tabMaterial"
        Me.tabMaterial.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMaterial.Size = New System.Drawing.Size(615, 389)
        Me.tabMaterial.TabIndex = 10
        Me.tabMaterial.Text = "Material"
        Me.tabMaterial.UseVisualStyleBackColor = True
        '
        'ckbVagonabil
        '
        Me.ckbVagonabil.Checked = True
        Me.ckbVagonabil.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbVagonabil.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ckbVagonabil.Location = New System.Drawing.Point(12, 305)
        Me.ckbVagonabil.Name = "ckbVagonabil"
        Me.ckbVagonabil.Size = New System.Drawing.Size(156, 24)
        Me.ckbVagonabil.TabIndex = 99
        Me.ckbVagonabil.Text = "Vagonabil (conf P91)"
        Me.ckbVagonabil.UseVisualStyleBackColor = False
        '
        'cboGrupeMateriale
        '
        Me.cboGrupeMateriale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrupeMateriale.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGrupeMateriale.Location = New System.Drawing.Point(12, 159)
        Me.cboGrupeMateriale.Name = "cboGrupeMateriale"
        Me.cboGrupeMateriale.Size = New System.Drawing.Size(593, 23)
        Me.cboGrupeMateriale.TabIndex = 97
        '
        'lblGrupaMateriale
        '
        Me.lblGrupaMateriale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrupaMateriale.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupaMateriale.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblGrupaMateriale.Location = New System.Drawing.Point(12, 139)
        Me.lblGrupaMateriale.Name = "lblGrupaMateriale"
        Me.lblGrupaMateriale.Size = New System.Drawing.Size(593, 20)
        Me.lblGrupaMateriale.TabIndex = 98
        Me.lblGrupaMateriale.Text = "  Grupa de materiale"
        Me.lblGrupaMateriale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Image = CType(resources.GetObject("Label42.Image"), System.Drawing.Image)
        Me.Label42.Location = New System.Drawing.Point(590, 248)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(10, 10)
        Me.Label42.TabIndex = 96
        '
        'cboMonedaFraht
        '
        Me.cboMonedaFraht.DisplayMember = "lei"
        Me.cboMonedaFraht.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonedaFraht.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMonedaFraht.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonedaFraht.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMonedaFraht.Location = New System.Drawing.Point(508, 266)
        Me.cboMonedaFraht.Name = "cboMonedaFraht"
        Me.cboMonedaFraht.Size = New System.Drawing.Size(93, 23)
        Me.cboMonedaFraht.TabIndex = 94
        Me.cboMonedaFraht.Tag = "0"
        Me.cboMonedaFraht.ValueMember = "lei"
        '
        'lblMonedaFraht
        '
        Me.lblMonedaFraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMonedaFraht.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblMonedaFraht.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonedaFraht.Location = New System.Drawing.Point(508, 246)
        Me.lblMonedaFraht.Name = "lblMonedaFraht"
        Me.lblMonedaFraht.Size = New System.Drawing.Size(93, 20)
        Me.lblMonedaFraht.TabIndex = 95
        Me.lblMonedaFraht.Text = "  Moneda fraht"
        Me.lblMonedaFraht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFraht
        '
        Me.txtFraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFraht.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFraht.Location = New System.Drawing.Point(388, 266)
        Me.txtFraht.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numerik
        Me.txtFraht.Name = "txtFraht"
        Me.txtFraht.Size = New System.Drawing.Size(112, 24)
        Me.txtFraht.TabIndex = 91
        Me.txtFraht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.Image = CType(resources.GetObject("Label38.Image"), System.Drawing.Image)
        Me.Label38.Location = New System.Drawing.Point(488, 249)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(10, 10)
        Me.Label38.TabIndex = 93
        '
        'lblFraht
        '
        Me.lblFraht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFraht.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFraht.Location = New System.Drawing.Point(388, 246)
        Me.lblFraht.Name = "lblFraht"
        Me.lblFraht.Size = New System.Drawing.Size(112, 20)
        Me.lblFraht.TabIndex = 92
        Me.lblFraht.Text = "  Fraht"
        Me.lblFraht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Image = My.Resources.Resources.Diverse_Comment
        Me.CheckBox1.Location = New System.Drawing.Point(573, 85)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(30, 28)
        Me.CheckBox1.TabIndex = 79
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'txtGreutate
        '
        Me.txtGreutate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGreutate.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGreutate.Location = New System.Drawing.Point(95, 210)
        Me.txtGreutate.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numerik
        Me.txtGreutate.Name = "txtGreutate"
        Me.txtGreutate.Size = New System.Drawing.Size(123, 24)
        Me.txtGreutate.TabIndex = 4
        Me.txtGreutate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.Image = CType(resources.GetObject("Label53.Image"), System.Drawing.Image)
        Me.Label53.Location = New System.Drawing.Point(489, 191)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(10, 10)
        Me.Label53.TabIndex = 89
        '
        'Label52
        '
        Me.Label52.Image = CType(resources.GetObject("Label52.Image"), System.Drawing.Image)
        Me.Label52.Location = New System.Drawing.Point(562, 191)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(10, 10)
        Me.Label52.TabIndex = 88
        '
        'chkAdaugIn
        '
        Me.chkAdaugIn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAdaugIn.Location = New System.Drawing.Point(361, 342)
        Me.chkAdaugIn.Name = "chkAdaugIn"
        Me.chkAdaugIn.Size = New System.Drawing.Size(128, 24)
        Me.chkAdaugIn.TabIndex = 12
        Me.chkAdaugIn.Text = "Adaugare in ..."
        Me.chkAdaugIn.UseVisualStyleBackColor = False
        Me.chkAdaugIn.Visible = False
        '
        'Label51
        '
        Me.Label51.Image = CType(resources.GetObject("Label51.Image"), System.Drawing.Image)
        Me.Label51.Location = New System.Drawing.Point(200, 193)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(10, 10)
        Me.Label51.TabIndex = 87
        '
        'ckbAtasareOferta
        '
        Me.ckbAtasareOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbAtasareOferta.Location = New System.Drawing.Point(361, 305)
        Me.ckbAtasareOferta.Name = "ckbAtasareOferta"
        Me.ckbAtasareOferta.Size = New System.Drawing.Size(184, 24)
        Me.ckbAtasareOferta.TabIndex = 11
        Me.ckbAtasareOferta.Text = "Atasare oferta de material"
        Me.ckbAtasareOferta.UseVisualStyleBackColor = False
        Me.ckbAtasareOferta.Visible = False
        '
        'Label50
        '
        Me.Label50.Image = CType(resources.GetObject("Label50.Image"), System.Drawing.Image)
        Me.Label50.Location = New System.Drawing.Point(41, 192)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(10, 10)
        Me.Label50.TabIndex = 86
        '
        'txtDenMatTeh
        '
        Me.txtDenMatTeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenMatTeh.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenMatTeh.Location = New System.Drawing.Point(12, 35)
        Me.txtDenMatTeh.Multiline = True
        Me.txtDenMatTeh.Name = "txtDenMatTeh"
        Me.txtDenMatTeh.Size = New System.Drawing.Size(582, 46)
        Me.txtDenMatTeh.TabIndex = 0
        '
        'btnCoduri
        '
        Me.btnCoduri.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCoduri.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.btnCoduri.Image = My.Resources.Resources.Diverse_Automation
        Me.btnCoduri.Location = New System.Drawing.Point(224, 190)
        Me.btnCoduri.Name = "btnCoduri"
        Me.btnCoduri.Size = New System.Drawing.Size(50, 43)
        Me.btnCoduri.TabIndex = 15
        Me.btnCoduri.UseVisualStyleBackColor = False
        '
        'cboCAEN
        '
        Me.cboCAEN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCAEN.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCAEN.Location = New System.Drawing.Point(12, 113)
        Me.cboCAEN.Name = "cboCAEN"
        Me.cboCAEN.Size = New System.Drawing.Size(593, 23)
        Me.cboCAEN.TabIndex = 5
        '
        'txtCod
        '
        Me.txtCod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCod.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCod.Location = New System.Drawing.Point(280, 209)
        Me.txtCod.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Text
        Me.txtCod.Name = "txtCod"
        Me.txtCod.Size = New System.Drawing.Size(104, 24)
        Me.txtCod.TabIndex = 7
        Me.txtCod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblClasificare
        '
        Me.lblClasificare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClasificare.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasificare.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblClasificare.Location = New System.Drawing.Point(12, 93)
        Me.lblClasificare.Name = "lblClasificare"
        Me.lblClasificare.Size = New System.Drawing.Size(408, 20)
        Me.lblClasificare.TabIndex = 28
        Me.lblClasificare.Text = "  CAEN"
        Me.lblClasificare.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.Location = New System.Drawing.Point(280, 190)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(104, 20)
        Me.Label39.TabIndex = 25
        Me.Label39.Text = "  Cod"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCantitatea
        '
        Me.lblCantitatea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCantitatea.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantitatea.Location = New System.Drawing.Point(495, 338)
        Me.lblCantitatea.Name = "lblCantitatea"
        Me.lblCantitatea.Size = New System.Drawing.Size(106, 20)
        Me.lblCantitatea.TabIndex = 31
        Me.lblCantitatea.Text = "Cantitatea"
        Me.lblCantitatea.Visible = False
        '
        'cboMoneda
        '
        Me.cboMoneda.DisplayMember = "lei"
        Me.cboMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMoneda.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMoneda.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMoneda.Items.AddRange(New Object() {"lei", "euro"})
        Me.cboMoneda.Location = New System.Drawing.Point(508, 210)
        Me.cboMoneda.Name = "cboMoneda"
        Me.cboMoneda.Size = New System.Drawing.Size(93, 23)
        Me.cboMoneda.TabIndex = 3
        Me.cboMoneda.Tag = "0"
        Me.cboMoneda.ValueMember = "lei"
        '
        'txtCantitatea
        '
        Me.txtCantitatea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantitatea.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantitatea.Location = New System.Drawing.Point(495, 358)
        Me.txtCantitatea.Name = "txtCantitatea"
        Me.txtCantitatea.Size = New System.Drawing.Size(106, 24)
        Me.txtCantitatea.TabIndex = 13
        Me.txtCantitatea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCantitatea.Visible = False
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(508, 190)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(93, 20)
        Me.Label40.TabIndex = 22
        Me.Label40.Text = "  Moneda"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLista
        '
        Me.lblLista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLista.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLista.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLista.Location = New System.Drawing.Point(12, 246)
        Me.lblLista.Name = "lblLista"
        Me.lblLista.Size = New System.Drawing.Size(333, 20)
        Me.lblLista.TabIndex = 34
        Me.lblLista.Text = "  Include material in lista anexa"
        Me.lblLista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLista.Visible = False
        '
        'cboUMMatTeh
        '
        Me.cboUMMatTeh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUMMatTeh.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboUMMatTeh.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUMMatTeh.Location = New System.Drawing.Point(12, 210)
        Me.cboUMMatTeh.Name = "cboUMMatTeh"
        Me.cboUMMatTeh.Size = New System.Drawing.Size(77, 23)
        Me.cboUMMatTeh.TabIndex = 1
        '
        'cboLista
        '
        Me.cboLista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLista.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboLista.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLista.Location = New System.Drawing.Point(12, 266)
        Me.cboLista.Name = "cboLista"
        Me.cboLista.Size = New System.Drawing.Size(333, 23)
        Me.cboLista.TabIndex = 8
        Me.cboLista.Visible = False
        '
        'txtPretRef
        '
        Me.txtPretRef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPretRef.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPretRef.Location = New System.Drawing.Point(388, 209)
        Me.txtPretRef.Masked = GarneTo.Utilitare.TextBoxMasca.Mask.Numerik
        Me.txtPretRef.Name = "txtPretRef"
        Me.txtPretRef.Size = New System.Drawing.Size(112, 24)
        Me.txtPretRef.TabIndex = 2
        Me.txtPretRef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(388, 190)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(112, 20)
        Me.Label41.TabIndex = 19
        Me.Label41.Text = "  Pret de referinta"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitButton1
        '
        Me.SplitButton1.ClickedImage = "Clicked"
        Me.SplitButton1.ContextMenuStrip = Me.cmsCAEN
        Me.SplitButton1.DisabledImage = "Disabled"
        Me.SplitButton1.FocusedImage = "Focused"
        Me.SplitButton1.HoverImage = "Hover"
        Me.SplitButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SplitButton1.ImageKey = "Normal"
        Me.SplitButton1.Location = New System.Drawing.Point(499, 85)
        Me.SplitButton1.Name = "SplitButton1"
        Me.SplitButton1.NormalImage = "Normal"
        Me.SplitButton1.Size = New System.Drawing.Size(76, 28)
        Me.SplitButton1.TabIndex = 80
        Me.SplitButton1.Text = "Sortare"
        Me.SplitButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SplitButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SplitButton1.UseVisualStyleBackColor = False
        '
        'cmsCAEN
        '
        Me.cmsCAEN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCod, Me.tsmiCuvCheie, Me.tsmiDenumire})
        Me.cmsCAEN.Name = "SplitButtonDropDown"
        Me.cmsCAEN.Size = New System.Drawing.Size(225, 70)
        '
        'tsmiCod
        '
        Me.tsmiCod.Checked = True
        Me.tsmiCod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiCod.Name = "tsmiCod"
        Me.tsmiCod.Size = New System.Drawing.Size(224, 22)
        Me.tsmiCod.Text = "Ordonare dupa cod CAEN"
        '
        'tsmiCuvCheie
        '
        Me.tsmiCuvCheie.Name = "tsmiCuvCheie"
        Me.tsmiCuvCheie.Size = New System.Drawing.Size(224, 22)
        Me.tsmiCuvCheie.Text = "Ordonare dupa cuvant cheie"
        '
        'tsmiDenumire
        '
        Me.tsmiDenumire.Name = "tsmiDenumire"
        Me.tsmiDenumire.Size = New System.Drawing.Size(224, 22)
        Me.tsmiDenumire.Text = "Ordonare dupa denumire"
        '
        'lblGreutate
        '
        Me.lblGreutate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGreutate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGreutate.Location = New System.Drawing.Point(95, 190)
        Me.lblGreutate.Name = "lblGreutate"
        Me.lblGreutate.Size = New System.Drawing.Size(123, 20)
        Me.lblGreutate.TabIndex = 8
        Me.lblGreutate.Text = "  Greutate (Kg/UM)"
        Me.lblGreutate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.Image = CType(resources.GetObject("Label47.Image"), System.Drawing.Image)
        Me.Label47.Location = New System.Drawing.Point(79, 18)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(10, 10)
        Me.Label47.TabIndex = 83
        '
        'lblUMMatTeh
        '
        Me.lblUMMatTeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUMMatTeh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMMatTeh.Location = New System.Drawing.Point(12, 190)
        Me.lblUMMatTeh.Name = "lblUMMatTeh"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
