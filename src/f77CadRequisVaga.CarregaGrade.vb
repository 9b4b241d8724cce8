' Fills and clears the requisition screen of this form. sCarregaGrade and sCarregaGradeReqProcesso
' load requisitions through oCadRequis and look up each one's vacancy through oCadVaga, writing
' one grid row per requisition whose vacancy loads. Column 19 of each row holds the requisition
' number, which the grid click handlers read back into txCodRequisicao before sCarregaObjeto or
' the toolbar act on it. Form_Load must run first: it creates oCadRequis and oCadVaga, sets their
' connections and reads the module options. The shared fLoading flag is raised during loads and
' clears so that guarded event handlers ignore the changes those routines make.
Imports VBLibrary
Imports VBLibrary.VB6Methods

Partial Friend Class f77CadRequisVaga
	Inherits VBLibrary.VB6Form

	''' <summary>
	''' Rebuilds the grid from requisitions filtered by the situation combo and the two date fields,
	''' then reselects the requisition in txCodRequisicao when the form is in display mode.
	''' </summary>
	Private Sub sCarregaGrade()

		On Error GoTo Err_Carga

		Dim iTotal As Short
		Dim iSelected As Short

		' fLoading stays True until sai_Carga, which both normal exit and the error handler reach,
		' so the hourglass and the flag are always reset.
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		fLoading = True

		' Setting Rows to 1 drops every previous data row; the grid is then refilled with blank
		' rows to its visible height, so a grid 2300 high gets 10 rows, row 0 plus 9 empty ones.
		With grGrid
			.Rows = 1
			.Rows = .Height / (230)
		End With
		iTotal = 0
		With oCadRequis
			.BDClasse = HSIS.BDClasse
			SetaConexao(.BDConexao)
			.SelSituacao = cbSelSituacao.ListIndex
			' Only text that IsDate6 accepts is passed as a date bound; incomplete or invalid text
			' sends an empty value instead.
			If IsDate6(mskDataIni(0).FormattedText) Then
				.DataIni = mskDataIni(0).FormattedText
			Else
				.DataIni = ""
			End If
			If IsDate6(mskDataFim(0).FormattedText) Then
				.DataFim = mskDataFim(0).FormattedText
			Else
				.DataFim = ""
			End If
			' Carrega fills the RequisVagas collection that the loop below walks.
			.Carrega(HSIS.CodEmpresa, 0)
			For Each oRequis In oCadRequis.RequisVagas
				' MontaSet loads the vacancy for this requisition into oCadVaga's properties,
				' which columns 9 to 11 read later in the same pass.
				With oCadVaga
					.BDClasse = HSIS.BDClasse
					SetaConexao(.BDConexao)
					.CodEmpresa = HSIS.CodEmpresa
					.TotalSet = False
					.NroVaga = oRequis.NroVaga
					.MontaSet()
					' A requisition whose vacancy lookup fails gets no row and is not counted in
					' iTotal.
					If .Retorno <> 0 Then GoTo Prox_Requis
				End With
				iTotal = iTotal + 1
				With grGrid
					' Rows are added only once the pre-sized blank rows run out: with 10 rows, the
					' tenth record makes Rows 11.
					If iTotal > .Rows - 1 Then
						.Rows = iTotal + 1
					End If
					.Row = iTotal

					' Nro. da Requisicao
					.Col = 0
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = oRequis.NroRequisicao
					' Remembers which grid row holds the requisition typed in txCodRequisicao;
					' with no match iSelected stays 0.
					If Val(txCodRequisicao.Text) = oRequis.NroRequisicao Then
						iSelected = iTotal
					End If

					' Data Inclusao
					.Col = 1
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = Format6(oRequis.DataInclusao, "dd/mm/yyyy")

					' Tipo Requisicao
					.Col = 2
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					' Any nonzero type is shown as a headcount increase here, and column 3 stays
					' blank for it.
					If oRequis.TipoRequisicao = 0 Then
						' Substituicao
						.Text = "Substituição"
					Else
						' Aumento de Quadro
						.Text = "Aumento Quadro"
					End If

					' Tipo Substituicao
					.Col = 3
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					If oRequis.TipoRequisicao = 0 Then
						If oRequis.TipoSubstituicao = 0 Then
							' Desligamento
							.Text = "Desligamento"
						Else
							' Movimento Interno
							.Text = "Mov. Interna"
						End If
					Else
						' Aumento de Quadro
						.Text = ""
					End If

					' Situacao Requisicao
					.Col = 4
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					' The situation code is used as an index into the cbSituacao list, so the
					' combo items must be in code order.
					.Text = cbSituacao.List(oRequis.Situacao)

					' Flag obrigatoriedade de vaga
					.Col = 5
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = "Sim"

					' Nro.Vaga - Obrigatorio vaga?
					.Col = 6
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = oRequis.NroVaga

					' Origem da Requisição
					.Col = 7
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					If oRequis.OrigemRequisicao = 0 Then
						.Text = "RH"
					Else
						.Text = "Gestor"
					End If

					' Pessoa Requisicao
					.Col = 8
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					' CR_fGetNomePessoa leaves its result in CR_retNomePessoa and CR_retMatricula,
					' which are read right away because the approver lookup below overwrites them.
					Call oModObj.CR_fGetNomePessoa(oRequis.CodRequisitante)
					If Trim(oModObj.CR_retNomePessoa) <> "" Then
						.Text = oModObj.CR_retMatricula & "-" & oModObj.CR_retNomePessoa
					Else
						.Text = ""
					End If


					' Codigo - Descricao Filial
					.Col = 9
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = oCadVaga.NroFilial & "-" & oCadVaga.DenomFilial

					' Codigo - Descricao Lotacao - Complexo
					.Col = 10
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = oCadVaga.CodLotacao & "-" & oCadVaga.DenomLotacao


					' Codigo - Descrição Cargo
					.Col = 11
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = oCadVaga.CodCargo & "-" & oCadVaga.DenomCargo

					' Turno
					.Col = 12
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					If oRequis.Turno = 1 Then
						.Text = "Diurno"
					Else
						If oRequis.TipoRequisicao = 2 Then
							.Text = "Noturno"
						Else
							.Text = ""
						End If
					End If

					' Tabela Salarial - Grupo
					.Col = 13
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					' The salary type code is shown with its description looked up under the
					' "TIPOSAL" characteristic.
					If oRequis.TipoSalario <> "" Then
						.Text = oRequis.TipoSalario & "-" & oModObj.CR_fGetDescrCarac("TIPOSAL", VB6SpecialMethods.ByVal6(oRequis.TipoSalario))
					Else
						.Text = ""
					End If

					' Salario
					.Col = 14
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
					' A salary of 1234.5 is shown as 1,234.50, with separators from the current
					' locale.
					.Text = Format6(oRequis.Salario, "#,##0.00")

					' Horário
					.Col = 15
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					If oRequis.CodHorario <> "" Then
						.Text = oRequis.CodHorario & "-" & oModObj.CR_f76GetDescHorario(P_EmpHorar, oRequis.CodHorario)
					Else
						.Text = ""
					End If

					' Pessoa Aprovador
					.Col = 16
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					Call oModObj.CR_fGetNomePessoa(oRequis.CodAprovador)
					If Trim(oModObj.CR_retNomePessoa) <> "" Then
						.Text = oModObj.CR_retMatricula & "-" & oModObj.CR_retNomePessoa
					Else
						.Text = ""
					End If

					' Data Aprovação
					.Col = 17
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = Format6(oRequis.DataAprovacao, "dd/mm/yyyy")

					' Processo Seletivo
					.Col = 18
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = oRequis.CodProcSeletivo & "-" & oModObj.CR_f77GetNomeProcSeletivo(oRequis.CodEmpProcSeletivo, oRequis.CodProcSeletivo)

					' Linha - Escondida
					.Col = 19
					' Column 19 carries the requisition number for grGrid_Click and
					' grGrid_DblClick; blank filler rows leave it empty.
					.Text = oRequis.NroRequisicao

				End With
