' Code-entry form that reacts when the user edits one of the txCampo fields, filling dependent
' codes and descriptions and enabling Save and Undo. Editing field 0 triggers a chain of lookups
' keyed on lsCodLotac: GPS, cost center, mão de obra, time and, for one customer, disciplina. It
' may open the fDtAltLot and fDtAltGfip dialogs modally, exchanging dates with them through
' P_colDtAltLot and P_colDtAltGfip. Other fields load edit masks or set the bAltInf* change flags,
' and clearing a field blanks its description label.
Option Strict Off
Option Explicit On

Partial Friend Class f76CadFuncional
	Inherits VBLibrary.VB6Form
	
	
	' ---> Utilizadas para pesquisa
	
	'passa a ter o valor = TRUE quando
	'chamará a tela perguntando se deseja
	'atualizar o histórico de alterações para
	'todas as rubricas previdenciárias lançadas
	
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		' Picklist errors go to the shared error handler with a fixed 16 and "Picklist" as the
		' source, then the cursor is reset so an hourglass set elsewhere does not stay on.
		CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	
	Private Sub txCampo_Change(ByRef Index As Short)
		
		Dim lCodGps As Short
		Dim sDescrGps As String
		Dim sEmpresa As String
		Dim iFilial As Short
		Dim scodmdo, sdscrmdo As String
		
		Dim lCodTime As String
		Dim sDescrTime As String
		
		' While lfLoading is set, programmatic filling of the fields enables no buttons, opens no
		' dialogs and does no lookups.
		If Not lfLoading Then
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btnGravar, CRToolBar80.crEnumTBBotaoStatus.berEnabled)
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btnDesfazer, CRToolBar80.crEnumTBBotaoStatus.berEnabled)
			
			Dim oSet As o77CST_DISCIPLINA_X_LOTACAO
			
			' The lookups use lsCodLotac rather than txCampo(0).Text, so lsCodLotac must already
			' hold the new lotação code when this runs.
			If Index = 0 Then
				If mCadastroNormal = True Then
					Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
					' Show(1) is modal, so execution waits here until fDtAltLot closes; in edit
					' mode 1 the dialog is seeded with the date from txeCampo(0), otherwise with
					' an empty string.
					If iModoEdicao = 1 Then
						P_colDtAltLot = txeCampo.Item(0).FormattedText
					Else
						P_colDtAltLot = ""
					End If
					fDtAltLot.Show(1, Nothing)
					VBLibrary.VB6Methods.DoEvents6()
					Me.Refresh()
					Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
				End If
				If bVincLotacGps = True Then
					' With I_AdmRecr the GPS lookup uses the selected company and branch;
					' otherwise it uses HSIS.CodEmpresa and mNroFilial.
					If I_AdmRecr Then
						sEmpresa = I_EmprSelec
						iFilial = I_FilSelec
					Else
						sEmpresa = HSIS.CodEmpresa
						iFilial = mNroFilial
					End If
					
					If oModObj.CR_fGetGPSPessoa(sEmpresa, iFilial, lsCodLotac, lCodGps, sDescrGps) Then
						'-----> Preenche o código GPS
						If lCodGps = 0 Then
							txCampo.Item(5).Text = ""
						Else
							txCampo.Item(5).Text = CStr(lCodGps)
						End If
						'-----> Preenche o descritivo
						lblCdGrps.Caption = sDescrGps
						' The GFIP date dialog opens only while P_iTelaHstGfipCarregada is 0 and
						' P_colDtAltGfip does not yet hold a valid date. Outside edit mode 1 it is
						' seeded from P_colDtAltLot, which the lotação dialog above may have just
						' set. bAltInfPrev is reset to False after the dialog closes.
						If P_iTelaHstGfipCarregada = 0 Then
							If Not VBLibrary.VB6Methods.IsDate6(P_colDtAltGfip) Then
								Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
								If iModoEdicao = 1 Then
									P_colDtAltGfip = txeCampo.Item(0).FormattedText
								Else
									P_colDtAltGfip = P_colDtAltLot
								End If
								fDtAltGfip.Show(1, Nothing)
								bAltInfPrev = False
								VBLibrary.VB6Methods.DoEvents6()
								Me.Refresh()
								Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
							End If
						End If
					Else
						VBLibrary.VB6Methods.MsgBox6("Não há GPS vinculada a esta lotação!", MsgBoxStyle.Critical, "Crítica")
					End If
				End If
				' The cost center is skipped entirely when CustomID is CST0042. The code is read
				' with P_EmpLotac, but its name is read with P_EmpCCusto.
				If Not HSIS.CustomID = "CST0042" Then
					If bVincLotacCCusto = True Then
						txCampo.Item(15).Text = oModObj.CR_fGetCodCCusto(P_EmpLotac, lsCodLotac)

						lblCCusto.Caption = oModObj.CR_fGetNomeCCusto(P_EmpCCusto, txCampo.Item(15).Text)

					Else
						txCampo.Item(15).Text = ""
						lblCCusto.Caption = "Múltiplos Vínculos entre Lotação x Centro de Custo."
					End If
				End If
				If bVincLotacMDO = True Then
					If oModObj.CR_fGetMDOPessoa(P_EmpLotac_T, lsCodLotac, scodmdo, sdscrmdo) Then
						txCampo.Item(6).Text = scodmdo
						lblMaoObra.Caption = sdscrmdo
					Else
						VBLibrary.VB6Methods.MsgBox6("Não há mão de obra vinculada a esta lotação!", MsgBoxStyle.Critical, "Crítica")
					End If
				Else
					' When the mão de obra link parameter is off, the lookup still runs so that
					' the user is warned if a link exists anyway.
					If oModObj.CR_fGetMDOPessoa(P_EmpLotac_T, lsCodLotac, scodmdo, sdscrmdo) Then
						VBLibrary.VB6Methods.MsgBox6("Há mão de obra vinculada a esta lotação mas o parâmetro de vinculação está desabilitado." & " Verifique o parâmetro 4 no Cadastro de Opções do módulo de Cadatros Gerais!", MsgBoxStyle.Critical, "Crítica")
					End If
				End If
				If bVincLotacTime = True Then
					If oModObj.CR_fGetTimePessoa(P_EmpLotac_T, lsCodLotac, lCodTime, sDescrTime) Then
						txCampo.Item(17).Text = lCodTime
						lblDenomTime.Caption = sDescrTime
					Else
						VBLibrary.VB6Methods.MsgBox6("Não há time vinculada a esta lotação!", MsgBoxStyle.Critical, "Crítica")
					End If
				End If
				
				' For CST0047 a disciplina record is read for the lotação, and Retorno = 0 means
				' one was found; its code fills field 20 and its description comes from
				' CR_fGetDescrCarac.
				Select Case HSIS.CustomID
					Case "CST0047"
						oSet = New o77CST_DISCIPLINA_X_LOTACAO
						SetaConexao(oSet.BDConexao)
						oSet.BDClasse = HSIS.BDClasse
						oSet.P_EmpLotac = P_EmpLotac
						oSet.CodLotacao = lsCodLotac
						oSet.TotalSet = False
						oSet.MontaSet()
						If oSet.Retorno = 0 Then
							txCampo.Item(20).Text = oSet.cadCodDetAssunto
							lblNomeSubContratado.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("CST_DISCIPLINA", VBLibrary.VB6SpecialMethods.ByVal6(Of String)(txCampo.Item(20).Text))
						Else
							VBLibrary.VB6Methods.MsgBox6("Não há Disciplina vinculada a esta Lotação!", MsgBoxStyle.Critical, "Crítica")
						End If
						oSet = Nothing
				End Select
			Else
				If Index = 7 Then
					If Trim(txCampo.Item(7).Text) <> "" Then
						' The account field txeCampo(2) is enabled and a mask loaded only when the
						' bank type returns 1. The bank-specific mask of type 3 is tried first,
						' then "global", and mCdMsg0028 is shown only if both return nonzero.
						If oModObj.CR_f76GetTipoBancoAtivo(Trim(txCampo.Item(7).Text)) = 1 Then
							txeCampo.Item(2).Enabled = True
							If oModObj.CR_fGetMascEdicao(3, txCampo.Item(7).Text, CtaCorrmask, sFormat) = 0 Then
							Else
								If oModObj.CR_fGetMascEdicao(3, "global", CtaCorrmask, sFormat) = 0 Then
								Else
									oErr.CR_Msg(mCdMsg0028, MsgBoxStyle.Critical, "Crítica")
								End If
							End If
						End If
					End If
				Else
					If Index = 16 Then
					ElseIf Index = 10 Then 'Sindicato
						' These flags are only set here, never cleared.
						bAltInfSind = True
					ElseIf Index = 11 Then 'Horário
						bAltInfHor = True
					ElseIf Index = 17 Then
						' A blank time code disables picklist button 9, but a non-blank one does
						' not enable it again here.
						If Trim(txCampo.Item(17).Text) = "" Then
							cmdPlist.Item(9).Enabled = False
						End If
					ElseIf Index = 30 Then
						If Trim(txCampo.Item(30).Text) <> "" Then
							txeCampo.Item(6).Enabled = True
							' Same fallback as the bank field, using mask type 15 for the FGTS
							' account, but the failure message uses the Information style.
							If oModObj.CR_fGetMascEdicao(15, txCampo.Item(30).Text, CtaFGTSmask, sFormat) = 0 Then
							Else
								If oModObj.CR_fGetMascEdicao(15, "global", CtaFGTSmask, sFormat) = 0 Then
								Else
									oErr.CR_Msg(mCdMsg0028, MsgBoxStyle.Information, "Crítica")
								End If
							End If
						End If
					ElseIf Index = 38 Or Index = 39 Or Index = 40 Or Index = 48 Or Index = 49 Then 'Mudou algo na Previdência!
						bAltInfPrev = True
					Else
						' Field 66 repeats the field 7 logic for the account in txeCampo(23).
						If Index = 66 Then
							If Trim(txCampo.Item(66).Text) <> "" Then
								If oModObj.CR_f76GetTipoBancoAtivo(Trim(txCampo.Item(66).Text)) = 1 Then
									txeCampo.Item(23).Enabled = True
									If oModObj.CR_fGetMascEdicao(3, txCampo.Item(66).Text, CtaCorrmask, sFormat) = 0 Then
									Else
										If oModObj.CR_fGetMascEdicao(3, "global", CtaCorrmask, sFormat) = 0 Then
										Else
											oErr.CR_Msg(mCdMsg0028, MsgBoxStyle.Critical, "Crítica")
										End If
									End If
								End If
							End If
						End If
					End If
				End If
			End If
			' Once a field is blank, its description label is cleared. Indexes in the first Case
			' list, and any index not listed, clear nothing. For example, blanking field 11
			' empties both lblHorar and lblGrupoHorar.
			If Trim(txCampo.Item(Index).Text) = "" Then
				Select Case Index
					Case 8, 12, 13, 14, 15, 16, 18, 21, 22, 23, 24, 25, 37, 39, 41, 43, 44, 45, 46, 47
					Case 1
						lblTpContr.Caption = ""
					Case 2
						lblMotivo.Caption = ""
					Case 3
						lblTpSal.Caption = ""
					Case 4
						lblCdReceb.Caption = ""
					Case 5
						lblCdGrps.Caption = ""
					Case 10
						lblSind.Caption = ""
					Case 11
						lblHorar.Caption = ""
						lblGrupoHorar.Caption = ""
					Case 7
						lblBanco.Caption = ""
					Case 30
						lblBancoFGTS.Caption = ""
					Case 17
						lblDenomTime.Caption = ""
					Case 19
						lblNomeAlojamento.Caption = ""
					Case 20
						lblNomeSubContratado.Caption = ""
					Case 6
						lblMaoObra.Caption = ""
					Case 9
						lblTpBenef.Caption = ""
					Case 26
						lblTpAdmRAIS.Caption = ""
					Case 27
						lblTpSalRAIS.Caption = ""
					Case 28
						lblVinculo.Caption = ""
					Case 29
						lblTpAdmFGTS.Caption = ""
					Case 31
						lblTpAdmCAGED.Caption = ""
					Case 32
						lblMotSai.Caption = ""
					Case 33
						lblCausaResc.Caption = ""
					Case 34
						lblCausaRAIS.Caption = ""
					Case 35
						lblCausaCAGED.Caption = ""
					Case 36
						lblCausaFGTS.Caption = ""
					Case 38
						lblCategTrab.Caption = ""
					Case 40
						lblOcorrencia.Caption = ""
					Case 42
						lblRacaCor.Caption = ""
					Case 48
						lblESCodCateg.Caption = ""
					Case 49
						lblESGrauExp.Caption = ""
					Case 66
						lblBancoExp.Caption = ""
					Case 67
						lblNomeBranch.Caption = ""
					Case Else
				End Select
			End If
		End If
	End Sub
	
End Class
