' Copies a person's employment data from an earlier record into this form, and copies their
' signature image to the new person code first. sBuscaDadosFuncionaisCadAnt drives the work. It
' calls sInsereImagem to copy the PESSOA_ASSINATURA row from I_fContinuaCadAntCdPes to mCodPessoa,
' then refreshes CRAssinatura1. Next it asks S_ZenbeTra.oCadPes to fetch the data and, based on
' CR_oRetorno, switches to insert mode, disables the tabs, or fills text boxes, labels, combos and
' option buttons. lfLoading stays True while controls are filled, and both the normal and the
' error path reset it and the mouse pointer at L_Saida.
Partial Friend Class f76CadFuncional
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Fetches the employment data of I_fContinuaCadAntCdPes through S_ZenbeTra.oCadPes and writes
	''' each returned property into its control, looking up descriptions through CR77Lib.oModObj
	''' where the fetch returns only a code.
	''' </summary>
	Private Sub sBuscaDadosFuncionaisCadAnt()
		
		' iESIndFGTSPag and sAux are read after the CR_f77EstragInfBusca call. If that call leaves
		' them unchanged, iESIndFGTSPag stays 0, which clears all three opNRESindNIF options, and
		' sAux stays empty.
		Dim iESIndFGTSPag As Short
		Dim sAux As String
		Dim sMascara As String
		
		On Error GoTo ErrorHandler
		
		sAux = ""
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		' Raised while controls are filled and lowered at L_Saida, so every exit path, including
		' errors, clears it.
		lfLoading = True
		
		dtResAnt = ""
		
		' The signature is copied to mCodPessoa before CRAssinatura1 searches by that code, so the
		' control can find the copied image; reversing these steps would search before the row
		' exists.
		sInsereImagem("PESSOA_ASSINATURA", I_fContinuaCadAntCdPes, mCodPessoa)
		With CRAssinatura1
			.CR_iCodPessoa = mCodPessoa
			.CR_BuscaAssinatura()
		End With
		
		With S_ZenbeTra.oCadPes
			.CR_iPessoaFisica = mPessoaFisica
			.CR_EEMCodPessoa = I_fContinuaCadAntCdPes
			' The company key comes from the selected company when I_AdmRecr is set, otherwise
			' from the logged-in company.
			If I_AdmRecr Then
				.CR_EEMCodEmpresa = I_EmprSelec
			Else 
				.CR_EEMCodEmpresa = CR77LibLogin.HSIS.CodEmpresa
			End If
			.CR_BuscaDadosFuncionais()
			' A return of 1 puts the form in insert mode and fills nothing. A return of 2 sets the
			' toolbar and disables SSTab1. Any other value fills the fields below.
			If .CR_oRetorno = 1 Then
				stBar.Panels(1).Text = "Inclusão"
				iModoEdicao = 1
			ElseIf .CR_oRetorno = 2 Then 
				CRTBAR1.CR_SetBarra("0002202")
				SSTab1.Enabled = False
			Else 
				lsCodLotac = .CR_PFUCodLotacao
				
				Select Case CR77LibLogin.HSIS.CustomID 
					Case "CST0296"
						If .CR_PFUCodBancoPgto <> "" Then
							' For a bank of type 1, the account field is enabled and an edit mask
							' is fetched into CtaCorrmask and sFormat. If both the bank-specific
							' and the "global" lookups return True, a message is shown and the
							' jump to L_Saida leaves every later field unfilled.
							If CR77Lib.oModObj.CR_f76GetTipoBanco(.CR_PFUCodBancoPgto) = 1 Then
								Me.txeCampo(2).Enabled = True
								If CR77Lib.oModObj.CR_fGetMascEdicao(3, .CR_PFUCodBancoPgto, CtaCorrmask, sFormat) Then
									If CR77Lib.oModObj.CR_fGetMascEdicao(3, "global", CtaCorrmask, sFormat) Then
										
										CR77Lib.oErr.CR_Msg(mCdMsg0028, 64, "Crítica")
										GoTo L_Saida
										
									End If
								End If
							End If
							
							Me.txCampo(7).Text = .CR_PFUCodBancoPgto
							
							' Builds "Banco: number-name", adding the hyphen only when a bank
							' number came back, then appends a tab and "Ag.: number-name" when an
							' agency number exists.
							Me.lblBanco.Caption = "Banco: " & CR77Lib.oModObj.CR_f76GetNroBanco(Me.txCampo(7).Text)
							If lblBanco.Caption <> "Banco: " Then lblBanco.Caption = lblBanco.Caption & "-"
							Me.lblBanco.Caption = Me.lblBanco.Caption & CR77Lib.oModObj.CR_fGetNomeBanco(Me.txCampo(7).Text)
							If CR77Lib.oModObj.CR_f76GetNroAgencia(Me.txCampo(7).Text) <> "" Then
								Me.lblBanco.Caption = Me.lblBanco.Caption & vbTab & "Ag.: " & CR77Lib.oModObj.CR_f76GetNroAgencia(Me.txCampo(7).Text) & "-" & CR77Lib.oModObj.CR_fGetNomeAgencia(Me.txCampo(7).Text)
							End If
							
							' Reduces the mask to two symbols: the letters D, N, L, A, E and F
							' become C and # becomes 9. For example, "####-D" becomes "9999-C",
							' and the next step turns that into "@@@@-@" for Format6.
							sMascara = CtaCorrmask.Replace("D", "C").Replace("N", "C").Replace("L", "C").Replace("A", "C").Replace("E", "C").Replace("F", "C").Replace("#", "9")
							
							' Only type-1 banks keep the account field editable and formatted.
							' Other types get a disabled, silver, empty field.
							If CR77Lib.oModObj.CR_f76GetTipoBanco(.CR_PFUCodBancoPgto) = 1 Then
								Me.txeCampo(2).Enabled = True
								Me.txeCampo(2).Mask = sMascara
								Me.txeCampo(2).Text = VBLibrary.VB6Methods.Format6(S_ZenbeTra.oCadPes.CR_PFUNroDigCCorrente, sMascara.Replace("C", "@").Replace("9", "@"), 0, 0)
								Me.txeCampo(2).BackColor = System.Drawing.Color.White
							Else 
								Me.txeCampo(2).Enabled = False
								Me.txeCampo(2).BackColor = System.Drawing.Color.Silver
								Me.txeCampo(2).Text = ""
							End If
						End If
				End Select
				
				
				' The cost centre is chosen in this order: CST0042 uses the stored cost centre,
				' then bVincLotacCCusto derives it from the lotação, otherwise the field stays
				' empty and the label reports multiple links.
				If CR77LibLogin.HSIS.CustomID = "CST0042" Then
					Me.txCampo(15).Text = .CR_PFUCodCentroCusto
					lblCCusto.Caption = CR77Lib.oModObj.CR_fGetNomeCCusto(CR77Lib.P_EmpCCusto, .CR_PFUCodCentroCusto)
				ElseIf bVincLotacCCusto Then 
					Me.txCampo(15).Text = CR77Lib.oModObj.CR_fGetCodCCusto(CR77Lib.P_EmpLotac, .CR_PFUCodLotacao)
					lblCCusto.Caption = CR77Lib.oModObj.CR_fGetNomeCCusto(CR77Lib.P_EmpCCusto, Me.txCampo(15).Text)
				Else 
					Me.txCampo(15).Text = ""
					lblCCusto.Caption = "Múltiplos Vínculos entre Lotação x Centro de Custo"
				End If
				
				Me.txCampo(0).Text = lsCodLotac
				Me.lblLotac.Caption = .CR_PFUDenomLotacao
				' The project/time field is filled only when A_TipoRateioProjeto is non-zero;
				' otherwise both the field and its label are cleared.
				If S_ZenbeTra.A_TipoRateioProjeto <> 0 Then
					Me.txCampo(17).Text = .CR_PFUCodTime
					Me.lblDenomTime.Caption = CR77Lib.oModObj.CR_fGetNomeProjetoTime(Me.txCampo(17).Text)
				Else 
					Me.txCampo(17).Text = ""
					Me.lblDenomTime.Caption = ""
				End If
				
				Me.txCampo(6).Text = .CR_PFUCodMaoObra
				Me.lblMaoObra.Caption = .CR_PFUDenomMaoObra
				
				Me.txCampo(1).Text = .CR_PFUTipoContrato
				Me.lblTpContr.Caption = .CR_PFUDenomTipoContr
				
				' txCampo(2) and txeCampo(2) are different control arrays, so this does not
				' overwrite the account field set above.
				Me.txCampo(2).Text = .CR_PFUMotivoContrato
				Me.lblMotivo.Caption = .CR_PFUDenomMotivoContr
				
				Me.txCampo(3).Text = .CR_PFUTipoSalario
				Me.lblTpSal.Caption = .CR_PFUDenomTipoSalario
				
				Me.txCampo(4).Text = .CR_PFUCodRecebimento
				Me.lblCdReceb.Caption = .CR_PFUDenomCodRecebimento
				
				Me.txCampo(5).Text = .CR_PFUCodGRPS
				Me.lblCdGrps.Caption = CR77Lib.oModObj.CR_fGetNomeGRPS(Me.txCampo(5).Text)
				
				Me.txCampo(38).Text = .CR_PFUCategTrab
				Me.txCampo(39).Text = .CR_PFUClasseContrib
				Me.txCampo(40).Text = .CR_PFUOcorrencia
				Me.txCampo(37).Text = .CR_PFUObservacao
				
				Me.lblCategTrab.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("CATEGTRA", Me.txCampo(38).Text)
				Me.lblOcorrencia.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TABOCOR", Me.txCampo(40).Text)
				
				' Stored values 0 to 3 map directly to the same ListIndex. Any other value leaves
				' the combo's current selection as it was.
				Select Case .CR_PFUESIndMV
					Case 0
						cbESIndMV.ListIndex = 0
					Case 1
						cbESIndMV.ListIndex = 1
					Case 2
						cbESIndMV.ListIndex = 2
					Case 3
						cbESIndMV.ListIndex = 3
				End Select
				
				Select Case .CR_PFUESIndSimples
					Case 0
						cbESIndSimples.ListIndex = 0
					Case 1
						cbESIndSimples.ListIndex = 1
					Case 2
						cbESIndSimples.ListIndex = 2
					Case 3
						cbESIndSimples.ListIndex = 3
				End Select
				
				Me.txCampo(48).Text = .CR_PFUESCodCateg
				' A degree of 0 is shown as an empty string, so the TABOCESO lookup below receives
				' an empty code.
				Me.txCampo(49).Text = CStr(If(.CR_PFUESGrauExp = 0, "", .CR_PFUESGrauExp))
				Me.lblESCodCateg.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("CATTRAES", Me.txCampo(48).Text)
				Me.lblESGrauExp.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TABOCESO", Me.txCampo(49).Text)
				
				Me.txCampo(85).Text = .CR_PFUESCodMotCtrPrazo
				Me.txCampo(86).Text = .CR_PFUESDesMotCtrPrazo
				
				' Values 0 to 6 map one-to-one to ListIndex; values outside that range leave the
				' combo unchanged.
				Select Case .CR_PFFESTpAdmissao
					Case 0
						cbESTpAdmissao.ListIndex = 0
					Case 1
						cbESTpAdmissao.ListIndex = 1
					Case 2
						cbESTpAdmissao.ListIndex = 2
					Case 3
						cbESTpAdmissao.ListIndex = 3
					Case 4
						cbESTpAdmissao.ListIndex = 4
					Case 5
						cbESTpAdmissao.ListIndex = 5
					Case 6
						cbESTpAdmissao.ListIndex = 6
				End Select
				
				Select Case .CR_PFFESIndAdmissao
					Case 0
						cbESIndAdmissao.ListIndex = 0
					Case 1
						cbESIndAdmissao.ListIndex = 1
					Case 2
						cbESIndAdmissao.ListIndex = 2
					Case 3
						cbESIndAdmissao.ListIndex = 3
				End Select
				
				' The stored integers are cast straight to CheckBoxConstants, so 0 shows unchecked
				' and 1 checked.
				Me.chkOpc(7).Value = CType((.CR_PFFESIndPrimeiroEmprego), VBLibrary.VBRUN.CheckBoxConstants)
				Me.chkOpc(10).Value = CType((.CR_PFFEStrabAposentado), VBLibrary.VBRUN.CheckBoxConstants)
				
				' 1 selects the first option and 2 the second. Any other value clears both,
				' leaving no regime selected.
				If .CR_PFFESTpRegimeTrab = 1 Then
					Me.opESTpRegimeTrab(0).Value = True
				ElseIf .CR_PFFESTpRegimeTrab = 2 Then 
					Me.opESTpRegimeTrab(1).Value = True
				Else 
					Me.opESTpRegimeTrab(0).Value = False
					Me.opESTpRegimeTrab(1).Value = False
				End If
				
				' Values 1 to 4 select options 0 to 3; anything else clears all four.
				If .CR_PFFESTpRegimeJor = 1 Then
					Me.opEStpRegimeJor(0).Value = True
				ElseIf .CR_PFFESTpRegimeJor = 2 Then 
					Me.opEStpRegimeJor(1).Value = True
				ElseIf .CR_PFFESTpRegimeJor = 3 Then 
					Me.opEStpRegimeJor(2).Value = True
				ElseIf .CR_PFFESTpRegimeJor = 4 Then 
					Me.opEStpRegimeJor(3).Value = True
				Else 
					Me.opEStpRegimeJor(0).Value = False
					Me.opEStpRegimeJor(1).Value = False
					Me.opEStpRegimeJor(2).Value = False
					Me.opEStpRegimeJor(3).Value = False
				End If
				
				Select Case .CR_PFFESTpRegimePrev
					Case 0
						cbESTpRegimePrev.ListIndex = 0
					Case 1
						cbESTpRegimePrev.ListIndex = 1
					Case 2
						cbESTpRegimePrev.ListIndex = 2
					Case 3
						cbESTpRegimePrev.ListIndex = 3
				End Select
				
				If .CR_PFFESNatAtividade = 1 Then
					Me.opESNatAtividade(0).Value = True
				ElseIf .CR_PFFESNatAtividade = 2 Then 
					Me.opESNatAtividade(1).Value = True
				Else 
					Me.opESNatAtividade(0).Value = False
					Me.opESNatAtividade(1).Value = False
				End If
				
				' Codes 0 to 9 map to the same index, but code 99 maps to index 10, the entry
				' after 9.
				Select Case .CR_PFFESTpProvim
					Case 0
						cbESTpProvimento.ListIndex = 0
					Case 1
						cbESTpProvimento.ListIndex = 1
					Case 2
						cbESTpProvimento.ListIndex = 2
					Case 3
						cbESTpProvimento.ListIndex = 3
					Case 4
						cbESTpProvimento.ListIndex = 4
					Case 5
						cbESTpProvimento.ListIndex = 5
					Case 6
						cbESTpProvimento.ListIndex = 6
					Case 7
						cbESTpProvimento.ListIndex = 7
					Case 8
						cbESTpProvimento.ListIndex = 8
					Case 9
						cbESTpProvimento.ListIndex = 9
					Case 99
						cbESTpProvimento.ListIndex = 10
				End Select
				
				Me.txeCampo(32).Text = .CR_PFFESDtExercicio
				
				' When the flag is 1, the box is checked and the date is filled; otherwise the box
				' ends unchecked and the date is blanked.
				If .CR_PFFESIdAbPerman = 1 Then
					Me.chkOpc(20).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
					Me.txeCampo(36).Text = .CR_PFFESDtAbPerman
				Else 
					Me.chkOpc(20).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
					Me.chkOpc(20).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
					Me.txeCampo(36).Text = ""
				End If
				
				Me.chkOpc(19).Value = .CR_PFFESIdTetoRegGeral
				
				' The extra indicator and text are looked up by the earlier person code, not by
				' mCodPessoa.
				CR77Lib.oModObj.CR_f77EstragInfBusca(I_fContinuaCadAntCdPes, iESIndFGTSPag, sAux)
				
				' Indicator 1, 2 or 3 selects option 0, 1 or 2; any other value leaves all three
				' unselected.
				If iESIndFGTSPag = 1 Then
					Me.opNRESindNIF(0).Value = True
				ElseIf iESIndFGTSPag = 2 Then 
					Me.opNRESindNIF(1).Value = True
				ElseIf iESIndFGTSPag = 3 Then 
					Me.opNRESindNIF(2).Value = True
				Else 
					Me.opNRESindNIF(0).Value = False
					Me.opNRESindNIF(1).Value = False
					Me.opNRESindNIF(2).Value = False
				End If
				
				Me.txCampo(73).Text = sAux
				
				Me.txCampo(21).Text = .CR_PFFESUnidSalVariavel
				Me.lblTpSalVar.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TIPOSAL", Me.txCampo(21).Text)
				
				' Each customer ID reuses txCampo(20) differently. CST0027 shows a subcontractor
				' code described from SUBCONTR, while CST0047 shows the employee ID described from
				' CST_DISCIPLINA.
				Select Case CR77LibLogin.HSIS.CustomID
					Case "CST0027"
						Me.txCampo(18).Text = .CR_PFUIDFuncionario
						Me.txeCampo(10).Text = .CR_PFUIDFuncionarioData
						Me.txCampo(20).Text = .CR_PFUCodSubcontratado
						Me.lblNomeSubContratado.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("SUBCONTR", Me.txCampo(20).Text)
					Case "CST0047"
						Me.txCampo(20).Text = .CR_PFUIDFuncionario
						Me.lblNomeSubContratado.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("CST_DISCIPLINA", VBLibrary.VB6SpecialMethods.ByVal6(Me.txCampo(20).Text))
				End Select
				
				Me.txCampo(9).Text = .CR_PFFTipoBeneficiario
				Me.lblTpBenef.Caption = .CR_PFFDenomTipoBenefic
				Me.txCampo(10).Text = .CR_PFFCodSindicato
				Me.lblSind.Caption = CR77Lib.oModObj.CR_fGetNomeSind(VBLibrary.VB6SpecialMethods.ByVal6(Me.txCampo(10).Text))
				Me.txCampo(11).Text = .CR_PFFCodHorario
				Me.lblHorar.Caption = CR77Lib.oModObj.CR_f76GetDescHorario(P_EmpHorar_T, Me.txCampo(11).Text)
				
				' The group code is stored in sCodGrupoHor before sMostraGridCHSem runs, and the
				' label shows it together with the group name.
				sCodGrupoHor = CR77Lib.oModObj.CR_f76GetCodGrupoHorario(CR77Lib.P_EmpHorar, Me.txCampo(11).Text)
				lblGrupoHorar.Caption = "*** Grupo de Horário: " & sCodGrupoHor & " - " & CR77Lib.oModObj.CR_f76GetNomeGrupoHorario(CR77Lib.P_EmpHorar, sCodGrupoHor)
				sMostraGridCHSem()
				
				lfLoading = True
				If .CR_PFFRAISPartcipa = 1 Then
					Me.chkOpc(3).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
				Else 
					Me.chkOpc(3).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
				End If
				' A commission value of 1 selects opOpc(2) and 2 selects opOpc(3); any other value
				' falls to opOpc(4), so one of the three is always selected.
				If .CR_PFFRAISComissao = 1 Then
					Me.opOpc(2).Value = True
				ElseIf .CR_PFFRAISComissao = 2 Then 
					Me.opOpc(3).Value = True
				Else 
					Me.opOpc(4).Value = True
				End If
				
				Me.txCampo(26).Text = .CR_PFFRAISTpAdmissao
				Me.lblTpAdmRAIS.Caption = .CR_PFFDenomRAISTpAdmissao
				Me.txCampo(27).Text = .CR_PFFRAISTpSalario
				Me.lblTpSalRAIS.Caption = .CR_PFFDenomRAISTpSalario
				Me.txCampo(28).Text = .CR_PFFRAISTpVinculo
				Me.lblVinculo.Caption = .CR_PFFDenomVinculoRAIS
				Me.txCampo(42).Text = .CR_PFFRacaCor
				Me.lblRacaCor.Caption = .CR_PFFDenomRacaCor
				
				Me.txCampo(29).Text = .CR_PFFFGTSTpAdmissao
				Me.lblTpAdmFGTS.Caption = .CR_PFFDenomFGTSTpAdmissao
				
				Me.txCampo(31).Text = .CR_PFFCAGEDTpAdmissao
				Me.lblTpAdmCAGED.Caption = .CR_PFFDenomCAGEDTpAdmissao
				
			End If
		End With
		
' Shared exit for normal completion, the mask message and errors: it lowers lfLoading and restores
' the pointer.
L_Saida: 
		lfLoading = False
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
ErrorHandler: 
		' After the error is shown, Resume L_Saida runs the same cleanup, so the form is not left
		' in the loading state.
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Busca Dados Pessoais Cad. Anterior", 0)
		Resume L_Saida
	End Sub
	
	''' <summary>
	''' Copies one image column from the origin person's row to a new row for the destination. It
	''' reads the origin image on a separate client-side connection, inserts a destination row with
	''' a NULL image through BDConexao, then runs an UPDATE with the bytes as an adLongVarBinary
	''' parameter sized to the image length plus 100. Nothing is written when the origin has no row.
	''' </summary>
	Private Sub sInsereImagem(ByRef pTabela As String, ByRef pCodPessoaOrigem As Integer, ByRef pCodPessoaDestino As Integer)
10000:  On Error GoTo Trata
10005:  Dim iRet As Short
10010:  Dim cnxAdo As ADODB.Connection
10015:  Dim cmdADO As ADODB.Command
10020:  Dim prmADO As ADODB.Parameter
10025:  Dim rsADOLidos, rsAux As ADODB.Recordset
10030:
10035:  Dim Foto() As Byte
10040:  Dim vFoto As Object
10045:  Dim tam As Integer
10050:
10055:  Dim sSQL As String = ""
10060:  Select Case CR77LibLogin.HSIS.BDClasse
			' Column names are taken from a single sample row: field 0 is used as the person key
			' and field 1 as the image column. Database classes 0 and 2 limit the query with TOP
			' 1.
			Case 0, 2
10065:          sSQL = "SELECT TOP 1 *"
10070:          sSQL = sSQL & " FROM "
10075:          sSQL = sSQL & pTabela
			' Class 1 limits the query with ROWNUM = 1 instead. Any other class leaves sSQL empty.
			Case 1
10080:          sSQL = "SELECT *"
10085:          sSQL = sSQL & " FROM "
10090:          sSQL = sSQL & pTabela
10095:          sSQL = sSQL & " WHERE "
10100:          sSQL = sSQL & "ROWNUM = 1"
10105:
		End Select
		
10110:  rsADOLidos = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)
		
10115:  cnxAdo = New ADODB.Connection
10120:  With cnxAdo
10125:      .CursorLocation = ADODB.CursorLocationEnum.adUseClient
10130:      .ConnectionTimeout = 300
10135:      .Open(CR77LibLogin.HSIS.BDCnxString)
10140:
		End With
		
10145:  sSQL = "SELECT " & rsADOLidos.Fields(1).Name & " FROM " & pTabela & " WHERE " & rsADOLidos.Fields(0).Name & "=" & pCodPessoaOrigem
10150:  rsAux = cnxAdo.Execute(sSQL, , ADODB.CommandTypeEnum.adCmdText)
		
10155:  If Not rsAux.EOF Then
			' Cria um registro, pois habitualmente o mesmo não existe.
10160:      sSQL = "INSERT INTO " & pTabela & " (" & rsADOLidos.Fields(0).Name & "," & rsADOLidos.Fields(1).Name & ") VALUES (" & pCodPessoaDestino & ",NULL)"
10165:      CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
			
10170:      vFoto = rsAux.Fields(0).Value
10175:      Foto = VBLibrary.VB6Support.CloneArray6(vFoto)
10180:      tam = rsAux.Fields(0).ActualSize
10185:      rsAux = Nothing
			
10190:      sSQL = "UPDATE " & pTabela & " SET " & rsADOLidos.Fields(1).Name & "=? WHERE " & rsADOLidos.Fields(0).Name & "=" & pCodPessoaDestino
10195:      cmdADO = New ADODB.Command
10200:      With cmdADO
10205:          .ActiveConnection = CR77LibLogin.HSIS.BDConexao
10210:          .CommandText = sSQL
10215:          .CommandType = ADODB.CommandTypeEnum.adCmdText
10220:          prmADO = .CreateParameter("Foto", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, tam + 100)
10225:          prmADO.AppendChunk(Foto)
10230:          .Parameters.Append(prmADO)
10235:          rsAux = .Execute()
10240:
			End With
10245:
		End If
		
10250:
' Closes only the connection this method opened; the shared BDConexao used for the INSERT and
' UPDATE stays open.
L_Saida: 
10252:  If cnxAdo IsNot Nothing AndAlso cnxAdo.State <> ADODB.ObjectStateEnum.adStateClosed Then cnxAdo.Close()
10255:  cnxAdo = Nothing
10260:  cmdADO = Nothing
10265:  rsAux = Nothing
10270:  rsADOLidos = Nothing
10275:  prmADO = Nothing
10280:  Exit Sub
10285:
' CR_TrataErros receives the numbered line from Erl, and its return code decides whether the copy
' continues or stops.
Trata: 
10290:  iRet = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sInsereImagem - Linha: " & Erl())
10295:  If iRet = 5 Then
			' A return of 5 resumes at the statement after the failing one. Any other code goes
			' through the cleanup at L_Saida.
			Resume Next
		Else
10300:      Resume L_Saida
		End If
	End Sub
End Class
