' Handles the field events of the batch admission-information form. The picklist PL1 reports a
' choice through PL1_Change, which copies the returned code and description into the matching
' txCampo box and label, or reloads plan bands and cargo data. Typing into a txCampo or txeCampo
' box puts the form into edit mode through S_ZenbeTra.S_Filhacad(1).Modo and the toolbar buttons.
' Enter validates a coded box against its Tag. The person-type box loads its record and turns tabs
' on or off. The shared lfLoading flag must be set around programmatic fills so that the change
' handlers treat them as loads, not user edits.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary

Partial Friend Class f77LoteInfoAdm
	Inherits VBLibrary.VB6Form

	''' <summary>
	''' Per-box flags for the txeCampo array, indexes 0 to 9; a nonzero entry makes txeCampo_Change
	''' ignore the change, and txeCampo_GotFocus clears it.
	''' </summary>
	Dim lfloadingMsk(9) As Short
	
	''' <summary>
	''' txCampo_Change declares its own local Sql, which hides this field inside that method.
	''' </summary>
	Dim Sql As String = ""
	
	Dim LotacMask As String = ""
	''' <summary>
	''' Format applied with a leading "!" when the lotation code is shown in txCampo(crLotaPessoa).
	''' </summary>
	Dim Lotacformat As String = ""
	''' <summary>
	''' Raw lotation code as the picklist returned it, kept apart from the formatted text in the
	''' box.
	''' </summary>
	Dim lsCodLotac As String = ""
	
	Dim CtaCorrformat As String = ""
	Dim CtaCorrmask As String = ""
	
	Dim CtaFGTSformat As String = ""
	Dim CtaFGTSmask As String = ""
	
	''' <summary>
	''' Index of the txCampo box that holds the lotation code.
	''' </summary>
	Const crLotaPessoa As Byte = 4
	'Válidos para a tabela PESSOA_GRATIFICAÇÃO_EXTRA
	Dim oGratPess As New oGratPess
	'Válidos para a tabela TIPO_PESSOA
	Private WithEvents oTpPess As New o77TipoPessoa
	'Válidos para a tabela LOTE_INFORMACAO_ADMISSAO
	Dim WithEvents oLoteInfo As New oLoteInfoAdm
	
	Dim lsUsrPrivInd As String = ""
	
	Private WithEvents oCmpUsuAdm As New oCmpUsuAdm
	
	Private WithEvents oPlanoValor As New oPlanoValor
	Private WithEvents oBnfOpAdm As New oBnfOpAdm
	
	Dim sCodGrupo As String = ""
	Dim sCodClasse As String = ""
	Dim sCodTabela As String = ""
	Dim sCodSindicato As String = ""
	Private sCodCargo As String = ""
	''' <summary>
	''' When this trims to "1", PL1_Change takes the cargo's group code from PL1.Retorno3; otherwise
	''' it passes an empty group code.
	''' </summary>
	Dim sVincMultplGRupoCargo As String = ""
	
	'usado para pegar o cod do grupo que o cargo selecionado pertence
	Dim sCodGrupoCad As String = ""
	
	''' <summary>
	''' Status False means the picklist came back without a usable choice. Only the indices in the
	''' first case list still go on to the filling step below. For the others, aCodPlano cancels the
	''' plan edit, the two lodging and subcontractor lists clear their box and label, and the method
	''' leaves with the cursor reset.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

		If Status = False Then
			Select Case Indice
				Case ePList.BancoPlist, ePList.RacaCorPlist, ePList.cCodNiveis, ePList.BancoFGTS, ePList.cCodGrauInstr, ePList.NaciPlist, ePList.EstPlist, ePList.aUnNegocio
					'Segue para o tratamento do retorno
				Case Else
					Select Case Indice
						Case ePList.aCodPlano
							cmdCancela_Click()
						Case ePList.tNomeAlojamento
							txCampo(30).Text = ""
							lblNomeAlojamento.Caption = ""
						Case ePList.tNomeSubContratado
							txCampo(31).Text = ""
							lblNomeSubContratado.Caption = ""
					End Select
					MousePointer = 0
					Exit Sub
			End Select
		End If

        ' Most cases copy PL1.Retorno1 (the code) into the picklist's box and PL1.Retorno2 (its
        ' description) into the matching label.
        Select Case Indice
            Case ePList.cCodLotac
                lsCodLotac = PL1.Retorno1
                txCampo(crLotaPessoa).Text = VB6Methods.Format6(lsCodLotac, "!" & Lotacformat, 0, 0)
                lblLotac.Caption = PL1.Retorno2
            Case ePList.cCodTpContr
                txCampo(15).Text = PL1.Retorno1
                lblTpContr.Caption = PL1.Retorno2
            Case ePList.cCodMotivo
                txCampo(16).Text = PL1.Retorno1
                lblMotivo.Caption = PL1.Retorno2
            Case ePList.cCodTpSal
                txCampo(17).Text = PL1.Retorno1
                lblTpSal.Caption = PL1.Retorno2
            Case ePList.cCodReceb
                txCampo(18).Text = PL1.Retorno1
                lblCdReceb.Caption = PL1.Retorno2
            Case ePList.cCodGrps
                txCampo(19).Text = PL1.Retorno1
                lblCdGrps.Caption = PL1.Retorno2
            Case ePList.cCodMaoObra
                txCampo(20).Text = PL1.Retorno1
                lblMaoObra.Caption = PL1.Retorno2
            Case ePList.BancoPlist
                txCampo(21).Text = PL1.Retorno1
                lblBanco.Caption = PL1.Retorno2
            Case ePList.RacaCorPlist
                txCampo(38).Text = PL1.Retorno1
                lblRacaCor.Caption = PL1.Retorno2
            Case ePList.TpBenefPlist
                txCampo(29).Text = PL1.Retorno1
                lblTpBenef.Caption = PL1.Retorno2
            Case ePList.SindPlist
                txCampo(25).Text = PL1.Retorno1
                lblSind.Caption = PL1.Retorno2
            Case ePList.HorarPlist
                txCampo(26).Text = PL1.Retorno1
                lblHorar.Caption = PL1.Retorno2
            Case ePList.cCodNiveis
                txCampo(14).Text = PL1.Retorno1
            Case ePList.aLocDidLote
                S_ZenbeTra.sCodLote = PL1.Retorno1
                ' lfLoading stays True while the lot code and name are written, so the change
                ' handlers do not treat the fill as a user edit. The screen mode then depends on
                ' whether a lot code came back: 2 when empty, 3 otherwise.
                lfLoading = True
                txCampo(0).Text = PL1.Retorno1
                txCampo(1).Text = PL1.Retorno2
                lfLoading = 0
                If S_ZenbeTra.sCodLote = "" Then
                    sMostraTela(2)
                Else
                    sMostraTela(3)
                End If
            Case ePList.CodCargo
                'Cargo do Cadastro de Cargos
                If CRObsoletas.P_tbsParGbl4 = 1 AndAlso Trim(txCampo(25).Text) = "" Then
                    CR77Lib.oErr.CR_Msg(346, MsgBoxStyle.Critical, "Código do Sindicato")
                    MousePointer = 0
                    SSTab1.Tab = 3
                    Exit Sub
                Else
                    txCampo(28).Text = PL1.Retorno1
                    sCodCargo = txCampo(28).Text
                    ' iNroNivel is reset before sBuscaDadosCargo reloads the cargo data for the
                    ' new code.
                    iNroNivel = 0
                    
                    If Trim(sVincMultplGRupoCargo) <> "1" Then
                        sCodGrupoCad = ""
                        sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
                    Else
                        sCodGrupoCad = PL1.Retorno3
                        sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
                    End If
                    lblCargo.Caption = PL1.Retorno2
                End If
                ' Runs on both branches, so a rejected choice copies the label's current caption
                ' unchanged.
                S_ZenbeTra.P_crgDenominacao = lblCargo.Caption
            Case ePList.cHistAdm
                txCampo(34).Text = PL1.Retorno1
                lblHistAdm.Caption = PL1.Retorno2
            Case ePList.cCodTpAdm_RAIS
                txCampo(35).Text = PL1.Retorno1
                lblTpAdmRAIS.Caption = PL1.Retorno2
            Case ePList.cCodTpSal_RAIS
                txCampo(36).Text = PL1.Retorno1
                lblTpSalRAIS.Caption = PL1.Retorno2
            Case ePList.cVinculo
                txCampo(37).Text = PL1.Retorno1
                lblVinculo.Caption = PL1.Retorno2
            Case ePList.cTpAdm_FGTS
                txCampo(39).Text = PL1.Retorno1
                lblTpAdmFGTS.Caption = PL1.Retorno2
            Case ePList.BancoFGTS
                txCampo(40).Text = PL1.Retorno1
                lblBancoFGTS.Caption = PL1.Retorno2
            Case ePList.cTpAdm_CAGED
                txCampo(41).Text = PL1.Retorno1
                lblTpAdmCAGED.Caption = PL1.Retorno2
            Case ePList.EmpPlist
                txCampo(2).Text = PL1.Retorno1
                lblEmpresa.Caption = PL1.Retorno2
            Case ePList.FilPlist
                txCampo(3).Text = PL1.Retorno1
                lblFilial.Caption = PL1.Retorno2
            Case ePList.tpessPlist
                txCampo(5).Text = PL1.Retorno1
                If txCampo(5).Text = PL1.Retorno1 Then
                    lblTipoPessoa.Caption = PL1.Retorno2
                End If
            Case ePList.cCodGrauInstr
                txCampo(8).Text = PL1.Retorno1
                lblGrauInstr.Caption = PL1.Retorno2
            Case ePList.NaciPlist
                txCampo(7).Text = PL1.Retorno1
                lblNacion.Caption = PL1.Retorno2
            Case ePList.EstPlist
                txCampo(6).Text = PL1.Retorno1
                lblEstCiv.Caption = PL1.Retorno2
            Case ePList.Domic_Pessoa_CodCidade
                txCampo(22).Text = PL1.Retorno1
            Case ePList.cCodAlojamento
                txCampo(24).Text = PL1.Retorno1
            Case ePList.aCodBenef
                txCodBenef.Text = PL1.Retorno1
                lblBenef.Caption = PL1.Retorno2
            Case ePList.aCodPlano
                txCodPlano.Text = PL1.Retorno1
                lblPlano.Caption = PL1.Retorno2
                ' The band combo is rebuilt from oPlanoValor for the current company, benefit,
                ' plan and beneficiary type. MontaSet(1) reads the first row and LeProximo reads
                ' each next one, while Retorno is 0. If the first read returns 1, nothing is
                ' listed: message 540 is shown, the screen is cleared with lfLoading set, and
                ' saving is disabled.
                cbFaixa.Enabled = True
                cbFaixa.Clear()
                With oPlanoValor
                    .CodEmpresa = CR77Lib.P_EmpBenef
                    .CodBeneficio = txCodBenef.Text
                    .CodPlano = txCodPlano.Text
                    .TipoBeneficiario = txBeneficiario.Text
                    .MontaSet(1)
                    If .Retorno = 1 Then
                        CR77Lib.oErr.CR_Msg(540, MsgBoxStyle.Critical, "Crítica")
                        lfLoading = True
                        sLimpaTela(False)
                        cmdSalva.Enabled = False
                        MousePointer = 0 'Volta ao normal
                        Exit Sub
                    End If
                    Do While .Retorno = 0
                        ' For example, NroFaixa 2 with Valor 1234.5 gives "Faixa 2 - (Valor:
                        ' 1,234.50000)"; the separators follow the current culture.
                        cbFaixa.AddItem("Faixa " & CStr(.NroFaixa) & " - (Valor: " & VB6Methods.Format6(.Valor, "#,##0.00000", 0, 0) & ")", -1)
                        .LeProximo()
                    Loop 
                    ' The first band is preselected only when at least one was loaded.
                    If cbFaixa.ListCount > 0 Then
                        cbFaixa.ListIndex = 0
                    End If
                End With 
            Case ePList.aCodBnfOpcrg
                ' The beneficiary code chosen must equal the beneficiary type already in
                ' txCampo(29), which TpBenefPlist fills; otherwise the choice is refused.
                If Trim(txCampo(29).Text) <> PL1.Retorno1 Then
                    VB6Methods.MsgBox6("O tipo escolhido é diferente do tipo de beneficiário do lote!", MsgBoxStyle.Critical, Nothing)
                    MousePointer = 0 'Volta ao normal
                    Exit Sub
                End If
                txBeneficiario.Text = PL1.Retorno1
                lblBeneficiario.Caption = PL1.Retorno2
            Case ePList.RepassePLIst
                ' Both of these lists store the description, Retorno2, rather than the code.
                txRepasse.Text = PL1.Retorno2
            Case ePList.aUnNegocio
                txUnNeg.Text = PL1.Retorno2
            Case ePList.tNomeAlojamento
                txCampo(30).Text = PL1.Retorno1
                lblNomeAlojamento.Caption = PL1.Retorno2
            Case ePList.tNomeSubContratado
                txCampo(31).Text = PL1.Retorno1
                lblNomeSubContratado.Caption = PL1.Retorno2
        End Select
		
		MousePointer = 0
	End Sub
	
	''' <summary>
	''' Picklist errors go to the shared error handler with the source "Picklist", and the cursor is
	''' restored.
	''' </summary>
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		MousePointer = 0 'vbDefault
	End Sub
	
    ''' <summary>
    ''' Tabs 5, 8 and 9 rebuild their grids each time they are clicked.
    ''' </summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
		If SSTab1.Tab = 5 Then
			sMontaGrid()
		End If
		
		If SSTab1.Tab = 8 Then
			sMostraGrid()
		End If
		
		If SSTab1.Tab = 9 Then
			sMostraGridBenef()
		End If
	End Sub
	
	''' <summary>
	''' Unlocks picklist button 30 only for user edits made while lfModoEdicao is 1.
	''' </summary>
	Private Sub txBeneficiario_Change() Handles txBeneficiario.Change
		If Not lfLoading And lfModoEdicao = 1 Then
			cmdPlist(30).Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Index 0 (lot code) and any change made while lfLoading or lfTbVz is set are ignored. The
	''' first user edit outside Modo 1 sets Modo 2, shows Save and Cancel, and hides Delete and
	''' Include.
	''' </summary>
	Private Sub txCampo_Change(ByRef Index As Short)
		
		Dim Sql As String = ""
		
		If Index = 0 Then Exit Sub
		If (lfLoading Or lfTbVz) Then Exit Sub
		If S_ZenbeTra.S_Filhacad(1).Modo <> 1 Then
			S_ZenbeTra.S_Filhacad(1).Modo = 2
			Call CRTBAR1.CR_SetBotao(crTBSalvar, crVisible)
			Call CRTBAR1.CR_SetBotao(crTBExcluir, crEscondido)
			Call CRTBAR1.CR_SetBotao(crTBCancelar, crVisible)
			Call CRTBAR1.CR_SetBotao(crTBIncluir, crEscondido)
		End If
		
		' Clearing a code box blanks its description label. Indices 19, 32, 33, 34 and 40 are in
		' the outer list but have no inner case, so their labels stay as they are.
		If Trim(txCampo(Index).Text) = "" Then
            Select Case Index
                Case 15, 16, 17, 18, 19, 20, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41
                    Select Case Index
                        Case 15
                            lblTpContr.Caption = ""
                        Case 16
                            lblMotivo.Caption = ""
                        Case 17
                            lblTpSal.Caption = ""
                        Case 18
                            lblCdReceb.Caption = ""
                        Case 20
                            lblMaoObra.Caption = ""
                        Case 30
                            lblNomeAlojamento.Caption = ""
                        Case 31
                            lblNomeSubContratado.Caption = ""
                        Case 35
                            lblTpAdmRAIS.Caption = ""
                        Case 36
                            lblTpSalRAIS.Caption = ""
                        Case 37
                            lblVinculo.Caption = ""
                        Case 38
                            lblRacaCor.Caption = ""
                        Case 39
                            lblTpAdmFGTS.Caption = ""
                        Case 41
                            lblTpAdmCAGED.Caption = ""
                    End Select
            End Select
        End If
		
		' The person-type code is looked up through oTpPess; a nonzero Retorno means it was not
		' found, so message 45 is shown and the method leaves.
		If Index = 5 Then
			Sql = txCampo(5).Text
			' The error handler covers the rest of the lookup, and the Exit Sub before Busca_Err
			' keeps normal flow from falling into it.
			On Error GoTo Busca_Err
			MousePointer = 11
			
			With oTpPess
				.SetTotal = False 
				.CodTipoPessoa = Sql
                .MontaSet()
				If .Retorno <> 0 Then
					CR77Lib.oErr.CR_Msg(45, MsgBoxStyle.Critical, "Tipo de Pessoa")
					MousePointer = 0
					Exit Sub
				End If
				
                ' The lookup results are published on S_ZenbeTra for other code to read.
                S_ZenbeTra.P_colCodAgrupMatr = oTpPess.CodAgrupMatr
                S_ZenbeTra.P_colTipoPessoa = oTpPess.CodTipoPessoa
                S_ZenbeTra.P_colPesFisJur = oTpPess.TipoFisJur
                S_ZenbeTra.P_colPesFisCadastro = oTpPess.PesFisCadastro
				' A legal-person type (TipoFisJur 2) always forces PesFisCadastro to 2.
				If S_ZenbeTra.P_colPesFisJur = 2 Then
                    S_ZenbeTra.P_colPesFisCadastro = 2
				End If
                S_ZenbeTra.P_colTpPesExt = .CodTipoPessoa & "-" & .Denominacao
				MousePointer = 0
				
                ' Legal-person types are rejected: lfLoading is cleared, and clicking the Include
                ' button resets the form.
                If S_ZenbeTra.P_colPesFisJur = 2 Then
                    VB6Methods.MsgBox6("Pessoa Juridica não é contemplada por esta rotina", MsgBoxStyle.Information, _
                           "Admissão em Massa")
                    lfLoading = 0
                    Call CRTBAR1.CR_ClicaBotao(crTBIncluir)
                    Exit Sub
                Else

                    ' With PesFisCadastro 2, tabs 3, 6 and 7 are disabled, along with frEmprGer,
                    ' txCampo(33), frTabSalarial and frHistSal. Any other value re-enables tabs 0
                    ' to 7 and those frames.
                    If S_ZenbeTra.P_colPesFisCadastro = 2 Then
                        If S_ZenbeTra.P_colPesFisJur = 2 Then
                            SSTab1.TabEnabled(2) = False
                        Else
                            SSTab1.TabEnabled(3) = False
                            frEmprGer.Enabled = False
                        End If
                        If S_ZenbeTra.P_colPesFisJur = 2 Then
                            SSTab1.TabEnabled(3) = False
                        Else
                            txCampo(33).Enabled = False
                            frTabSalarial.Enabled = False
                            frHistSal.Enabled = False
                        End If
                        SSTab1.TabEnabled(6) = False
                        SSTab1.TabEnabled(7) = False
                    Else 'economico
                        SSTab1.TabEnabled(0) = True
                        SSTab1.TabEnabled(1) = True
                        SSTab1.TabEnabled(2) = True
                        SSTab1.TabEnabled(3) = True
                        SSTab1.TabEnabled(4) = True
                        SSTab1.TabEnabled(5) = True
                        SSTab1.TabEnabled(6) = True
                        SSTab1.TabEnabled(7) = True
                        frEmprGer.Enabled = True
                        If S_ZenbeTra.P_colPesFisJur = 2 Then
                            SSTab1.TabEnabled(3) = True
                        Else
                            frTabSalarial.Enabled = True
                            txCampo(33).Enabled = True
                            frHistSal.Enabled = True
                        End If
                    End If
                End If 

                ' Lets pending UI events run before lCodPessoa is read from P_colCodPessoa.
                VB6Methods.DoEvents6()
                lCodPessoa = S_ZenbeTra.P_colCodPessoa

                Caption = "Lote de Informações "
			End With 
			
			Exit Sub
Busca_Err: 
			' The error is reported with the source "Busca", and the cursor is restored.
			CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
			MousePointer = 0
		End If
	End Sub
	
	''' <summary>
	''' On Enter, a box with a Tag is validated. Its text is uppercased and looked up with
	''' CR_fGetDescrCarac using the Tag value. An empty description means the code is invalid:
	''' message 24 is shown and focus returns to the box. Otherwise the description goes to the
	''' box's label. Enter is swallowed for boxes 14, 21 and 41 only when their Tag is empty.
	''' </summary>
	Private Sub txCampo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)
        Dim sDescr As String = ""
		
		If KeyAscii = 13 Then
			If txCampo(Index).Tag <> "" Then
				If Trim(txCampo(Index).Text) <> "" Then
					txCampo(Index).Text = UCase(txCampo(Index).Text)
					sDescr = CR77Lib.oModObj.CR_fGetDescrCarac(VB6SpecialMethods.ByVal6(txCampo(Index).Tag), txCampo(Index).Text) 
					
					If sDescr = "" Then
                        CR77Lib.oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
						
						txCampo(Index).SetFocus()
						Exit Sub
					End If
					
					Select Case Index
						Case 6
                            lblEstCiv.Caption = sDescr
						Case 7
                            lblNacion.Caption = sDescr
						Case 8
                            lblGrauInstr.Caption = sDescr
						Case 15
                            lblTpContr.Caption = sDescr
						Case 16
                            lblMotivo.Caption = sDescr
						Case 17
                            lblTpSal.Caption = sDescr
						Case 18
                            lblCdReceb.Caption = sDescr
						Case 20
                            lblMaoObra.Caption = sDescr
						Case 30
                            lblNomeAlojamento.Caption = sDescr
						Case 31
                            lblNomeSubContratado.Caption = sDescr
						Case 34
                            lblHistAdm.Caption = sDescr
						Case 35
                            lblTpAdmRAIS.Caption = sDescr
						Case 36
                            lblTpSalRAIS.Caption = sDescr
						Case 37
                            lblVinculo.Caption = sDescr
						Case 38
                            lblRacaCor.Caption = sDescr
						Case 39
                            lblTpAdmFGTS.Caption = sDescr
						Case 41
                            lblTpAdmCAGED.Caption = sDescr
					End Select
				End If
            ElseIf Index = 14 Or Index = 21 Or Index = 41 Then
                'Códigos propositadamente auto-numerador
                KeyAscii = 0
			End If
		End If
	End Sub
	
	''' <summary>
	''' Leaving the lot-code box looks the code up with BuscaChave, unless the box is empty. A
	''' Retorno above 0 shows message 15 and switches to screen mode 3.
	''' </summary>
	Private Sub txCampo_LostFocus(ByRef Index As Short)
		If Index = 0 Then
			S_ZenbeTra.sCodLote = txCampo(0).Text
			If S_ZenbeTra.sCodLote <> "" Then
				With oLoteInfo
					.CodLote = S_ZenbeTra.sCodLote
					.BuscaChave() 
					If .Retorno > 0 Then
						CR77Lib.oErr.CR_Msg(15, MsgBoxStyle.Critical, "Salva")
						sMostraTela(3)
					End If
				End With 
			End If
		End If
	End Sub
	
	''' <summary>
	''' Benefit 001 sets the repasse to 272, and 013 or 015 copy their own code into it; any other
	''' code leaves txRepasse as it is. Setting txRepasse fires txRepasse_Change, which enables Save
	''' and Cancel unless lfLoading is set.
	''' </summary>
	Private Sub txCodBenef_Change() Handles txCodBenef.Change
		If Not lfLoading And lfModoEdicao = 1 Then
			cmdPlist(31).Enabled = True
		End If
		If txCodBenef.Text = "001" Then
			txRepasse.Text = "272" 'Repasse transporte
		End If
		If (txCodBenef.Text = "013" Or txCodBenef.Text = "015") Then
            txRepasse.Text = txCodBenef.Text
		End If
	End Sub
	
	''' <summary>
	''' A plan change outside loading enables Save and Cancel for the benefit entry.
	''' </summary>
	Private Sub txCodPlano_Change() Handles txCodPlano.Change
		If Not lfLoading Then
			cmdSalva.Enabled = True
			cmdCancela.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Handled only while the box's lfloadingMsk flag is 0. It enters edit mode the same way
	''' txCampo_Change does and sets S_Filhacad(1).Status. It then reapplies the input mask: box 0
	''' takes five digits, a dash and three digits, such as 12345-678, and boxes 1 to 3 take the
	''' pattern ##/##/####.
	''' </summary>
	Private Sub txeCampo_Change(ByRef Index As Short)
        If lfloadingMsk(Index) = 0 Then
            If S_ZenbeTra.S_Filhacad(1).Modo <> 1 Then
                S_ZenbeTra.S_Filhacad(1).Modo = 2
                Call CRTBAR1.CR_SetBotao(crTBSalvar, crVisible)
                Call CRTBAR1.CR_SetBotao(crTBExcluir, crEscondido)
                Call CRTBAR1.CR_SetBotao(crTBCancelar, crVisible)
                Call CRTBAR1.CR_SetBotao(crTBIncluir, crEscondido)
            End If
            S_ZenbeTra.S_Filhacad(1).Status = True
                Select Case Index
                    Case 0
                        Me.txeCampo(Index).Mask = "#####-###"
                    Case 1, 2, 3
                        Me.txeCampo(Index).Mask = "##/##/####"
                End Select
        End If
    End Sub
	
	
	Private Sub txeCampo_GotFocus(ByRef Index As Short)
        ' Clearing the flag on focus means later changes in this box count as user edits; False is
        ' stored as 0 in the Short array.
        lfloadingMsk(Index) = False
        Select Case Index
            Case 0
                Me.txeCampo(Index).Mask = "#####-###"
            Case 1, 2, 3
                Me.txeCampo(Index).Mask = "##/##/####"
        End Select
    End Sub
	
	''' <summary>
	''' Any repasse change outside loading enables Save and Cancel, including changes set by
	''' txCodBenef_Change.
	''' </summary>
	Private Sub txRepasse_Change() Handles txRepasse.Change
		If Not lfLoading Then
			cmdSalva.Enabled = True
			cmdCancela.Enabled = True
		End If
	End Sub
	
	Private Sub txUnNeg_Change() Handles txUnNeg.Change
		If Not lfLoading Then
			cmdSalva.Enabled = True
			cmdCancela.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Calls the base form constructor before InitializeComponents sets up the controls.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
End Class
