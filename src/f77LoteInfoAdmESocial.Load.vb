' This partial form class loads and drives an administrative information lot screen with eSocial
' fields. Form_Load runs first. It attaches each data object to the login connection, reads system
' and license parameters, and loads the edit masks, closing the form if a mask is missing. It then
' fills the code combos, starts the registration-number selector, queries for an existing lot to
' pick the screen state, and lays out three grids before filling them. The grid click handlers
' copy the chosen row into edit fields and shared variables, and the user-field double-click opens
' a modal editor and reloads that grid. S_ZenbeTra.S_Filhacad(1).Modo is shared state: the radio
' handlers move it to auxiliary mode, QueryUnload prompts whenever it is not initial, and
' Form_Unload resets it.
Imports VBLibrary
Imports VBRUN = VBLibrary.VBRUN
Imports MSFlexGridLib = VBLibrary.MSFlexGridLib
Imports CRLibFAD = CRLibFAD80.CRLibFAD
Imports CRLibMatric = CRSelMat80.CRLibMatric

Partial Friend Class f77LoteInfoAdmESocial
	Inherits VB6Form

#Region "Rotinas de Eventos de Manutenção de Dados"
	
	''' <summary>
	''' Steps run in a fixed order: connections are set before any data object is used, and masks
	''' are checked before the grids are built. A runtime error jumps to Trata_Erro, which reports
	''' it and restores the cursor but leaves the form open. A missing mask goes to Form_Load_Exit
	''' instead, which unloads the form.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		
		Dim lsMsg As String
		Dim liCount As Short
		Dim lsPrazo As String
		Dim liTamParam As Short
		Dim lsTipoArg As String
		
		Call CR77Lib.setaHelpContextID(Me)
		
		'Ícone do Form
		Me.Icon = CR77LibView.FMDI.Icon
		
		Dim I_asParam() As String
		lsMsg = ""
		
		On Error GoTo Trata_Erro
		CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("1010000")
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		frBaixada.Visible = True
		
		' For an individual lot, the privilege comes from S_Priv.LoteInf, and option 0 and the
		' second tab are hidden. Otherwise the collective privilege string is used. GrCua_DblClick
		' later checks lsUsrPrivInd before allowing an alteration.
		If S_ZenbeTra.S_OrigemLoteInfAdm = OrigemLoteInfAdmin.eLoteIndividualAdm Then
			
			lsUsrPrivInd = S_ZenbeTra.S_Priv.LoteInf
			chkOpc(0).Visible = False
			SSTab1.TabVisible(1) = False
			
		Else
			
			lsUsrPrivInd = S_ZenbeTra.P_colUsrPrivInd
			
		End If
		
		' Each data object gets the shared login connection and the database class. This must
		' happen before sMontaSql and the grid fills query through them.
		Call CR77LibLogin.SetaConexao(oTpPess.BD)
		Call CR77LibLogin.SetaConexao(oLoteInfo.BD)
		Me.oLoteInfo.TipoBanco = CR77LibLogin.HSIS.BDClasse
		Me.oLoteInfo.OrigemLoteInfAdm = S_ZenbeTra.S_OrigemLoteInfAdm
		
		Call CR77LibLogin.SetaConexao(Me.oCmpUsuAdm.BD)
		Me.oCmpUsuAdm.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		Call CR77LibLogin.SetaConexao(Me.oBnfOpAdm.BD)
		Me.oBnfOpAdm.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		Me.Top = 45
		Me.Left = 45
		
		nroTab = 0
		VB6Methods.DoEvents6()
		
		Dim liMsg0900 As Short : liMsg0900 = CR77Lib.oFAD.CR_fGetOpcaoModulo(3, 3, sVincMultplGRupoCargo)
		Call CR77Lib.oFAD.CR_fGetParametrosSistema(CRLibFAD80.crEnumFAD_TipoGEF.gefTPFAD, "", 0, 4, CR77Lib.I_sArgRet)
		' An empty return from the system parameter query falls back to 0 in P_tbsParGbl4; any
		' other text is converted with Val.
		If CR77Lib.I_sArgRet <> "" Then
			'Seta flag indicando Assinatura via FADMSEG (Se lIndUsaFADAssinatura = Verdadeiro)
			P_tbsParGbl4 = Val(CR77Lib.I_sArgRet)
		Else
			P_tbsParGbl4 = 0 'Assinatura via Cadastro (Ferramenta)
		End If
		
		' Pega os prazos existentes na licença para que possa associa-los ao Salário
		lsPrazo = CR77Lib.oModObj.CR_fGetParamGlobal(15)
		' The licensed terms arrive as a ';'-separated string. Slot 0 of vetPrazoCnt is reset and
		' left unused, and terms are stored from index 1. For example, "12;24;" yields
		' vetPrazoCnt(1)="12" and vetPrazoCnt(2)="24". A final segment with no ';' after it is
		' discarded when the loop clears lsPrazo, so only terminated entries are kept.
		ReDim Preserve vetPrazoCnt(0)
		If lsPrazo <> "" Then
			liTamParam = 0
			Do While VB6Methods.Len6(lsPrazo) > 0
				liCount = InStr(lsPrazo, ";")
				If liCount > 0 Then
					liTamParam = liTamParam + 1
					ReDim Preserve vetPrazoCnt(liTamParam)
					vetPrazoCnt(liTamParam) = Mid(lsPrazo, 1, liCount - 1)
					' Mid with the full remaining length keeps everything after the semicolon just
					' consumed, so each pass removes one term from the front.
					lsPrazo = Mid(lsPrazo, liCount + 1, VB6Methods.Len6(lsPrazo))
				Else
					lsPrazo = ""
				End If
			Loop 
		End If
		
		' The screen starts in initial mode, so QueryUnload will not prompt unless something
		' changes the mode later.
		S_ZenbeTra.S_Filhacad(1).Modo = MODO._modoinicial
		
		' While lfTbVz is True, the three radio-button handlers return at once, so setting up
		' controls during load does not switch the form into edit mode.
		lfTbVz = True
		' All 100 entries of lfloadingMsk are set to -1.
		For liCount = 0 To 99
			lfloadingMsk(liCount) = -1
		Next 
		' CR_fGetMascEdicao returns a value above zero when no mask exists. Both the lotation mask
		' and the municipality code mask are required; either failure shows a message and unloads
		' the form.
		If CR77Lib.oModObj.CR_fGetMascEdicao(eClasse.cLot, "global", LotacMask, Lotacformat) > 0 Then
			Call CR77Lib.oErr.CR_Msg(33, MsgBoxStyle.Critical, "Crítica")
			GoTo Form_Load_Exit
		End If

		If CR77Lib.oModObj.CR_fGetMascEdicao(eClasse.cCodMunicipioIBGE, "global", CodMnIBGEmask, CodMnIBGEformat) > 0 Then
			VB6Methods.MsgBox6("Não há máscara de edição para o código do município (IBGE)!", MsgBoxStyle.Critical, "Crítica")
			GoTo Form_Load_Exit
		End If
		txeCampo(30).Mask = CodMnIBGEmask
		
		' In each eSocial combo, the ItemData of an item equals the leading code in its text, so
		' the selected code can be read no matter the item's position. The first two combos
		' default to "0-Não se Aplica" and the other three to item 1.
		cbESIndMV.Clear()
		cbESIndMV.AddItem("0-Não se Aplica")
		cbESIndMV.ItemData(cbESIndMV.NewIndex) = 0
		cbESIndMV.AddItem("1-Empregador Declarante")
		cbESIndMV.ItemData(cbESIndMV.NewIndex) = 1
		cbESIndMV.AddItem("2-Outra Empresa ou Trabalhador Abaixo do Limite")
		cbESIndMV.ItemData(cbESIndMV.NewIndex) = 2
		cbESIndMV.AddItem("3-Outra Empresa pelo Limite Máximo")
		cbESIndMV.ItemData(cbESIndMV.NewIndex) = 3
		cbESIndMV.ListIndex = 0
		
		cbESIndSimples.Clear()
		cbESIndSimples.AddItem("0-Não se Aplica")
		cbESIndSimples.ItemData(cbESIndSimples.NewIndex) = 0
		cbESIndSimples.AddItem("1-Substituída Integralmente")
		cbESIndSimples.ItemData(cbESIndSimples.NewIndex) = 1
		cbESIndSimples.AddItem("2-Não Substituída")
		cbESIndSimples.ItemData(cbESIndSimples.NewIndex) = 2
		cbESIndSimples.AddItem("3-Não Substituída Concomitante com Contrib. Substituída")
		cbESIndSimples.ItemData(cbESIndSimples.NewIndex) = 3
		cbESIndSimples.ListIndex = 0
		
		cbESTpAdmissao.Clear()
		cbESTpAdmissao.AddItem("0-Não se Aplica")
		cbESTpAdmissao.ItemData(cbESTpAdmissao.NewIndex) = 0
		cbESTpAdmissao.AddItem("1-Admissão")
		cbESTpAdmissao.ItemData(cbESTpAdmissao.NewIndex) = 1
		cbESTpAdmissao.AddItem("2-Transf. de empresa do mesmo grupo econômico")
		cbESTpAdmissao.ItemData(cbESTpAdmissao.NewIndex) = 2
		cbESTpAdmissao.AddItem("3-Transf. de empresa consorciada ou de consórcio")
		cbESTpAdmissao.ItemData(cbESTpAdmissao.NewIndex) = 3
		cbESTpAdmissao.AddItem("4-Transf. por sucessão, incorp., cisão ou fusão")
		cbESTpAdmissao.ItemData(cbESTpAdmissao.NewIndex) = 4
		cbESTpAdmissao.AddItem("5-Transf.empreg.dom.para outro repr.da unid.familiar")
		cbESTpAdmissao.ItemData(cbESTpAdmissao.NewIndex) = 5
		cbESTpAdmissao.AddItem("6-Mudança de CPF")
		cbESTpAdmissao.ItemData(cbESTpAdmissao.NewIndex) = 6
		cbESTpAdmissao.ListIndex = 1
		
		cbESIndAdmissao.Clear()
		cbESIndAdmissao.AddItem("0-Não se Aplica")
		cbESIndAdmissao.ItemData(cbESIndAdmissao.NewIndex) = 0
		cbESIndAdmissao.AddItem("1-Normal")
		cbESIndAdmissao.ItemData(cbESIndAdmissao.NewIndex) = 1
		cbESIndAdmissao.AddItem("2-Decorrente de Ação Fiscal")
		cbESIndAdmissao.ItemData(cbESIndAdmissao.NewIndex) = 2
		cbESIndAdmissao.AddItem("3-Decorrente de Decisão Judicial")
		cbESIndAdmissao.ItemData(cbESIndAdmissao.NewIndex) = 3
		cbESIndAdmissao.ListIndex = 1
		
		cbESTpRegimePrev.Clear()
		cbESTpRegimePrev.AddItem("0-Não se Aplica")
		cbESTpRegimePrev.ItemData(cbESTpRegimePrev.NewIndex) = 0
		cbESTpRegimePrev.AddItem("1-RGPS Regime Geral da Previdência Social")
		cbESTpRegimePrev.ItemData(cbESTpRegimePrev.NewIndex) = 1
		cbESTpRegimePrev.AddItem("2-RPPS Regime Próprio de Previdência Social")
		cbESTpRegimePrev.ItemData(cbESTpRegimePrev.NewIndex) = 2
		cbESTpRegimePrev.AddItem("3-RPPE Regime Próprio de Previdência Social no Exterior")
		cbESTpRegimePrev.ItemData(cbESTpRegimePrev.NewIndex) = 3
		cbESTpRegimePrev.ListIndex = 1
		
		' The shared registration selector is limited to employees who are natural persons in any
		' situation, excludes candidates, and allows selection. It is configured before
		' CR_fStartMATRIC binds it to CRMATR1.
		With CRLibMatric.MATRIC
			.Cadastro = CRSelMat80.crEnumTipoCadastro.crTpCadEmpregados
			.Pessoa = CRSelMat80.crEnumTipoPessoa.crTpPessFisica
			.Situacao = CRSelMat80.crEnumUltimaSituacao.crTodas
			.Candidato = False
			.PermiteSelecao = True
		End With
		Dim liRet As Short : liRet = CRLibMatric.CR_fStartMATRIC(CRMATR1)
		
		' sMontaSql(0) builds Sql for the lot query. An empty result shows screen state 2.
		' Otherwise liaCodLote from the first row goes into sCodLote and state 3 is shown. LIA_ds
		' stays open until Form_Unload closes it.
		Call sMontaSql(0)
		LIA_ds = CR77LibLogin.HSIS.BDConexao.Execute(Sql)
		If LIA_ds.EOF Then
			Call sMostraTela(2)
		Else
			sCodLote = LIA_ds.Fields("liaCodLote").Value
			Call sMostraTela(3)
		End If
		S_ZenbeTra.S_Filhacad(1).Status = 0
		
		' Prepara OO de Grat/Pess
		Call CR77LibLogin.SetaConexao(Me.oGratPess.BD)
		Me.oGratPess.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		' Prepara Grid de Contribuição de Grat.
		grCot.SelectionMode = MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
		grCot.FixedCols = 0
		grCot.Cols = 5
		grCot.Rows = grCot.Height / 230
		grCot.FixedAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
		grCot.FixedAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
		grCot.FixedAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
		grCot.FixedAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
		grCot.FixedAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
		grCot.ColWidth(0) = 960
		grCot.ColWidth(1) = 1500
		grCot.ColWidth(2) = 960
		grCot.ColWidth(3) = 1215
		grCot.ColWidth(4) = 680
		grCot.Row = 0
		grCot.Col = 0
		grCot.Text = "Gratif."
		grCot.Col = 1
		grCot.Text = "Valor"
		grCot.Col = 2
		grCot.Text = "Tabela"
		grCot.Col = 3
		grCot.Text = "Vigencia"
		grCot.Col = 4
		grCot.Text = "Rubr."
		
		Call sMontaGrid()
		
		' Prepara Grid de Campos da Usuarios
		grCua.SelectionMode = MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
		grCua.FixedCols = 0
		grCua.Cols = 3
		grCua.Rows = grCua.Height / 230
		grCua.FixedAlignment(ccColSeql) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
		grCua.FixedAlignment(ccColDescr) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
		grCua.FixedAlignment(ccColConteudo) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
		grCua.ColWidth(ccColSeql) = 750
		grCua.ColWidth(ccColDescr) = 4000
		grCua.ColWidth(ccColConteudo) = 4320
		grCua.Row = 0
		grCua.Col = ccColSeql
		grCua.Text = "#"
		grCua.Col = ccColDescr
		grCua.Text = "Nome do Campo"
		grCua.Col = ccColConteudo
		grCua.Text = "Conteúdo"
		
		Call sMostraGrid()
		
		' The repasse and business-unit fields, with their lookup buttons 33 and 34, are shown
		' only for CustomID "CST0001". grBnfDep_Click still fills txRepasse and txUnNeg when they
		' are hidden.
		If CR77LibLogin.HSIS.CustomID = "CST0001" Then
			txRepasse.Visible = True
			lblRepasse.Visible = True
			cmdPlist(33).Visible = True
			txUnNeg.Visible = True
			lblUnNeg.Visible = True
			cmdPlist(34).Visible = True
		Else
			txRepasse.Visible = False
			lblRepasse.Visible = False
			cmdPlist(33).Visible = False
			txUnNeg.Visible = False
			lblUnNeg.Visible = False
			cmdPlist(34).Visible = False
		End If
		
		' The subcontractor field txCampo(31), its label and lookup button 36 are shown only for
		' CustomID "CST0027".
		If CR77LibLogin.HSIS.CustomID = "CST0027" Then
			
			lblTitSubContratado.Visible = True
			txCampo(31).Visible = True
			cmdPlist(36).Visible = True
			lblNomeSubContratado.Visible = True
			
		Else
			
			lblTitSubContratado.Visible = False
			txCampo(31).Visible = False
			cmdPlist(36).Visible = False
			lblNomeSubContratado.Visible = False
			
		End If
		
		Call CR77LibLogin.SetaConexao(Me.oPlanoValor.BD)
		Me.oPlanoValor.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		' The beneficiary grid has 10 columns with one fixed header row. grBnfDep_Click reads
		' every column through the same ccCol constants set here.
		With grBnfDep
			
			.Rows = .Height / 230
			.Cols = 10
			.FixedRows = 1
			.FixedCols = 0
			
			.Row = 0
			
			'Coluna 0 - CODIGO DO BENEFICIARIO
			.Col = ccColCodBnf
			.FixedAlignment(ccColCodBnf) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColCodBnf) = 1000
			.Text = "Beneficiário"
			
			'Coluna 1 - DENOMINACAO DO BENEFICIARIO
			.Col = ccColDescrBnf
			.FixedAlignment(ccColDescrBnf) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColDescrBnf) = 2500
			.Text = "Denom. Beneficiario"
			
			'Coluna 2 - CODIGO DO BENEFICIO
			.Col = ccColCodBnfcio
			.FixedAlignment(ccColCodBnfcio) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColCodBnfcio) = 850
			.Text = "Cd. Benef."
			
			'Coluna 3 - DENOMINACAO DO BENEFICIO
			.Col = ccColDescrBnfcio
			.FixedAlignment(ccColDescrBnfcio) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColDescrBnfcio) = 2500
			.Text = "Denom. Benefício"
			
			'Coluna 4 - CODIGO DO PLANO
			.Col = ccColCodPlano
			.FixedAlignment(ccColCodPlano) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColCodPlano) = 850
			.Text = "Plano"
			
			'Coluna 5 - DENOMINACAO DO PLANO
			.Col = ccColDescrPlano
			.FixedAlignment(ccColDescrPlano) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColDescrPlano) = 2500
			.Text = "Denom. Plano"
			
			'Coluna 6 - FAIXA
			.Col = ccColFaixa
			.FixedAlignment(ccColFaixa) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColFaixa) = 850
			.Text = "Faixa(*)"
			
			'Coluna 7 - REPASSE
			.Col = ccColRepasse
			.FixedAlignment(ccColRepasse) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColRepasse) = 850
			.Text = "Repasse"
			
			'Coluna 8 - NEGOCIACAO
			.Col = ccColNegociacao
			.FixedAlignment(ccColNegociacao) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColNegociacao) = 950
			.Text = "Negociação"
			
			'Coluna 9 - INDICADOR PARA EMITIR CARTEIRA
			.Col = ccColIndEnquad
			.FixedAlignment(ccColIndEnquad) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(ccColIndEnquad) = 850
			.Text = "Aut."
			
		End With
		
		Call sMostraGridBenef()
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
' The error handler reports with context "Busca" and exits, leaving the form loaded with whatever
' was set up before the error.
Trata_Erro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
' This exit is reached only from the two mask checks. The form unloads, which also runs
' Form_Unload.
Form_Load_Exit: 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		VB6Methods.Unload6(Me)
		
	End Sub
	
	''' <summary>
	''' When the mode is not initial, message 1 is shown with style 36 (Yes/No with a question
	''' icon). Yes clicks toolbar button 6 and cancels this unload. No lets the close proceed
	''' without further action here.
	''' </summary>
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload
		On Error Resume Next
		If S_ZenbeTra.S_Filhacad(1).Modo <> MODO._modoinicial Then
			
			If CR77Lib.oErr.CR_Msg(1, 36, "Aviso") = vbYes Then
				CRTBAR1.CR_ClicaBotao(6)
				Cancel = True
			End If
			
		End If
	End Sub
	
	''' <summary>
	''' Closing the open lot record set, clearing Sql and resetting the mode leave the shared state
	''' ready for the next opening. Err.Number is cleared because On Error Resume Next may have
	''' skipped failures.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
		On Error Resume Next
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		If Not LIA_ds Is Nothing Then LIA_ds.Close()
		LIA_ds = Nothing
		Sql = ""
		S_ZenbeTra.S_Filhacad(1).Modo = MODO._modoinicial
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Err.Number = 0
	End Sub
