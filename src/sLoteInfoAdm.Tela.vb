Option Strict Off
Option Explicit On

Imports VBLibrary
Imports VBLibrary.VBRUN

' Screen states, save and operation buttons (cmdoper: 0 Sai, 1 Inclui, 2 Exclui, 3 Cancela, 4 Salva)
' of the batch screen of Admissão Coletiva, as its twin f77LoteInfoAdm does them with its toolbar.
Partial Friend Class sLoteInfoAdm
	Inherits VBLibrary.VB6Form

	''' <summary>
	''' Shows the screen in one of three states: 1 a new batch (empty fields, Salva/Cancela), 2 no
	''' batch (empty table or batch deleted: only Inclui), 3 the batch S_ZenbeTra.sCodLote read from
	''' LOTE_INFO_ADM (Inclui/Exclui; an edit switches to mode 2).
	''' </summary>
	Private Sub sMostraTela(ByVal pModo As Short)
		Dim i As Short

		On Error GoTo Trata_Erro
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		lfLoading = True

		Select Case pModo
			Case 1 ' Inclusão
				Call sLimpaCampos()
				lfTbVz = 0
				S_ZenbeTra.S_Filhacad(1).Modo = 1
				S_ZenbeTra.S_Filhacad(1).Status = 0
				lCodPessoaSup = -1
				txCampo(0).Enabled = True
				Call sBotoes(False, False, True)
				SSTab1.Tab = 0

			Case 2 ' Sem lote
				Call sLimpaCampos()
				lfTbVz = True
				S_ZenbeTra.S_Filhacad(1).Modo = 0
				S_ZenbeTra.S_Filhacad(1).Status = 0
				lCodPessoaSup = -1
				txCampo(0).Enabled = False
				Call sBotoes(True, False, False)

			Case 3 ' Consulta
				Call sMontaSql(1)
				LIA_ds = CR77LibLogin.HSIS.BDConexao.Execute(Sql)
				If LIA_ds.EOF Then
					lfLoading = 0
					Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
					Call sMostraTela(2)
					Exit Sub
				End If
				Call sLimpaCampos()
				Call sMostraCamposLote(LIA_ds, txCampo, txeCampo, chkOpc, opOpc)
				lblEmpresa.Caption = fCampo("empRazaoSocial")
				lblFilial.Caption = fCampo("filNomeFilial")
				lsCodLotac = fCampo("liaCodLotacao")
				txCampo(4).Text = VB6Methods.Format6(lsCodLotac, "!" & Lotacformat, 0, 0)
				lblLotac.Caption = fCampo("lotDenominacao")
				lblTipoPessoa.Caption = fCampo("tppDenominacao")
				lblBanco.Caption = fCampo("bcoNomeBanco")


				lCodPessoaSup = Val(fCampo("liaCodPessoaSuperv"))

				' The job brings its group, salary table and levels; the stored level is selected.
				sCodCargo = fCampo("liaCodCargo")
				txCampo(28).Text = sCodCargo
				iNroNivel = Val(fCampo("liaNivelSalarial"))
				If sCodCargo <> "" Then Call sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
				txCampo(33).Text = fCampo("liaValorSalario")

				lfTbVz = 0
				S_ZenbeTra.S_Filhacad(1).Modo = 0
				S_ZenbeTra.S_Filhacad(1).Status = 0
				txCampo(0).Enabled = False
				Call sBotoes(True, True, False)
		End Select

		For i = 0 To 2
			lfloadingMsk(i) = -1
		Next
		lfLoading = 0
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		On Error Resume Next
		If pModo = 1 Then txCampo(0).SetFocus()
		Exit Sub

Trata_Erro:
		lfLoading = 0
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
	End Sub

	''' <summary>
	''' Writes the screen to LOTE_INFO_ADM: an insert in mode 1 (new batch), an update otherwise.
	''' Code and name are required. The saved batch is then shown again (state 3).
	''' </summary>
	Private Sub sSalvaLote()
		Dim i As Short

		On Error GoTo Trata_Erro

		If Trim(txCampo(0).Text) = "" Then
			Call sSetaFoco(0, 0, 13)
			Exit Sub
		End If
		If Trim(txCampo(1).Text) = "" Then
			Call sSetaFoco(0, 1, 13)
			Exit Sub
		End If
		' The screen lists only batches with company, branch and person type (its query joins them).
		For i = 2 To 5
			If i <> 4 And Trim(txCampo(i).Text) = "" Then
				Call sSetaFoco(0, i, 13)
				Exit Sub
			End If
		Next
		Call Salario()
		If Not VB6Methods.IsNumeric6(txCampo(33).Text) Or Trim(txCampo(34).Text) = "" Then Exit Sub

		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

		With oLoteInfo
			.CodLote = Trim(txCampo(0).Text)
			.BuscaChave()
			Call sGravaCamposLote(oLoteInfo, txCampo, txeCampo, chkOpc, opOpc)
			.CodLotacao = lsCodLotac
			.CodTabSalarial = sCodTabela
			.DtVigTabSal = dDataVigencia
			.NivelSalarial = iNroNivel
			.CodClasse = sCodClasse
			.IdEnqTab = IIf(cbNiveis.Enabled, 1, 0)
			.CodPessoaSuperv = IIf(lCodPessoaSup > 0, lCodPessoaSup, 0)

			.Salva(IIf(S_ZenbeTra.S_Filhacad(1).Modo = 1, 1, 2))
			If .Retorno = 15 Then
				Call CR77Lib.oErr.CR_Msg(15, 16, "Salva")
				GoTo Saida
			ElseIf .Retorno <> 0 Then
				GoTo Saida
			End If
		End With

		S_ZenbeTra.sCodLote = Trim(txCampo(0).Text)
		S_ZenbeTra.S_Filhacad(1).Status = 0
		Call sMostraTela(3)

Saida:
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub

Trata_Erro:
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Salva", 0)
		Resume Saida
	End Sub

	''' <summary>The operation buttons: 0 Sai, 1 Inclui, 2 Exclui, 3 Cancela, 4 Salva.</summary>
	Private Sub cmdoper_Click(ByRef Index As Short)
		On Error GoTo Trata_Erro
		Select Case Index
			Case 0
				VBLibrary.VB6Methods.Unload6(Me)
			Case 1
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crINC, 0) = False Then Exit Sub
				Call sMostraTela(1)
			Case 2
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, P_excluir, 0) = False Then Exit Sub
				If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") <> vbYes Then Exit Sub
				With oLoteInfo
					.CodLote = S_ZenbeTra.sCodLote
					.Exclui()
				End With
				S_ZenbeTra.sCodLote = ""
				Call sMostraPrimeiro()
			Case 3
				S_ZenbeTra.S_Filhacad(1).Status = 0
				If S_ZenbeTra.S_Filhacad(1).Modo = 1 Or S_ZenbeTra.sCodLote = "" Then
					Call sMostraPrimeiro()
				Else
					Call sMostraTela(3)
				End If
			Case 4
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crINC, 0) = False Then Exit Sub
				Call sSalvaLote()
		End Select
		Exit Sub
Trata_Erro:
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
	End Sub

	''' <summary>Shows the first batch of the table, or the empty screen when there is none.</summary>
	Private Sub sMostraPrimeiro()
		Call sMontaSql(0)
		LIA_ds = HSIS.BDConexao.Execute(Sql)
		If LIA_ds.EOF Then
			Call sMostraTela(2)
		Else
			S_ZenbeTra.sCodLote = LIA_ds.Fields("liaCodLote").Value
			Call sMostraTela(3)
		End If
	End Sub

	''' <summary>Shows Inclui, Exclui and the pair Salva/Cancela.</summary>
	Private Sub sBotoes(ByVal pInclui As Boolean, ByVal pExclui As Boolean, ByVal pSalva As Boolean)
		cmdoper(1).Visible = pInclui
		cmdoper(2).Visible = pExclui
		cmdoper(3).Visible = pSalva
		cmdoper(4).Visible = pSalva
		cmdoper(3).Enabled = True
		cmdoper(4).Enabled = True
	End Sub

	''' <summary>The column of the current LOTE_INFO_ADM row as text ("" for NULL).</summary>
	Private Function fCampo(ByVal pNome As String) As String
		fCampo = fCampoLote(LIA_ds, pNome)
	End Function

End Class