Prox_Requis:
				' Yields once per requisition, skipped ones included, so the form stays responsive
				' during long loads.
				DoEvents6() 'yield para outros processos

			Next
		End With

		If iTotal > 0 Then

			SSTab1.Enabled = True
			' In display mode the stored requisition is loaded, its whole row is highlighted and
			' the option button is clicked, and then display mode is switched off so later reloads
			' do not repeat this.
			If fModoExibe And Val(txCodRequisicao.Text) > 0 Then
				sCarregaObjeto()
				' If no row matched, iSelected is 0 and row 0 is the one selected.
				grGrid.Row = iSelected
				grGrid.Col = 0
				grGrid.ColSel = grGrid.Cols - 1
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbOpcao)
				fModoExibe = False
			End If

		End If

		' The toolbar state depends only on fModoSelecao here, whether or not any rows were
		' loaded.
		If fModoSelecao Then
			CRTBAR1.CR_SetBarra("2222222")
		Else
			CRTBAR1.CR_SetBarra("1222221")
		End If

sai_Carga:

		fLoading = False
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub

' Errors are shown to the user and then resumed at sai_Carga, so rows written before the error
' stay in the grid.
Err_Carga:
		Call CR_s77ExibeMsg(Err(), "Carga da Tela")
		Resume sai_Carga

	End Sub

	''' <summary>
	''' Fills the same grid with the requisitions tied to selection process sCodProcSeletivo,
	''' ignoring the date fields.
	''' </summary>
	Private Sub sCarregaGradeReqProcesso(ByVal sCodProcSeletivo As String)

		On Error GoTo Err_Carga

		Dim iTotal As Short
		Dim iSelected As Short

		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		fLoading = True

		With grGrid
			.Rows = 1
			.Rows = .Height / (230)
		End With
		iTotal = 0
		' No connection is set on oCadRequis or oCadVaga here; the settings made in Form_Load or
		' an earlier sCarregaGrade are reused.
		With oCadRequis
			.SelSituacao = cbSelSituacao.ListIndex
			.DataIni = ""
			.DataFim = ""
			.CarregaRequiVinc(HSIS.CodEmpresa, sCodProcSeletivo)
			For Each oRequis In oCadRequis.RequisVagas
				With oCadVaga
					.CodEmpresa = HSIS.CodEmpresa
					.TotalSet = False
					.NroVaga = oRequis.NroVaga
					.MontaSet()
					If .Retorno <> 0 Then GoTo Prox_Requis
				End With
				iTotal = iTotal + 1
				With grGrid
					If iTotal > .Rows - 1 Then
						.Rows = iTotal + 1
					End If
					.Row = iTotal

					' Nro. da Requisicao
					.Col = 0
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = oRequis.NroRequisicao
					If Val(txCodRequisicao.Text) = oRequis.NroRequisicao Then
						iSelected = iTotal
					End If

					' Data Inclusao
					.Col = 1
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = Format6(oRequis.DataInclusao, "dd/mm/yyyy")

					' Tipo Requisicao
					.Col = 2
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					' Unlike sCarregaGrade, only the headcount enum value, type 2 and type 0 get a
					' label; any other type leaves the cell blank.
					If oRequis.TipoRequisicao = crTipoRequisicao.crAumentoQuadro OrElse oRequis.TipoRequisicao = 2 Then
						' Aumento de Quadro
						.Text = "Aumento Quadro"
					ElseIf oRequis.TipoRequisicao = 0 Then
						' Substituicao
						.Text = "Substituição"
					Else
						.Text = ""
					End If

					' Tipo Substituicao
					.Col = 3
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					' Column 3 shows only internal movement, found either by the substitution type
					' or by requisition type 2; every other case is left blank.
					If oRequis.TipoSubstituicao = crTipoSubstituicao.crMovimentoInterno Then
						' Movimento Interno
						.Text = "Mov. Interna"
					ElseIf oRequis.TipoRequisicao = 2 Then
						.Text = "Mov. Interna"
					Else
						.Text = ""
					End If

					' Situacao Requisicao
					.Col = 4
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = cbSituacao.List(oRequis.Situacao)

					' Flag obrigatoriedade de vaga
					.Col = 5
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = "Sim"

					' Nro.Vaga - Obrigatorio vaga?
					.Col = 6
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = oRequis.NroVaga

					' Origem da Requisição
					.Col = 7
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					' Origin is shown only for requests from a manager through the portal or of
					' type 2; every other origin leaves the cell blank.
					If oRequis.OrigemRequisicao = crOrigemRequisicao.crGestorViaPortal Then
						.Text = "Gestor"
					ElseIf oRequis.TipoRequisicao = 2 Then
						.Text = "Gestor"
					Else
						.Text = ""
					End If

					' Pessoa Requisicao
					.Col = 8
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					Call oModObj.CR_fGetNomePessoa(oRequis.CodRequisitante)
					If Trim(oModObj.CR_retNomePessoa) <> "" Then
						.Text = oModObj.CR_retMatricula & "-" & oModObj.CR_retNomePessoa
					Else
						.Text = ""
					End If

					' codigo - Descricao Filial
					.Col = 9
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = oCadVaga.NroFilial & "-" & oCadVaga.DenomFilial

					' codigo - Descricao Lotacao - Complexo
					.Col = 10
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = oCadVaga.CodLotacao & "-" & oCadVaga.DenomLotacao

					' Codigo - Descrição Cargo
					.Col = 11
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = oCadVaga.CodCargo & "-" & oCadVaga.DenomCargo

					' Turno
					.Col = 12
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					If oRequis.Turno = 1 Then
						.Text = "Diurno"
					Else
						If oRequis.TipoRequisicao = 2 Then
							.Text = "Noturno"
						Else
							.Text = ""
						End If
					End If

					' Tabela Salarial - Grupo
					.Col = 13
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					If oRequis.TipoSalario <> "" Then
						.Text = oRequis.TipoSalario & "-" & oModObj.CR_fGetDescrCarac("TIPOSAL", VB6SpecialMethods.ByVal6(oRequis.TipoSalario))
					Else
						.Text = ""
					End If

					' Salario
					.Col = 14
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
					.Text = Format6(oRequis.Salario, "#,##0.00")

					' Horário
					.Col = 15
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					If oRequis.CodHorario <> "" Then
						.Text = oRequis.CodHorario & "-" & oModObj.CR_f76GetDescHorario(P_EmpHorar, oRequis.CodHorario)
					Else
						.Text = ""
					End If

					' Pessoa Aprovador
					.Col = 16
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					Call oModObj.CR_fGetNomePessoa(oRequis.CodAprovador)
					If Trim(oModObj.CR_retNomePessoa) <> "" Then
						.Text = oModObj.CR_retMatricula & "-" & oModObj.CR_retNomePessoa
					Else
						.Text = ""
					End If

					' Data Aprovação
					.Col = 17
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = Format6(oRequis.DataAprovacao, "dd/mm/yyyy")

					' Processo Seletivo
					.Col = 18
					.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = oRequis.CodProcSeletivo & "-" & oModObj.CR_f77GetNomeProcSeletivo(oRequis.CodEmpProcSeletivo, oRequis.CodProcSeletivo)

					' Linha - Escondida
					.Col = 19
					.Text = oRequis.NroRequisicao

				End With