#End Region
	
#Region "Dados do Beneficiário & Grats. Individuais"
	
	''' <summary>
	''' Clicking an empty row clears the screen and disables delete. Clicking a filled row copies
	''' the beneficiary, benefit and plan into the edit fields and rebuilds the range (faixa) combo
	''' from oPlanoValor. It also fills P_BnfAlt and enables delete. lfLoading is raised while the
	''' fields are filled, which makes the radio handlers ignore the changes.
	''' </summary>
	Private Sub grBnfDep_Click() Handles grBnfDep.Click

		Dim oPlanoVal As oPlanoValor
		Dim cCount As Short

		lfLoading = True

		grBnfDep.Col = 0

		If grBnfDep.Text = "" Then

			'se coloum 0 estiver vazio, deixa botao excluir desabilitado
			cmdExcBen.Enabled = False

			'limpa campos de tela
			Call sLimpaTela(False)

			lfLoading = 0
			Exit Sub

		Else

			Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

			'limpa campos de tela
			Call sLimpaTela(True)

			'abilita os campos
			frEdicao.Enabled = True
			frEdicao.Caption = "Edição"
			lfModoEdicao = False

			cmdPlist(30).Enabled = False

			'Limpando a combo
			cbFaixa.Clear()

			'pega os valores da grid de beneficiarios
			'"coloca" os valores nos campos de trabalho e nas labels
			grBnfDep.Col = ccColCodBnf
			txBeneficiario.Text = grBnfDep.Text
			grBnfDep.Col = ccColDescrBnf
			lblBeneficiario.Caption = grBnfDep.Text

			grBnfDep.Col = ccColCodBnfcio
			txCodBenef.Text = grBnfDep.Text
			grBnfDep.Col = ccColDescrBnfcio
			lblBenef.Caption = grBnfDep.Text

			grBnfDep.Col = ccColCodPlano
			txCodPlano.Text = grBnfDep.Text
			grBnfDep.Col = ccColDescrPlano
			lblPlano.Caption = grBnfDep.Text

			'Montando o Combo das faixas
			grBnfDep.Col = ccColFaixa
			oPlanoVal = Me.oPlanoValor
			oPlanoVal.CodEmpresa = CR77Lib.P_EmpBenef
			oPlanoVal.CodBeneficio = txCodBenef.Text
			oPlanoVal.CodPlano = txCodPlano.Text
			oPlanoVal.TipoBeneficiario = txBeneficiario.Text
			' MontaSet(1) opens the range list for this company, benefit, plan and beneficiary
			' type. The loop adds one item per record while Retorno is 0 and advances with
			' LeProximo. For example, a value of 1234.5 is shown with five decimals.
			oPlanoVal.MontaSet(1)

			Do While oPlanoVal.Retorno = 0
				cbFaixa.AddItem("Faixa " & oPlanoVal.NroFaixa & " - (Valor: " & VB6Methods.Format6(oPlanoVal.Valor, "#,##0.00000") & ")")
				oPlanoVal.LeProximo()
			Loop

			oPlanoVal = Nothing

			'seta o Combo pela faixa referente ao valor base
			If cbFaixa.ListCount > 0 Then
				' The range column's number is used directly as the combo index, so "2" selects
				' the third item.
				cbFaixa.ListIndex = CInt(Val(grBnfDep.Text))
			End If

			'preenche o tipo Beneficiario Alternativo - "P_BnfAlt"
			P_BnfAlt.CodBenef = txCodBenef.Text
			P_BnfAlt.DenomBnf = lblBenef.Caption
			P_BnfAlt.CodPlano = txCodPlano.Text
			P_BnfAlt.DenomPln = lblPlano.Caption
			' CodFaixa and TitFaixa come from the combo after the index is set, so they describe
			' the range shown to the user.
			P_BnfAlt.CodFaixa = CShort(cbFaixa.ListIndex)
			P_BnfAlt.TitFaixa = cbFaixa.Text
			P_BnfAlt.NroDepend = P_opcNroBeneficiario

			grBnfDep.Col = ccColRepasse
			txRepasse.Text = grBnfDep.Text
			grBnfDep.Col = ccColNegociacao
			txUnNeg.Text = grBnfDep.Text
			grBnfDep.Col = ccColIndEnquad
			' Only the exact text "Sim" checks the box; any other text unchecks it.
			If grBnfDep.Text = "Sim" Then
				chkEnquadramento.Value = VBRUN.CheckBoxConstants.vbChecked
			Else
				chkEnquadramento.Value = VBRUN.CheckBoxConstants.vbUnchecked
			End If

			cmdExcBen.Enabled = True
			lfLoading = False

		End If

		' Setting Col to 0 and ColSel to the last column highlights the whole clicked row.
		grBnfDep.Col = 0
		grBnfDep.ColSel = grBnfDep.Cols - 1

		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

	End Sub
	
	''' <summary>
	''' Clicking a filled row copies the gratification code, value, table and validity into the
	''' shared P_gps variables and enables the delete button. The rubric column is not copied, and
	''' clicks on empty rows change nothing.
	''' </summary>
	Private Sub grCot_Click() Handles grCot.Click

		grCot.Col = 0

		If grCot.Text <> "" Then

			P_gpsCodGratif = grCot.Text

			grCot.Col = 1
			P_gpsValor = grCot.Text

			grCot.Col = 2
			P_gpsCodTabGtf = grCot.Text

			grCot.Col = 3
			P_gpsDtCompetencia = grCot.Text

			cmdExclui.Enabled = True

			grCot.Col = 0
			grCot.ColSel = grCot.Cols - 1

		End If

	End Sub
	
#End Region
	
#Region "Campos da Usuarios"

	''' <summary>
	''' Only a row with a sequence number reacts. The user also needs alter privilege and a filled
	''' txCampo(0); without that, message 13 is shown and focus returns to tab 0. The sequence, name
	''' and field structure go into the shared P_col variables, with decimals kept only for the
	''' numeric-edited type, and P_CodPreCad is reset to 0. The editor then opens modally, and the
	''' grid is reloaded after it closes.
	''' </summary>
	Private Sub GrCua_DblClick() Handles grCua.DblClick

		grCua.Col = ccColSeql

		If Trim(grCua.Text) <> "" Then

			On Error GoTo Trata_Erro

			If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.priAlterar, 0) = False Then
				Exit Sub
			End If

			If Trim(txCampo(0).Text) = "" Then
				Call CR77Lib.oErr.CR_Msg(13, MsgBoxStyle.Information, "Crítica")
				SSTab1.Tab = 0
				txCampo(0).SetFocus()
				Exit Sub
			End If

			Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

			'Guardando o Nro de sequencia na release
			P_colNroSeql = grCua.Text

			grCua.Col = ccColDescr
			P_colNomeParam = grCua.Text

			'Setando o array com o registro necessário para a alteração
			grCua.Col = ccColConteudo
			Call Me.oCmpUsuAdm.BuscaEstrut(P_colNroSeql)
			P_colTipoCampo = Me.oCmpUsuAdm.UsuTipoCampo
			P_colTamCampo = Me.oCmpUsuAdm.UsuTamanhoCampo
			If Me.oCmpUsuAdm.UsuTipoCampo = crEnumTpCampo.crTpCampoNumEdNum Then
				P_colDecimais = Me.oCmpUsuAdm.UsuDecimais
			Else
				P_colDecimais = 0
			End If

			P_CodPreCad = 0

			' Show(1) makes the call block until the editor closes, so sMostraGrid below reads the
			' data as the editor left it.
			f77EdCadCmpoUsuario.Show(1)

			VB6Methods.DoEvents6()
			Me.Refresh()

			'Preenchendo o Grid
			Call sMostraGrid()

			Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

		End If

		Exit Sub

