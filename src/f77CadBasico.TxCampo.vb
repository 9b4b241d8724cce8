' Event handlers for the personal-record form's text boxes, option buttons, check boxes and
' picklist control PL1. Nearly every handler checks lfLoading first, so values set while the
' record is loading don't count as edits; a user edit enables the undo and confirm toolbar
' buttons. Code fields work in pairs with description labels: editing a code clears its label,
' pressing Enter looks the code up and fills the label again, and a picklist selection fills both
' at once. The handlers also set the AltNome and AlterouSenha flags, save the requisition and
' vacancy numbers, and store device-type links for lCodPessoa straight away.
Option Strict Off
Option Explicit On
Partial Friend Class f77CadBasico
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Option 0 turns on individual access: it enables that frame, clears the standard login and
	''' disables its picklist button. Any other option disables the frame and resets the
	''' password-validity, change-on-next-access and portal fields, so no stale values are kept with
	''' the standard login.
	''' </summary>
	Private Sub optLogin_Click(ByRef Index As Short)
        If optLogin(0).Value = True Then
            frAcessoIndiv.Enabled = True
            lblLogin.Enabled = False
            txLoginPadrao.Text = ""
            cmdPlist(CPLST.acLogin).Enabled = False
            ' The portal check box is shown only when PESSOA_PESS has the pesAcessaPortal column.
            ' If the column is missing, this branch leaves the check box's visibility as it was.
            If CR77Lib.oModObj.CR_f77ExisteColunaTabela("PESSOA_PESS", "pesAcessaPortal") = True Then
                chkAcessaPortal.Visible = True
            End If
        Else
            frAcessoIndiv.Enabled = False
            chkValidadeSenha.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
            txPrazoValidadeSenha.Text = ""
            chkTrocaProxAcesso.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
            lblLogin.Enabled = True
            cmdPlist(CPLST.acLogin).Enabled = True
            chkAcessaPortal.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
            chkAcessaPortal.Visible = False
        End If
        ' Setting values during load fires this handler too. Without this check, a freshly loaded
        ' record would look edited.
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub
	
	
	''' <summary>
	''' Only marks the record as edited. The chosen Index is not read here.
	''' </summary>
	Private Sub opTpVistoOrc_Click(ByRef Index As Short)
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub
	
	Private Sub opTmpResid_Click(ByRef Index As Short)
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' Status False means the picklist closed with no selection. Only the registering-user pair (43
	''' and 44) is cleared in that case; every other field keeps its value.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		If Not Status Then
			Select Case Indice
				Case CPLST.bcUsrCadastro
					txCampo(43).Text = ""
					txCampo(44).Text = ""
			End Select
			MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		End If
		
		
		' Retorno1 holds the code, Retorno2 the description and Retorno3 a third value where one
		' exists. The picklist index decides which controls receive them. Some slots are shared: 3
		' is written by both bcEmpresa and bcPais, 26 by bcSitador and bcPaisOrigem, and 92 by
		' AQbcVaga and AQbcCid.
		With PL1
			Select Case Indice
				Case CPLST.bcEstCiv
					txCampo(4).Text = .Retorno1
					lblEstCiv.Caption = .Retorno2

				Case CPLST.bcNacion
					txCampo(5).Text = .Retorno1
					lblNacion.Caption = .Retorno2

				Case CPLST.bcGrauInst
					txCampo(6).Text = .Retorno1
					lblGrauInstr.Caption = .Retorno2

				Case CPLST.bcEmpresa
					txCampo(3).Text = .Retorno1
				
				Case CPLST.bcLiEsp
					txCampo(14).Text = .Retorno1
					lblEsp.Caption = .Retorno2
				
				Case CPLST.bcNacMae
					txCampo(18).Text = .Retorno1
					lblNacMae.Caption = .Retorno2
				
				Case CPLST.bcPaisOcorr
					txCampo(21).Text = .Retorno1
					lblNacPai.Caption = .Retorno2

				Case CPLST.bcSitador
					txCampo(26).Text = .Retorno1
					
				Case CPLST.bcPaisNasc
					txCampo(31).Text = .Retorno1

				Case CPLST.bcCidade
					txCampo(35).Text = .Retorno1

				Case CPLST.bcDPrest
					txCampo(40).Text = .Retorno1

				Case CPLST.bcUsrCadastro
					txCampo(43).Text = .Retorno1
					txCampo(44).Text = .Retorno2

				Case CPLST.bcEmpPortador
					txCampo(47).Text = .Retorno1
				Case CPLST.acLogin
					txLoginPadrao.Text = .Retorno1
				Case CPLST.dmTpDeficiencia
					txCampo(65).Text = .Retorno1
					lblTipoDefic.Caption = .Retorno2
                ' This picklist fills no text box. It saves the person/device-type pair at once,
                ' calling Salva(1) only when BuscaChave finds no existing key. A Retorno above 2
                ' is reported as an error. A Retorno of 0 disables the exclude button and
                ' refreshes the list through sExibeApar. Values 1 and 2 take neither action.
                Case CPLST.otTpAparelhoDefic
                    With oPessoaDefic
                        .CodPessoa = lCodPessoa
                        ' PL1 is named here because the inner With block points at oPessoaDefic,
                        ' not the picklist.
                        .TipoAparelhoDefic = PL1.Retorno1
                        If .BuscaChave() = False Then
                            .Salva(1)
                        End If
                        If .Retorno > 2 Then
                            Call oErr.CR_Msg(.Retorno, MsgBoxStyle.Critical, "Salva")
                        ElseIf .Retorno = 0 Then
                            cmdExcApar.Enabled = False
                            sExibeApar()
                        End If
                    End With
				Case CPLST.bcPais
					txCampo(3).Text = .Retorno1
					txCampo(2).Text = .Retorno2
					txeCampo(23).Text = .Retorno3


				Case CPLST.bcPaisOrigem
					txCampo(26).Text = .Retorno1
					txCampo(25).Text = .Retorno2
					txeCampo(30).Text = .Retorno3
					
                Case CPLST.bcTpLograd
                    txCampo(72).Text = .Retorno1
                    lblTxCampo72.Caption = .Retorno2

                Case CPLST.bcPaisRFB
                    txCampo(67).Text = .Retorno1
                    lblPaisRFB.Caption = .Retorno2

                Case CPLST.bcRacaCor
                    txCampo(73).Text = .Retorno1
                Case CPLST.dmRaca
                    txCampo(86).Text = .Retorno1

                Case CPLST.bcRacaCorE
                    txCampo(88).Text = .Retorno1
                    lblRacaCor.Caption = .Retorno2

                Case CPLST.bcSindic
                    txCampo(90).Text = .Retorno1
                    lblSindicato.Caption = .Retorno2

                Case CPLST.AQbcVaga
                    txCampo(92).Text = .Retorno1
                    txCampo(91).Text = .Retorno2
                    txeCampo(37).Text = .Retorno3

                Case CPLST.AQbcCid
                    txCampo(92).Text = .Retorno1

                Case CPLST.bcGenero
                    txCampo(93).Text = .Retorno1
                Case CPLST.bcOrientacaoSex
                    txCampo(95).Text = .Retorno1

			End Select
		End With
		
		' The cancelled-selection path at the top restores the pointer too, so every exit leaves
		' the default cursor.
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' Picklist errors go to the shared error handler under the "Picklist" caption. The pointer is
	''' reset so the cursor is not left changed after the failure.
	''' </summary>
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	Private Sub txCampo_Change(ByRef Index As Short)
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
			
			' Boxes 0 and 12 are the only ones that set AltNome.
			If Index = 0 Or Index = 12 Then
				AltNome = True
			End If
			
			' Changing a code clears its description label, so the label never shows the text of
			' an old code. For example, typing in box 4 blanks lblEstCiv until Enter or the
			' picklist fills it again.
			Select Case Index
				
				Case 4
					lblEstCiv.Caption = ""
				Case 5
					lblNacion.Caption = ""
				Case 6
					lblGrauInstr.Caption = ""
				Case 14
					lblEsp.Caption = ""
				Case 18
					lblNacMae.Caption = ""
				Case 67
					lblPaisRFB.Caption = ""
				Case 20
				Case 21
					lblNacPai.Caption = ""
                Case 88
                    lblRacaCor.Caption = ""
                Case 72
                    lblTxCampo72.Caption = ""
                Case 90
                    lblSindicato.Caption = ""
			End Select
		End If
	End Sub
	
	Private Sub txCampo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)
		
		Dim sDescr As String
		
		sDescr = ""
		
		Select Case Index
			
			' In boxes 51, 52 and 56, Enter is discarded and a typed period becomes a comma.
			' Because KeyAscii is then 0, the Enter lookup below never runs for these boxes.
			Case 51, 52, 56
				If KeyAscii = eTeclas.KEY_RETURN Then
					KeyAscii = 0
				End If
				If KeyAscii = eTeclas.KEY_PONTO Then
					KeyAscii = eTeclas.KEY_VIRGULA
				End If
				
		End Select
		
		
		If KeyAscii = eTeclas.KEY_RETURN Then
			' The box's Tag is the lookup key passed to CR_fGetDescrCarac, so only tagged boxes
			' are checked on Enter. Text is upper-cased before the lookup, and blank text is
			' skipped. An empty description shows message 24 and returns focus to the box.
			If txCampo(Index).Tag <> "" Then
				If Trim(txCampo(Index).Text) <> "" Then
                    txCampo(Index).Text = UCase(txCampo(Index).Text)
                    sDescr = oModObj.CR_fGetDescrCarac(CStr(txCampo(Index).Tag), txCampo(Index).Text)
					If sDescr = "" Then
						Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
						txCampo(Index).SetFocus()
					Else
						' Tagged boxes with no case here are validated only; no label is filled.
						Select Case Index
							
							Case 4
								lblEstCiv.Caption = sDescr
							Case 5
								lblNacion.Caption = sDescr
							Case 6
								lblGrauInstr.Caption = sDescr
							Case 14
								lblEsp.Caption = sDescr
							Case 18
								lblNacMae.Caption = sDescr
							Case 67
								lblPaisRFB.Caption = sDescr
							Case 21
								lblNacPai.Caption = sDescr
                            Case 88
                                lblRacaCor.Caption = sDescr
                            Case 72
                                lblTxCampo72.Caption = sDescr
                            Case 90
                                lblSindicato.Caption = sDescr
						End Select
					End If
				End If
			Else
                ' Box 90 without a Tag resolves its name through CR_fGetNomeSind instead. This
                ' call does not show the error message.
                If Index = 90 Then
                    If Trim(txCampo(Index).Text) <> "" Then
                        lblSindicato.Caption = oModObj.CR_fGetNomeSind(txCampo(Index).Text)
                    End If
                End If
			End If
		End If
		
	End Sub
	
	Private Sub txCampo_LostFocus(ByRef Index As Short)
		
		Select Case Index
			
			' These six boxes are upper-cased when they lose focus, whether or not Enter was
			' pressed.
			Case 3, 26, 31, 47, 40, 35
				txCampo(Index).Text = UCase(txCampo(Index).Text)
				
		End Select
		
	End Sub
	
	Private Sub txeCampo_Change(ByRef Index As Short)
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub
	
    Private Sub txeCampo_KeyDown(ByRef Index As Short, ByRef KeyCode As Short, ByRef Shift As Short)
        ' On Error Resume Next means a failing lookup or focus call here raises nothing, and the
        ' handler just continues.
        On Error Resume Next
        Dim Ret As String = ""

        If KeyCode = eTeclas.KEY_RETURN Then
            Select Case Index
                Case 3, 20
                    Ret = oModObj.GetTextBoxValue(txeCampo(Index))
                    ' The value from GetTextBoxValue must be exactly 11 characters before
                    ' CR_fCalcDgCPF is called. Any other length, for example 10, shows the same
                    ' message 275 without calling it. Both failure paths put focus back in the
                    ' box.
                    If Len(Ret) = 11 Then
                        If CR77Lib.oLib.CR_fCalcDgCPF(Ret) = False Then
                            Call oErr.CR_Msg(275, MsgBoxStyle.Information, "Crítica")
                            txeCampo(Index).SetFocus()
                        End If
                    Else
                        Call oErr.CR_Msg(275, MsgBoxStyle.Information, "Crítica")
                        txeCampo(Index).SetFocus()
                    End If
                Case 12
                    ' Box 12 follows the same 11-character rule, but uses CR_fCalcDgPIS and the
                    ' critical message 277.
                    Ret = oModObj.GetTextBoxValue(txeCampo(12))
                    If Len(Ret) = 11 Then
                        If CR77Lib.oLib.CR_fCalcDgPIS(Ret) = False Then
                            Call oErr.CR_Msg(277, MsgBoxStyle.Critical, "Crítica")
                            txeCampo(12).SetFocus()
                        End If
                    Else
                        Call oErr.CR_Msg(277, MsgBoxStyle.Critical, "Crítica")
                        txeCampo(12).SetFocus()
                    End If
                Case 6
                    ' The street text in box 22 and the value of box 6 go to
                    ' CR_f77BuscaLogradouro, which fills I_LogrCep. When it returns True, it
                    ' overwrites street type, street name, district, city, state and municipality
                    ' code.
                    If CR_f77BuscaLogradouro(txCampo(22).Text, oModObj.GetTextBoxValue(txeCampo(6)), I_LogrCep) Then
                        txCampo(72).Text = I_LogrCep.TpLogr
                        ' Setting box 72 just fired txCampo_Change, which blanked lblTxCampo72.
                        ' The label is filled after that, with the TPLOGRAD description.
                        lblTxCampo72.Caption = oModObj.CR_fGetDescrCarac("TPLOGRAD", txCampo(72).Text)
                        txCampo(22).Text = I_LogrCep.NoLogr
                        txCampo(58).Text = I_LogrCep.Bairro
                        txCampo(25).Text = I_LogrCep.Cidade
                        txCampo(26).Text = I_LogrCep.UnidFed
                        txeCampo(30).Text = I_LogrCep.CodMun
                    End If
            End Select
        End If
	End Sub
	
	
	Private Sub txeDataEmissao_Change() Handles txeDataEmissao.Change
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub
	
	
	Private Sub txeVectoPassaporte_Change() Handles txeVectoPassaporte.Change
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub
	
	Private Sub txeVectoVisto_Change() Handles txeVectoVisto.Change
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
			
			' Visa-type options are cleared only when both the visa number and the expiry are
			' empty. txNroVisto_Change runs the same test, so clearing whichever field is emptied
			' last resets all three options.
			If Trim(txNroVisto.Text) = "" And oModObj.GetTextBoxValue(txeVectoVisto) = "" Then
				opTpVistoOrc(0).Value = False
				opTpVistoOrc(1).Value = False
				opTpVistoOrc(2).Value = False
			End If
		End If
	End Sub
	
	Private Sub txLoginPadrao_Change() Handles txLoginPadrao.Change
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' Enter, period and comma are all discarded, so none of them reaches txMatric.
	''' </summary>
	Private Sub txMatric_KeyPress(ByRef KeyAscii As Short) Handles txMatric.KeyPress
		
		If KeyAscii = eTeclas.KEY_RETURN Then
			KeyAscii = 0
		End If
		
		If KeyAscii = eTeclas.KEY_PONTO Then
			KeyAscii = 0
		End If
		
		If KeyAscii = eTeclas.KEY_VIRGULA Then
			KeyAscii = 0
		End If
		
	End Sub
	
	
	Private Sub txNroPassaporte_Change() Handles txNroPassaporte.Change
		
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
		
	End Sub
	
	
	Private Sub txNroVisto_Change() Handles txNroVisto.Change
		
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
			
			' Same both-empty test as txeVectoVisto_Change, run from the other visa field.
			If Trim(txNroVisto.Text) = "" And oModObj.GetTextBoxValue(txeVectoVisto) = "" Then
				opTpVistoOrc(0).Value = False
				opTpVistoOrc(1).Value = False
				opTpVistoOrc(2).Value = False
			End If
		End If
		
	End Sub
	
	
	Private Sub txPrazoValidadeSenha_Change() Handles txPrazoValidadeSenha.Change
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub
	
	Private Sub txUsrID_Change() Handles txUsrID.Change
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
			' A new user ID clears the password. That clear also fires txUsrPwd_Change while not
			' loading, so AlterouSenha is set from both handlers.
			txUsrPwd.Text = ""
			' The term of 120 is filled in only while the validity box is unchecked. A term the
			' user has already chosen is kept.
			If chkValidadeSenha.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked Then
				txPrazoValidadeSenha.Text = 120
			End If
			AlterouSenha = True
		End If
	End Sub
	
    Private Sub txUsrPwd_Change() Handles txUsrPwd.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            AlterouSenha = True
        End If
    End Sub

    ''' <summary>
    ''' The requisition and vacancy numbers are saved even when the vacancy is 0, which is the case
    ''' this handler treats as no linked requisition. I_UtilObrigReqPessoal = 1 picks the stronger
    ''' message. Errors show through CR_s77ExibeMsg and resume at RV_Exit, so the pointer is always
    ''' reset.
    ''' </summary>
    Private Sub fCadRV_Selecao(ByVal RequiVaga As o77RequisVaga) Handles fCadRV.Selecao
        On Error GoTo RV_Trap

        lNroRequisicao = RequiVaga.NroRequisicao
        lNroVaga = RequiVaga.NroVaga

        If lNroVaga = 0 Then
            If I_UtilObrigReqPessoal = 1 Then
                MsgBox("Não há Processo Seletivo com Requisição de Pessoal vinculado a este candidato.", MsgBoxStyle.Critical, "Crítica")
            Else
                MsgBox("Admissão sem Vínculo comRequisição de Pessoal", MsgBoxStyle.Critical, "Crítica")
            End If
        End If
RV_Exit:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub
RV_Trap:

        Call CR_s77ExibeMsg(Err(), "Operação")
        Resume RV_Exit

    End Sub

    ''' <summary>
    ''' Check-box clicks only mark the record as edited, following the same loading rule as the text
    ''' boxes.
    ''' </summary>
    Private Sub chkAprovaAQ_Click() Handles chkAprovaAQ.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub chkAprovaVaga1_Click() Handles chkAprovaVaga1.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub chkAdminDash_Click() Handles chkAdminDash.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbDesfaz, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTbConfirma, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

End Class