Prox_Requis:
				DoEvents6() 'yield para outros processos

			Next
		End With

		' Unlike sCarregaGrade, the toolbar state here depends on whether any rows were loaded and
		' whether display mode was used.
		If iTotal > 0 Then

			SSTab1.Enabled = True
			If fModoExibe And Val(txCodRequisicao.Text) > 0 Then
				sCarregaObjeto()
				grGrid.Row = iSelected
				grGrid.Col = 0
				grGrid.ColSel = grGrid.Cols - 1
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbOpcao)
				fModoExibe = False
			Else
				CRTBAR1.CR_SetBarra("1222221")
			End If

		Else
			CRTBAR1.CR_SetBarra("1222222")
		End If

sai_Carga:

		fLoading = False
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub

Err_Carga:
		Call CR_s77ExibeMsg(Err(), "Carga da Tela")
		Resume sai_Carga

	End Sub

	''' <summary>
	''' Resets every tab's controls and the form variables tied to them, with fLoading raised so
	''' guarded handlers skip these changes.
	''' </summary>
	Private Sub sLimpaTela()

		On Error GoTo Err_Limpeza

		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		fLoading = True

		' Tab de dados da Requisicao
		txeDataInclusao.Text = ""
		txNroVaga.Text = ""
		opTipoRequisicao(0).Value = False
		opTipoRequisicao(1).Value = False
		opTipoSubstituicao(0).Value = False
		opTipoSubstituicao(1).Value = False
		opOrigem(0).Value = False
		opOrigem(1).Value = False
		' A ListIndex of -1 leaves the combo with no item selected.
		cbSituacao.ListIndex = -1
		opPerVaga(0).Value = False
		opPerVaga(1).Value = False
		txTipoSalario.Text = ""
		lblTipoSalario.Caption = ""
		txSalario.Text = ""
		txCodHorario.Text = ""
		lblNomeHorario.Caption = ""

		'Processo seletivo
		txCodProcSeletivo.Text = ""
		mCodProcesso = ""
		lblProcessoSeletivo.Caption = ""

		' '------------------------------------------------------------
		' Tab de mensagens 
		' '------------------------------------------------------------
		CRMATR1.CR_Reset()
		CRMATR2.CR_Reset()
		txJustificativa1.Text = ""
		txObservacaoRequis1.Text = ""

		'----------------------------------------------------
		' Tab de aprovações 
		'----------------------------------------------------
		CRMATR3.CR_Reset()
		txeDataAcaoAprovador.Text = ""
		lCodPessoaAprovador = 0
		txObservacaoAprov1.Text = ""

		'----------------------------------------------------
		' Tab de dados da vaga
		'----------------------------------------------------
		txNroVaga.Text = ""
		lblFilial.Caption = ""
		lblLotacao.Caption = ""
		lblCargo.Caption = ""
		mCodCargo = ""
		lblTipoPessoa.Caption = ""
		lblDataAprovacao.Caption = ""
		lblDataVaga.Caption = ""
		txTpContr.Text = ""
		lblTpContr.Text = ""
		txMotivoContr.Text = ""
		lblMotivoContr.Text = ""
		txCdReceb.Text = ""
		lblCdReceb.Text = ""
		txBancoPagto.Text = ""
		lblBanco.Text = ""

		'----------------------------------------------------
		' Tab de informações do cargo
		'----------------------------------------------------
		lblClasse.Caption = ""
		lblTabSal.Caption = ""
		lblCargo.Caption = ""
		mCodCargo = ""
		txSalario.Enabled = False
		cbNiveis.ListIndex = -1
		cbNiveis.Enabled = False
		' The groups combo is emptied, not just deselected, because its items depend on the
		' position loaded for the vacancy.
		cbGrupos.Clear()

		'----------------------------------------------------
		' Candidato à substituicao 
		'----------------------------------------------------
		CRMATR4.CR_Reset()

