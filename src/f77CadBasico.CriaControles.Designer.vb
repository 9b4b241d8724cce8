Partial Friend Class f77CadBasico
#Region "Código gerado pelo Windows Form Designer "
    Inherits VBLibrary.VB6Form


    'O Windows Form Designer requer o método a seguir
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77CadBasico))
        Me.txCampo_088 = New VBLibrary.VB6TextBox
        Me.cmdPlist_022 = New VBLibrary.VB6CommandButton
        Me.cmdCurriculo = New VBLibrary.VB6CommandButton
        Me.cmdPreferencias = New VBLibrary.VB6CommandButton
        Me.SSTab1 = New VBLibrary.VB6SSTab
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.txCampo_089 = New VBLibrary.VB6TextBox
        Me.cmdGeraFoto = New VBLibrary.VB6CommandButton
        Me.cmdFoto = New VBLibrary.VB6CommandButton
        Me.cmdPlist_002 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_001 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_000 = New VBLibrary.VB6CommandButton
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.lblPaisRFB = New VBLibrary.VB6Label
        Me.txCampo_003 = New VBLibrary.VB6TextBox
        Me.txCampo_002 = New VBLibrary.VB6TextBox
        Me.cmdPlist_016 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_019 = New VBLibrary.VB6CommandButton
        Me.txCampo_067 = New VBLibrary.VB6TextBox
        Me.cmdPlist_003 = New VBLibrary.VB6CommandButton
        Me.txeCampo_023 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_000 = New VBLibrary.VB6MaskEdBox
        Me.Label24_004 = New VBLibrary.VB6Label
        Me.Label24_002 = New VBLibrary.VB6Label
        Me.Label24_006 = New VBLibrary.VB6Label
        Me.Label24_005 = New VBLibrary.VB6Label
        Me.Label24_003 = New VBLibrary.VB6Label
        Me.Frame1_000 = New VBLibrary.VB6Frame
        Me.opOpc_001 = New VBLibrary.VB6OptionButton
        Me.opOpc_000 = New VBLibrary.VB6OptionButton
        Me.txCampo_007 = New VBLibrary.VB6TextBox
        Me.txCampo_001 = New VBLibrary.VB6TextBox
        Me.txCampo_004 = New VBLibrary.VB6TextBox
        Me.txCampo_005 = New VBLibrary.VB6TextBox
        Me.txCampo_006 = New VBLibrary.VB6TextBox
        Me.txCampo_000 = New VBLibrary.VB6TextBox
        Me.PL1 = New CRPLst80.PL
        Me.CRFoto1 = New CRFotoMgr.CRFoto
        Me.Label24_008 = New VBLibrary.VB6Label
        Me.Label29_001 = New VBLibrary.VB6Label
        Me.lblGrauInstr = New VBLibrary.VB6Label
        Me.lblNacion = New VBLibrary.VB6Label
        Me.lblEstCiv = New VBLibrary.VB6Label
        Me.Label29_003 = New VBLibrary.VB6Label
        Me.Label24_000 = New VBLibrary.VB6Label
        Me.Label24_001 = New VBLibrary.VB6Label
        Me.Label24_007 = New VBLibrary.VB6Label
        Me.Label29_002 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.frRG = New VBLibrary.VB6Frame
        Me.txCampo_095 = New VBLibrary.VB6TextBox
        Me.cmdPlist_044 = New VBLibrary.VB6CommandButton
        Me.txCampo_094 = New VBLibrary.VB6TextBox
        Me.txeCampo_038 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_039 = New VBLibrary.VB6MaskEdBox
        Me.Label14 = New VBLibrary.VB6Label
        Me.Label12 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.lblNomeMaePJ = New VBLibrary.VB6Label
        Me.txCampo_096 = New VBLibrary.VB6TextBox
        Me.frNascimento = New VBLibrary.VB6Frame
        Me.cmdPlist_043 = New VBLibrary.VB6CommandButton
        Me.txCampo_093 = New VBLibrary.VB6TextBox
        Me.VB6Label5 = New VBLibrary.VB6Label
        Me.txeCampo_037 = New VBLibrary.VB6MaskEdBox
        Me.VB6Label4 = New VBLibrary.VB6Label
        Me.txCampo_092 = New VBLibrary.VB6TextBox
        Me.cmdPlist_042 = New VBLibrary.VB6CommandButton
        Me.VB6Label3 = New VBLibrary.VB6Label
        Me.txCampo_091 = New VBLibrary.VB6TextBox
        Me.cmdPlist_041 = New VBLibrary.VB6CommandButton
        Me.VB6Label2 = New VBLibrary.VB6Label
        Me.VB6Label1 = New VBLibrary.VB6Label
        Me.txeCampo_036 = New VBLibrary.VB6MaskEdBox
        Me.Label3_001 = New VBLibrary.VB6Label
        Me.Label3_000 = New VBLibrary.VB6Label
        Me.Label3_006 = New VBLibrary.VB6Label
        Me.Label3_002 = New VBLibrary.VB6Label
        Me.Label3_004 = New VBLibrary.VB6Label
        Me.Label3_003 = New VBLibrary.VB6Label
        Me.Label3_008 = New VBLibrary.VB6Label
        Me.Label3_007 = New VBLibrary.VB6Label
        Me.Label3_005 = New VBLibrary.VB6Label
        Me.lblEsp = New VBLibrary.VB6Label
        Me.txeCampo_005 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_004 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_003 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_002 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_001 = New VBLibrary.VB6MaskEdBox
        Me.txCampo_013 = New VBLibrary.VB6TextBox
        Me.txCampo_012 = New VBLibrary.VB6TextBox
        Me.txCampo_015 = New VBLibrary.VB6TextBox
        Me.txCampo_014 = New VBLibrary.VB6TextBox
        Me.cmdPlist_004 = New VBLibrary.VB6CommandButton
        Me.Frame5 = New VBLibrary.VB6Frame
        Me.opOpc_007 = New VBLibrary.VB6OptionButton
        Me.opOpc_006 = New VBLibrary.VB6OptionButton
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.frContatoEmerg = New VBLibrary.VB6Frame
        Me.txCampo_112 = New VBLibrary.VB6TextBox
        Me.VB6Label8 = New VBLibrary.VB6Label
        Me.txCampo_111 = New VBLibrary.VB6TextBox
        Me.VB6Label7 = New VBLibrary.VB6Label
        Me.txCampo_110 = New VBLibrary.VB6TextBox
        Me.VB6Label6 = New VBLibrary.VB6Label
        Me.Frame11 = New VBLibrary.VB6Frame
        Me.chkOpc_005 = New VBLibrary.VB6CheckBox
        Me.chkOpc_004 = New VBLibrary.VB6CheckBox
        Me.Frame1_006 = New VBLibrary.VB6Frame
        Me.txCampo_018 = New VBLibrary.VB6TextBox
        Me.txCampo_017 = New VBLibrary.VB6TextBox
        Me.txCampo_016 = New VBLibrary.VB6TextBox
        Me.cmdPlist_005 = New VBLibrary.VB6CommandButton
        Me.Label3_011 = New VBLibrary.VB6Label
        Me.Label3_010 = New VBLibrary.VB6Label
        Me.Label3_009 = New VBLibrary.VB6Label
        Me.lblNacMae = New VBLibrary.VB6Label
        Me.Frame1_007 = New VBLibrary.VB6Frame
        Me.txCampo_021 = New VBLibrary.VB6TextBox
        Me.txCampo_020 = New VBLibrary.VB6TextBox
        Me.txCampo_019 = New VBLibrary.VB6TextBox
        Me.cmdPlist_006 = New VBLibrary.VB6CommandButton
        Me.Label3_014 = New VBLibrary.VB6Label
        Me.Label3_013 = New VBLibrary.VB6Label
        Me.Label3_012 = New VBLibrary.VB6Label
        Me.lblNacPai = New VBLibrary.VB6Label
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
        Me.chkOpc_015 = New VBLibrary.VB6CheckBox
        Me.Frame1_003 = New VBLibrary.VB6Frame
        Me.txCampo_022 = New VBLibrary.VB6TextBox
        Me.txCampo_023 = New VBLibrary.VB6TextBox
        Me.txCampo_024 = New VBLibrary.VB6TextBox
        Me.txCampo_058 = New VBLibrary.VB6TextBox
        Me.txCampo_025 = New VBLibrary.VB6TextBox
        Me.txCampo_026 = New VBLibrary.VB6TextBox
        Me.cmdPlist_007 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_017 = New VBLibrary.VB6CommandButton
        Me.txCampo_072 = New VBLibrary.VB6TextBox
        Me.cmdPlist_018 = New VBLibrary.VB6CommandButton
        Me.txeCampo_006 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_030 = New VBLibrary.VB6MaskEdBox
        Me.Label21 = New VBLibrary.VB6Label
        Me.Label20 = New VBLibrary.VB6Label
        Me.Label19 = New VBLibrary.VB6Label
        Me.Label18 = New VBLibrary.VB6Label
        Me.Label17 = New VBLibrary.VB6Label
        Me.Label10 = New VBLibrary.VB6Label
        Me.Label5 = New VBLibrary.VB6Label
        Me.lblTxCampo72 = New VBLibrary.VB6Label
        Me.Label127 = New VBLibrary.VB6Label
        Me.Frame1_002 = New VBLibrary.VB6Frame
        Me.txCampo_073 = New VBLibrary.VB6TextBox
        Me.txCampo_074 = New VBLibrary.VB6TextBox
        Me.txCampo_075 = New VBLibrary.VB6TextBox
        Me.txCampo_076 = New VBLibrary.VB6TextBox
        Me.txCampo_077 = New VBLibrary.VB6TextBox
        Me.txCampo_078 = New VBLibrary.VB6TextBox
        Me.txCampo_079 = New VBLibrary.VB6TextBox
        Me.cmdPlist_020 = New VBLibrary.VB6CommandButton
        Me.Label129 = New VBLibrary.VB6Label
        Me.Label130 = New VBLibrary.VB6Label
        Me.Label131 = New VBLibrary.VB6Label
        Me.Label132 = New VBLibrary.VB6Label
        Me.Label133 = New VBLibrary.VB6Label
        Me.Label134 = New VBLibrary.VB6Label
        Me.Label135 = New VBLibrary.VB6Label
        Me.Frame1_001 = New VBLibrary.VB6Frame
        Me.txtEmailPessoal = New VBLibrary.VB6TextBox
        Me.VB6Label9 = New VBLibrary.VB6Label
        Me.txCampo_029 = New VBLibrary.VB6TextBox
        Me.txCampo_027 = New VBLibrary.VB6TextBox
        Me.txCampo_028 = New VBLibrary.VB6TextBox
        Me.txCampo_059 = New VBLibrary.VB6TextBox
        Me.txCampo_061 = New VBLibrary.VB6TextBox
        Me.txCampo_062 = New VBLibrary.VB6TextBox
        Me.txCampo_060 = New VBLibrary.VB6TextBox
        Me.txCampo_063 = New VBLibrary.VB6TextBox
        Me.Label15 = New VBLibrary.VB6Label
        Me.Label6 = New VBLibrary.VB6Label
        Me.Label22 = New VBLibrary.VB6Label
        Me.Label91 = New VBLibrary.VB6Label
        Me.Label90 = New VBLibrary.VB6Label
        Me.Label92 = New VBLibrary.VB6Label
        Me.Label93 = New VBLibrary.VB6Label
        Me.Label94 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
        Me.Label46 = New VBLibrary.VB6Label
        Me.Label45 = New VBLibrary.VB6Label
        Me.Label44 = New VBLibrary.VB6Label
        Me.Label43 = New VBLibrary.VB6Label
        Me.Label42 = New VBLibrary.VB6Label
        Me.Label54 = New VBLibrary.VB6Label
        Me.Label55 = New VBLibrary.VB6Label
        Me.Label56 = New VBLibrary.VB6Label
        Me.Label57 = New VBLibrary.VB6Label
        Me.Label58 = New VBLibrary.VB6Label
        Me.Label64 = New VBLibrary.VB6Label
        Me.Label63 = New VBLibrary.VB6Label
        Me.Label62 = New VBLibrary.VB6Label
        Me.Label61 = New VBLibrary.VB6Label
        Me.Label60 = New VBLibrary.VB6Label
        Me.Label59 = New VBLibrary.VB6Label
        Me.Label67 = New VBLibrary.VB6Label
        Me.Label66 = New VBLibrary.VB6Label
        Me.Label65 = New VBLibrary.VB6Label
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label8 = New VBLibrary.VB6Label
        Me.Label9 = New VBLibrary.VB6Label
        Me.Label11 = New VBLibrary.VB6Label
        Me.Label112 = New VBLibrary.VB6Label
        Me.Label114 = New VBLibrary.VB6Label
        Me.Label115 = New VBLibrary.VB6Label
        Me.Label116 = New VBLibrary.VB6Label
        Me.Label117 = New VBLibrary.VB6Label
        Me.Label123 = New VBLibrary.VB6Label
        Me.Label124 = New VBLibrary.VB6Label
        Me.Label142 = New VBLibrary.VB6Label
        Me.Label143 = New VBLibrary.VB6Label
        Me.txeCampo_035 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_028 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_024 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_021 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_011 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_010 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_009 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_007 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_008 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_020 = New VBLibrary.VB6MaskEdBox
        Me.txCampo_031 = New VBLibrary.VB6TextBox
        Me.txCampo_030 = New VBLibrary.VB6TextBox
        Me.txCampo_034 = New VBLibrary.VB6TextBox
        Me.txCampo_032 = New VBLibrary.VB6TextBox
        Me.txCampo_033 = New VBLibrary.VB6TextBox
        Me.txCampo_035 = New VBLibrary.VB6TextBox
        Me.txCampo_038 = New VBLibrary.VB6TextBox
        Me.txCampo_040 = New VBLibrary.VB6TextBox
        Me.txCampo_039 = New VBLibrary.VB6TextBox
        Me.txCampo_037 = New VBLibrary.VB6TextBox
        Me.txCampo_036 = New VBLibrary.VB6TextBox
        Me.txCampo_042 = New VBLibrary.VB6TextBox
        Me.txCampo_041 = New VBLibrary.VB6TextBox
        Me.cmdPlist_008 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_009 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_010 = New VBLibrary.VB6CommandButton
        Me.txCampo_066 = New VBLibrary.VB6TextBox
        Me.txCampo_068 = New VBLibrary.VB6TextBox
        Me.txCampo_070 = New VBLibrary.VB6TextBox
        Me.cmdPlist_021 = New VBLibrary.VB6CommandButton
        Me.txCampo_086 = New VBLibrary.VB6TextBox
        Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
        Me.Label36 = New VBLibrary.VB6Label
        Me.Label35 = New VBLibrary.VB6Label
        Me.Label34 = New VBLibrary.VB6Label
        Me.Label33 = New VBLibrary.VB6Label
        Me.Label121 = New VBLibrary.VB6Label
        Me.Label122 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.lblSindicato = New VBLibrary.VB6Label
        Me.txeCampo_027 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_026 = New VBLibrary.VB6MaskEdBox
        Me.txCampo_009 = New VBLibrary.VB6TextBox
        Me.txCampo_010 = New VBLibrary.VB6TextBox
        Me.txCampo_008 = New VBLibrary.VB6TextBox
        Me.txCampo_011 = New VBLibrary.VB6TextBox
        Me.Frame1_004 = New VBLibrary.VB6Frame
        Me.txCampo_043 = New VBLibrary.VB6TextBox
        Me.txCampo_044 = New VBLibrary.VB6TextBox
        Me.cmdPlist_011 = New VBLibrary.VB6CommandButton
        Me.txeCampo_013 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_012 = New VBLibrary.VB6MaskEdBox
        Me.Label49 = New VBLibrary.VB6Label
        Me.Label48 = New VBLibrary.VB6Label
        Me.Label47 = New VBLibrary.VB6Label
        Me.Label88 = New VBLibrary.VB6Label
        Me.Frame1_005 = New VBLibrary.VB6Frame
        Me.txCampo_047 = New VBLibrary.VB6TextBox
        Me.txCampo_046 = New VBLibrary.VB6TextBox
        Me.txCampo_045 = New VBLibrary.VB6TextBox
        Me.cmdPlist_012 = New VBLibrary.VB6CommandButton
        Me.txCampo_087 = New VBLibrary.VB6TextBox
        Me.txeCampo_014 = New VBLibrary.VB6MaskEdBox
        Me.Label53 = New VBLibrary.VB6Label
        Me.Label52 = New VBLibrary.VB6Label
        Me.Label51 = New VBLibrary.VB6Label
        Me.Label50 = New VBLibrary.VB6Label
        Me.lblEscaninho = New VBLibrary.VB6Label
        Me.cmdPlist_023 = New VBLibrary.VB6CommandButton
        Me.txCampo_090 = New VBLibrary.VB6TextBox
        Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage
        Me.frDoencaIncapacitante = New VBLibrary.VB6Frame
        Me.opOpc_016 = New VBLibrary.VB6OptionButton
        Me.opOpc_017 = New VBLibrary.VB6OptionButton
        Me.txeCampo_040 = New VBLibrary.VB6MaskEdBox
        Me.Label16 = New VBLibrary.VB6Label
        Me.Label79 = New VBLibrary.VB6Label
        Me.Label78 = New VBLibrary.VB6Label
        Me.frApoioDefic = New VBLibrary.VB6Frame
        Me.lstApar = New VBLibrary.VB6ListBox
        Me.cmdIncApar = New VBLibrary.VB6CommandButton
        Me.cmdExcApar = New VBLibrary.VB6CommandButton
        Me.Label77 = New VBLibrary.VB6Label
        Me.Label76 = New VBLibrary.VB6Label
        Me.Label75 = New VBLibrary.VB6Label
        Me.Label74 = New VBLibrary.VB6Label
        Me.Label80 = New VBLibrary.VB6Label
        Me.Label106 = New VBLibrary.VB6Label
        Me.lblEstabilidadePCD = New VBLibrary.VB6Label
        Me.Label125 = New VBLibrary.VB6Label
        Me.txeCampo_022 = New VBLibrary.VB6MaskEdBox
        Me.txCampo_056 = New VBLibrary.VB6TextBox
        Me.txCampo_055 = New VBLibrary.VB6TextBox
        Me.txCampo_054 = New VBLibrary.VB6TextBox
        Me.txCampo_053 = New VBLibrary.VB6TextBox
        Me.txCampo_052 = New VBLibrary.VB6TextBox
        Me.txCampo_051 = New VBLibrary.VB6TextBox
        Me.txCampo_057 = New VBLibrary.VB6TextBox
        Me.Frame6 = New VBLibrary.VB6Frame
        Me.chkOpc_002 = New VBLibrary.VB6CheckBox
        Me.Frame4 = New VBLibrary.VB6Frame
        Me.opOpc_005 = New VBLibrary.VB6OptionButton
        Me.opOpc_004 = New VBLibrary.VB6OptionButton
        Me.txeCampo_019 = New VBLibrary.VB6MaskEdBox
        Me.Label81 = New VBLibrary.VB6Label
        Me.txCampo_064 = New VBLibrary.VB6TextBox
        Me.Frame7 = New VBLibrary.VB6Frame
        Me.opOpc_010 = New VBLibrary.VB6OptionButton
        Me.opOpc_009 = New VBLibrary.VB6OptionButton
        Me.opOpc_008 = New VBLibrary.VB6OptionButton
        Me.Frame10 = New VBLibrary.VB6Frame
        Me.chkOpc_003 = New VBLibrary.VB6CheckBox
        Me.Frame13 = New VBLibrary.VB6Frame
        Me.chkOpc_012 = New VBLibrary.VB6CheckBox
        Me.chkOpc_011 = New VBLibrary.VB6CheckBox
        Me.chkOpc_010 = New VBLibrary.VB6CheckBox
        Me.chkOpc_009 = New VBLibrary.VB6CheckBox
        Me.chkOpc_008 = New VBLibrary.VB6CheckBox
        Me.chkOpc_007 = New VBLibrary.VB6CheckBox
        Me.txCampo_071 = New VBLibrary.VB6TextBox
        Me.Frame14 = New VBLibrary.VB6Frame
        Me.opOpc_012 = New VBLibrary.VB6OptionButton
        Me.opOpc_013 = New VBLibrary.VB6OptionButton
        Me.Frame15 = New VBLibrary.VB6Frame
        Me.opOpc_015 = New VBLibrary.VB6OptionButton
        Me.opOpc_014 = New VBLibrary.VB6OptionButton
        Me.frDeficFisico = New VBLibrary.VB6Frame
        Me.txCampo_065 = New VBLibrary.VB6TextBox
        Me.cmdPlist_014 = New VBLibrary.VB6CommandButton
        Me.lblTipoDefic = New VBLibrary.VB6Label
        Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage
        Me.VB6Frame1 = New VBLibrary.VB6Frame
        Me.opTmpResid_002 = New VBLibrary.VB6OptionButton
        Me.opTmpResid_000 = New VBLibrary.VB6OptionButton
        Me.opTmpResid_001 = New VBLibrary.VB6OptionButton
        Me.txCampo_048 = New VBLibrary.VB6TextBox
        Me.Label13 = New VBLibrary.VB6Label
        Me.Label73 = New VBLibrary.VB6Label
        Me.Label72 = New VBLibrary.VB6Label
        Me.Label70 = New VBLibrary.VB6Label
        Me.Label69 = New VBLibrary.VB6Label
        Me.Label68 = New VBLibrary.VB6Label
        Me.Label119 = New VBLibrary.VB6Label
        Me.Label120 = New VBLibrary.VB6Label
        Me.Label110 = New VBLibrary.VB6Label
        Me.lblJob = New VBLibrary.VB6Label
        Me.lblPrograma = New VBLibrary.VB6Label
        Me.lblHome = New VBLibrary.VB6Label
        Me.lblEmailHome = New VBLibrary.VB6Label
        Me.Label118 = New VBLibrary.VB6Label
        Me.txeCampo_029 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_025 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_017 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_018 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_015 = New VBLibrary.VB6MaskEdBox
        Me.txCampo_050 = New VBLibrary.VB6TextBox
        Me.txCampo_069 = New VBLibrary.VB6TextBox
        Me.frMobility = New VBLibrary.VB6Frame
        Me.frOpcMobility = New VBLibrary.VB6Frame
        Me.chkOpc_014 = New VBLibrary.VB6CheckBox
        Me.chkOpc_013 = New VBLibrary.VB6CheckBox
        Me.txeCampo_031 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_032 = New VBLibrary.VB6MaskEdBox
        Me.Label137 = New VBLibrary.VB6Label
        Me.Label136 = New VBLibrary.VB6Label
        Me.txCampo_080 = New VBLibrary.VB6TextBox
        Me.txCampo_081 = New VBLibrary.VB6TextBox
        Me.txCampo_082 = New VBLibrary.VB6TextBox
        Me.txCampo_083 = New VBLibrary.VB6TextBox
        Me.cbESClassTrabEstrangeiro = New VBLibrary.VB6ComboBox
        Me.frMobility1 = New VBLibrary.VB6Frame
        Me.txeCampo_033 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_034 = New VBLibrary.VB6MaskEdBox
        Me.Label138 = New VBLibrary.VB6Label
        Me.Label139 = New VBLibrary.VB6Label
        Me.Frame12 = New VBLibrary.VB6Frame
        Me.chkOpc_000 = New VBLibrary.VB6CheckBox
        Me.chkOpc_001 = New VBLibrary.VB6CheckBox
        Me.chkOpc_006 = New VBLibrary.VB6CheckBox
        Me.frVistoPadrao = New VBLibrary.VB6Frame
        Me.frVistoOrc = New VBLibrary.VB6Frame
        Me.Frame9 = New VBLibrary.VB6Frame
        Me.opTpVistoOrc_000 = New VBLibrary.VB6OptionButton
        Me.opTpVistoOrc_001 = New VBLibrary.VB6OptionButton
        Me.opTpVistoOrc_002 = New VBLibrary.VB6OptionButton
        Me.txNroVisto = New VBLibrary.VB6TextBox
        Me.txNroPassaporte = New VBLibrary.VB6TextBox
        Me.txeVectoVisto = New VBLibrary.VB6MaskEdBox
        Me.txeDataEmissao = New VBLibrary.VB6MaskEdBox
        Me.txeVectoPassaporte = New VBLibrary.VB6MaskEdBox
        Me.Label23 = New VBLibrary.VB6Label
        Me.Label85 = New VBLibrary.VB6Label
        Me.Label103 = New VBLibrary.VB6Label
        Me.Label104 = New VBLibrary.VB6Label
        Me.Label105 = New VBLibrary.VB6Label
        Me.Frame3 = New VBLibrary.VB6Frame
        Me.opOpc_002 = New VBLibrary.VB6OptionButton
        Me.opOpc_003 = New VBLibrary.VB6OptionButton
        Me.txeCampo_016 = New VBLibrary.VB6MaskEdBox
        Me.Label71 = New VBLibrary.VB6Label
        Me.txCampo_049 = New VBLibrary.VB6TextBox
        Me.SSTab1_TabPage8 = New System.Windows.Forms.TabPage
        Me.chkAdminDash = New VBLibrary.VB6CheckBox
        Me.chkAdminTrabConosco = New VBLibrary.VB6CheckBox
        Me.chkAprovaVaga1 = New VBLibrary.VB6CheckBox
        Me.chkAprovaAQ = New VBLibrary.VB6CheckBox
        Me.Frame8 = New VBLibrary.VB6Frame
        Me.optLogin_000 = New VBLibrary.VB6OptionButton
        Me.frmid = New VBLibrary.VB6Frame
        Me.txCampo_085 = New VBLibrary.VB6TextBox
        Me.txCampo_084 = New VBLibrary.VB6TextBox
        Me.Label141 = New VBLibrary.VB6Label
        Me.Label140 = New VBLibrary.VB6Label
        Me.frAcessoIndiv = New VBLibrary.VB6Frame
        Me.txPrazoValidadeSenha = New VBLibrary.VB6TextBox
        Me.chkTrocaProxAcesso = New VBLibrary.VB6CheckBox
        Me.chkValidadeSenha = New VBLibrary.VB6CheckBox
        Me.txUsrID = New VBLibrary.VB6TextBox
        Me.txUsrPwd = New VBLibrary.VB6TextBox
        Me.Label109 = New VBLibrary.VB6Label
        Me.lblPrazo = New VBLibrary.VB6Label
        Me.lblUserID = New VBLibrary.VB6Label
        Me.lblUserPwd = New VBLibrary.VB6Label
        Me.cmdPlist_013 = New VBLibrary.VB6CommandButton
        Me.txLoginPadrao = New VBLibrary.VB6TextBox
        Me.optLogin_001 = New VBLibrary.VB6OptionButton
        Me.Label102 = New VBLibrary.VB6Label
        Me.lblLogin = New VBLibrary.VB6Label
        Me.chkOrdenador = New VBLibrary.VB6CheckBox
        Me.chkSolicitaRescisao = New VBLibrary.VB6CheckBox
        Me.chkAdminPortal = New VBLibrary.VB6CheckBox
        Me.chkAcessaPortal = New VBLibrary.VB6CheckBox
        Me.chkAcessaPontoWeb = New VBLibrary.VB6CheckBox
        Me.CMDialog1_old = New VBLibrary.VB6CommonDialog
        Me.Line_001 = New VBLibrary.VB6Line
        Me.Line_002 = New VBLibrary.VB6Line
        Me.Line_000 = New VBLibrary.VB6Line
        Me.Line_003 = New VBLibrary.VB6Line
        Me.cmdExtensao = New VBLibrary.VB6CommandButton
        Me.frAprovacao = New VBLibrary.VB6Frame
        Me.opAprovacao_001 = New VBLibrary.VB6OptionButton
        Me.opAprovacao_000 = New VBLibrary.VB6OptionButton
        Me.chkAcColab_002 = New VBLibrary.VB6OptionButton
        Me.chkAcColab_001 = New VBLibrary.VB6OptionButton
        Me.chkAcColab_000 = New VBLibrary.VB6OptionButton
        Me.CRMATR1 = New CRSelMat80.CRMATR
        Me.cmdDadosFuncionais = New VBLibrary.VB6CommandButton
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label95 = New VBLibrary.VB6Label
        Me.Label96 = New VBLibrary.VB6Label
        Me.stBar = New VBLibrary.VB6StatusBar
        Me.stBar_Control = New System.Windows.Forms.StatusStrip
        Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBar_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBar_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.cmdDadosCandidato = New VBLibrary.VB6CommandButton
        Me.cmdDependentes = New VBLibrary.VB6CommandButton
        Me.cmdAdmissao = New VBLibrary.VB6CommandButton
        Me.cmdDocumentos = New VBLibrary.VB6CommandButton
        Me.frInclusao = New VBLibrary.VB6Frame
        Me.CRTPES1 = New CRTPes80.CRTPES
        Me.cbFilial = New VBLibrary.VB6ComboBox
        Me.frMatricula = New VBLibrary.VB6Frame
        Me.chkAutomatica = New VBLibrary.VB6CheckBox
        Me.txMatric = New VBLibrary.VB6TextBox
        Me.txNome = New VBLibrary.VB6TextBox
        Me.cmdGera = New VBLibrary.VB6CommandButton
        Me.lblMatric = New VBLibrary.VB6Label
        Me.Label101 = New VBLibrary.VB6Label
        Me.txePIS = New VBLibrary.VB6MaskEdBox
        Me.txeRG = New VBLibrary.VB6MaskEdBox
        Me.txeCPF = New VBLibrary.VB6MaskEdBox
        Me.fraHistSubt = New VBLibrary.VB6Frame
        Me.CRMATR2 = New CRSelMat80.CRMATR
        Me.cmdSubst_000 = New VBLibrary.VB6CommandButton
        Me.cmdSubst_001 = New VBLibrary.VB6CommandButton
        Me.Label97 = New VBLibrary.VB6Label
        Me.Label98 = New VBLibrary.VB6Label
        Me.Label99 = New VBLibrary.VB6Label
        Me.Label100 = New VBLibrary.VB6Label
        Me.Label107 = New VBLibrary.VB6Label
        Me.fraObsReprovacao = New VBLibrary.VB6Frame
        Me.cmdEnvia = New VBLibrary.VB6CommandButton
        Me.txtObsReprovacao = New VBLibrary.VB6TextBox
        Me.Line_005 = New VBLibrary.VB6Line
        Me.lblRacaCor = New VBLibrary.VB6Label
        Me.lblraca_003 = New VBLibrary.VB6Label
        Me.lblCodPessoaTit = New VBLibrary.VB6Label
        Me.lblCodPessoa = New VBLibrary.VB6Label
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1_000.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRFoto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.frRG.SuspendLayout()
        Me.frNascimento.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.SSTab1_TabPage2.SuspendLayout()
        Me.frContatoEmerg.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame1_006.SuspendLayout()
        Me.Frame1_007.SuspendLayout()
        Me.SSTab1_TabPage3.SuspendLayout()
        Me.Frame1_003.SuspendLayout()
        Me.Frame1_002.SuspendLayout()
        Me.Frame1_001.SuspendLayout()
        Me.SSTab1_TabPage4.SuspendLayout()
        Me.SSTab1_TabPage5.SuspendLayout()
        Me.Frame1_004.SuspendLayout()
        Me.Frame1_005.SuspendLayout()
        Me.SSTab1_TabPage6.SuspendLayout()
        Me.frDoencaIncapacitante.SuspendLayout()
        Me.frApoioDefic.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame13.SuspendLayout()
        Me.Frame14.SuspendLayout()
        Me.Frame15.SuspendLayout()
        Me.frDeficFisico.SuspendLayout()
        Me.SSTab1_TabPage7.SuspendLayout()
        Me.VB6Frame1.SuspendLayout()
        Me.frMobility.SuspendLayout()
        Me.frOpcMobility.SuspendLayout()
        Me.frMobility1.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.frVistoPadrao.SuspendLayout()
        Me.frVistoOrc.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SSTab1_TabPage8.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.frmid.SuspendLayout()
        Me.frAcessoIndiv.SuspendLayout()
        CType(Me.Line_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line_002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line_000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line_003, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frAprovacao.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stBar_Control.SuspendLayout()
        Me.frInclusao.SuspendLayout()
        CType(Me.CRTPES1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frMatricula.SuspendLayout()
        Me.fraHistSubt.SuspendLayout()
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraObsReprovacao.SuspendLayout()
        CType(Me.Line_005, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txCampo_088
        '
        Me.txCampo_088.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_088.Location = New System.Drawing.Point(144, 587)
        Me.txCampo_088.Name = "txCampo_088"
        Me.txCampo_088.Size = New System.Drawing.Size(29, 20)
        Me.txCampo_088.TabIndex = 362
        Me.txCampo_088.Tag = "RACACOR"
        Me.txCampo_088.Visible = False
        '
        'cmdPlist_022
        '
        Me.cmdPlist_022.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_022.DisabledPicture = CType(resources.GetObject("cmdPlist_022.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_022.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_022.Location = New System.Drawing.Point(174, 587)
        Me.cmdPlist_022.Name = "cmdPlist_022"
        Me.cmdPlist_022.Picture = CType(resources.GetObject("cmdPlist_022.Picture"), System.Drawing.Image)
        Me.cmdPlist_022.Size = New System.Drawing.Size(19, 19)
        Me.cmdPlist_022.TabIndex = 361
        Me.cmdPlist_022.TabStop = False
        Me.cmdPlist_022.Text = "..."
        Me.cmdPlist_022.UseVisualStyleBackColor = False
        Me.cmdPlist_022.Visible = False
        '
        'cmdCurriculo
        '
        Me.cmdCurriculo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCurriculo.Enabled = False
        Me.cmdCurriculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCurriculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCurriculo.Location = New System.Drawing.Point(618, 557)
        Me.cmdCurriculo.Name = "cmdCurriculo"
        Me.cmdCurriculo.Size = New System.Drawing.Size(113, 21)
        Me.cmdCurriculo.TabIndex = 343
        Me.cmdCurriculo.Text = "Currículo"
        Me.cmdCurriculo.UseVisualStyleBackColor = False
        Me.cmdCurriculo.Visible = False
        '
        'cmdPreferencias
        '
        Me.cmdPreferencias.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPreferencias.Enabled = False
        Me.cmdPreferencias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPreferencias.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPreferencias.Location = New System.Drawing.Point(505, 557)
        Me.cmdPreferencias.Name = "cmdPreferencias"
        Me.cmdPreferencias.Size = New System.Drawing.Size(113, 21)
        Me.cmdPreferencias.TabIndex = 311
        Me.cmdPreferencias.Text = "&Preferências"
        Me.cmdPreferencias.UseVisualStyleBackColor = False
        Me.cmdPreferencias.Visible = False
        '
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
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 200)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(726, 331)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 0
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 178
        Me.SSTab1.TabMaxWidth = 0
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_089)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdGeraFoto)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdFoto)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_002)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_001)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame2)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame1_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_007)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_001)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_004)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_005)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_006)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.PL1)
        Me.SSTab1_TabPage0.Controls.Add(Me.CRFoto1)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label24_008)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label29_001)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblGrauInstr)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblNacion)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblEstCiv)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label29_003)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label24_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label24_001)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label24_007)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label29_002)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(718, 303)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "P.Física"
        '
        'txCampo_089
        '
        Me.txCampo_089.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_089.Location = New System.Drawing.Point(96, 68)
        Me.txCampo_089.MaxLength = 70
        Me.txCampo_089.Name = "txCampo_089"
        Me.txCampo_089.Size = New System.Drawing.Size(365, 20)
        Me.txCampo_089.TabIndex = 3
        '
        'cmdGeraFoto
        '
        Me.cmdGeraFoto.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGeraFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGeraFoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGeraFoto.Location = New System.Drawing.Point(579, 188)
        Me.cmdGeraFoto.Name = "cmdGeraFoto"
        Me.cmdGeraFoto.Size = New System.Drawing.Size(122, 21)
        Me.cmdGeraFoto.TabIndex = 310
        Me.cmdGeraFoto.Text = "Gerenciador de Foto"
        Me.cmdGeraFoto.UseVisualStyleBackColor = False
        '
        'cmdFoto
        '
        Me.cmdFoto.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFoto.Location = New System.Drawing.Point(594, 205)
        Me.cmdFoto.Name = "cmdFoto"
        Me.cmdFoto.Size = New System.Drawing.Size(85, 21)
        Me.cmdFoto.TabIndex = 247
        Me.cmdFoto.Text = "&Foto"
        Me.cmdFoto.UseVisualStyleBackColor = False
        '
        'cmdPlist_002
        '
        Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_002.Location = New System.Drawing.Point(139, 234)
        Me.cmdPlist_002.Name = "cmdPlist_002"
        Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
        Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_002.TabIndex = 209
        Me.cmdPlist_002.Text = "..."
        Me.cmdPlist_002.UseVisualStyleBackColor = False
        '
        'cmdPlist_001
        '
        Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_001.Location = New System.Drawing.Point(139, 210)
        Me.cmdPlist_001.Name = "cmdPlist_001"
        Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
        Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_001.TabIndex = 207
        Me.cmdPlist_001.Text = "..."
        Me.cmdPlist_001.UseVisualStyleBackColor = False
        '
        'cmdPlist_000
        '
        Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_000.Location = New System.Drawing.Point(139, 186)
        Me.cmdPlist_000.Name = "cmdPlist_000"
        Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
        Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_000.TabIndex = 206
        Me.cmdPlist_000.Text = "..."
        Me.cmdPlist_000.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.lblPaisRFB)
        Me.Frame2.Controls.Add(Me.txCampo_003)
        Me.Frame2.Controls.Add(Me.txCampo_002)
        Me.Frame2.Controls.Add(Me.cmdPlist_016)
        Me.Frame2.Controls.Add(Me.cmdPlist_019)
        Me.Frame2.Controls.Add(Me.txCampo_067)
        Me.Frame2.Controls.Add(Me.cmdPlist_003)
        Me.Frame2.Controls.Add(Me.txeCampo_023)
        Me.Frame2.Controls.Add(Me.txeCampo_000)
        Me.Frame2.Controls.Add(Me.Label24_004)
        Me.Frame2.Controls.Add(Me.Label24_002)
        Me.Frame2.Controls.Add(Me.Label24_006)
        Me.Frame2.Controls.Add(Me.Label24_005)
        Me.Frame2.Controls.Add(Me.Label24_003)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 100)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(549, 77)
        Me.Frame2.TabIndex = 193
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Nascimento"
        '
        'lblPaisRFB
        '
        Me.lblPaisRFB.BackColor = System.Drawing.SystemColors.Control
        Me.lblPaisRFB.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblPaisRFB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaisRFB.ForeColor = System.Drawing.Color.Blue
        Me.lblPaisRFB.Location = New System.Drawing.Point(435, 47)
        Me.lblPaisRFB.Name = "lblPaisRFB"
        Me.lblPaisRFB.Size = New System.Drawing.Size(106, 24)
        Me.lblPaisRFB.TabIndex = 438
        Me.lblPaisRFB.Text = "PaisRFB"
        '
        'txCampo_003
        '
        Me.txCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_003.Location = New System.Drawing.Point(480, 24)
        Me.txCampo_003.MaxLength = 2
        Me.txCampo_003.Name = "txCampo_003"
        Me.txCampo_003.Size = New System.Drawing.Size(33, 20)
        Me.txCampo_003.TabIndex = 7
        Me.txCampo_003.Tag = "ESTADO"
        '
        'txCampo_002
        '
        Me.txCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_002.Location = New System.Drawing.Point(160, 24)
        Me.txCampo_002.MaxLength = 30
        Me.txCampo_002.Name = "txCampo_002"
        Me.txCampo_002.Size = New System.Drawing.Size(245, 20)
        Me.txCampo_002.TabIndex = 6
        '
        'cmdPlist_016
        '
        Me.cmdPlist_016.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_016.DisabledPicture = CType(resources.GetObject("cmdPlist_016.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_016.Location = New System.Drawing.Point(408, 23)
        Me.cmdPlist_016.Name = "cmdPlist_016"
        Me.cmdPlist_016.Picture = CType(resources.GetObject("cmdPlist_016.Picture"), System.Drawing.Image)
        Me.cmdPlist_016.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_016.TabIndex = 435
        Me.cmdPlist_016.Text = "..."
        Me.cmdPlist_016.UseVisualStyleBackColor = False
        '
        'cmdPlist_019
        '
        Me.cmdPlist_019.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_019.DisabledPicture = CType(resources.GetObject("cmdPlist_019.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_019.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_019.Location = New System.Drawing.Point(408, 47)
        Me.cmdPlist_019.Name = "cmdPlist_019"
        Me.cmdPlist_019.Picture = CType(resources.GetObject("cmdPlist_019.Picture"), System.Drawing.Image)
        Me.cmdPlist_019.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_019.TabIndex = 333
        Me.cmdPlist_019.Text = "..."
        Me.cmdPlist_019.UseVisualStyleBackColor = False
        '
        'txCampo_067
        '
        Me.txCampo_067.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_067.Location = New System.Drawing.Point(360, 48)
        Me.txCampo_067.MaxLength = 3
        Me.txCampo_067.Name = "txCampo_067"
        Me.txCampo_067.Size = New System.Drawing.Size(45, 20)
        Me.txCampo_067.TabIndex = 9
        Me.txCampo_067.Tag = "TBPAISES"
        '
        'cmdPlist_003
        '
        Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_003.Location = New System.Drawing.Point(516, 23)
        Me.cmdPlist_003.Name = "cmdPlist_003"
        Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
        Me.cmdPlist_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_003.TabIndex = 205
        Me.cmdPlist_003.Text = "..."
        Me.cmdPlist_003.UseVisualStyleBackColor = False
        '
        'txeCampo_023
        '
        Me.txeCampo_023.ClipMode = VBLibrary.MSMask.ClipModeConstants.ExcludeLiterals
        Me.txeCampo_023.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_023.HidePromptOnLeave = True
        Me.txeCampo_023.Location = New System.Drawing.Point(160, 48)
        Me.txeCampo_023.Name = "txeCampo_023"
        Me.txeCampo_023.ResetOnPrompt = False
        Me.txeCampo_023.ResetOnSpace = False
        Me.txeCampo_023.Size = New System.Drawing.Size(101, 20)
        Me.txeCampo_023.TabIndex = 8
        Me.txeCampo_023.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_000
        '
        Me.txeCampo_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.ExcludeLiterals
        Me.txeCampo_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_000.HidePromptOnLeave = True
        Me.txeCampo_000.Location = New System.Drawing.Point(40, 24)
        Me.txeCampo_000.Mask = "##/##/####"
        Me.txeCampo_000.Name = "txeCampo_000"
        Me.txeCampo_000.ResetOnPrompt = False
        Me.txeCampo_000.ResetOnSpace = False
        Me.txeCampo_000.Size = New System.Drawing.Size(75, 20)
        Me.txeCampo_000.TabIndex = 5
        Me.txeCampo_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label24_004
        '
        Me.Label24_004.AutoSize = True
        Me.Label24_004.BackColor = System.Drawing.SystemColors.Control
        Me.Label24_004.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24_004.Location = New System.Drawing.Point(434, 27)
        Me.Label24_004.Name = "Label24_004"
        Me.Label24_004.Size = New System.Drawing.Size(43, 13)
        Me.Label24_004.TabIndex = 437
        Me.Label24_004.Text = "Estado "
        '
        'Label24_002
        '
        Me.Label24_002.AutoSize = True
        Me.Label24_002.BackColor = System.Drawing.SystemColors.Control
        Me.Label24_002.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24_002.Location = New System.Drawing.Point(6, 27)
        Me.Label24_002.Name = "Label24_002"
        Me.Label24_002.Size = New System.Drawing.Size(30, 13)
        Me.Label24_002.TabIndex = 436
        Me.Label24_002.Text = "Data"
        '
        'Label24_006
        '
        Me.Label24_006.AutoSize = True
        Me.Label24_006.BackColor = System.Drawing.SystemColors.Control
        Me.Label24_006.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24_006.Location = New System.Drawing.Point(284, 51)
        Me.Label24_006.Name = "Label24_006"
        Me.Label24_006.Size = New System.Drawing.Size(75, 13)
        Me.Label24_006.TabIndex = 315
        Me.Label24_006.Text = "Cód.País RFB"
        '
        'Label24_005
        '
        Me.Label24_005.AutoSize = True
        Me.Label24_005.BackColor = System.Drawing.SystemColors.Control
        Me.Label24_005.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24_005.Location = New System.Drawing.Point(44, 51)
        Me.Label24_005.Name = "Label24_005"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub
#End Region
End Class
