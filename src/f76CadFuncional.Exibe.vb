' Sets up the display mode of the functional registration form and shows it. CR_Exibe reads the
' context that callers store through the write-only CR_ properties into the m* fields, so those
' properties have to be set before it runs. It enables or hides frames and tabs by person type,
' normal or reduced registration and edit mode. It also preloads defaults from standard
' characteristics, global parameter 52, the preliminary registration found by CPF and birth date,
' and the automatic eSocial number. fSalvaHistLotac writes the lotação history row from the same
' fields, and sLimpaTela puts every control back to its blank or default state.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary

Partial Friend Class f76CadFuncional
	Inherits VB6Form
	
	'====== Iniciação do Modo de Exibição do Formulário ============
	Function CR_Exibe() As Boolean
		' Preparação do comportamento da Tela
		On Error GoTo hError
		
		' wCodSaida and wDescrSaida are output buffers shared by every CR_fGetDescrCaracPadrao
		' call, so each call overwrites the previous code and description.
		Dim wCodSaida As String = ""
		Dim wDescrSaida As String = ""
		Dim wCodBcoFGTS As String = ""
		Dim wCodCategTrab As String
		Dim wDescrCategTrab As String
		Dim wRegime As String
		Dim wGrupoPessoa As String
		Dim wCodLote As Integer
		Dim wIndDirigenteSind As Integer
		Dim lsCBO As String
		' Receives the value from CR_fGetDtNascim, which is later passed to oRegPrelim as
		' DtNascimento.
		Dim ldtAdmissao As Object = Nothing
		Dim lsCPF As String = ""
		
		Dim wStrCPF As String
		
		MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		' Reads module option (3,3) into sVincMultplGRupoCargo, but a reduced registration forces
		' it to "0" whatever the option holds.
		oFAD.CR_fGetOpcaoModulo(3, 3, sVincMultplGRupoCargo)
		
		If mCadastroNormal = False Then
			sVincMultplGRupoCargo = "0"
		End If
		
		' The eSocial registration frame is kept only when the link type of mTipoPessoa is 1 or 2.
		' Otherwise the flag is cleared, which also skips the automatic numbering further down.
		If idESMatrESocial4 Then
			If Not (oModObj.CR_f77GetTipoVinculo(mTipoPessoa) = 1) And Not (oModObj.CR_f77GetTipoVinculo(mTipoPessoa) = 2) Then
				idESMatrESocial4 = False
				frESMatrESocial.Visible = False
			End If
		End If
		
		' The result starts as True, and only the error handler turns it to False.
		CR_Exibe = True
		
		' frEmprGer is enabled first and then disabled by the legal-person and
		' reduced-registration blocks. Its final state depends on this order.
		frEmprGer.Caption = "Somente Colaboradores de Cadastro Normal"
		frEmprGer.Enabled = True
		
		If mPessoaFisica = False Then
			stBar.Panels.Item(4).Text = "Jurídica"
			SSTab1.TabEnabled(2) = False
			frEmprEsp.Enabled = True
			frEmprGer.Enabled = False
		Else
			stBar.Panels.Item(4).Text = "Física"
			frIndRTG.Enabled = False
			' For a natural person, the salary history frame is enabled only when admission
			' approval is 1 and the candidate-specific flag is 2 or 3. A flag of 1, for example,
			' leaves it disabled, though the normal edit-mode branch below enables it again.
			If (I_AprovAdmissao = 1 And (S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 2 Or S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 3)) Then
				frHistSal.Enabled = True
			Else
				frHistSal.Enabled = False
			End If
		End If
		
		' Runs after the person-type block, so its disabling of tabs 2, 4 and 6 overrides whatever
		' that block enabled.
		If mCadastroNormal = False Then
			stBar.Panels.Item(5).Text = "Reduzido"
			SSTab1.TabEnabled(2) = False
			SSTab1.TabEnabled(4) = False
			SSTab1.TabEnabled(6) = False
			frEmprGer.Enabled = False
			cmdPlist.Item(15).Enabled = False
			frHistSal.Visible = False
		Else
			stBar.Panels.Item(5).Text = "Normal"
		End If
		
		If I_AdmRecr = True Then
			' The "000#" format pads the branch to four digits, so branch 7 shows as "0007".
			' Recruitment admission shows the selected branch, and every other case shows the
			' form's own branch.
			stBar.Panels.Item(2).Text = VB6Methods.Format6(I_FilSelec, "000#", 0, 0)
		Else
			stBar.Panels.Item(2).Text = VB6Methods.Format6(mNroFilial, "000#", 0, 0)
		End If
		
		stBar.Panels.Item(3).Text = mTipoPessoa
		stBar.Panels.Item(6).Text = mNomePessoa
		
		' Mostra inicialmente os controles de pessoa física
		sMostraTela()
		
		' ****************************
		If (S_ZenbeTra.A_Opcoes.LoteInformacoes = 1) And iModoEdicao = 1 Then
			' Mostra os campos de informação para o lote
			frLoteInfor.Visible = True
			txCodLoteInfor.Text = ""
			lblLoteInfor.Caption = ""
			' The taller height makes room for the lot frame, and the else branch restores the
			' smaller 8985.
			Me.Height = 9750
		Else
			' Esconde os campos para informação do lote
			frLoteInfor.Visible = False
			Me.Height = 8985
		End If
		' ****************************
		
		Select Case mCadastroNormal
			Case True
				' Only edit mode 1 of a normal registration loads defaults. Any other mode enables
				' the cargo frame only under the same approval condition used for the salary
				' history.
				If iModoEdicao = 1 Then
					frHistSal.Enabled = True
					frCargo.Enabled = True
					
					' Each call fills the buffers with the default code and description of the
					' named characteristic, which are copied to the field and label right after.
					oModObj.CR_fGetDescrCaracPadrao("TIPBENEF", "", wCodSaida, wDescrSaida)
					txCampo.Item(9).Text = wCodSaida
					lblTpBenef.Caption = wDescrSaida
					oModObj.CR_fGetDescrCaracPadrao("HSTSALAR", "", wCodSaida, wDescrSaida)
					txCampo.Item(22).Text = wCodSaida
					lblHistAdm.Caption = wDescrSaida
					
					'----- Verifica se é o FGTS do Empregador
					oFAD.CR_fGetParamGEF(0, "", 0, 52, wCodBcoFGTS)
					' Global parameter 52 gives the FGTS bank code. The agency name is appended
					' only when a bank name was found. The account mask and field are enabled only
					' if the caption ends up non-empty, and otherwise the hint text is shown.
					If Trim(wCodBcoFGTS) <> "" Then
						lblBancoFGTS.Caption = oModObj.CR_fGetNomeBanco(wCodBcoFGTS)
						If lblBancoFGTS.Caption <> "" Then lblBancoFGTS.Caption = lblBancoFGTS.Caption & " - " & oModObj.CR_fGetNomeAgencia(wCodBcoFGTS)
						If lblBancoFGTS.Caption <> "" Then
							txCampo.Item(30).Text = wCodBcoFGTS
							txeCampo.Item(6).Mask = CtaFGTSmask
							txeCampo.Item(6).Enabled = True
						Else
							lblBancoFGTS.Caption = "(Verifique o Parâmetro Global 52)"
						End If
					Else
						lblBancoFGTS.Caption = "(Verifique o Parâmetro Global 52)"
					End If
					
					' -- Altera os dados funcionais de acordo com 
					' -- o registro preliminar, obtido in-house
					bExRegPrelim = False
					
					' The person's CPF and birth date form the key for looking up the preliminary
					' registration.
					ldtAdmissao = oModObj.CR_fGetDtNascim(mCodPessoa)
					lsCPF = oModObj.CR_f77BuscaCPF(mCodPessoa)
					
					With oRegPrelim
						' The company comes from the recruitment selection when I_AdmRecr is set,
						' and from the session otherwise. The same rule is used for the eSocial
						' number and for the history insert.
						If (I_AdmRecr) Then
							.CodEmpresa = I_EmprSelec
						Else
							.CodEmpresa = HSIS.CodEmpresa
						End If
						.NroCPF = lsCPF
						.DtNascimento = ldtAdmissao
						.TotalSet = False
						.MontaSetCpfNascim(False)
						
						' A Retorno of 0 is the only case in which the preliminary data is copied
						' into the eSocial number, the admission and end dates, and the activity
						' nature.
						If (oRegPrelim.Retorno = 0) Then
							txCampo.Item(74).Text = .matriculaESocial
							txeCampo.Item(0).Text = .DtAdmissao
							txeCampo.Item(1).Text = .dtTermino
							' A natAtividade of 1 selects option 0 and 2 selects option 1. Any
							' other value leaves both options cleared.
							If .natAtividade = 1 Then
								opESNatAtividade.Item(0).Value = True
							ElseIf .natAtividade = 2 Then 
								opESNatAtividade.Item(1).Value = True
							Else
								opESNatAtividade.Item(0).Value = False
								opESNatAtividade.Item(1).Value = False
							End If
							' Marks that the eSocial number came from the preliminary record, so
							' the automatic numbering below does not overwrite it.
							bExRegPrelim = True
						End If
					End With
				Else
					If (I_AprovAdmissao = 1 And (S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 2 Or S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 3)) Then
						frCargo.Enabled = True
						oModObj.CR_fGetDescrCaracPadrao("HSTSALAR", "", wCodSaida, wDescrSaida)
						txCampo.Item(22).Text = wCodSaida
						lblHistAdm.Caption = wDescrSaida
						' Sets the toolbar for the approval case through CR_SetBarra.
						CRTBAR1.CR_SetBarra("0002201")
					Else
						frCargo.Enabled = False
					End If
				End If
			' In a reduced registration, only a natural person gets the cargo frame, with the
			' salary disabled. The benefit type default is loaded only in edit mode 1.
			Case False
				If mPessoaFisica = True Then
					frCargo.Enabled = True
					txSalario.Enabled = False
					If iModoEdicao = 1 Then
						oModObj.CR_fGetDescrCaracPadrao("TIPBENEF", "", wCodSaida, wDescrSaida)
						txCampo.Item(9).Text = wCodSaida
						lblTpBenef.Caption = wDescrSaida
					End If
				End If
		End Select
		
		'Lê Modulo cliente - E-social
		' -- Caso existam dois ou mais registros por pessoa (PF x Emp.Jurídica) ou
		' -- Quando o Cadastro for reduzido (estagiário)
		If (idESMatrESocial4 And iModoEdicao = 1 And mCadastroNormal = True And Not bExRegPrelim) Then
			' The next number is fetched only when I_TpMatrESocial is 1. With any other value the
			' field keeps whatever it already holds.
			If I_AdmRecr = True Then
				If I_TpMatrESocial = 1 Then 'Automático
					txCampo.Item(74).Text = oModObj.CR_fGetProxMatrESocial(I_EmprSelec)
				End If
			Else
				If I_TpMatrESocial = 1 Then 'Automático
					txCampo.Item(74).Text = oModObj.CR_fGetProxMatrESocial(HSIS.CodEmpresa)
				End If
			End If
		End If
		
		If I_AdmRecr Then
			' The extra parentheses pass mCodPessoa as an expression, so the callee cannot change
			' the field even if its parameter is ByRef.
			Call sBuscaProcSeletivo((mCodPessoa))
		End If
		
		' Busca os Dados Funcionais de um colaborador cadastrado anteriormente com o mesmo CPF/CodPessoa
		If Not HSIS.IndCandidato Then
			' Earlier functional data is loaded only outside candidate mode and recruitment
			' admission, when both continuation flags are set and the earlier person code is not
			' 0.
			If Not I_AdmRecr Then
				If I_fContinuaCadAnt Then
					If I_fContinuaCadAntDF Then
						If I_fContinuaCadAntCdPes <> 0 Then
							sBuscaDadosFuncionaisCadAnt()
						End If
					End If
				End If
			End If
		End If
		
		' The form is shown only after all fields are filled. ZOrder brings it to the front, and
		' DoEvents lets it paint before the method returns.
		Me.Show(0, Nothing)
		Me.ZOrder(0)
		VB6Methods.DoEvents6()
		