sai_Limpeza:

		fLoading = False
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub

Err_Limpeza:
		Call CR_s77ExibeMsg(Err(), "Limpeza da Tela")
		Resume sai_Limpeza

	End Sub

	''' <summary>
	''' Sets up the shared data objects, reads the module options that shape the form, and hides
	''' controls the database or customer setup does not support.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		Dim slogin As String
		Dim bParam As Boolean

		setaHelpContextID(Me)
		slogin = ""

		lfLoading = True
		Me.Icon = FMDI.Icon
		CR_s77SetLeftPos(Me, 0)
		CR_s77SetRPreviewDim(Report1, lblTitulo.Caption)
		SSTab1.Tab = 0
		SSTab1.TabCaption(1) = "..."
		SSTab1.TabEnabled(1) = False
		lblTipoStep.Text = ""

		' Instancia Grupo de Cargo de Classe
		With oCargoClasse
			' The position-class, reference salary table and salary table objects all get the same
			' connection and database class from HSIS.
			.BD = HSIS.BDConexao
			.TipoBanco = HSIS.BDClasse
		End With

		' Instancia Tabela salarial referencia
		With oTabRef
			.BD = HSIS.BDConexao
			.TipoBanco = HSIS.BDClasse
		End With

		' Instancia Tabela salarial
		With oTabSal
			.BD = HSIS.BDConexao
			.TipoBanco = HSIS.BDClasse
		End With

		With oProcSelReqVaga
			.BDClasse = HSIS.BDClasse
			SetaConexao(.BDConexao)
		End With

		bStepVariavel = False
		lblTipoStep.Text = "Fixo"
		' CR_fGetOpcaoModulo returns the option value through slogin; "1" switches the step mode
		' to variable, any other value keeps it fixed.
		oFAD.CR_fGetOpcaoModulo(3, 10, slogin)
		If slogin.Trim = "1" Then
			bStepVariavel = True
			lblTipoStep.Text = "Variável"
		End If

		mMultiplosVinculos = 1
		cbGrupos.Enabled = True
		SSTab1.Enabled = False

		' Verifica se aceita multiplas requisicoes para uma mesma vaga
		oFAD.CR_fGetOpcaoModulo(3, 3, slogin)
		' Any value other than "1" turns off multiple requisitions for the same vacancy.
		If slogin.Trim <> "1" Then mMultiplosVinculos = 0

		' System parameter 4 is read into slogin; a value of 1 enables the union lookup button,
		' while any other value, empty included, shows the label saying the salary table does not
		' depend on the union.
		bParam = oFAD.CR_fGetParametrosSistema(0, "", 0, 4, slogin)

		' Esconde codigo e descrição do sindicato
		txCodSind.Enabled = False
		lblSindicato.Text = ""
		If slogin <> "" AndAlso Val(slogin) = 1 Then ' Tabela independente?
			cmdPList_010.Enabled = True
		Else
			lblSindicato.Text = "Tabela salarial independente de sindicato"
			cmdPList_010.Enabled = False
		End If

		oCadRequis = New ZenbeTra.o77CadRequisVaga
		With oCadRequis
			.BDClasse = HSIS.BDClasse
			SetaConexao(.BDConexao)
		End With
		oCadVaga = New ZenbeTra.o77QuadroVagas
		With oCadVaga
			.BDClasse = HSIS.BDClasse
			SetaConexao(.BDConexao)
		End With
		' ''Inicializa variaveis de campos chaves
		With MATRIC
			.Cadastro = 0
			.Pessoa = 0
			.Situacao = 0
			.PermiteSelecao = True
			.Candidato = 0
		End With
		Call CR_fStartMATRIC(CRMATR1)
		Call CR_fStartMATRIC(CRMATR2)
		Call CR_fStartMATRIC(CRMATR3)
		Call CR_fStartMATRIC(CRMATR4)

		'CRS4925/2014 Sol.: 76 requisição - informar pessoa a ser substituída 
		If Not f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "CodRequisitado") Then
			' Esconder controle
			lblRequisitado.Visible = False
			CRMATR4.Visible = False
		End If

		' Se cliente diferente do cliente especifico, remove opção "pelo portal"
		If HSIS.CustomID <> "SOLRIFEN0000" Then
			' For any other CustomID value the third origin option is hidden.
			opOrigem(2).Visible = False
		End If

		lfLoading = False

	End Sub

	''' <summary>
	''' Looks up the vacancy in txNroVaga and shows its branch, department, position, person type
	''' and dates, then loads the position's groups and data.
	''' </summary>
	Private Sub BuscaVaga()

		On Error GoTo Err_Vaga

		' A blank vacancy number leaves the current labels untouched.
		If Trim(txNroVaga.Text) = "" Then Exit Sub

		' Labels are cleared before the lookup, so a failed lookup leaves them blank.
		lblFilial.Caption = ""
		lblLotacao.Caption = ""
		lblCargo.Caption = ""
		lblTipoPessoa.Caption = ""
		lblDataAprovacao.Caption = ""
		lblDataVaga.Caption = ""
		mCodCargo = ""

		With oCadVaga
			.CodEmpresa = HSIS.CodEmpresa
			.TotalSet = False
			' Non-numeric text makes CInt raise an error, which Err_Vaga shows as a message.
			.NroVaga = CInt(txNroVaga.Text)
			.MontaSet()
			If .Retorno <> 0 Then GoTo Sai_Vaga

			lblFilial.Caption = .NroFilial & "-" & .DenomFilial
			lblLotacao.Caption = .CodLotacao & "-" & .DenomLotacao
			lblCargo.Caption = .CodCargo & "-" & .DenomCargo
			mCodCargo = .CodCargo & ""
			lblTipoPessoa.Caption = .TipoPessoa & "-" & .DenomTipoPessoa

			lblDataAprovacao.Caption = Format6(.DataAprovacao, "dd/mm/yyyy")
			lblDataVaga.Caption = Format6(.DataCriacao, "dd/mm/yyyy")
			' Both calls depend on mCodCargo, which is set just above from the loaded vacancy.
			sCarregaGrupos(mCodCargo)
			Call sBuscaDadosCargo()

		End With

Sai_Vaga:

		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub

Err_Vaga:
		Call CR_s77ExibeMsg(Err(), "Busca Vaga")
		Resume Sai_Vaga

	End Sub

	''' <summary>
	''' Saves the form position and releases the requisition objects when the form closes.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload

		' Errors here are ignored so that unload is never stopped by them.
		On Error Resume Next
		CR_s77SetLeftPos(Me, 1)
		oCadRequis = Nothing
		oRequis = Nothing

	End Sub

	''' <summary>
	''' Reads the requisition number from hidden column 19 of the clicked row and sets the toolbar
	''' for either selection or edit mode.
	''' </summary>
	Private Sub grGrid_Click() Handles grGrid.Click

		With grGrid
			.Col = 19
			' An empty column 19 means a blank filler row, so the current requisition is cleared.
			If .Text = "" Then
				txCodRequisicao.Text = ""
				CRTBAR1.CR_SetBarra("1222221")
				Exit Sub
			Else
				' CShort turns text like "0012" into 12 before it is stored in txCodRequisicao.
				txCodRequisicao.Text = CStr(CShort(.Text))
				.Col = 0
				If fModoSelecao Then
					CRTBAR1.CR_SetBarra("2112111")
					CRTBAR1.CR_SetBarra("2222212")
					.ColSel = .Cols - 1
				Else
					CRTBAR1.CR_SetBarra("2112121")
					.ColSel = .Cols - 1

				End If
			End If
		End With

	End Sub

	''' <summary>
	''' Double-click does what display mode does after a load: it loads the requisition in the
	''' clicked row and clicks the option button.
	''' </summary>
	Private Sub grGrid_DblClick() Handles grGrid.DblClick

		With grGrid
			.Col = 19
			If .Text = "" Then
				txCodRequisicao.Text = ""
				CRTBAR1.CR_SetBarra("1222221")
				Exit Sub
			Else
				txCodRequisicao.Text = CStr(CShort(.Text))
				' txCodRequisicao is set first because sCarregaObjeto loads the requisition named
				' there.
				sCarregaObjeto()
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbOpcao)
				.Col = 0
				.ColSel = .Cols - 1
			End If
		End With

	End Sub

	''' <summary>
	''' Changing the origin while the form is not loading switches the toolbar to its edit state.
	''' </summary>
	Private Sub opOrigem_Click(ByRef Index As Short)
		If fLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("2221122")

	End Sub

End Class
