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
				Call sMostraCamposLote(LIA_ds, txCampo, txeCampo, chkOpc, opOpc)
				lblEmpresa.Caption = fCampo("empRazaoSocial")
				lblFilial.Caption = fCampo("filNomeFilial")
				lsCodLotac = fCampo("liaCodLotacao")
				txCampo(4).Text = VB6Methods.Format6(lsCodLotac, "!" & Lotacformat, 0, 0)
				lblLotac.Caption = fCampo("lotDenominacao")
				lblTipoPessoa.Caption = fCampo("tppDenominacao")
				lblEstCiv.Caption = fCampo("ECV")
				lblNacion.Caption = fCampo("NAC")
				lblGrauInstr.Caption = fCampo("GRI")
				lblTpContr.Caption = fCampo("TPC")
				lblMotivo.Caption = fCampo("MOC")
				lblTpSal.Caption = fCampo("TPS")
				lblCdReceb.Caption = fCampo("CRB")
				lblMaoObra.Caption = fCampo("MAO")
				lblBanco.Caption = fCampo("bcoNomeBanco")
				txCampo(29).Text = fCampo("liaTipoBeneficiario")
				txCampo(30).Text = fCampo("liaCodAlojamento")
				txCampo(31).Text = fCampo("liaCodSubcontratado")
				lblNomeSubContratado.Caption = fCampo("SUB")
				lblHistAdm.Caption = fCampo("HSL")
				lblTpAdmRAIS.Caption = fCampo("TAR")
				lblTpSalRAIS.Caption = fCampo("TSR")
				lblVinculo.Caption = fCampo("VIR")
				lblRacaCor.Caption = fCampo("RCCO")
				lblTpAdmFGTS.Caption = fCampo("TAF")
				lblTpAdmCAGED.Caption = fCampo("TAC")

				txeCampo(3).Mask = "##/##/####"
				txeCampo(3).Text = fDataLote(LIA_ds, "liaDtTermProrrogContr")

				chkOpc(4).Value = Val(fCampo("liaRequisVaga"))
				chkOpc(5).Value = Val(fCampo("liaDireitoBaixada"))
				chkOpc(6).Value = Val(fCampo("liaAlojar"))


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
			Call sGravaCamposLote(oLoteInfo, txCampo, txeCampo, chkOpc, opOpc)
			.CodLotacao = lsCodLotac
			.TipoBeneficiario = txCampo(29).Text
			.CodAlojamento = txCampo(30).Text
			.CodSubcontratado = txCampo(31).Text
			.DtTermProrrogContr = fDataTelaLote(txeCampo(3))
			.CodTabSalarial = sCodTabela
			.DtVigTabSal = dDataVigencia
			.NivelSalarial = iNroNivel
			.CodClasse = sCodClasse
			.IdEnqTab = IIf(cbNiveis.Enabled, 1, 0)
			.RequisVaga = chkOpc(4).Value
			.DireitoBaixada = chkOpc(5).Value
			.Alojar = chkOpc(6).Value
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
		fCampo = fCampoLote(LIA_ds, pNome)
	End Function

End Class