ExitF: 
		Exit Function
		
hError: 
		' Errors are reported with style 16, after which the method returns False through ExitF.
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)
		CR_Exibe = False
		Resume ExitF
	End Function
	
	''' <summary>
	''' Each write-only property only stores the caller's value into its m* field. CR_Exibe and
	''' fSalvaHistLotac read these fields later, so they must be assigned first.
	''' </summary>
	Public WriteOnly Property CR_PessoaFisica() As Boolean
		Set(ByVal Value As Boolean)
			mPessoaFisica = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_CadastroNormal() As Boolean
		Set(ByVal Value As Boolean)
			mCadastroNormal = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_CodPessoa() As Integer
		Set(ByVal Value As Integer)
			mCodPessoa = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_ReqNroVaga() As Integer
		Set(ByVal Value As Integer)
			mReqNroVaga = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_NroRequisicao() As Integer
		Set(ByVal Value As Integer)
			mNroRequisicao = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_AprovacaoFinal() As Boolean
		Set(ByVal Value As Boolean)
			mAprovacaoFinal = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_Matricula() As Integer
		Set(ByVal Value As Integer)
			mMatricula = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_NroFilial() As Short
		Set(ByVal Value As Short)
			mNroFilial = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_UtilObrigReqPessoal() As Short
		Set(ByVal Value As Short)
			mUtilObrigReqPessoal = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_TipoPessoa() As String
		Set(ByVal Value As String)
			mTipoPessoa = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_CodAgrupMatricula() As String
		Set(ByVal Value As String)
			mCodAgrupMatr = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_ReqVagaCodLotacao() As String
		Set(ByVal Value As String)
			mReqVagaCodLotacao = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_ReqTipoPessoa() As String
		Set(ByVal Value As String)
			mReqTipoPessoa = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_ReqVagaCodCargo() As String
		Set(ByVal Value As String)
			mReqVagaCodCargo = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_NomePessoa() As String
		Set(ByVal Value As String)
			mNomePessoa = Value
		End Set
	End Property
	
	
	'Atualiza Hist_Lotac
	Private Function fSalvaHistLotac(ByVal pTpSalva As Short) As Short
		
		' Returns 0 on success and 1 after a reported error. It also returns 0, without writing
		' anything, when P_colDtAltLot is not a date.
		On Error GoTo hError
		
		Dim oHistLot As o76HistoricoLotacaoCompelementar
		Dim wRs As ADODB.Recordset
		Dim wSQL As String
		Dim wPos As Integer
		
		If Not IsDate(P_colDtAltLot) Then
			Exit Function
		End If
		
		' A pTpSalva of 1 rebuilds the person's history: it recovers the CNPJ/CEI if blank,
		' deletes every row, then inserts. Other values only insert when no matching row exists.
		If pTpSalva = 1 Then
			'---- Petição SFJ-27472
			If Trim(P_colcodCnpjCei) = "" Then
				wSQL = "SELECT * FROM HIST_LOTACAO WHERE hltCodPessoa = " & mCodPessoa
				' Ascending order makes the first row the earliest entry, whose hltReserva
				' supplies the CNPJ/CEI.
				wSQL = wSQL & " ORDER BY hltDataEntrada ASC"
				wRs = HSIS.BDConexao.Execute(wSQL, , 0)
				If Not wRs.EOF Then
					If Not IsDBNull(wRs.Fields("hltReserva").Value) Then
						P_colcodCnpjCei = CStr(wRs.Fields("hltReserva").Value)
					End If
				End If
				wRs.Close()
				wRs = Nothing
			End If
			'----
			wSQL = "DELETE FROM HIST_LOTACAO WHERE hltCodPessoa = " & mCodPessoa
			HSIS.BDConexao.Execute(wSQL)
		End If
		
		' Checks for a duplicate on person, entry date and lotação. When a match exists, nothing
		' is inserted, and the customer-specific extra record is skipped too.
		wSQL = "SELECT * FROM HIST_LOTACAO WHERE hltCodPessoa = " & mCodPessoa
		wSQL = wSQL & " AND hltDataEntrada = " & oLib.CR_FormatData(P_colDtAltLot, HSIS.BDClasse)
		' Doubling single quotes keeps the code inside its literal, so A'B becomes 'A''B'.
		wSQL = wSQL & " AND hltCodLotacao = '" & Replace(lsCodLotac, "'", "''") & "'"
		wRs = HSIS.BDConexao.Execute(wSQL, , 0)
		If (wRs.EOF) Then
			
			wSQL = "INSERT INTO HIST_LOTACAO "
			wSQL = wSQL & "(hltCodPessoa,hltDataEntrada,hltCodLotacao,hltCodEmpresa,"
			wSQL = wSQL & "hltNroFilial,hltNroMatrExterno,hltNroRegistro, hltReserva"
			
			' For CST0139 the document columns are added here, and the matching values are
			' appended below in the same order. Both lists must stay aligned.
			If HSIS.CustomID = "CST0139" Then
				wSQL = wSQL & ",hltNroDocumento, hltTipoDocumento, hltDataDocumento, hltObservacaoDocumento"
			End If
			wSQL = wSQL & ") VALUES ("
			wSQL = wSQL & mCodPessoa & ","
			wSQL = wSQL & oLib.CR_FormatDataEdit(P_colDtAltLot, HSIS.BDClasse, "") & ","
			wSQL = wSQL & "'" & Replace(lsCodLotac, "'", "''") & "',"
			If I_AdmRecr Then
				wSQL = wSQL & "'" & I_EmprSelec & "',"
			Else
				wSQL = wSQL & "'" & HSIS.CodEmpresa & "',"
			End If
			If I_AdmRecr Then
				wSQL = wSQL & I_FilSelec & ","
			Else
				wSQL = wSQL & mNroFilial & ","
			End If
			wSQL = wSQL & mMatricula & ","
			' Val turns a blank or non-numeric field into 0.
			wSQL = wSQL & Val(txCampo.Item(8).Text) & ","
			wSQL = wSQL & "'" & Replace(P_colcodCnpjCei, "'", "''") & "'"
			
			If HSIS.CustomID = "CST0139" Then
				wSQL = wSQL & ",'" & Replace(P_hltNroDocumento, "'", "''") & "'"
				wSQL = wSQL & ",'" & Replace(P_hltTipoDocumento, "'", "''") & "'"
				' The document date is written only when it is a valid date, and NULL is written
				' otherwise.
				If VB6Methods.IsDate6(P_hltDataDocumento) Then
					wSQL = wSQL & "," & oLib.CR_FormatData(P_hltDataDocumento, HSIS.BDClasse)
				Else
					wSQL = wSQL & ", null"
				End If
				wSQL = wSQL & ",'" & oLib.CR_fCheckTexto(P_hltObservacaoDocumento) & "'"
			End If
			wSQL = wSQL & ")"
			HSIS.BDConexao.Execute(wSQL)
			
			' For CST0068, each newly inserted row also gets a complementary history record
			' carrying the observation.
			Select Case HSIS.CustomID
				Case "CST0068"
					oHistLot = New ZenbeTra.o76HistoricoLotacaoCompelementar
					oHistLot.BDClasse = HSIS.BDClasse
					CR77LibLogin.SetaConexao(oHistLot.BDConexao)
					oHistLot.CustomID = HSIS.CustomID
					oHistLot.CodPessoa = mCodPessoa
					oHistLot.DataEntrada = P_colDtAltLot
					oHistLot.CodLotacao = lsCodLotac
					oHistLot.Observacao01 = P_colObservacao
					oHistLot.Inclui()
			End Select
			
		End If
		
		fSalvaHistLotac = 0
		
