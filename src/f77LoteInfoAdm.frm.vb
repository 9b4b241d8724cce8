' Form logic for maintaining a batch and its per-person gratification entries. Validation helpers
' show a numbered message, switch to the tab holding the offending field and focus it. Click
' handlers mark the form as changed through the save and cancel buttons, S_Filhacad(1) and the
' toolbar, unless lfLoading is set; code sets that flag while it fills or resets controls. Adding
' and deleting entries run inside BeginTrans/CommitTrans on HSIS.BDConexao and then rebuild the
' grid. When adding, the modal f77GratifPessoa must close before the save, because P_CodRetorno
' and the P_gps* values are read only afterwards.
Option Strict Off
Option Explicit On

Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports VBLibrary.VBRUN
Partial Friend Class f77LoteInfoAdm
	Inherits VBLibrary.VB6Form

'Cadastro de Lotes de Informações Administrativas

	Private Sub sSetaFoco(ByVal pGrupo As Short, ByVal pCampo As Short, ByVal pNMsg As Short)
		
		' Any failed tab switch or SetFocus is skipped, so the message is still shown and the
		' routine never raises.
		On Error Resume Next
		
		
		' A message number of 0 or less means only switch tab and focus, with no message box.
		If pNMsg > 0 Then
			CR77Lib.oErr.CR_Msg((pNMsg), 16, "Crítica")
		End If
		
		' Group 0 addresses the txCampo array, and any other group addresses txeCampo.
		If pGrupo = 0 Then
			
			' The tests run in order, so field 29 lands on tab 3 before the 28–34 range is
			' checked. Field 24 reaches tab 2 because And binds tighter than Or. Field 23 and
			' values above 42 leave the tab unchanged, and tab 5 is never chosen here.
			If pCampo <= 5 Then
				SSTab1.Tab = 0
			ElseIf pCampo >= 6 And pCampo <= 14 Then 
				SSTab1.Tab = 1
			ElseIf pCampo >= 15 And pCampo <= 22 Or pCampo = 24 Then 
				SSTab1.Tab = 2
			ElseIf pCampo >= 25 And pCampo <= 27 Then 
				SSTab1.Tab = 3
			ElseIf pCampo = 29 Then 
				SSTab1.Tab = 3
			ElseIf pCampo >= 28 And pCampo <= 34 Then 
				SSTab1.Tab = 4
			ElseIf pCampo >= 35 And pCampo <= 38 Then 
				SSTab1.Tab = 6
			ElseIf pCampo >= 39 And pCampo <= 41 Then 
				SSTab1.Tab = 7
			ElseIf pCampo = 42 Then 
				SSTab1.Tab = 3
			End If
			
			' A disabled box passes focus to its lookup button. For example, field 17 focuses
			' cmdPlist(3) (17−14), field 36 focuses cmdPlist(17) (36−19) and field 40 focuses
			' cmdPlist(20). Fields with no case keep the current focus.
			If txCampo(pCampo).Enabled Then
				txCampo(pCampo).SetFocus()
			Else
				Select Case pCampo
					Case 0 : cmdPlist(13).SetFocus()
					Case 2 : cmdPlist(22).SetFocus()
					Case 3 : cmdPlist(23).SetFocus()
					Case 4 : cmdPlist(0).SetFocus()
					Case 5 : cmdPlist(24).SetFocus()
					Case 6 : cmdPlist(27).SetFocus()
					Case 7 : cmdPlist(26).SetFocus()
					Case 8 : cmdPlist(25).SetFocus()
					Case 14 : cmdPlist(12).SetFocus()
					Case 15, 16, 17, 18, 19, 20, 21 : cmdPlist(pCampo - 14).SetFocus()
					Case 22 : cmdPlist(28).SetFocus()
					Case 24 : cmdPlist(29).SetFocus()
					Case 25 : cmdPlist(10).SetFocus()
					Case 26 : cmdPlist(11).SetFocus()
					Case 28 : cmdPlist(14).SetFocus()
					Case 32 : cmdPlist(9).SetFocus()
					Case 34 : cmdPlist(15).SetFocus()
					Case 35, 36, 37 : cmdPlist(pCampo - 19).SetFocus()
					Case 38 : cmdPlist(8).SetFocus()
					Case 39, 40, 41 : cmdPlist(pCampo - 20).SetFocus()
				End Select
			End If
		Else
			' Field 0 is on tab 1 and fields 1–3 are on tab 2. There is no Enabled check, so
			' focusing a disabled box fails quietly under Resume Next.
			If pCampo = 0 Then
				SSTab1.Tab = 1
			ElseIf pCampo >= 1 And pCampo <= 3 Then 
				SSTab1.Tab = 2
			End If
			txeCampo(pCampo).SetFocus()
		End If
		
	End Sub
	
	Private Sub cbFaixa_Click() Handles cbFaixa.Click
		' Only user clicks arm save and cancel; clicks raised while code loads the panel are
		' ignored.
		If Not lfLoading Then
			cmdSalva.Enabled = True
			cmdCancela.Enabled = True
		End If
	End Sub
	
	Private Sub cbNiveis_Click() Handles cbNiveis.Click
		' List entry 0 is ignored. Any other index becomes the level number, and the selected text
		' is copied into txCampo(33).
		If cbNiveis.ListIndex <> 0 Then
			iNroNivel = cbNiveis.ListIndex
			lblNivel.Caption = CStr(iNroNivel)
			
			txCampo(33).Text = VB6Methods.Format6(cbNiveis.Text, Nothing, 0, 0)
			
			' No change tracking while loading or when lfTbVz is set. Mode 1 is kept as it is, and
			' any other mode becomes 2 with cancel and include enabled and clear and delete
			' disabled.
			If lfLoading Or lfTbVz Then
			ElseIf S_Filhacad(1).Modo = 1 Then 
			Else
				S_Filhacad(1).Modo = 2
				CRTBAR1.CR_SetBotao(CRTB_CAN, CF_TAB_NOR)
				CRTBAR1.CR_SetBotao(CRTB_LIM, CF_TAB_DES)
				CRTBAR1.CR_SetBotao(CRTB_EXC, CF_TAB_DES)
				CRTBAR1.CR_SetBotao(CRTB_INC, CF_TAB_NOR)
			End If
		End If
	End Sub
	
	Private Sub chkEnquadramento_Click() Handles chkEnquadramento.Click
		If Not lfLoading Then
			cmdSalva.Enabled = True
			cmdCancela.Enabled = True
		End If
	End Sub
	
	Private Sub chkOpc_Click(ByRef Index As Short)
		' Box 2 governs the sex options whichever box was clicked; unchecking it also clears both
		' options.
		If chkOpc(2).Value = 0 Then
			FrSexo.Enabled = False
			opOpc(0).Value = False
			opOpc(0).Enabled = False
			opOpc(1).Value = False
			opOpc(1).Enabled = False
		Else
			FrSexo.Enabled = True
			opOpc(0).Enabled = True
			opOpc(1).Enabled = True
		End If
		
		Select Case Index
			Case 6
				If chkOpc(6).Value = 1 Then
					cmdPlist(35).Enabled = True
				Else
					' Unchecking box 6 clears its linked code and caption so no stale value
					' remains.
					cmdPlist(35).Enabled = False
					txCampo(30).Text = ""
					lblNomeAlojamento.Caption = ""
				End If
		End Select
		
		If lfLoading Then
		Else
			CRTBAR1.CR_SetBotao(CRTB_LIM, CF_TAB_DES)
			CRTBAR1.CR_SetBotao(CRTB_EXC, CF_TAB_DES)
			' Status −1 is set on every user click, before the mode check.
			S_Filhacad(1).Status = -1
			If S_Filhacad(1).Modo = 1 Then
			Else
				S_Filhacad(1).Modo = 2
				CRTBAR1.CR_SetBotao(CRTB_CAN, CF_TAB_NOR)
				CRTBAR1.CR_SetBotao(CRTB_LIM, CF_TAB_DES)
				CRTBAR1.CR_SetBotao(CRTB_EXC, CF_TAB_DES)
				CRTBAR1.CR_SetBotao(CRTB_INC, CF_TAB_NOR)
			End If
		End If
		
	End Sub
	
	Private Sub cmdAtribui_Click() Handles cmdAtribui.Click
		' Needs the add privilege and a batch code; otherwise message 13 is shown and focus
		' returns to the batch code.
		If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSEG_ADC, 0) Then
			If Trim(txCampo(0).Text) = "" Then
				CR77Lib.oErr.CR_Msg((13), (64), "Crítica")
				SSTab1.Tab = 0
				txCampo(0).SetFocus()
			Else
				' lfLoading stays True while the panel is reset, so handlers that check it do not
				' mark the form as changed.
				lfLoading = True
				sLimpaTela(True)
				frEdicao.Caption = "Inclusão"
				frEdicao.Enabled = True
				lfModoEdicao = 1
				cmdPlist(32).Enabled = True
				txBeneficiario.Text = ""
				txCodBenef.Text = ""
				txCodPlano.Text = ""
				txRepasse.Text = ""
				txUnNeg.Text = ""
				cbFaixa.Enabled = False
				lfLoading = False
			End If
		End If
	End Sub
	
	''' <summary>
	''' False returns the panel to the unselected state with its lookup buttons disabled. True only
	''' enables the panel and combo. Both paths clear every field and P_BnfAlt.
	''' </summary>
	Private Sub sLimpaTela(ByVal pModo As Boolean)
		cbFaixa.Clear()
		cbFaixa.ListIndex = -1
		
		If pModo = 0 Then
			frEdicao.Enabled = False
			frEdicao.Caption = "<<não selecionado>>"
			cmdPlist(30).Enabled = False
			cmdPlist(31).Enabled = False
			cmdPlist(32).Enabled = False
			cbFaixa.Enabled = False
		Else
			frEdicao.Enabled = True
			cbFaixa.Enabled = True
		End If
		
		txBeneficiario.Text = ""
		txCodBenef.Text = ""
		txCodPlano.Text = ""
		txRepasse.Text = ""
		txUnNeg.Text = ""
		
		lblBeneficiario.Caption = ""
		lblBenef.Caption = ""
		lblPlano.Caption = ""
		
		chkEnquadramento.Value = 0
		With P_BnfAlt
			.CodBenef = ""
			.DenomBnf = ""
			.CodPlano = ""
			.DenomPln = ""
			.CodFaixa = 0
			.TitFaixa = ""
			.NroDepend = 0
		End With
		
		cmdExclui.Enabled = False
		cmdCancela.Enabled = False
		
	End Sub
	
	Private Sub cmdCancela_Click() Handles cmdCancela.Click
		lfLoading = True
		sLimpaTela(False)
		cmdSalva.Enabled = False
		cmdCancela.Enabled = False
		lfLoading = False
	End Sub
	
	Private Sub cmdExclui_Click() Handles cmdExclui.Click
		Dim iErr As Short
		
		' Deleting needs the delete privilege, a batch code and a Yes to confirmation message 12.
		If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSEG_EXC, 0) Then
			If Trim(txCampo(0).Text) = "" Then
				CR77Lib.oErr.CR_Msg((13), (64), "Crítica")
				SSTab1.Tab = 0
				txCampo(0).SetFocus()
			Else
				If CR77Lib.oErr.CR_Msg((12), (292), "Exclusão") = vbYes Then
					On Error GoTo TrataErroExclui
					
					MousePointer = MousePointerConstants.vbHourglass
					
					iErr = 0
					VB6Methods.DoEvents6()
					
					Call HSIS.BDConexao.BeginTrans()
					
					' iErr is −1 only while the transaction is open, so the handler label rolls
					' back only errors between BeginTrans and CommitTrans. The success path falls
					' through that label with iErr 0 and skips the rollback.
					iErr = True
					
					With oGratPess
						.CodPreCad = 0
						.CodLote = txCampo(0).Text
						.CodTabela = P_gpsCodTabGtf
						.CodGratificacao = P_gpsCodGratif
						.DataVigencia = P_gpsDtCompetencia
						
						.Exclui((1))
						
						' Any nonzero Retorno from Exclui rolls the deletion back.
						If .Retorno <> 0 Then
							GoTo TrataErroExclui_RollBack
						End If
						
						Call HSIS.BDConexao.CommitTrans()
						
						cmdExclui.Enabled = False
						iErr = False
						sMontaGrid()
					End With