Trata_Erro:

		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

	End Sub
#End Region
	
#Region "Tela"

	' Botões radio

	Private Sub opESNatAtividade_Click(ByRef Index As Short)

		' The three option-button handlers share one rule. They do nothing while loading or in
		' consultation mode. Otherwise they enter auxiliary mode, enable Save and Alter, and
		' disable Include and Delete, which makes QueryUnload prompt on close.
		If (lfLoading Or lfTbVz) Then Exit Sub
		If S_ZenbeTra.S_Filhacad(1).Modo = MODO._modoconsulta Then Exit Sub
		S_ZenbeTra.S_Filhacad(1).Modo = MODO._modoauxiliar
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotGravar, CRToolBar80.crEnumTBBotaoStatus.crTBStatHabilit)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotIncluir, CRToolBar80.crEnumTBBotaoStatus.crTBStatDesabilit)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBStatDesabilit)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotAlterar, CRToolBar80.crEnumTBBotaoStatus.crTBStatHabilit)

	End Sub

	Private Sub opESTpContaBancaria_Click(ByRef Index As Short)

		' Same mode and toolbar switch as opESNatAtividade_Click, ignored under the same loading
		' and consultation conditions.
		If (lfLoading Or lfTbVz) Then Exit Sub
		If S_ZenbeTra.S_Filhacad(1).Modo = MODO._modoconsulta Then Exit Sub
		S_ZenbeTra.S_Filhacad(1).Modo = MODO._modoauxiliar
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotGravar, CRToolBar80.crEnumTBBotaoStatus.crTBStatHabilit)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotIncluir, CRToolBar80.crEnumTBBotaoStatus.crTBStatDesabilit)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBStatDesabilit)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotAlterar, CRToolBar80.crEnumTBBotaoStatus.crTBStatHabilit)

	End Sub

	Private Sub opEStpRegimeJor_Click(ByRef Index As Short)

		' Same mode and toolbar switch as opESNatAtividade_Click, ignored under the same loading
		' and consultation conditions.
		If (lfLoading Or lfTbVz) Then Exit Sub
		If S_ZenbeTra.S_Filhacad(1).Modo = MODO._modoconsulta Then Exit Sub
		S_ZenbeTra.S_Filhacad(1).Modo = MODO._modoauxiliar
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotGravar, CRToolBar80.crEnumTBBotaoStatus.crTBStatHabilit)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotIncluir, CRToolBar80.crEnumTBBotaoStatus.crTBStatDesabilit)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBStatDesabilit)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotAlterar, CRToolBar80.crEnumTBBotaoStatus.crTBStatHabilit)

	End Sub

#End Region
	
End Class
