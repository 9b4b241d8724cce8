Partial Friend Class f77CadBasico
	Inherits VBLibrary.VB6Form

	''' <summary>
	''' Any change to the personal e-mail enables Save and Cancel together; this handler never
	''' disables them.
	''' </summary>
	Private Sub txtEmailPessoal_Change() Handles txtEmailPessoal.Change
		' Both buttons take the same enabling status from the CRToolBar80 enums through the
		' toolbar CRTBAR1.
		Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.bSalvar, CRToolBar80.crEnumTBBotaoStatus.bHabilitar)
		Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.bCancelar, CRToolBar80.crEnumTBBotaoStatus.bHabilitar)
	End Sub

	''' <summary>
	''' InitializeComponents sets ObjectIsInitializing while it groups the designer controls into
	''' control arrays such as txCampo and cmdPlist.
	''' </summary>
	<DebuggerNonUserCode()>
	Public Sub New()
		' Fields get their objects and empty strings before InitializeComponents builds the
		' controls.
		oTpPess = New o77TipoPessoa()
		oPessoaDefic = New o76PessoaDefic()
		' Empty strings rather than Nothing let members such as Length be used on these fields
		' without a null check.
		sCodTipoApar = ""
		sCodAgrupMatr = ""
		sCodEspAgrupMatr = ""
		sNomePessoa = ""
		sTipoPessoa = ""
		sDenomTpPessoa = ""
		sSenha = ""
		sFormat = ""
		CgcMask = ""
		CeiMask = ""
		CpfMask = ""
		InscrEstmask = ""
		InscrMunmask = ""
		DocIdentmask = ""
		NroPismask = ""
		CodMnIBGEmask = ""
		CodMnIBGEformat = ""
		lsUsrPrivInd = ""
		oExtensao = New o76EstrutExtCadastro()
		RegIdentCivilmask = ""
		RegIdentCivilFormat = ""
		sCodProcesso = ""
		sMsg = ""
		sMobilityJob = ""
		sMobilityPrograma = ""
		sMobilityHome = ""
		sMobilityEmailHome = ""
		sMobilityGpid = ""
		sMobilitySapid = ""
		sMobilityEscaninho = ""
		oDep = New o76Dependente()
		oDepSF = New o76DependSalFam()
		oDepVacin = New o76DependVacina()
		InitializeComponents()
	End Sub

	<DebuggerNonUserCode()>
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		txCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txCampo_088, txCampo_090, txCampo_049, txCampo_021, txCampo_020, txCampo_019, txCampo_018, txCampo_017, txCampo_016, txCampo_047, txCampo_046, txCampo_045, txCampo_087, txCampo_043, txCampo_044, txCampo_022, txCampo_023, txCampo_024, txCampo_058, txCampo_025, txCampo_026, txCampo_072, txCampo_073, txCampo_074, txCampo_075, txCampo_076, txCampo_077, txCampo_078, txCampo_079, txCampo_029, txCampo_027, txCampo_028, txCampo_059, txCampo_061, txCampo_062, txCampo_060, txCampo_063, txCampo_089, txCampo_065, txCampo_086, txCampo_083, txCampo_082, txCampo_081, txCampo_080, txCampo_071, txCampo_070, txCampo_069, txCampo_068, txCampo_066, txCampo_064, txCampo_085, txCampo_084, txCampo_057, txCampo_051, txCampo_052, txCampo_053, txCampo_054, txCampo_055, txCampo_056, txCampo_048, txCampo_050, txCampo_041, txCampo_042, txCampo_036, txCampo_037, txCampo_039, txCampo_040, txCampo_038, txCampo_035, txCampo_033, txCampo_032, txCampo_034, txCampo_030, txCampo_031, txCampo_014, txCampo_015, txCampo_012, txCampo_013, txCampo_003, txCampo_002, txCampo_067, txCampo_011, txCampo_008, txCampo_010, txCampo_009, txCampo_007, txCampo_001, txCampo_004, txCampo_005, txCampo_006, txCampo_000, txCampo_096, txCampo_095, txCampo_094, txCampo_093, txCampo_092, txCampo_091, txCampo_110, txCampo_111, txCampo_112})
		cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_022, cmdPlist_023, cmdPlist_006, cmdPlist_005, cmdPlist_012, cmdPlist_011, cmdPlist_007, cmdPlist_017, cmdPlist_018, cmdPlist_020, cmdPlist_014, cmdPlist_021, cmdPlist_013, cmdPlist_010, cmdPlist_009, cmdPlist_008, cmdPlist_004, cmdPlist_002, cmdPlist_001, cmdPlist_000, cmdPlist_016, cmdPlist_019, cmdPlist_003, cmdPlist_041, cmdPlist_042, cmdPlist_043, cmdPlist_044})
		opOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOpc_016, opOpc_017, opOpc_002, opOpc_003, opOpc_015, opOpc_014, opOpc_012, opOpc_013, opOpc_005, opOpc_004, opOpc_010, opOpc_009, opOpc_008, opOpc_007, opOpc_006, opOpc_001, opOpc_000})
		txeCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {txeCampo_040, txeCampo_038, txeCampo_039, txeCampo_036, txeCampo_037, txeCampo_016, txeCampo_033, txeCampo_034, txeCampo_014, txeCampo_013, txeCampo_012, txeCampo_006, txeCampo_030, txeCampo_031, txeCampo_032, txeCampo_019, txeCampo_023, txeCampo_000, txeCampo_001, txeCampo_002, txeCampo_003, txeCampo_004, txeCampo_005, txeCampo_020, txeCampo_008, txeCampo_007, txeCampo_009, txeCampo_010, txeCampo_011, txeCampo_015, txeCampo_018, txeCampo_017, txeCampo_021, txeCampo_022, txeCampo_024, txeCampo_025, txeCampo_026, txeCampo_027, txeCampo_028, txeCampo_029, txeCampo_035})
		chkOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkOpc_000, chkOpc_001, chkOpc_006, chkOpc_015, chkOpc_014, chkOpc_013, chkOpc_012, chkOpc_011, chkOpc_010, chkOpc_009, chkOpc_008, chkOpc_007, chkOpc_005, chkOpc_004, chkOpc_003, chkOpc_002})
		Frame1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {Frame1_007, Frame1_006, Frame1_005, Frame1_004, Frame1_003, Frame1_002, Frame1_001, Frame1_000})
		Label3 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Label3_014, Label3_013, Label3_012, Label3_011, Label3_010, Label3_009, Label3_005, Label3_007, Label3_008, Label3_003, Label3_004, Label3_002, Label3_006, Label3_000, Label3_001})
		optLogin = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optLogin_000, optLogin_001})
		Label24 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Label24_004, Label24_002, Label24_006, Label24_005, Label24_003, Label24_008, Label24_000, Label24_001, Label24_007})
		opTpVistoOrc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTpVistoOrc_000, opTpVistoOrc_001, opTpVistoOrc_002})
		Line1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Line)(New VBLibrary.VB6Line() {Line_003, Line_000, Line_002, Line_001, Line_005})
		Label29 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Label29_001, Label29_003, Label29_002})
		opAprovacao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opAprovacao_001, opAprovacao_000})
		chkAcColab = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {chkAcColab_002, chkAcColab_001, chkAcColab_000})
		cmdSubst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdSubst_000, cmdSubst_001})
		lblraca = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblraca_003})
		opTmpResid = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTmpResid_000, opTmpResid_001, opTmpResid_002})
		Me.ObjectIsInitializing = False
	End Sub

	<DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(disposing As Boolean)
		' The Finally makes the base class release the form even when disposing the component
		' container throws.
		Try
			' disposing is False on a finalizer call, where other managed objects must not be
			' touched, and components can be Nothing, so both are checked first.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' The same flag is passed on so the base form follows the same managed or unmanaged
			' cleanup path.
			MyBase.Dispose(disposing)
		End Try
	End Sub

End Class