TrataErroExclui:
					If iErr Then
						Call HSIS.BDConexao.RollbackTrans
					End If
					iErr = False
					
					MousePointer = MousePointerConstants.vbDefault
					Exit Sub
TrataErroExclui_RollBack: 
					Call HSIS.BDConexao.RollbackTrans()
					iErr = False
					Resume TrataErroExclui
				End If
			End If
		End If
		
	End Sub
	
	Private Sub sMostraGrid()
		Dim i As Short
		
		On Error GoTo TrataerroMostraGrid
		
		MousePointer = MousePointerConstants.vbHourglass
		
		With grCua
			' The grid is cut to its header row, then sized to fit its height at 230 units per
			' row, so a height of 2300 gives 10 rows.
			.Rows = 1
			.Rows = .Height / 230
			
			With oCmpUsuAdm
				.BuscaEstrTpPessoa((txCampo(5).Text))
				
				i = 1
				' LeProximo advances through the user-field definitions for the type in txCampo(5)
				' until Retorno becomes nonzero.
				Do While .Retorno = 0
					grCua.Row = i
					
					grCua.Col = 0
					grCua.ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
					grCua.Text = CStr(.UsuNroSeql)
					
					grCua.Col = 1
					grCua.ColAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter
					grCua.Text = .UsuNomeCampo
					
					grCua.Col = 2
					grCua.ColAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter
					
					' Type 1 shows text and type 3 shows a dd/mm/yyyy date. Other types show an
					' integer when UsuDecimais is 0; otherwise they use a mask such as "#,##0.00"
					' when UsuDecimais is 2. The cell is blank when no value exists for sCodLote.
					If .BuscaValorCmpUsr((0), .UsuNroSeql, sCodLote) Then
						If .UsuTipoCampo = 1 Then
							grCua.Text = .VcuString
						ElseIf .UsuTipoCampo = 3 Then 
							grCua.Text = VB6Methods.Format6(.VcuData, "dd/mm/yyyy", 0, 0)
						Else
							If .UsuDecimais = 0 Then
								grCua.Text = CStr(.VcuValorInt)
							Else
								grCua.Text = VB6Methods.Format6(.VcuValorDbl, "#,##0." & VB6Methods.String6(.UsuDecimais, "0"), 0, 0) & ""
							End If
						End If
					Else
						grCua.Text = ""
					End If
					
					i = i + 1
					' The grid grows one row at a time, so there is always a row ready for the
					' next field.
					If i > grCua.Rows - 1 Then
						grCua.Rows = i + 1
					End If
					.LeProximo()
				Loop 
			End With
		End With
		
		MousePointer = MousePointerConstants.vbDefault
		Exit Sub
		
