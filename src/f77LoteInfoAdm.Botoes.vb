' Button, toolbar and control-event handlers for the administrative information lot form. They set
' up the shared pick list PL1 for lookups, and save or delete a lot's benefit assignments through
' oBnfOpAdm. They also react to the CRMATR1 person selection and route toolbar commands through
' privilege checks. The handlers share S_ZenbeTra.S_Filhacad(1).Modo, S_ZenbeTra.sCodLote, the
' text fields and the toolbar button states. Save and delete refresh the benefit grid through
' sMostraGridBenef only when oBnfOpAdm.Retorno is 0.
Partial Friend Class f77LoteInfoAdm
	Inherits VBLibrary.VB6Form
	'Variaveis Locais
	'Descrição        : Form de Alteração de Lote de Informação Administrativo
	''' <summary>
	''' Sets up the shared pick list PL1 for the button at Index and opens it. Tipo 1 is the default
	''' for plain code tables; cases that set Tipo 0 give their own columns, filter and ordering.
	''' Indice carries Index so the answer can be matched to the button that asked.
	''' </summary>
	Private Sub cmdPList_Click(ByRef Index As Short)
		'Parametros recebidos pelo Botao de Pick List
		Dim wrk_cmdPlist As String = ""
		Dim bRet As Boolean = False
		' The hourglass is set first. The two early exits below (cases 13 and 32) restore the
		' default pointer themselves before leaving.
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		' Connection and database class are handed to PL1 before any case runs. BDClasse is also
		' read again in case 14 to pick the SQL dialect for numeric ordering.
		PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
		Call CR77LibLogin.SetaConexao(PL1.DBConexao)
		PL1.Tipo = 1
		PL1.Indice = Index
		Select Case Index
			Case 0
				PL1.Tipo = 0
				PL1.Titulo = "Lotações"
				PL1.Campo1 = "lotCodLotacao"
				PL1.Campo2 = "lotDenominacao"
				' Sql holds only a table name plus an optional WHERE clause, and ordering goes
				' separately in SqlOrdCod and SqlOrdAlfa. Quotes are doubled so the company code
				' stays inside the literal, e.g. O'X becomes O''X.
				PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
				PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
				PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
			Case 1
				PL1.Sql = "TIPCONTR"
				PL1.Titulo = "Tipos de Contrato"
			Case 2
				PL1.Sql = "MOTCONTR"
				PL1.Titulo = "Motivos de Contrato"
			Case 3
				PL1.Sql = "TIPOSAL"
				PL1.Titulo = "Tipos de Salário"
			Case 4
				PL1.Sql = "CODRECEB"
				PL1.Titulo = "Códigos de Recebimento"
			Case 5
				PL1.Tipo = 0
				PL1.Titulo = "Cód. GRPS"
				PL1.Campo1 = "grpCodGRPS"
				PL1.Campo2 = "grpDenominacao"
				PL1.Sql = "GPRS WHERE grpCodEmpresa='" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
				PL1.SqlOrdCod = "ORDER BY grpCodGRPS ASC"
				PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
			Case 6
				PL1.Sql = "MAOOBRA"
				PL1.Titulo = "Cód. Mão de Obra"
			' Buttons 7 and 20 share the same bank list. Indice still tells the two answers apart.
			Case 7, 20
				PL1.Tipo = 0
				PL1.Titulo = "Bancos"
				PL1.Campo1 = "bcoCodBancoAgencia"
				PL1.Campo2 = "bcoNomeBanco"
				PL1.Sql = "BANCO_AGENCIA WHERE (bcoHabilitado = 0 OR bcoHabilitado Is Null)"
				PL1.SqlOrdCod = "ORDER BY bcoCodBancoAgencia ASC"
				PL1.SqlOrdAlfa = "ORDER BY bcoNomeBanco ASC"
			Case 8
				PL1.Sql = "RACACOR"
				PL1.Titulo = "Raça/Cor"
			Case 9
				PL1.Sql = "TIPBENEF"
				PL1.Titulo = "Tipos de Beneficiário"
			Case 10
				PL1.Tipo = 0
				PL1.Titulo = "Sindicatos"
				PL1.Campo1 = "sinCodSindicato"
				PL1.Campo2 = "sinNomeSindicato"
				PL1.Sql = "SINDICATO WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
				PL1.SqlOrdCod = "ORDER BY sinCodSindicato ASC"
				PL1.SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"
			Case 11
				PL1.Tipo = 0
				PL1.Titulo = "Horários"
				PL1.Campo1 = "CodHorario"
				PL1.Campo2 = "Descricao"
				PL1.Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpHorar, "'", "''") & "'"
				PL1.SqlOrdCod = "ORDER BY CodHorario ASC"
				PL1.SqlOrdAlfa = "ORDER BY Descricao ASC"
			Case 12
				PL1.Sql = "ESTADO"
				PL1.Titulo = "Estados"
			Case 13
				' The lot list is refused with message 202 while Modo is not 0. CRMATR1_Resposta
				' can move Modo to 2.
				If S_ZenbeTra.S_Filhacad(1).Modo <> 0 Then
					Call CR77Lib.oErr.CR_Msg(202, MsgBoxStyle.Information, "Crítica")
					MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
					Exit Sub
				End If

				PL1.Tipo = 0
				PL1.Titulo = "Lotes de Informação"
				PL1.Campo1 = "liaCodLote"
				PL1.Campo2 = "liaDenomLote"
				PL1.Sql = "LOTE_INFO_ADM"
				PL1.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
				PL1.SqlOrdCod = "ORDER BY liaCodLote ASC"
			Case 14
				PL1.Tipo = 0
				PL1.Titulo = "Cargos"
				' When sVincMultplGRupoCargo is "1", cargos are joined to their class and activity
				' group, adding group code and name columns. One cargo can then appear once per
				' group.
				If Trim(sVincMultplGRupoCargo) <> "1" Then
					PL1.Campo1 = "C.CodCargo"
					PL1.Campo2 = "C.Denominacao"
					PL1.Sql = "CES_CARGO C WHERE C.CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND C.Habilitado=0"
				Else
					PL1.Campo1 = "C.CodCargo"
					PL1.Campo2 = "C.Denominacao"
					PL1.Campo3 = "CC.CodGrupo"
					PL1.Campo4 = "GA.Denominacao"
					wrk_cmdPlist = "CES_CARGO C, CES_CLASSE_CARGO CC, CES_GRUPO_ATIVIDADE GA WHERE C.CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "'"
					wrk_cmdPlist = wrk_cmdPlist & " AND C.Habilitado=0 AND C.CodEmpresa=CC.CodEmpresa AND C.CodCargo=CC.CodCargo"
					wrk_cmdPlist = wrk_cmdPlist & " AND CC.CodGrupo = GA.CodGrupo AND CC.CodEmpresa = GA.CodEmpresa"
					PL1.Sql = wrk_cmdPlist
				End If
				' bRet tells whether cargo codes are numeric. If so, code ordering casts the
				' column so that "10" sorts after "9" rather than between "1" and "2". The cast
				' syntax follows BDClasse: 0 uses Val, 1 uses TO_NUMBER, 2 to 4 use Cast as int,
				' and any other value uses TO_NUMBER.
				bRet = CR77Lib.oModObj.CR_f76CodCargoNumerico()
				If Trim(sVincMultplGRupoCargo) <> "1" Then
					If bRet = True Then
						If CR77LibLogin.HSIS.BDClasse = 0 Then
							PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC"
						Else
							If CR77LibLogin.HSIS.BDClasse = 1 Then
								PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"
							Else
								If (CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Or CR77LibLogin.HSIS.BDClasse = 4) Then
									PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC"
								Else
									PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"
								End If
							End If
						End If
					Else
						PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC"
					End If
					PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC"
				Else
					' Same dialect choice as above, with CC.CodGrupo as tie-breaker so one cargo's
					' group rows stay together.
					If bRet = True Then
						If CR77LibLogin.HSIS.BDClasse = 0 Then
							PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC, CC.CodGrupo ASC"
						Else
							If CR77LibLogin.HSIS.BDClasse = 1 Then
								PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
							Else
								If (CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Or CR77LibLogin.HSIS.BDClasse = 4) Then
									PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC, CC.CodGrupo ASC"
								Else
									PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
								End If
							End If
						End If
					Else
						PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC, CC.CodGrupo ASC"
					End If
					PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC, CC.CodGrupo ASC"
				End If
			Case 15
				PL1.Sql = "HSTSALAR"
				PL1.Titulo = "Históricos Salariais"
			Case 16
				PL1.Sql = "TPADRAIS"
				PL1.Titulo = "Tipos de Admissão RAIS"
			Case 17
				PL1.Sql = "TPSLRAIS"
				PL1.Titulo = "Tipos de Salário RAIS"
			Case 18
				PL1.Sql = "VINCRAIS"
				PL1.Titulo = "Tipos de Vínculo"
			Case 19
				PL1.Sql = "TPADFGTS"
				PL1.Titulo = "Tipos de Admissão FGTS"
			Case 21
				PL1.Sql = "TPADCAGE"
				PL1.Titulo = "Tipo de Admissao CAGED"
			Case 22
				PL1.Tipo = 0
				PL1.Titulo = "Empresas"
				PL1.Sql = "EMPRESA"
			Case 23
				PL1.Tipo = 0
				PL1.Campo1 = "filNroFilial"
				PL1.Campo2 = "filNomeFilial"
				PL1.TituloCol1 = "Filial"
				PL1.TituloCol2 = "Nome da Filial"
				' Branches are filtered by the company code typed in txCampo(2). An empty field
				' filters on an empty code.
				PL1.Sql = "FILIAL WHERE FILCODEMPRESA='" & Replace(txCampo(2).Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
				PL1.Titulo = "Filial"
			Case 24
				PL1.Tipo = 0
				PL1.Titulo = "Tipo Pessoa"
				PL1.Sql = "TIPO_PESSOA"
			Case 25
				PL1.Sql = "GRAUINST"
				PL1.Titulo = "Grau Instrução"
			Case 26
				PL1.Sql = "NACIONAL"
				PL1.Titulo = "Nacionalidade"
			Case 27
				PL1.Sql = "ESTCIVIL"
				PL1.Titulo = "Estado Civil"
			Case 28
				PL1.Sql = "CATEGTRA"
				PL1.Titulo = "Categoria do Trabalhador"
			Case 29
				PL1.Sql = "TABOCOR"
				PL1.Titulo = "Tabela de Ocorrências"
			Case 30
				PL1.Tipo = 0
				PL1.Titulo = "Benefícios"
				PL1.Campo1 = "bnfCodBeneficio"
				PL1.Campo2 = "bnfDenominacao"
				' Only code ordering is given for benefits and benefit plans.
				PL1.Sql = "BENEFICIO WHERE bnfCodEmpresa='" & Replace(CR77Lib.P_EmpBenef, "'", "''") & "'"
				PL1.SqlOrdCod = "ORDER BY bnfCodbeneficio ASC"
			Case 31
				PL1.Tipo = 0
				PL1.Titulo = "Planos de Benefícios"
				PL1.Campo1 = "bnpCodPlano"
				PL1.Campo2 = "bnpDenominacao"
				wrk_cmdPlist = "BNF_BENEFICIO_PLANO WHERE bnpCodEmpresa='" & Replace(CR77Lib.P_EmpBenef, "'", "''") & "'"
				' Plans are limited to the benefit in txCodBenef, so the benefit (button 30) has
				' to be chosen before the plan (button 31).
				wrk_cmdPlist = wrk_cmdPlist & " AND bnpCodBeneficio='" & Replace(txCodBenef.Text, "'", "''") & "'"
				PL1.Sql = wrk_cmdPlist
				PL1.SqlOrdCod = "ORDER BY bnpCodPlano ASC"
			Case 32
				' The beneficiary type in txCampo(29) must be filled first. Otherwise the form
				' switches to tab 3 and focuses that field.
				If Trim(txCampo(29).Text) = "" Then
					VBLibrary.VB6Methods.MsgBox6("Defina o tipo de beneficiario do lote antes de atribuir os benefícios!", MsgBoxStyle.Critical, Nothing)
					SSTab1.Tab = 3
					MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
					txCampo(29).SetFocus()
					Exit Sub
				Else
					PL1.Sql = "TIPBENEF"
					PL1.Titulo = "Tipos de Beneficiários"
				End If
			Case 33
				PL1.Tipo = 0
				PL1.TituloCol1 = "Benefício"
				PL1.TituloCol2 = "Local Repasse"
				PL1.TituloCol3 = "Descrição"
				PL1.Campo1 = "blrCodBeneficio"
				PL1.Campo2 = "blrCodLocalRepasse"
				PL1.Campo3 = "blrDescricao"
				PL1.Titulo = "Locais de Repasse"
				' For cases 33 and 34, the ORDER BY is written into Sql itself, and three column
				' titles are set.
				PL1.Sql = "CST_BNF_LOCAL_REPASSE WHERE BLRCODBENEFICIO='" & Replace(txCodBenef.Text, "'", "''") & "' ORDER BY BLRCODBENEFICIO,BLRCODLOCALREPASSE"
			Case 34
				PL1.Tipo = 0
				PL1.TituloCol1 = "Benefício"
				PL1.TituloCol2 = "Unidade Negociação"
				PL1.TituloCol3 = "Descrição"
				PL1.Campo1 = "bunCodBeneficio"
				PL1.Campo2 = "bunNegociacao"
				PL1.Campo3 = "bunDescricao"
				PL1.Titulo = "Unidades de Negociação"
				PL1.Sql = "CST_BNF_NEGOCIACAO WHERE BUNCODBENEFICIO='" & Replace(txCodBenef.Text, "'", "''") & "' ORDER BY bunCodBeneficio,bunNegociacao"
			Case 35
				PL1.Tipo = 0
				PL1.Titulo = "Alojamentos"
				PL1.Campo1 = "alcCodAlojamento"
				PL1.Campo2 = "alcRazaoSocial"
				PL1.Sql = "ALJ_CAD_ALOJAMENTO WHERE alcCodEmpresa='" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
				PL1.SqlOrdCod = "ORDER BY alcCodAlojamento ASC"
				PL1.SqlOrdAlfa = "ORDER BY alcRazaoSocial ASC"
			Case 36
				PL1.Sql = "SUBCONTR"
				PL1.Titulo = "Subcontratados"
		End Select
		' Opens the list configured above. The choice comes back tagged with Indice.
		PL1.Ativa()
	End Sub
	Private Sub cmdSalva_Click() Handles cmdSalva.Click
		' Failing statements are skipped silently, so the outcome of the save is judged only
		' through Retorno.
		On Error Resume Next
		' Without update privilege, the pending edit is cancelled instead of saved.
		If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPriv_Atualizar, 0) = False Then
			Call cmdCancela_Click()
			Return
		End If
		' Checks run in order: benefit, then plan, then, for benefits "001" and "015" only, a
		' repasse location. Each failure focuses the matching pick-list button.
		If Trim(txCodBenef.Text) = "" Then
			Call CR77Lib.oErr.CR_Msg(475, MsgBoxStyle.Critical, "Crítica")
			cmdPlist(30).SetFocus()
		Else
			If Trim(txCodPlano.Text) = "" Then
				Call CR77Lib.oErr.CR_Msg(476, MsgBoxStyle.Critical, "Crítica")
				cmdPlist(31).SetFocus()
			Else
				If txCodBenef.Text = "001" Or txCodBenef.Text = "015" Then
					If Trim(txRepasse.Text) = "" Then
						VBLibrary.VB6Methods.MsgBox6("Local Repasse deve ser selecionado!", MsgBoxStyle.Critical, Nothing)
						cmdPlist(33).SetFocus()
						Exit Sub
					End If
				End If
				MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
				With oBnfOpAdm
					' For CST0001 and a non-titular beneficiary, the key is first looked up with
					' TipoBeneficiario "1" to prove a titular exists for this benefit and plan. If
					' none exists, saving stops, both buttons are disabled and the grid is
					' reloaded.
					If CR77LibLogin.HSIS.CustomID = "CST0001" Then
						If txBeneficiario.Text <> "1" Then
							.CodPreCad = 0
							.NroDependente = 0
							.CodBeneficio = txCodBenef.Text
							.CodPlano = txCodPlano.Text
							.LocalRepasse = txRepasse.Text
							.Negociacao = txUnNeg.Text
							.CodLote = txCampo(0).Text
							.TipoBeneficiario = "1"
							.NroFaixa = cbFaixa.ListIndex
							.Enquadramento = If(chkEnquadramento.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked, 0, 1)
							If .BuscaChave() = False Then
								VBLibrary.VB6Methods.MsgBox6("Titular ainda não foi configurado para este Benefício/Plano", MsgBoxStyle.Critical, Nothing)
								cmdSalva.Enabled = False
								cmdCancela.Enabled = False
								Call sMostraGridBenef()
								MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
								Exit Sub
							End If
						End If
					End If

					' All properties are assigned again with the real beneficiary type, because
					' the titular check above overwrote TipoBeneficiario.
					.CodPreCad = 0
					.NroDependente = 0
					.CodBeneficio = txCodBenef.Text
					.CodPlano = txCodPlano.Text
					.LocalRepasse = txRepasse.Text
					.Negociacao = txUnNeg.Text
					.CodLote = txCampo(0).Text
					.TipoBeneficiario = txBeneficiario.Text
					.NroFaixa = cbFaixa.ListIndex
					.Enquadramento = If(chkEnquadramento.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked, 0, 1)

					' The lookup result is not checked here. The call only loads the key before
					' Salva.
					Call .BuscaChave()

					' Saves in the current edit mode. A Retorno of 15 makes it save again with
					' mode 2.
					.Salva(lfModoEdicao)
					If .Retorno = 15 Then
						.Salva(2)
					End If
					' Both buttons are disabled whatever the outcome. The grid reloads only on
					' Retorno 0.
					cmdSalva.Enabled = False
					cmdCancela.Enabled = False
					If .Retorno = 0 Then
						Call sMostraGridBenef()
					End If
				End With
				MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			End If
		End If
	End Sub
	Private Sub cmdExcBen_Click() Handles cmdExcBen.Click
		' eventArgs only holds message-box results. Errors in the deletion calls are skipped, and
		' success is read from Retorno.
		On Error Resume Next
		Dim eventArgs As Short
		If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPriv_Atualizar, 0) = True Then
			' A lot code is required. Without one, message 13 is shown and the form goes back to
			' tab 0.
			If Trim(txCampo(0).Text) = "" Then
				eventArgs = CR77Lib.oErr.CR_Msg(13, MsgBoxStyle.Information, "Crítica")
				SSTab1.Tab = 0
				txCampo(0).SetFocus()
			Else
				If CR77LibLogin.HSIS.CustomID = "CST0001" Then
					If txBeneficiario.Text = "1" Then
						' For CST0001, deleting a titular asks with No as the default button,
						' because the delete also removes the benefit's other beneficiaries.
						eventArgs = VBLibrary.VB6Methods.MsgBox6("A exclusão do titular implicará na exclusão dos demais beneficiários para este benefício" & Chr(10) & Chr(10) & "Confirma?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Nothing)
						If eventArgs = MsgBoxResult.No Then
							Call sMostraGridBenef()
							GoTo Finaliza
						Else
							' Mode 2 deletion is keyed only by benefit and lot. On Retorno 0 it
							' jumps to Finaliza. Otherwise it falls through to the full-key
							' deletion at PegaRetorno.
							With oBnfOpAdm
								.CodPreCad = 0
								.NroDependente = 0
								.CodBeneficio = txCodBenef.Text
								.CodLote = S_ZenbeTra.sCodLote
								.Exclui(2)
								If .Retorno = 0 Then
									Call sMostraGridBenef()
									GoTo Finaliza
								End If
							End With
							GoTo PegaRetorno
						End If
					Else
						' The Then branch is empty, so only a Yes answer continues to the
						' deletion. Any other answer exits without disabling cmdExcBen.
						If CR77Lib.oErr.CR_Msg(12, 292, "Confirmação") = vbYes Then
						Else
							Exit Sub
						End If
					End If
				Else
					If CR77Lib.oErr.CR_Msg(12, 292, "Confirmação") = vbYes Then
					Else
						Exit Sub
					End If
				End If
' Full-key deletion reached after a confirmation, or after a titular mode 2 deletion that did not
' return 0.
PegaRetorno:
				MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
				With oBnfOpAdm
					.CodPreCad = 0
					.NroDependente = 0
					.CodBeneficio = txCodBenef.Text
					.CodPlano = txCodPlano.Text
					.LocalRepasse = txRepasse.Text
					.Negociacao = txUnNeg.Text
					' The lot key comes from S_ZenbeTra.sCodLote, not from txCampo(0).
					.CodLote = S_ZenbeTra.sCodLote
					.TipoBeneficiario = txBeneficiario.Text
					.Exclui(0)
					If .Retorno = 0 Then
						Call sMostraGridBenef()
					End If
				End With
' Reached by every path except the two Exit Sub calls on a refused confirmation. It disables the
' delete button and restores the pointer.
Finaliza:
				cmdExcBen.Enabled = False
				MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			End If
		End If
	End Sub
	'Eventos Adicionados
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		Dim lResultado As Short
		' The pointer is reset because the error can arrive while the hourglass is showing.
		lResultado = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, "Seleção de Matrícula", Tipo)
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	'Evento Resposta do Controle Matriz
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		' Pending window messages are processed before the answer is handled.
		VBLibrary.VB6Methods.DoEvents6()
		If Status = True Then
			' lCodPessoaSup is -1 when no person was returned.
			lCodPessoaSup = CRMATR1.CR_oCodPessoa
		Else
			lCodPessoaSup = -1
		End If
		' The Or is bitwise, so the toolbar is changed only when both lfLoading and lfTbVz are
		' zero.
		If (lfLoading Or lfTbVz) = 0 Then
			' Unless Modo is already 1, Modo becomes 2. Save and Delete are then enabled, and
			' Cancel and Edit are disabled.
			If S_ZenbeTra.S_Filhacad(1).Modo <> 1 Then
				S_ZenbeTra.S_Filhacad(1).Modo = 2
				CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTB_CANCELA, CRToolBar80.crEnumTBBotaoStatus.crTB_DISABLE)
				CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTB_SALVA, CRToolBar80.crEnumTBBotaoStatus.crTB_ENABLE)
				CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTB_EDITA, CRToolBar80.crEnumTBBotaoStatus.crTB_DISABLE)
				CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTB_EXCLUI, CRToolBar80.crEnumTBBotaoStatus.crTB_ENABLE)
			End If
		End If
	End Sub
	'Evento Botao Tool Bar Radial
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		Dim lResultado As Short
		' Any error is shown under the title "Operação". Resume Exit_Sub then restores the default
		' pointer.
		On Error GoTo Erro_Chamada
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
			Case "INCLUI"
				' Opening screen mode 1 requires update privilege.
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPriv_Atualizar, 0) = False Then
					Exit Sub
				End If
				sMostraTela(1)
			' EDITA has no action in this handler.
			Case "EDITA"
			Case "SALVA"
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPriv_Atualizar, 0) = False Then
					Exit Sub
				End If
				' Saving requires update privilege. The work is done by sOperSAlva.
				sOperSAlva()
			Case "EXCLUI"
				' Deleting the lot requires delete privilege and confirmation. The lot key comes
				' from S_ZenbeTra.sCodLote.
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPriv_Excluir, 0) = False Then
					Exit Sub
				End If
				If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
					With oLoteInfo
						.CodLote = S_ZenbeTra.sCodLote
						.Exclui()
					End With
					' After deletion, the form shows screen mode 2 and opens the pick list for
					' button 0.
					sMostraTela(2)
					cmdPList_Click(0)
				End If
			Case "CANCELA"
				' Cancel rebuilds the query with sMontaSql(0) and runs it. An empty result selects
				' screen mode 2, otherwise mode 3. Status is then reset and Form_Load runs again.
				Call sMontaSql(0)
				LIA_ds = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)
				If LIA_ds.EOF Then
					sMostraTela(2)
				Else
					sMostraTela(3)
				End If
				MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
				S_ZenbeTra.S_Filhacad(1).Status = 0
				Form_Load()
		End Select
Exit_Sub:
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Erro_Chamada:
		lResultado = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
		Resume Exit_Sub
	End Sub
	Private Sub Form_Activate() Handles Me.Activate
		On Error Resume Next
		' Brings back the tab stored in nroTab each time the form is activated.
		SSTab1.Tab = nroTab
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
End Class