ExitF: 
		' Closes the recordset left open by the duplicate check. The Nothing test covers an error
		' raised before any recordset was assigned.
		If Not wRs Is Nothing Then
			wRs.Close()
		End If
		wRs = Nothing
		
		Exit Function
		
hError: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização Hist. Lotacao")
		' The error is passed to CR_TrataErros, and the caller receives 1.
		fSalvaHistLotac = 1
		Resume ExitF
	End Function
	
	
	Private Sub sLimpaTela()
		Dim wi As Short
		
		' Resume Next lets the reset continue past any control or index that raises an error.
		On Error Resume Next
		
		MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		' lfLoading is set here and is not cleared within this method.
		lfLoading = True 'Para o evento change não ser executado
		
		CRAssinatura1.CR_LimpaAssinatura()
		cmdAssinatura.Enabled = False
		
		For wi = 0 To 4
			lblCPMDesc.Item(wi).Caption = ""
		Next wi
		
		' Clears txCampo indexes 0 through 88 in a single loop.
		For wi = 0 To 88
			txCampo.Item(wi).Text = ""
		Next wi
		cbESIndSimples.ListIndex = 0
		cbESIndMV.ListIndex = 0
		
		' These combos default to index 1, while the others in this method default to index 0.
		cbESTpAdmissao.ListIndex = 1
		cbESIndAdmissao.ListIndex = 1
		chkOpc(7).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(10).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(11).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(14).Value = System.Windows.Forms.CheckState.Unchecked
		
		opESTpRegimeTrab(0).Value = True
		opEStpRegimeJor(0).Value = True
		cbESTpRegimePrev.ListIndex = 1
		
		opESNatAtividade(0).Value = True
		
		lblTpSalVar.Caption = ""
		
		opNRESindNIF(0).Value = False
		opNRESindNIF(1).Value = False
		opNRESindNIF(2).Value = False
		
		chkOpc(8).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(9).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(12).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(13).Value = System.Windows.Forms.CheckState.Unchecked
		
		txeCampo.Item(20).Text = ""
		txeCampo.Item(11).Text = ""
		txeCampo.Item(12).Text = ""
		txeCampo.Item(13).Text = ""
		
		opESInfoOnusCedente(0).Value = True
		
		txeCampo.Item(14).Text = ""
		txeCampo.Item(15).Text = ""
		
		cbESTpReintegracao.ListIndex = 0
		
		txeCampo.Item(18).Text = ""
		txeCampo.Item(19).Text = ""
		
		opReinPagtoJuizo(0).Value = False
		opReinPagtoJuizo(1).Value = False
		
		opESESNatEstagio(0).Value = False
		opESESNatEstagio(1).Value = False
		opESESNivEstagio(0).Value = False
		opESESNivEstagio(1).Value = False
		opESESNivEstagio(2).Value = False
		opESESNivEstagio(3).Value = False
		opESESNivEstagio(4).Value = False
		opESESNivEstagio(5).Value = False
		txValorBolsa.Text = ""
		txeCampo.Item(16).Text = ""
		lblESInstEnsino.Caption = ""
		lblESAgIntegracao.Caption = ""
		opmotivoContratacao(0).Value = False
		opmotivoContratacao(1).Value = False
		
		txeCampo.Item(17).Text = ""
		txeCampo.Item(21).Text = ""
		txeCampo.Item(22).Text = ""
		txeCampo.Item(23).Text = ""
		txeCampo.Item(28).Text = ""
		txeCampo.Item(29).Text = ""
		txeCampo.Item(32).Text = ""
		txeCampo.Item(33).Text = ""
		txeCampo.Item(34).Text = ""
		txeCampo.Item(35).Text = ""
		txeCampo.Item(36).Text = ""
		txeCampo.Item(37).Text = ""
		txeCampo.Item(39).Text = ""
		txeCampo.Item(40).Text = ""
		
		txSalario.Text = ""
		
		lCodPessoaSup = -1
		
		opOpc(0).Value = True
		opOpc(4).Value = True
		
		' Checkbox 3 defaults to Checked, like 4 to 6 and chkMandTimeRep below, while the other
		' checkboxes are cleared.
		chkOpc(3).Value = System.Windows.Forms.CheckState.Checked
		
		lblCargo.Caption = ""
		lblClasse.Caption = ""
		lblGrupo.Caption = ""
		lblTabSalVig.Caption = ""
		lblTabSal.Caption = ""
		lblTabSalNome.Caption = ""
		lblNivel.Caption = ""
		lblIndRTG.Caption = ""
		lblGS.Caption = ""
		lblGrade.Caption = ""
		lblTpContr.Caption = ""
		lblMotivo.Caption = ""
		lblTpSal.Caption = ""
		lblCdReceb.Caption = ""
		lblCdGrps.Caption = ""
		lblMaoObra.Caption = ""
		lblBanco.Caption = ""
		lblBancoExp.Caption = ""
		lblNomeBranch.Caption = ""
		
		' For CST0088, the account-type combo is left with no selection (index -1).
		If HSIS.CustomID = "CST0088" Then
			'ComboBox
			cbTipoConta.ListIndex = -1
		End If
		
		chkOpc(4).Value = System.Windows.Forms.CheckState.Checked
		chkOpc(5).Value = System.Windows.Forms.CheckState.Checked
		chkOpc(6).Value = System.Windows.Forms.CheckState.Checked
		
		lblNomeAlojamento.Caption = ""
		lblCategTrab.Caption = ""
		lblOcorrencia.Caption = ""
		lblESCodCateg.Caption = ""
		lblESGrauExp.Caption = ""
		lblLotac.Caption = ""
		lblCCusto.Caption = ""
		lblSind.Caption = ""
		lblTpBenef.Caption = ""
		lblHorar.Caption = ""
		lblGrupoHorar.Caption = ""
		lblTpAdmRAIS.Caption = ""
		lblTpSalRAIS.Caption = ""
		lblVinculo.Caption = ""
		lblRacaCor.Caption = ""
		lblTpAdmFGTS.Caption = ""
		lblBancoFGTS.Caption = ""
		lblTpAdmCAGED.Caption = ""
		lblMotSai.Caption = ""
		lblCausaResc.Caption = ""
		lblCausaRAIS.Caption = ""
		lblCausaCAGED.Caption = ""
		lblHistAdm.Caption = ""
		lblCBO.Caption = ""
		lblCausaFGTS.Caption = ""
		lblDenomTime.Caption = ""
		lblNomeSubContratado.Caption = ""
		
		chkMandTimeRep.Value = System.Windows.Forms.CheckState.Checked
		chkActingManager.Value = System.Windows.Forms.CheckState.Unchecked
		
		opPossuiCarro(0).Value = False
		opPossuiCarro(1).Value = False
		
		chkSecretaria1.Value = System.Windows.Forms.CheckState.Unchecked
		chkSecretaria1.Enabled = True
		chkSecretaria2.Value = System.Windows.Forms.CheckState.Unchecked
		chkSecretaria2.Enabled = True
		
		cbESTpProvimento.ListIndex = 0 'eSocial Cargo Público
		cbESTpPlanSegrMassa.ListIndex = 0
		cbESTpReintegracao.ListIndex = 0
		
		txeCampo.Item(32).Text = ""
		
		opReinPagtoJuizo(0).Value = False
		opReinPagtoJuizo(1).Value = False
		
		' Clearing every option in these groups leaves no regime selected, unlike opESTpRegimeTrab
		' above, which defaults to option 0.
		opTpRegTrab(0).Value = False
		opTpRegTrab(1).Value = False
		opTpRegTrab(2).Value = False
		
		opTpRegPrev(0).Value = False
		opTpRegPrev(1).Value = False
		opTpRegPrev(2).Value = False
		opTpRegPrev(3).Value = False
		
		chkOpc(15).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(16).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(17).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(18).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(19).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(20).Value = System.Windows.Forms.CheckState.Unchecked
		chkOpc(22).Value = System.Windows.Forms.CheckState.Unchecked
	End Sub
End Class