TrataerroMostraGrid: 
		i = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Exibição da tela")
		
		' A handler result of 5 resumes at the next statement; any other result stops filling the
		' grid.
		If i = 5 Then
			Resume Next
		End If
		
		MousePointer = MousePointerConstants.vbDefault
		
	End Sub
	
	Private Sub cmdInclui_Click() Handles cmdInclui.Click
		Dim iErr As Short
		
		If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSEG_ADC, 0) Then
			If Trim(txCampo(0).Text) = "" Then
				CR77Lib.oErr.CR_Msg((13), (64), "Crítica")
				SSTab1.Tab = 0
				cmdPlist(13).SetFocus()
			Else
				MousePointer = MousePointerConstants.vbHourglass
				
				' The dialog is modal, so P_CodRetorno and the P_gps* keys are read only after it
				' closes; 0 means nothing was chosen.
				Call f77GratifPessoa.Show(1, Nothing)
				VB6Methods.DoEvents6()
				Me.Refresh()
				
				If P_CodRetorno <> 0 Then
					On Error GoTo TrataErro
					iErr = 0
					VB6Methods.DoEvents6()
					
					Call HSIS.BDConexao.BeginTrans()
					
					iErr = True
					
					With oGratPess
						.CodPreCad = 0
						.CodLote = txCampo(0).Text
						.CodTabela = P_gpsCodTabGtf
						.CodGratificacao = P_gpsCodGratif
						.DataVigencia = P_gpsDtCompetencia
						.CodRubrica = P_gpsCodRub
						.BuscaChave()
						.Salva((1))
						
						' Retorno above 2 shows that message number and rolls back. 1, 2 and
						' negative values roll back without a message. Only 0 commits and rebuilds
						' the grid.
						If .Retorno > 2 Then
							CR77Lib.oErr.CR_Msg((.Retorno), (16), "Salva")
							GoTo TrataErro_RollBack
						ElseIf .Retorno = 0 Then 
						Else
							GoTo TrataErro_RollBack
						End If
					End With
					
					Call HSIS.BDConexao.CommitTrans()
					
					iErr = False
					sMontaGrid()
				End If
SaiInclui: 
				MousePointer = MousePointerConstants.vbDefault
				Exit Sub
TrataErro: 
				If iErr Then
					Call HSIS.BDConexao.RollbackTrans()
				End If
				iErr = False
				Resume SaiInclui
TrataErro_RollBack: 
				Call HSIS.BDConexao.RollbackTrans()
				GoTo SaiInclui
			End If
		End If
		
	End Sub
	
	Private Sub Salario()
		
		' A blank level is stored as "0". Non-numeric text goes to sSetaFoco(0, 33, 349), which
		' shows message 349, switches to tab 4 (33 is in 28–34) and focuses txCampo(33) when it is
		' enabled.
		If Trim(txCampo(33).Text) = "" Then
			txCampo(33).Text = CStr(0)
		End If
		
		If Not VB6Methods.IsNumeric6(txCampo(33).Text) Then
			sSetaFoco(0, 33, 349)
			Exit Sub
		End If
		
	End Sub

End Class
