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
				txCampo(0).Text = fCampo("liaCodLote")
				txCampo(1).Text = fCampo("liaDenomLote")
				txCampo(2).Text = fCampo("liaCodEmpresa")
				lblEmpresa.Caption = fCampo("empRazaoSocial")
				txCampo(3).Text = fCampo("liaNroFilial")
				lblFilial.Caption = fCampo("filNomeFilial")
				lsCodLotac = fCampo("liaCodLotacao")
				txCampo(4).Text = VB6Methods.Format6(lsCodLotac, "!" & Lotacformat, 0, 0)
				lblLotac.Caption = fCampo("lotDenominacao")
				txCampo(5).Text = fCampo("liaTipoPessoa")
				lblTipoPessoa.Caption = fCampo("tppDenominacao")
				txCampo(6).Text = fCampo("liaEstadoCivil")
				txCampo(7).Text = fCampo("liaNacionalidade")
				txCampo(8).Text = fCampo("liaGrauInstrucao")
				txCampo(9).Text = fCampo("liaEndRua")
				txCampo(10).Text = fCampo("liaEndNumero")
				txCampo(11).Text = fCampo("liaEndComplem")
				txCampo(12).Text = fCampo("liaEndBairro")
				txCampo(13).Text = fCampo("liaEndCidade")
				txCampo(14).Text = fCampo("liaEndEstado")
				txCampo(15).Text = fCampo("liaTipoContrato")
				txCampo(16).Text = fCampo("liaMotivoContrato")
				txCampo(17).Text = fCampo("liaTipoSalario")
				txCampo(18).Text = fCampo("liaCodRecebimento")
				txCampo(19).Text = fCampo("liaCodGRPS")
				txCampo(20).Text = fCampo("liaCodMaoObra")
				txCampo(21).Text = fCampo("liaCodBancoPgto")
				lblBanco.Caption = fCampo("bcoNomeBanco")
				txCampo(22).Text = fCampo("liaCategTrab")
				txCampo(23).Text = fCampo("liaClasseContrib")
				txCampo(24).Text = fCampo("liaOcorrencia")
				txCampo(25).Text = fCampo("liaCodSindicato")
				txCampo(26).Text = fCampo("liaCodHorario")
				txCampo(27).Text = fCampo("liaDiasVlTransp")
				txCampo(34).Text = fCampo("liaMotivoHistSalario")
				txCampo(35).Text = fCampo("liaRAISTpAdmissao")
				txCampo(36).Text = fCampo("liaRAISTpSalario")
				txCampo(37).Text = fCampo("liaRAISTpVinculo")
				txCampo(38).Text = fCampo("liaRacaCor")
				txCampo(39).Text = fCampo("liaFGTSTpAdmissao")
				txCampo(40).Text = fCampo("liaFGTSCodBanco")
				txCampo(41).Text = fCampo("liaCAGEDTpAdmissao")
				txCampo(42).Text = fCampo("liaNroPontosBeneficio")

				' CEP and the two contract dates take their masks before the text.
				txeCampo(0).Mask = "#####-###"
				txeCampo(0).Text = fCampo("liaEndCEP")
				For i = 1 To 2
					txeCampo(i).Mask = "##/##/####"
				Next
				txeCampo(1).Text = fData("liaDtInicioContrato")
				txeCampo(2).Text = fData("liaDtTerminoContrato")

				chkOpc(0).Value = IIf(fCampo("liaGeraHistLot") = "1", 1, 0)
				chkOpc(2).Value = Val(fCampo("liaRAISPartcipa"))
				' Sex: "" not informed, "0" male, "1" female.
				chkOpc(1).Value = IIf(fCampo("liaSexo") = "", 0, 1)
				If fCampo("liaSexo") <> "" Then opOpc(IIf(fCampo("liaSexo") = "1", 1, 0)).Value = True
				' RAIS commission: 0 none, 1 pure, 2 mixed.
				Select Case Val(fCampo("liaRAISComissao"))
					Case 1 : opOpc(4).Value = True
					Case 2 : opOpc(5).Value = True
					Case Else : opOpc(6).Value = True
				End Select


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
			.DenomLote = txCampo(1).Text
			.CodEmpresa = txCampo(2).Text
			.NroFilial = Val(txCampo(3).Text)
			.CodLotacao = lsCodLotac
			.GeraHistLot = CStr(chkOpc(0).Value)
			.TipoPessoa = txCampo(5).Text
			.EstadoCivil = txCampo(6).Text
			.Nacionalidade = txCampo(7).Text
			.GrauInstrucao = txCampo(8).Text
			.EndRua = txCampo(9).Text
			.EndNumero = txCampo(10).Text
			.EndComplem = txCampo(11).Text
			.EndBairro = txCampo(12).Text
			.EndCidade = txCampo(13).Text
			.EndEstado = txCampo(14).Text
			.EndCEP = CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(0))
			.TipoContrato = txCampo(15).Text
			.MotivoContrato = txCampo(16).Text
			.TipoSalario = txCampo(17).Text
			.CodRecebimento = txCampo(18).Text
			.CodGRPS = Val(txCampo(19).Text)
			.CodMaoObra = txCampo(20).Text
			.CodBancoPgto = txCampo(21).Text
			.CategTrab = txCampo(22).Text
			.ClasseContrib = txCampo(23).Text
			.Ocorrencia = txCampo(24).Text
			.CodSindicato = txCampo(25).Text
			.CodHorario = txCampo(26).Text
			.DiasVlTransp = Val(txCampo(27).Text)
			.CodCargo = txCampo(28).Text
			.ValorSalario = CDbl(txCampo(33).Text)
			.MotivoHistSalario = txCampo(34).Text
			.RAISTpAdmissao = txCampo(35).Text
			.RAISTpSalario = txCampo(36).Text
			.RAISTpVinculo = txCampo(37).Text
			.RacaCor = txCampo(38).Text
			.FGTSTpAdmissao = txCampo(39).Text
			.FGTSCodBanco = txCampo(40).Text
			.CAGEDTpAdmissao = txCampo(41).Text
			.NroPontosBeneficio = Val(txCampo(42).Text)
			.DtInicioContrato = fDataTela(1)
			.DtTerminoContrato = fDataTela(2)
			.CodTabSalarial = sCodTabela
			.DtVigTabSal = dDataVigencia
			.NivelSalarial = iNroNivel
			.CodClasse = sCodClasse
			.IdEnqTab = IIf(cbNiveis.Enabled, 1, 0)
			.RAISPartcipa = chkOpc(2).Value
			If chkOpc(1).Value = 0 Then
				.Sexo = ""
			Else
				.Sexo = IIf(opOpc(1).Value, "1", "0")
			End If
			.RAISComissao = IIf(opOpc(4).Value, 1, IIf(opOpc(5).Value, 2, 0))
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
				If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") <> 6 Then Exit Sub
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
		fCampo = Trim(CStr(LIA_ds.Fields(pNome).Value & ""))
	End Function

	''' <summary>A date column as dd/mm/yyyy ("" for NULL).</summary>
	Private Function fData(ByVal pNome As String) As String
		If IsDBNull(LIA_ds.Fields(pNome).Value) Then Return ""
		Return VB6Methods.Format6(LIA_ds.Fields(pNome).Value, "dd/mm/yyyy", 0, 0)
	End Function

	''' <summary>The date typed in txeCampo(pIndice), "" when left blank.</summary>
	Private Function fDataTela(ByVal pIndice As Short) As String
		If CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(pIndice)) = "" Then Return ""
		Return txeCampo(pIndice).FormattedText
	End Function

End Class
