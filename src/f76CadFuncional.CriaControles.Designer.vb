Partial Class f76CadFuncional
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadFuncional))
		Me.frLoteInfor = New VBLibrary.VB6Frame
		Me.cmdPlist_030 = New VBLibrary.VB6CommandButton
		Me.txCodLoteInfor = New VBLibrary.VB6TextBox
		Me.lblLoteInfor = New VBLibrary.VB6Label
		Me.Label12_014 = New VBLibrary.VB6Label
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		Me.Picture1 = New VBLibrary.VB6PictureBox
		Me.lblTitulo = New VBLibrary.VB6Label
		Me.Label96 = New VBLibrary.VB6Label
		Me.SSTab1 = New VBLibrary.VB6SSTab
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.Label12_019 = New VBLibrary.VB6Label
		Me.cmdPlist_062 = New VBLibrary.VB6CommandButton
		Me.txCampo_085 = New VBLibrary.VB6TextBox
		Me.txCampo_086 = New VBLibrary.VB6TextBox
		Me.frExpense = New VBLibrary.VB6Frame
		Me.cmdPlist_046 = New VBLibrary.VB6CommandButton
		Me.txCampo_066 = New VBLibrary.VB6TextBox
		Me.txeCampo_023 = New VBLibrary.VB6MaskEdBox
		Me.Label12_018 = New VBLibrary.VB6Label
		Me.lblBancoExp = New VBLibrary.VB6Label
		Me.Label12_017 = New VBLibrary.VB6Label
		Me.frESocial = New VBLibrary.VB6Frame
		Me.cmdPlist_040 = New VBLibrary.VB6CommandButton
		Me.txCampo_049 = New VBLibrary.VB6TextBox
		Me.cmdPlist_039 = New VBLibrary.VB6CommandButton
		Me.txCampo_048 = New VBLibrary.VB6TextBox
		Me.cbESIndSimples = New VBLibrary.VB6ComboBox
		Me.cbESIndMV = New VBLibrary.VB6ComboBox
		Me.lblESGrauExp = New VBLibrary.VB6Label
		Me.Label12_013 = New VBLibrary.VB6Label
		Me.lblESCodCateg = New VBLibrary.VB6Label
		Me.Label12_012 = New VBLibrary.VB6Label
		Me.Label12_015 = New VBLibrary.VB6Label
		Me.Label12_016 = New VBLibrary.VB6Label
		Me.cbTipoConta = New VBLibrary.VB6ComboBox
		Me.Frame3 = New VBLibrary.VB6Frame
		Me.txCampo_040 = New VBLibrary.VB6TextBox
		Me.cmdPlist_029 = New VBLibrary.VB6CommandButton
		Me.txCampo_039 = New VBLibrary.VB6TextBox
		Me.cmdPlist_028 = New VBLibrary.VB6CommandButton
		Me.txCampo_038 = New VBLibrary.VB6TextBox
		Me.lblOcorrencia = New VBLibrary.VB6Label
		Me.lblCategTrab = New VBLibrary.VB6Label
		Me.Label12_011 = New VBLibrary.VB6Label
		Me.Label12_010 = New VBLibrary.VB6Label
		Me.Label12_009 = New VBLibrary.VB6Label
		Me.cmdPlist_007 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_004 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_003 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_002 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_001 = New VBLibrary.VB6CommandButton
		Me.txCampo_003 = New VBLibrary.VB6TextBox
		Me.txCampo_004 = New VBLibrary.VB6TextBox
		Me.txCampo_001 = New VBLibrary.VB6TextBox
		Me.txCampo_002 = New VBLibrary.VB6TextBox
		Me.txCampo_007 = New VBLibrary.VB6TextBox
		Me.txeCampo_002 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_001 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_000 = New VBLibrary.VB6MaskEdBox
		Me.PL1 = New CRPLst80.PL
		Me.txeCampo_009 = New VBLibrary.VB6MaskEdBox
		Me.lblTipoConta = New VBLibrary.VB6Label
		Me.Label12_008 = New VBLibrary.VB6Label
		Me.lblBanco = New VBLibrary.VB6Label
		Me.lblCdReceb = New VBLibrary.VB6Label
		Me.lblTpSal = New VBLibrary.VB6Label
		Me.lblMotivo = New VBLibrary.VB6Label
		Me.lblTpContr = New VBLibrary.VB6Label
		Me.Label12_002 = New VBLibrary.VB6Label
		Me.Label12_003 = New VBLibrary.VB6Label
		Me.Label12_006 = New VBLibrary.VB6Label
		Me.Label12_000 = New VBLibrary.VB6Label
		Me.Label12_001 = New VBLibrary.VB6Label
		Me.Label12_007 = New VBLibrary.VB6Label
		Me.Label12_004 = New VBLibrary.VB6Label
		Me.Label12_005 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.txCampo_070 = New VBLibrary.VB6TextBox
		Me.cmdPlist_050 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_047 = New VBLibrary.VB6CommandButton
		Me.txCampo_067 = New VBLibrary.VB6TextBox
		Me.cmdPlist_032 = New VBLibrary.VB6CommandButton
		Me.txCampo_020 = New VBLibrary.VB6TextBox
		Me.cmdPlist_013 = New VBLibrary.VB6CommandButton
		Me.txCampo_017 = New VBLibrary.VB6TextBox
		Me.txCampo_006 = New VBLibrary.VB6TextBox
		Me.cmdPlist_006 = New VBLibrary.VB6CommandButton
		Me.txCampo_005 = New VBLibrary.VB6TextBox
		Me.cmdPlist_005 = New VBLibrary.VB6CommandButton
		Me.txCampo_018 = New VBLibrary.VB6TextBox
		Me.txCampo_015 = New VBLibrary.VB6TextBox
		Me.cmdPlist_009 = New VBLibrary.VB6CommandButton
		Me.frEmprEsp = New VBLibrary.VB6Frame
		Me.txCampo_041 = New VBLibrary.VB6TextBox
		Me.txCampo_014 = New VBLibrary.VB6TextBox
		Me.txCampo_009 = New VBLibrary.VB6TextBox
		Me.Frame1_000 = New VBLibrary.VB6Frame
		Me.txCampo_012 = New VBLibrary.VB6TextBox
		Me.chkOpc_000 = New VBLibrary.VB6CheckBox
		Me.cmdPlist_027 = New VBLibrary.VB6CommandButton
		Me.Label8_004 = New VBLibrary.VB6Label
		Me.cmdPlist_012 = New VBLibrary.VB6CommandButton
		Me.Label8_006 = New VBLibrary.VB6Label
		Me.Label8_005 = New VBLibrary.VB6Label
		Me.Label8_003 = New VBLibrary.VB6Label
		Me.lblTpBenef = New VBLibrary.VB6Label
		Me.txCampo_000 = New VBLibrary.VB6TextBox
		Me.cmdPlist_000 = New VBLibrary.VB6CommandButton
		Me.txeCampo_010 = New VBLibrary.VB6MaskEdBox
		Me.lblContrato = New VBLibrary.VB6Label
		Me.lblNomeContrato = New VBLibrary.VB6Label
		Me.lblNomeBranch = New VBLibrary.VB6Label
		Me.lblCodBranch = New VBLibrary.VB6Label
		Me.lblNroVaga = New VBLibrary.VB6Label
		Me.lblNomeSubContratado = New VBLibrary.VB6Label
		Me.lblTitSubContratado = New VBLibrary.VB6Label
		Me.lblCCusto = New VBLibrary.VB6Label
		Me.lblTitCCustoVinc = New VBLibrary.VB6Label
		Me.lblDenomTime = New VBLibrary.VB6Label
		Me.lblTitTime = New VBLibrary.VB6Label
		Me.Label8_002 = New VBLibrary.VB6Label
		Me.lblMaoObra = New VBLibrary.VB6Label
		Me.Label8_001 = New VBLibrary.VB6Label
		Me.lblCdGrps = New VBLibrary.VB6Label
		Me.lblIDFuncionarioData = New VBLibrary.VB6Label
		Me.lblIdFuncinario = New VBLibrary.VB6Label
		Me.lblTitCCusto = New VBLibrary.VB6Label
		Me.Label8_000 = New VBLibrary.VB6Label
		Me.lblLotac = New VBLibrary.VB6Label
		Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
		Me.frEmprGer = New VBLibrary.VB6Frame
		Me.frESMatrESocial = New VBLibrary.VB6Frame
		Me.txCampo_074 = New VBLibrary.VB6TextBox
		Me.Label11 = New VBLibrary.VB6Label
		Me.chkMandTimeRep = New VBLibrary.VB6CheckBox
		Me.chkSindUFColab = New VBLibrary.VB6CheckBox
		Me.chkOrdenaNaoVinc = New VBLibrary.VB6CheckBox
		Me.cmdPlist_011 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_010 = New VBLibrary.VB6CommandButton
		Me.txCampo_010 = New VBLibrary.VB6TextBox
		Me.txCampo_011 = New VBLibrary.VB6TextBox
		Me.txCampo_008 = New VBLibrary.VB6TextBox
		Me.txCampo_013 = New VBLibrary.VB6TextBox
		Me.txeCampo_003 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_004 = New VBLibrary.VB6MaskEdBox
		Me.grCot = New VBLibrary.VB6MSFlexGrid
		Me.txeCampo_033 = New VBLibrary.VB6MaskEdBox
		Me.Label24_004 = New VBLibrary.VB6Label
		Me.lblGrupoHorar = New VBLibrary.VB6Label
		Me.Label24_006 = New VBLibrary.VB6Label
		Me.Label24_007 = New VBLibrary.VB6Label
		Me.txCHSemanal = New VBLibrary.VB6Label
		Me.txCHMensal = New VBLibrary.VB6Label
		Me.lblHorar = New VBLibrary.VB6Label
		Me.lblSind = New VBLibrary.VB6Label
		Me.Label24_002 = New VBLibrary.VB6Label
		Me.Label24_003 = New VBLibrary.VB6Label
		Me.Label20 = New VBLibrary.VB6Label
		Me.Label24_005 = New VBLibrary.VB6Label
		Me.Label24_000 = New VBLibrary.VB6Label
		Me.Label24_001 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
		Me.frIndRTG = New VBLibrary.VB6Frame
		Me.Label17_005 = New VBLibrary.VB6Label
		Me.lblSalMed = New VBLibrary.VB6Label
		Me.Label17_004 = New VBLibrary.VB6Label
		Me.lblIndRTG = New VBLibrary.VB6Label
		Me.Label48 = New VBLibrary.VB6Label
		Me.lblGS = New VBLibrary.VB6Label
		Me.frTabSalarial = New VBLibrary.VB6Frame
		Me.frNiveis = New VBLibrary.VB6Frame
		Me.cbNiveis = New VBLibrary.VB6ComboBox
		Me.Label45 = New VBLibrary.VB6Label
		Me.lblTabSalNome = New VBLibrary.VB6Label
		Me.lblTabSal = New VBLibrary.VB6Label
		Me.lblTabSalVig = New VBLibrary.VB6Label
		Me.frCargo = New VBLibrary.VB6Frame
		Me.frGrade = New VBLibrary.VB6Frame
		Me.Label50 = New VBLibrary.VB6Label
		Me.lblGrade = New VBLibrary.VB6Label
		Me.txSalario = New VBLibrary.VB6TextBox
		Me.cmdPlist_014 = New VBLibrary.VB6CommandButton
		Me.txCampo_016 = New VBLibrary.VB6TextBox
		Me.Label17_006 = New VBLibrary.VB6Label
		Me.lblGrupo = New VBLibrary.VB6Label
		Me.Label17_001 = New VBLibrary.VB6Label
		Me.Label17_002 = New VBLibrary.VB6Label
		Me.lblClasse = New VBLibrary.VB6Label
		Me.Label17_007 = New VBLibrary.VB6Label
		Me.lblNivel = New VBLibrary.VB6Label
		Me.lblCargo = New VBLibrary.VB6Label
		Me.Label17_000 = New VBLibrary.VB6Label
		Me.frHistSal = New VBLibrary.VB6Frame
		Me.cmdPlist_015 = New VBLibrary.VB6CommandButton
		Me.txCampo_022 = New VBLibrary.VB6TextBox
		Me.lblHistAdm = New VBLibrary.VB6Label
		Me.Label38 = New VBLibrary.VB6Label
		Me.Frame2 = New VBLibrary.VB6Frame
		Me.Label17_003 = New VBLibrary.VB6Label
		Me.lblCBO = New VBLibrary.VB6Label
		Me.Frame4 = New VBLibrary.VB6Frame
		Me.cbGratif = New VBLibrary.VB6ComboBox
		Me.Label27 = New VBLibrary.VB6Label
		Me.chkActingManager = New VBLibrary.VB6CheckBox
		Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
		Me.frCaged = New VBLibrary.VB6Frame
		Me.chkOpc_014 = New VBLibrary.VB6CheckBox
		Me.chkOpc_011 = New VBLibrary.VB6CheckBox
		Me.cmdPlist_021 = New VBLibrary.VB6CommandButton
		Me.txCampo_031 = New VBLibrary.VB6TextBox
		Me.txeCampo_022 = New VBLibrary.VB6MaskEdBox
		Me.lblCAGEDDesc = New VBLibrary.VB6Label
		Me.lblCagedDtRegistro = New VBLibrary.VB6Label
		Me.lblTpAdmCAGED = New VBLibrary.VB6Label
		Me.Label29_010 = New VBLibrary.VB6Label
		Me.frFGTS = New VBLibrary.VB6Frame
		Me.cmdPlist_020 = New VBLibrary.VB6CommandButton
		Me.txCampo_030 = New VBLibrary.VB6TextBox
		Me.cmdPlist_019 = New VBLibrary.VB6CommandButton
		Me.txCampo_029 = New VBLibrary.VB6TextBox
		Me.txeCampo_005 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_006 = New VBLibrary.VB6MaskEdBox
		Me.Label36 = New VBLibrary.VB6Label
		Me.lblBancoFGTS = New VBLibrary.VB6Label
		Me.Label29_008 = New VBLibrary.VB6Label
		Me.lblTpAdmFGTS = New VBLibrary.VB6Label
		Me.Label29_009 = New VBLibrary.VB6Label
		Me.Label29_007 = New VBLibrary.VB6Label
		Me.frRAIS = New VBLibrary.VB6Frame
		Me.txCampo_025 = New VBLibrary.VB6TextBox
		Me.txCampo_024 = New VBLibrary.VB6TextBox
		Me.txCampo_023 = New VBLibrary.VB6TextBox
		Me.txCampo_042 = New VBLibrary.VB6TextBox
		Me.cmdPlist_008 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_018 = New VBLibrary.VB6CommandButton
		Me.txCampo_028 = New VBLibrary.VB6TextBox
		Me.cmdPlist_017 = New VBLibrary.VB6CommandButton
		Me.txCampo_027 = New VBLibrary.VB6TextBox
		Me.cmdPlist_016 = New VBLibrary.VB6CommandButton
		Me.txCampo_026 = New VBLibrary.VB6TextBox
		Me.Frame6 = New VBLibrary.VB6Frame
		Me.opOpc_004 = New VBLibrary.VB6OptionButton
		Me.opOpc_003 = New VBLibrary.VB6OptionButton
		Me.opOpc_002 = New VBLibrary.VB6OptionButton
		Me.chkOpc_003 = New VBLibrary.VB6CheckBox
		Me.Label29_006 = New VBLibrary.VB6Label
		Me.Label29_005 = New VBLibrary.VB6Label
		Me.Label29_004 = New VBLibrary.VB6Label
		Me.Label29_003 = New VBLibrary.VB6Label
		Me.lblRacaCor = New VBLibrary.VB6Label
		Me.lblVinculo = New VBLibrary.VB6Label
		Me.Label29_002 = New VBLibrary.VB6Label
		Me.lblTpSalRAIS = New VBLibrary.VB6Label
		Me.Label29_001 = New VBLibrary.VB6Label
		Me.lblTpAdmRAIS = New VBLibrary.VB6Label
		Me.Label29_000 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
		Me.SSTab2 = New VBLibrary.VB6SSTab
		Me.SSTab2_TabPage0 = New System.Windows.Forms.TabPage
		Me.frEmpresaCedente = New VBLibrary.VB6Frame
		Me.frESInfoOnusCedente = New VBLibrary.VB6Frame
		Me.opESInfoOnusCedente_003 = New VBLibrary.VB6OptionButton
		Me.opESInfoOnusCedente_002 = New VBLibrary.VB6OptionButton
		Me.opESInfoOnusCedente_001 = New VBLibrary.VB6OptionButton
		Me.opESInfoOnusCedente_000 = New VBLibrary.VB6OptionButton
		Me.frRegPrevCedido = New VBLibrary.VB6Frame
		Me.opTpRegPrev_003 = New VBLibrary.VB6OptionButton
		Me.opTpRegPrev_002 = New VBLibrary.VB6OptionButton
		Me.opTpRegPrev_001 = New VBLibrary.VB6OptionButton
		Me.opTpRegPrev_000 = New VBLibrary.VB6OptionButton
		Me.frRegTrabCedido = New VBLibrary.VB6Frame
		Me.opTpRegTrab_002 = New VBLibrary.VB6OptionButton
		Me.opTpRegTrab_001 = New VBLibrary.VB6OptionButton
		Me.opTpRegTrab_000 = New VBLibrary.VB6OptionButton
		Me.cmdPlist_051 = New VBLibrary.VB6CommandButton
		Me.txCampo_072 = New VBLibrary.VB6TextBox
		Me.txCampo_053 = New VBLibrary.VB6TextBox
		Me.txeCampo_012 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_013 = New VBLibrary.VB6MaskEdBox
		Me.lblCECategOrigem = New VBLibrary.VB6Label
		Me.Label7 = New VBLibrary.VB6Label
		Me.Label81 = New VBLibrary.VB6Label
		Me.Label80 = New VBLibrary.VB6Label
		Me.Label79 = New VBLibrary.VB6Label
		Me.frEmpregoAnterior = New VBLibrary.VB6Frame
		Me.txCampo_052 = New VBLibrary.VB6TextBox
		Me.opTpEmpEmpregAnt_001 = New VBLibrary.VB6OptionButton
		Me.opTpEmpEmpregAnt_000 = New VBLibrary.VB6OptionButton
		Me.txCampo_051 = New VBLibrary.VB6TextBox
		Me.txeCampo_020 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_011 = New VBLibrary.VB6MaskEdBox
		Me.Label78 = New VBLibrary.VB6Label
		Me.Label77 = New VBLibrary.VB6Label
		Me.Label76 = New VBLibrary.VB6Label
		Me.Label75 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage1 = New System.Windows.Forms.TabPage
		Me.frMandatoSindical = New VBLibrary.VB6Frame
		Me.opTpEmpSindical_001 = New VBLibrary.VB6OptionButton
		Me.opTpEmpSindical_000 = New VBLibrary.VB6OptionButton
		Me.txCampo_054 = New VBLibrary.VB6TextBox
		Me.cmdPlist_041 = New VBLibrary.VB6CommandButton
		Me.txCampo_055 = New VBLibrary.VB6TextBox
		Me.txeCampo_014 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_015 = New VBLibrary.VB6MaskEdBox
		Me.Label85 = New VBLibrary.VB6Label
		Me.Label82 = New VBLibrary.VB6Label
		Me.lblMSCategOrigem = New VBLibrary.VB6Label
		Me.Label84 = New VBLibrary.VB6Label
		Me.Label86 = New VBLibrary.VB6Label
		Me.frReintegracao = New VBLibrary.VB6Frame
		Me.txCampo_076 = New VBLibrary.VB6TextBox
		Me.cmdPlist_055 = New VBLibrary.VB6CommandButton
		Me.Frame7 = New VBLibrary.VB6Frame
		Me.opReinPagtoJuizo_001 = New VBLibrary.VB6OptionButton
		Me.opReinPagtoJuizo_000 = New VBLibrary.VB6OptionButton
		Me.cbESTpReintegracao = New VBLibrary.VB6ComboBox
		Me.txCampo_061 = New VBLibrary.VB6TextBox
		Me.txeCampo_018 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_019 = New VBLibrary.VB6MaskEdBox
		Me.Label10 = New VBLibrary.VB6Label
		Me.Label9 = New VBLibrary.VB6Label
		Me.Label101 = New VBLibrary.VB6Label
		Me.Label100 = New VBLibrary.VB6Label
		Me.Label98 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage2 = New System.Windows.Forms.TabPage
		Me.frEstagio1 = New VBLibrary.VB6Frame
		Me.cmdPlist_044 = New VBLibrary.VB6CommandButton
		Me.txValorBolsa = New VBLibrary.VB6TextBox
		Me.txCampo_057 = New VBLibrary.VB6TextBox
		Me.frNivelEstagio = New VBLibrary.VB6Frame
		Me.opESESNivEstagio_005 = New VBLibrary.VB6OptionButton
		Me.opESESNivEstagio_004 = New VBLibrary.VB6OptionButton
		Me.opESESNivEstagio_003 = New VBLibrary.VB6OptionButton
		Me.opESESNivEstagio_002 = New VBLibrary.VB6OptionButton
		Me.opESESNivEstagio_001 = New VBLibrary.VB6OptionButton
		Me.opESESNivEstagio_000 = New VBLibrary.VB6OptionButton
		Me.txCampo_056 = New VBLibrary.VB6TextBox
		Me.frNaturezaEstagio = New VBLibrary.VB6Frame
		Me.opESESNatEstagio_001 = New VBLibrary.VB6OptionButton
		Me.opESESNatEstagio_000 = New VBLibrary.VB6OptionButton
		Me.txeCampo_016 = New VBLibrary.VB6MaskEdBox
		Me.Label90 = New VBLibrary.VB6Label
		Me.Label89 = New VBLibrary.VB6Label
		Me.Label88 = New VBLibrary.VB6Label
		Me.Label87 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage3 = New System.Windows.Forms.TabPage
		Me.frEstagio2 = New VBLibrary.VB6Frame
		Me.frCoordEstagio = New VBLibrary.VB6Frame
		Me.txCampo_060 = New VBLibrary.VB6TextBox
		Me.txeCampo_017 = New VBLibrary.VB6MaskEdBox
		Me.Label95 = New VBLibrary.VB6Label
		Me.Label97 = New VBLibrary.VB6Label
		Me.cmdPlist_043 = New VBLibrary.VB6CommandButton
		Me.txCampo_059 = New VBLibrary.VB6TextBox
		Me.cmdPlist_042 = New VBLibrary.VB6CommandButton
		Me.txCampo_058 = New VBLibrary.VB6TextBox
		Me.lblESAgIntegracao = New VBLibrary.VB6Label
		Me.Label93 = New VBLibrary.VB6Label
		Me.lblESInstEnsino = New VBLibrary.VB6Label
		Me.Label91 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage4 = New System.Windows.Forms.TabPage
		Me.SSTab4 = New VBLibrary.VB6SSTab
		Me.SSTab4_TabPage0 = New System.Windows.Forms.TabPage
		Me.Frame13 = New VBLibrary.VB6Frame
		Me.chkOpc_012 = New VBLibrary.VB6CheckBox
		Me.txCampo_079 = New VBLibrary.VB6TextBox
		Me.cmdPlist_056 = New VBLibrary.VB6CommandButton
		Me.chkOpc_008 = New VBLibrary.VB6CheckBox
		Me.txCampo_063 = New VBLibrary.VB6TextBox
		Me.cmdPlist_053 = New VBLibrary.VB6CommandButton
		Me.chkOpc_013 = New VBLibrary.VB6CheckBox
		Me.txCampo_080 = New VBLibrary.VB6TextBox
		Me.cmdPlist_057 = New VBLibrary.VB6CommandButton
		Me.chkOpc_009 = New VBLibrary.VB6CheckBox
		Me.txCampo_064 = New VBLibrary.VB6TextBox
		Me.cmdPlist_054 = New VBLibrary.VB6CommandButton
		Me.SSTab4_TabPage1 = New System.Windows.Forms.TabPage
		Me.Frame15 = New VBLibrary.VB6Frame
		Me.chkOpc_018 = New VBLibrary.VB6CheckBox
		Me.txCampo_084 = New VBLibrary.VB6TextBox
		Me.cmdPlist_061 = New VBLibrary.VB6CommandButton
		Me.chkOpc_017 = New VBLibrary.VB6CheckBox
		Me.txCampo_083 = New VBLibrary.VB6TextBox
		Me.cmdPlist_060 = New VBLibrary.VB6CommandButton
		Me.Frame14 = New VBLibrary.VB6Frame
		Me.chkOpc_016 = New VBLibrary.VB6CheckBox
		Me.txCampo_082 = New VBLibrary.VB6TextBox
		Me.cmdPlist_059 = New VBLibrary.VB6CommandButton
		Me.chkOpc_015 = New VBLibrary.VB6CheckBox
		Me.txCampo_081 = New VBLibrary.VB6TextBox
		Me.cmdPlist_058 = New VBLibrary.VB6CommandButton
		Me.Label102 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage5 = New System.Windows.Forms.TabPage
		Me.SSTab = New VBLibrary.VB6SSTab
		Me.SSTab_TabPage0 = New System.Windows.Forms.TabPage
		Me.Frame1_003 = New VBLibrary.VB6Frame
		Me.OptionTPI_000 = New VBLibrary.VB6OptionButton
		Me.OptionTPI_001 = New VBLibrary.VB6OptionButton
		Me.OptionTPI_002 = New VBLibrary.VB6OptionButton
		Me.frmotivoContratacao = New VBLibrary.VB6Frame
		Me.opmotivoContratacao_001 = New VBLibrary.VB6OptionButton
		Me.opmotivoContratacao_000 = New VBLibrary.VB6OptionButton
		Me.SSTab_TabPage1 = New System.Windows.Forms.TabPage
		Me.Frame8 = New VBLibrary.VB6Frame
		Me.txCampo_065 = New VBLibrary.VB6TextBox
		Me.txeCampo_021 = New VBLibrary.VB6MaskEdBox
		Me.Label103 = New VBLibrary.VB6Label
		Me.Label104 = New VBLibrary.VB6Label
		Me.SSTab_TabPage2 = New System.Windows.Forms.TabPage
		Me.Frame1_002 = New VBLibrary.VB6Frame
		Me.txCampo_062 = New VBLibrary.VB6TextBox
		Me.Frame1_004 = New VBLibrary.VB6Frame
		Me.txCampo_075 = New VBLibrary.VB6TextBox
		Me.SSTab_TabPage3 = New System.Windows.Forms.TabPage
		Me.Frame10 = New VBLibrary.VB6Frame
		Me.opTpEmpTemporario_001 = New VBLibrary.VB6OptionButton
		Me.opTpEmpTemporario_000 = New VBLibrary.VB6OptionButton
		Me.txeCampo_035 = New VBLibrary.VB6MaskEdBox
		Me.Label23 = New VBLibrary.VB6Label
		Me.Label14 = New VBLibrary.VB6Label
		Me.Label13 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage6 = New System.Windows.Forms.TabPage
		Me.VB6Frame1 = New VBLibrary.VB6Frame
		Me.chkOpc_022 = New VBLibrary.VB6CheckBox
		Me.Frame12 = New VBLibrary.VB6Frame
		Me.opTpEmpAprendiz_001 = New VBLibrary.VB6OptionButton
		Me.opTpEmpAprendiz_000 = New VBLibrary.VB6OptionButton
		Me.txeCampo_034 = New VBLibrary.VB6MaskEdBox
		Me.Label18 = New VBLibrary.VB6Label
		Me.Label16 = New VBLibrary.VB6Label
		Me.Label15 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage7 = New System.Windows.Forms.TabPage
		Me.Frame16 = New VBLibrary.VB6Frame
		Me.Frame1_001 = New VBLibrary.VB6Frame
		Me.txCampo_088 = New VBLibrary.VB6TextBox
		Me.txCampo_087 = New VBLibrary.VB6TextBox
		Me.txeCampo_039 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_040 = New VBLibrary.VB6MaskEdBox
		Me.Label72_046 = New VBLibrary.VB6Label
		Me.Label72_045 = New VBLibrary.VB6Label
		Me.Label72_044 = New VBLibrary.VB6Label
		Me.chkOpc_010 = New VBLibrary.VB6CheckBox
		Me.chkOpc_007 = New VBLibrary.VB6CheckBox
		Me.SSTab3 = New VBLibrary.VB6SSTab
		Me.SSTab3_TabPage0 = New System.Windows.Forms.TabPage
		Me.VB6Label1 = New VBLibrary.VB6Label
		Me.txCampo_078 = New VBLibrary.VB6TextBox
		Me.cbESIndAdmissao = New VBLibrary.VB6ComboBox
		Me.frESNatAtividade = New VBLibrary.VB6Frame
		Me.opESNatAtividade_000 = New VBLibrary.VB6OptionButton
		Me.opESNatAtividade_001 = New VBLibrary.VB6OptionButton
		Me.cbESTpAdmissao = New VBLibrary.VB6ComboBox
		Me.frRegimeJor = New VBLibrary.VB6Frame
		Me.opEStpRegimeJor_003 = New VBLibrary.VB6OptionButton
		Me.opEStpRegimeJor_000 = New VBLibrary.VB6OptionButton
		Me.opEStpRegimeJor_001 = New VBLibrary.VB6OptionButton
		Me.opEStpRegimeJor_002 = New VBLibrary.VB6OptionButton
		Me.Label71 = New VBLibrary.VB6Label
		Me.Label69 = New VBLibrary.VB6Label
		Me.SSTab3_TabPage1 = New System.Windows.Forms.TabPage
		Me.chkOpc_020 = New VBLibrary.VB6CheckBox
		Me.chkOpc_019 = New VBLibrary.VB6CheckBox
		Me.txeCampo_036 = New VBLibrary.VB6MaskEdBox
		Me.Label72_042 = New VBLibrary.VB6Label
		Me.Label72_041 = New VBLibrary.VB6Label
		Me.cbESTpPlanSegrMassa = New VBLibrary.VB6ComboBox
		Me.Label2 = New VBLibrary.VB6Label
		Me.Label6 = New VBLibrary.VB6Label
		Me.Label21 = New VBLibrary.VB6Label
		Me.txeCampo_037 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_032 = New VBLibrary.VB6MaskEdBox
		Me.cbESTpProvimento = New VBLibrary.VB6ComboBox
		Me.SSTab3_TabPage2 = New System.Windows.Forms.TabPage
		Me.txCampo_073 = New VBLibrary.VB6TextBox
		Me.Label19 = New VBLibrary.VB6Label
		Me.Frame11 = New VBLibrary.VB6Frame
		Me.opNRESindNIF_000 = New VBLibrary.VB6OptionButton
		Me.opNRESindNIF_001 = New VBLibrary.VB6OptionButton
		Me.opNRESindNIF_002 = New VBLibrary.VB6OptionButton
		Me.frAlvaraJudicial = New VBLibrary.VB6Frame
		Me.cmdPlist_052 = New VBLibrary.VB6CommandButton
		Me.txCampo_050 = New VBLibrary.VB6TextBox
		Me.Label74 = New VBLibrary.VB6Label
		Me.frSalarioVariavel = New VBLibrary.VB6Frame
		Me.cmdPlist_045 = New VBLibrary.VB6CommandButton
		Me.txCampo_021 = New VBLibrary.VB6TextBox
		Me.lblTpSalVar = New VBLibrary.VB6Label
		Me.Label73 = New VBLibrary.VB6Label
		Me.cbESTpRegimePrev = New VBLibrary.VB6ComboBox
		Me.frRegimeTrab = New VBLibrary.VB6Frame
		Me.opESTpRegimeTrab_001 = New VBLibrary.VB6OptionButton
		Me.opESTpRegimeTrab_000 = New VBLibrary.VB6OptionButton
		Me.Label72 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage
		Me.FrameResc = New VBLibrary.VB6Frame
		Me.chkOpc_002 = New VBLibrary.VB6CheckBox
		Me.txCampo_032 = New VBLibrary.VB6TextBox
		Me.cmdPlist_022 = New VBLibrary.VB6CommandButton
		Me.txCampo_033 = New VBLibrary.VB6TextBox
		Me.cmdPlist_023 = New VBLibrary.VB6CommandButton
		Me.txCampo_034 = New VBLibrary.VB6TextBox
		Me.cmdPlist_024 = New VBLibrary.VB6CommandButton
		Me.txCampo_035 = New VBLibrary.VB6TextBox
		Me.cmdPlist_025 = New VBLibrary.VB6CommandButton
		Me.txCampo_036 = New VBLibrary.VB6TextBox
		Me.cmdPlist_026 = New VBLibrary.VB6CommandButton
		Me.txeCampo_008 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_007 = New VBLibrary.VB6MaskEdBox
		Me.Label4_001 = New VBLibrary.VB6Label
		Me.Label4_000 = New VBLibrary.VB6Label
		Me.Label4_002 = New VBLibrary.VB6Label
		Me.lblMotSai = New VBLibrary.VB6Label
		Me.Label4_003 = New VBLibrary.VB6Label
		Me.lblCausaResc = New VBLibrary.VB6Label
		Me.Label4_004 = New VBLibrary.VB6Label
		Me.lblCausaRAIS = New VBLibrary.VB6Label
		Me.Label4_005 = New VBLibrary.VB6Label
		Me.lblCausaCAGED = New VBLibrary.VB6Label
		Me.Label4_006 = New VBLibrary.VB6Label
		Me.lblCausaFGTS = New VBLibrary.VB6Label
		Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage
		Me.Label52_001 = New VBLibrary.VB6Label
		Me.Label52_000 = New VBLibrary.VB6Label
		Me.CRMATR2 = New CRSelMat80.CRMATR
		Me.Frame9 = New VBLibrary.VB6Frame
		Me.txCampo_071 = New VBLibrary.VB6TextBox
		Me.opPossuiCarro_000 = New VBLibrary.VB6OptionButton
		Me.opPossuiCarro_001 = New VBLibrary.VB6OptionButton
		Me.txeCampo_028 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_029 = New VBLibrary.VB6MaskEdBox
		Me.Label8_009 = New VBLibrary.VB6Label
		Me.Label8_008 = New VBLibrary.VB6Label
		Me.Label8_007 = New VBLibrary.VB6Label
		Me.cmdPlist_049 = New VBLibrary.VB6CommandButton
		Me.txCampo_069 = New VBLibrary.VB6TextBox
		Me.cmdPlist_048 = New VBLibrary.VB6CommandButton
		Me.txCampo_068 = New VBLibrary.VB6TextBox
		Me.chkSecretaria2 = New VBLibrary.VB6CheckBox
		Me.chkSecretaria1 = New VBLibrary.VB6CheckBox
		Me.Frame5 = New VBLibrary.VB6Frame
		Me.chkOpc_004 = New VBLibrary.VB6CheckBox
		Me.Label65 = New VBLibrary.VB6Label
		Me.frBaixada = New VBLibrary.VB6Frame
		Me.chkOpc_005 = New VBLibrary.VB6CheckBox
		Me.chkOpc_006 = New VBLibrary.VB6CheckBox
		Me.txCampo_019 = New VBLibrary.VB6TextBox
		Me.cmdPlist_031 = New VBLibrary.VB6CommandButton
		Me.Label64 = New VBLibrary.VB6Label
		Me.lblNomeAlojamento = New VBLibrary.VB6Label
		Me.cbEmpresa = New VBLibrary.VB6ComboBox
		Me.CRMATR1 = New CRSelMat80.CRMATR
		Me.lblCodPessoaTit = New VBLibrary.VB6Label
		Me.lblCodPessoa = New VBLibrary.VB6Label
		Me.lblEmpresa = New VBLibrary.VB6Label
		Me.SSTab1_TabPage8 = New System.Windows.Forms.TabPage
		Me.cmdAssinatura = New VBLibrary.VB6CommandButton
		Me.txCampo_037 = New VBLibrary.VB6TextBox
		Me.CRAssinatura1 = New CRAssinMgr80.CRAssinatura
		Me.Label61 = New VBLibrary.VB6Label
		Me.Label60 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage9 = New System.Windows.Forms.TabPage
		Me.fraCPM = New VBLibrary.VB6Frame
		Me.cmdPlist_037 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_036 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_035 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_034 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_033 = New VBLibrary.VB6CommandButton
		Me.txCampo_047 = New VBLibrary.VB6TextBox
		Me.txCampo_046 = New VBLibrary.VB6TextBox
		Me.txCampo_045 = New VBLibrary.VB6TextBox
		Me.txCampo_044 = New VBLibrary.VB6TextBox
		Me.txCampo_043 = New VBLibrary.VB6TextBox
		Me.lblCPMDesc_004 = New VBLibrary.VB6Label
		Me.lblCPMDesc_003 = New VBLibrary.VB6Label
		Me.lblCPMDesc_002 = New VBLibrary.VB6Label
		Me.lblCPMDesc_001 = New VBLibrary.VB6Label
		Me.lblCPMDesc_000 = New VBLibrary.VB6Label
		Me.lblCmp_004 = New VBLibrary.VB6Label
		Me.lblCmp_003 = New VBLibrary.VB6Label
		Me.lblCmp_002 = New VBLibrary.VB6Label
		Me.lblCmp_001 = New VBLibrary.VB6Label
		Me.lblCmp_000 = New VBLibrary.VB6Label
		Me.stBar = New VBLibrary.VB6StatusBar
		Me.stBar_Control = New System.Windows.Forms.StatusStrip
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel6 = New System.Windows.Forms.ToolStripStatusLabel
		Me.frLoteInfor.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		Me.frExpense.SuspendLayout()
		Me.frESocial.SuspendLayout()
		Me.Frame3.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.frEmprEsp.SuspendLayout()
		Me.Frame1_000.SuspendLayout()
		Me.SSTab1_TabPage2.SuspendLayout()
		Me.frEmprGer.SuspendLayout()
		Me.frESMatrESocial.SuspendLayout()
		CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage3.SuspendLayout()
		Me.frIndRTG.SuspendLayout()
		Me.frTabSalarial.SuspendLayout()
		Me.frNiveis.SuspendLayout()
		Me.frCargo.SuspendLayout()
		Me.frGrade.SuspendLayout()
		Me.frHistSal.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.SSTab1_TabPage4.SuspendLayout()
		Me.frCaged.SuspendLayout()
		Me.frFGTS.SuspendLayout()
		Me.frRAIS.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.SSTab1_TabPage5.SuspendLayout()
		CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab2.SuspendLayout()
		Me.SSTab2_TabPage0.SuspendLayout()
		Me.frEmpresaCedente.SuspendLayout()
		Me.frESInfoOnusCedente.SuspendLayout()
		Me.frRegPrevCedido.SuspendLayout()
		Me.frRegTrabCedido.SuspendLayout()
		Me.frEmpregoAnterior.SuspendLayout()
		Me.SSTab2_TabPage1.SuspendLayout()
		Me.frMandatoSindical.SuspendLayout()
		Me.frReintegracao.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.SSTab2_TabPage2.SuspendLayout()
		Me.frEstagio1.SuspendLayout()
		Me.frNivelEstagio.SuspendLayout()
		Me.frNaturezaEstagio.SuspendLayout()
		Me.SSTab2_TabPage3.SuspendLayout()
		Me.frEstagio2.SuspendLayout()
		Me.frCoordEstagio.SuspendLayout()
		Me.SSTab2_TabPage4.SuspendLayout()
		CType(Me.SSTab4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab4.SuspendLayout()
		Me.SSTab4_TabPage0.SuspendLayout()
		Me.Frame13.SuspendLayout()
		Me.SSTab4_TabPage1.SuspendLayout()
		Me.Frame15.SuspendLayout()
		Me.Frame14.SuspendLayout()
		Me.SSTab2_TabPage5.SuspendLayout()
		CType(Me.SSTab, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab.SuspendLayout()
		Me.SSTab_TabPage0.SuspendLayout()
		Me.Frame1_003.SuspendLayout()
		Me.frmotivoContratacao.SuspendLayout()
		Me.SSTab_TabPage1.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.SSTab_TabPage2.SuspendLayout()
		Me.Frame1_002.SuspendLayout()
		Me.Frame1_004.SuspendLayout()
		Me.SSTab_TabPage3.SuspendLayout()
		Me.Frame10.SuspendLayout()
		Me.SSTab2_TabPage6.SuspendLayout()
		Me.VB6Frame1.SuspendLayout()
		Me.Frame12.SuspendLayout()
		Me.SSTab2_TabPage7.SuspendLayout()
		Me.Frame16.SuspendLayout()
		Me.Frame1_001.SuspendLayout()
		CType(Me.SSTab3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab3.SuspendLayout()
		Me.SSTab3_TabPage0.SuspendLayout()
		Me.frESNatAtividade.SuspendLayout()
		Me.frRegimeJor.SuspendLayout()
		Me.SSTab3_TabPage1.SuspendLayout()
		Me.SSTab3_TabPage2.SuspendLayout()
		Me.Frame11.SuspendLayout()
		Me.frAlvaraJudicial.SuspendLayout()
		Me.frSalarioVariavel.SuspendLayout()
		Me.frRegimeTrab.SuspendLayout()
		Me.SSTab1_TabPage6.SuspendLayout()
		Me.FrameResc.SuspendLayout()
		Me.SSTab1_TabPage7.SuspendLayout()
		CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame9.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.frBaixada.SuspendLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage8.SuspendLayout()
		CType(Me.CRAssinatura1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage9.SuspendLayout()
		Me.fraCPM.SuspendLayout()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		Me.SuspendLayout()
		'frLoteInfor
		'
		Me.frLoteInfor.BackColor = System.Drawing.SystemColors.Control
		Me.frLoteInfor.Controls.Add(Me.cmdPlist_030)
		Me.frLoteInfor.Controls.Add(Me.txCodLoteInfor)
		Me.frLoteInfor.Controls.Add(Me.lblLoteInfor)
		Me.frLoteInfor.Controls.Add(Me.Label12_014)
		Me.frLoteInfor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frLoteInfor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frLoteInfor.Location = New System.Drawing.Point(8, 573)
		Me.frLoteInfor.Name = "frLoteInfor"
		Me.frLoteInfor.Size = New System.Drawing.Size(814, 49)
		Me.frLoteInfor.TabIndex = 243
		Me.frLoteInfor.TabStop = False
		Me.frLoteInfor.Text = "Selecione um Lote de Informações"
		'cmdPlist_030
		'
		Me.cmdPlist_030.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_030.DisabledPicture = CType(resources.GetObject("cmdPlist_030.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_030.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_030.Location = New System.Drawing.Point(164, 19)
		Me.cmdPlist_030.Name = "cmdPlist_030"
		Me.cmdPlist_030.Picture = CType(resources.GetObject("cmdPlist_030.Picture"), System.Drawing.Image)
		Me.cmdPlist_030.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_030.TabIndex = 246
		Me.cmdPlist_030.Text = "..."
		Me.cmdPlist_030.UseVisualStyleBackColor = False
		'txCodLoteInfor
		'
		Me.txCodLoteInfor.Enabled = False
		Me.txCodLoteInfor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodLoteInfor.Location = New System.Drawing.Point(40, 20)
		Me.txCodLoteInfor.Name = "txCodLoteInfor"
		Me.txCodLoteInfor.Size = New System.Drawing.Size(121, 20)
		Me.txCodLoteInfor.TabIndex = 65
		'lblLoteInfor
		'
		Me.lblLoteInfor.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.lblLoteInfor.BackColor = System.Drawing.SystemColors.Window
		Me.lblLoteInfor.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblLoteInfor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLoteInfor.ForeColor = System.Drawing.Color.Blue
		Me.lblLoteInfor.Location = New System.Drawing.Point(190, 23)
		Me.lblLoteInfor.Name = "lblLoteInfor"
		Me.lblLoteInfor.Size = New System.Drawing.Size(577, 16)
		Me.lblLoteInfor.TabIndex = 245
		Me.lblLoteInfor.Text = "Fator"
		'Label12_014
		'
		Me.Label12_014.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label12_014.AutoSize = True
		Me.Label12_014.BackColor = System.Drawing.SystemColors.Window
		Me.Label12_014.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label12_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12_014.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12_014.Location = New System.Drawing.Point(8, 23)
		Me.Label12_014.Name = "Label12_014"
		Me.Label12_014.Size = New System.Drawing.Size(28, 13)
		Me.Label12_014.TabIndex = 244
		Me.Label12_014.Text = "Lote"
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.AutoRedraw = True
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(828, 39)
		Me.CRTBAR1.TabIndex = 202
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(828, 49)
		Me.Picture1.TabIndex = 199
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(8, 8)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(108, 13)
		Me.lblTitulo.TabIndex = 201
		Me.lblTitulo.Text = "Dados Funcionais"
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(253, 13)
		Me.Label96.TabIndex = 200
		Me.Label96.Text = "Manutenção dos Dados Funcionais do Colaborador."
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage5)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage6)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage7)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage8)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage9)
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(8, 111)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(817, 458)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = 0
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 158
		Me.SSTab1.TabMaxWidth = 0.0!
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_019)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_062)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_085)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_086)
		Me.SSTab1_TabPage0.Controls.Add(Me.frExpense)
		Me.SSTab1_TabPage0.Controls.Add(Me.frESocial)
		Me.SSTab1_TabPage0.Controls.Add(Me.cbTipoConta)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame3)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_007)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_004)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_003)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_003)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_004)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_007)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeCampo_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeCampo_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeCampo_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.PL1)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeCampo_009)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblTipoConta)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_008)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblBanco)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblCdReceb)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblTpSal)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblMotivo)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblTpContr)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_003)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_006)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_007)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_004)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12_005)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(809, 430)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Geral"
		'Label12_019
		'
		Me.Label12_019.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label12_019.BackColor = System.Drawing.SystemColors.Window
		Me.Label12_019.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label12_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12_019.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12_019.Location = New System.Drawing.Point(309, 166)
		Me.Label12_019.Name = "Label12_019"
		Me.Label12_019.Size = New System.Drawing.Size(128, 26)
		Me.Label12_019.TabIndex = 557
		Me.Label12_019.Text = "Objeto Contratação por Prazo Determinado"
		'cmdPlist_062
		'
		Me.cmdPlist_062.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_062.DisabledPicture = CType(resources.GetObject("cmdPlist_062.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_062.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_062.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_062.Location = New System.Drawing.Point(532, 169)
		Me.cmdPlist_062.Name = "cmdPlist_062"
		Me.cmdPlist_062.Picture = CType(resources.GetObject("cmdPlist_062.Picture"), System.Drawing.Image)
		Me.cmdPlist_062.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_062.TabIndex = 555
		Me.cmdPlist_062.Text = "..."
		Me.ToolTip1.SetToolTip(Me.cmdPlist_062, "Preenchimento obrigatório e exclusivo para contrato a prazo vinculado à ocorrênci" & _
				"a de um fato.")
		Me.cmdPlist_062.UseVisualStyleBackColor = False
		'txCampo_085
		'
		Me.txCampo_085.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_085.Location = New System.Drawing.Point(440, 170)
		Me.txCampo_085.MaxLength = 10
		Me.txCampo_085.Name = "txCampo_085"
		Me.txCampo_085.Size = New System.Drawing.Size(89, 20)
		Me.txCampo_085.TabIndex = 554
		Me.txCampo_085.Tag = "TPCTRPRZ"
		Me.ToolTip1.SetToolTip(Me.txCampo_085, "Preenchimento obrigatório e exclusivo para contrato a prazo vinculado à ocorrênci" & _
				"a de um fato.")
		'txCampo_086
		'
		Me.txCampo_086.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_086.Location = New System.Drawing.Point(560, 158)
		Me.txCampo_086.MaxLength = 255
		Me.txCampo_086.Multiline = True
		Me.txCampo_086.Name = "txCampo_086"
		Me.txCampo_086.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
		Me.txCampo_086.Size = New System.Drawing.Size(229, 39)
		Me.txCampo_086.TabIndex = 556
		Me.txCampo_086.Tag = "TABOCESO"
		Me.ToolTip1.SetToolTip(Me.txCampo_086, "Preenchimento obrigatório e exclusivo para contrato a prazo vinculado à ocorrênci" & _
				"a de um fato.")
		'frExpense
		'
		Me.frExpense.BackColor = System.Drawing.SystemColors.Control
		Me.frExpense.Controls.Add(Me.cmdPlist_046)
		Me.frExpense.Controls.Add(Me.txCampo_066)
		Me.frExpense.Controls.Add(Me.txeCampo_023)
		Me.frExpense.Controls.Add(Me.Label12_018)
		Me.frExpense.Controls.Add(Me.lblBancoExp)
		Me.frExpense.Controls.Add(Me.Label12_017)
		Me.frExpense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frExpense.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frExpense.Location = New System.Drawing.Point(304, 56)
		Me.frExpense.Name = "frExpense"
		Me.frExpense.Size = New System.Drawing.Size(485, 57)
		Me.frExpense.TabIndex = 427
		Me.frExpense.TabStop = False
		Me.frExpense.Text = "Expense"
		'cmdPlist_046
		'
		Me.cmdPlist_046.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_046.DisabledPicture = CType(resources.GetObject("cmdPlist_046.DisabledPicture"), System.Drawing.Image)
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()
		InitializeComponentPart7()
		InitializeComponentPart8()
		InitializeComponentPart9()
		InitializeComponentPart10()
		InitializeComponentPart11()
	End Sub
#End Region
End Class
