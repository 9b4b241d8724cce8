Option Strict Off
Option Explicit On

Imports VBLibrary
Imports VBLibrary.VBRUN

' Screen states and the save of a batch (LOTE_INFO_ADM) on the batch screen without the eSocial
' fields: the routines that the toolbar, the pick list of batches and Form_Load call (sMostraTela,
' sOperSAlva), and the indexes of its pick lists (PL1.Indice = the cmdPList index).
Partial Friend Class f77LoteInfoAdm
	Inherits VBLibrary.VB6Form

	' Pick lists of the screen, numbered as cmdPList_Click opens them.
	Private Enum ePList
		cCodLotac = 0
		cCodTpContr = 1
		cCodMotivo = 2
		cCodTpSal = 3
		cCodReceb = 4
		cCodGrps = 5
		cCodMaoObra = 6
		BancoPlist = 7
		RacaCorPlist = 8
		TpBenefPlist = 9
		SindPlist = 10
		HorarPlist = 11
		cCodNiveis = 12
		aLocDidLote = 13
		CodCargo = 14
		cHistAdm = 15
		cCodTpAdm_RAIS = 16
		cCodTpSal_RAIS = 17
		cVinculo = 18
		cTpAdm_FGTS = 19
		BancoFGTS = 20
		cTpAdm_CAGED = 21
		EmpPlist = 22
		FilPlist = 23
		tpessPlist = 24
		cCodGrauInstr = 25
		NaciPlist = 26
		EstPlist = 27
		Domic_Pessoa_CodCidade = 28
		cCodAlojamento = 29
		aCodBenef = 30
		aCodPlano = 31
		aCodBnfOpcrg = 32
		RepassePLIst = 33
		aUnNegocio = 34
		tNomeAlojamento = 35
		tNomeSubContratado = 36
	End Enum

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
				CRTBAR1.CR_SetBarra("0001100")
				SSTab1.Tab = 0

			Case 2 ' Sem lote
				Call sLimpaCampos()
				lfTbVz = True
				S_ZenbeTra.S_Filhacad(1).Modo = 0
				S_ZenbeTra.S_Filhacad(1).Status = 0
				lCodPessoaSup = -1
				txCampo(0).Enabled = False
				CRTBAR1.CR_SetBarra("1000000")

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
				lblEstCiv.Caption = fCampo("ECV")
				txCampo(7).Text = fCampo("liaNacionalidade")
				lblNacion.Caption = fCampo("NAC")
				txCampo(8).Text = fCampo("liaGrauInstrucao")
				lblGrauInstr.Caption = fCampo("GRI")
				txCampo(9).Text = fCampo("liaEndRua")
				txCampo(10).Text = fCampo("liaEndNumero")
				txCampo(11).Text = fCampo("liaEndComplem")
				txCampo(12).Text = fCampo("liaEndBairro")
				txCampo(13).Text = fCampo("liaEndCidade")
				txCampo(14).Text = fCampo("liaEndEstado")
				txCampo(15).Text = fCampo("liaTipoContrato")
				lblTpContr.Caption = fCampo("TPC")
				txCampo(16).Text = fCampo("liaMotivoContrato")
				lblMotivo.Caption = fCampo("MOC")
				txCampo(17).Text = fCampo("liaTipoSalario")
				lblTpSal.Caption = fCampo("TPS")
				txCampo(18).Text = fCampo("liaCodRecebimento")
				lblCdReceb.Caption = fCampo("CRB")
				txCampo(19).Text = fCampo("liaCodGRPS")
				txCampo(20).Text = fCampo("liaCodMaoObra")
				lblMaoObra.Caption = fCampo("MAO")
				txCampo(21).Text = fCampo("liaCodBancoPgto")
				lblBanco.Caption = fCampo("bcoNomeBanco")
				txCampo(22).Text = fCampo("liaCategTrab")
				txCampo(23).Text = fCampo("liaClasseContrib")
				txCampo(24).Text = fCampo("liaOcorrencia")
				txCampo(25).Text = fCampo("liaCodSindicato")
				txCampo(26).Text = fCampo("liaCodHorario")
				txCampo(27).Text = fCampo("liaDiasVlTransp")
				txCampo(29).Text = fCampo("liaTipoBeneficiario")
				txCampo(30).Text = fCampo("liaCodAlojamento")
				txCampo(31).Text = fCampo("liaCodSubcontratado")
				lblNomeSubContratado.Caption = fCampo("SUB")
				txCampo(34).Text = fCampo("liaMotivoHistSalario")
				lblHistAdm.Caption = fCampo("HSL")
				txCampo(35).Text = fCampo("liaRAISTpAdmissao")
				lblTpAdmRAIS.Caption = fCampo("TAR")
				txCampo(36).Text = fCampo("liaRAISTpSalario")
				lblTpSalRAIS.Caption = fCampo("TSR")
				txCampo(37).Text = fCampo("liaRAISTpVinculo")
				lblVinculo.Caption = fCampo("VIR")
				txCampo(38).Text = fCampo("liaRacaCor")
				lblRacaCor.Caption = fCampo("RCCO")
				txCampo(39).Text = fCampo("liaFGTSTpAdmissao")
				lblTpAdmFGTS.Caption = fCampo("TAF")
				txCampo(40).Text = fCampo("liaFGTSCodBanco")
				txCampo(41).Text = fCampo("liaCAGEDTpAdmissao")
				lblTpAdmCAGED.Caption = fCampo("TAC")
				txCampo(42).Text = fCampo("liaNroPontosBeneficio")

				' CEP and the three contract dates take their masks before the text.
				txeCampo(0).Mask = "#####-###"
				txeCampo(0).Text = fCampo("liaEndCEP")
				For i = 1 To 3
					txeCampo(i).Mask = "##/##/####"
				Next
				txeCampo(1).Text = fData("liaDtInicioContrato")
				txeCampo(2).Text = fData("liaDtTerminoContrato")
				txeCampo(3).Text = fData("liaDtTermProrrogContr")

				chkOpc(0).Value = IIf(fCampo("liaGeraHistLot") = "1", 1, 0)
				chkOpc(2).Value = Val(fCampo("liaRAISPartcipa"))
				chkOpc(4).Value = Val(fCampo("liaRequisVaga"))
				chkOpc(5).Value = Val(fCampo("liaDireitoBaixada"))
				chkOpc(6).Value = Val(fCampo("liaAlojar"))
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
				lblCargo.Caption = fCampo("Denominacao")
				iNroNivel = Val(fCampo("liaNivelSalarial"))
				If sCodCargo <> "" Then Call sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
				txCampo(33).Text = fCampo("liaValorSalario")

				lfTbVz = 0
				S_ZenbeTra.S_Filhacad(1).Modo = 0
				S_ZenbeTra.S_Filhacad(1).Status = 0
				txCampo(0).Enabled = False
				CRTBAR1.CR_SetBarra("1010000")
		End Select

		For i = 0 To 3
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
	Private Sub sOperSAlva()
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
		Call Salario()
		If Not VB6Methods.IsNumeric6(txCampo(33).Text) Then Exit Sub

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
			.TipoBeneficiario = txCampo(29).Text
			.CodAlojamento = txCampo(30).Text
			.CodSubcontratado = txCampo(31).Text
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
			.DtTermProrrogContr = fDataTela(3)
			.CodTabSalarial = sCodTabela
			.DtVigTabSal = dDataVigencia
			.NivelSalarial = iNroNivel
			.CodClasse = sCodClasse
			.IdEnqTab = IIf(cbNiveis.Enabled, 1, 0)
			.RequisVaga = chkOpc(4).Value
			.DireitoBaixada = chkOpc(5).Value
			.Alojar = chkOpc(6).Value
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
