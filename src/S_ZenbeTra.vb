' Module-level public state shared across the module's screens, plus startup helpers that fill
' part of that state and adjust the main window. S_sCarregaOpcoes reads three module options into
' A_Opcoes. S_sCarregaFiliais fills a combo with a company's branch numbers. S_fVerificaAcesso
' merges the user's level privilege with per-resource privileges, then disables menu and toolbar
' entries on CR77LibView.FMDI, copying the privileges later screens need into S_Priv, CR77Lib and
' A_CCrl. Because every variable lives in a Module, each keeps its value for the whole session
' until a caller overwrites it. The access check therefore assumes the login in CR77LibLogin.HSIS
' is complete and FMDI's menus exist before it runs.
Option Strict Off
Option Explicit On

Imports VBLibrary
Module S_ZenbeTra
	
	''' <summary>
	''' Created when the module is first touched, unlike oCadPes and oFator below, which stay
	''' Nothing until some caller assigns them.
	''' </summary>
	Public oOpcMgr As New CROpcMgr80.CRGerenciadorOpcoes
	
	Public oCadPes As CRCadPes80.CRCadastroDePessoal
	Public oFator As CRFatorMgr80.CRGerenciadorFatores
	
	'--buffer de campos entre telas de inclusao/consulta e relatorios
	Public P_mtsCodAgrupMatr As String = ""
	Public P_dusCodAgrupMatr As String = ""
	Public P_ccrCodAgrupMatr As String = ""
	Public P_ccrCargo As String = ""
	Public P_ecrCodAgrupMatr As String = ""
	Public P_ecrCargo As String = ""
	Public P_idfCodAgrupMatr As String = ""
	Public P_idfEstadoCivil As String = ""
	Public P_idfNacionalidade As String = ""
	Public P_idfGrauInstrucao As String = ""
	Public P_idfCodNivelCurso As String = ""
	
	Public P_idfCodArea As String = ""
	Public P_idfCodArea1 As String = ""
	Public P_idfCodArea2 As String = ""
	
	Public P_idfCodAreaEX As String = ""
	Public P_idfCodAreaEX1 As String = ""
	
	Public P_idfCodHabilidade As String = ""
	Public P_idfCodHabilidade1 As String = ""
	Public P_idfCodHabilidade2 As String = ""
	Public P_idfCargoIn As String = ""
	Public P_idfCargoIn1 As String = ""
	Public P_idfAreaIn As String = ""
	Public P_idfAreaIn1 As String = ""
	
	''' <summary>
	''' These Short flags start at 0 because they are module fields, so a screen that reads one
	''' before another screen sets it gets 0.
	''' </summary>
	Public P_idfCandidato As Short
	Public P_idfCodCargoPretend As Short
	Public P_idfCodCargoAltern As Short
	Public P_idfDispViagem As Short
	Public P_idfTransfCidade As Short
	Public P_idfTransfEstado As Short
	Public P_idfTransfPais As Short
	Public P_idfAtualDesempr As Short
	Public P_idfFEConcluido As Short

	'31/10/2006
    Public P_admCandidato As Short
    Public P_admTipoPessoa As String = ""
	Public P_admCodPessoa As Integer
	Public P_admPesFisJur As Short
	Public P_admPesFisCadastro As Short
	Public P_admNroFilial As Short
	Public P_admTpPesExt As String = ""
	Public P_admNomePessoa As String = ""
	Public P_admCodAgrupMatr As String = ""
	
	'31/10/2006: Tela Identificador e Selecao
	Public P_pshCodPesq As String = ""
	Public P_pshDenomPesq As String = ""
	
	'31/10/2006: Tela Pesquisa Candidatos
	Public P_psqCodPessoa As Integer '3
	Public P_psqMatrExterna As Integer
	Public P_psqCandidato As Short
	Public P_psqNomePessoa As String = ""
	Public P_psqObservacao As String = ""

	'31/10/2006: Tela ListaCand
	Public P_pslCodPessoa As Integer '10
	Public P_pslCandidato As Short
	Public P_pslCodRetorno As Short '0=cancela
	'1=altera
	'2=exclui
	'3=copia
	Public P_pslModoOperacao As Short
	Public P_pslCodProcesso As String = "" '6 codigo do processo 
	Public P_pslDenominacao As String = "" '7 denominacao do processo 
	Public P_pslSituacao As Short = 0 'codigo da situacao do processo 
	Public P_pslUsrPriv As String = "" 'privilegio usuario na operacao alterar
	Public P_pslMatricula As Integer
	
	'31/10/2006: Tela CandNInat
	Public P_cnpCodPessoa As Integer
	Public P_cnpMatrCand As Integer
	Public P_cnpNomeCand As String = ""
	Public P_ModoOperacao As Short
	Public P_CodRetorno As Short
	Public S_IC As TD_InfoCargo
	Public S_Priv As TD_Privilegio
	''' <summary>
	''' Dynamic array with no bounds until S_fVerificaAcesso redimensions it; outside that function
	''' it should not be indexed.
	''' </summary>
	Public S_Rec() As TD_Recurso
	Public S_Retorno As Boolean
	
	
	Public P_colControle As Short
	Public P_colOperacao As Short
	Public P_ColIncl As Short
	Public P_Incluir As Short
	Public P_colNroMatric As Integer
	Public P_colNroRegistro As Integer
	Public P_colNroFilial As Short
	Public P_colTpPesExt As String = ""
	Public P_colOpcCurr As Short
	Public P_colCandidato As Short
	Public P_colPesFisJur As Short
	Public P_colPesFisCadastro As Short
	Public P_colCodEmpresa As String = ""
	Public P_colNomePessoa As String = ""
	Public P_colTipoPessoa As String = ""
	Public P_colCodPessoa As Integer
	Public P_colCodAgrupMatr As String = ""
	Public P_colNomeParam As String = ""
	Public P_colTpCurr As Short
	Public P_colNroSeql As Short
	Public P_colTamCampo As Short
	Public P_colString As String = ""
	Public P_colValorInt As Integer
	Public P_colValorDbl As Double
	Public P_colTipoCampo As Short
	Public P_colDecimais As Short
	Public P_colData As Object 'pacote 09/12/2002
	Public P_colRegAltLot As Short
	Public P_colDtAltLot As Object
	Public P_colTabSalar As String = ""
	Public P_colPrivCmpSal As String = ""
	Public sCodLote As String = ""
	Public P_colUsrPrivInd As String = ""
	Public P_colcodCnpjCei As String = ""
	Public P_colObservacao As String = ""
	
	Public P_lstCodHorario As String = ""
	Public P_lstDescricao As String = ""
	
	Public P_colNroDocumentoAltHor As String = ""
	Public P_colTipoDocumentoAltHor As String = ""
	Public P_colDataDocumentoAltHor As String = ""
	Public P_colObservacaoDocumentoAltHor As String = ""
	
	Public P_gfpNroDocumento As String = ""
	Public P_gfpTipoDocumento As String = ""
	Public P_gfpDataDocumento As String = ""
	Public P_gfpDataRetroatDocumento As String = ""
	Public P_gfpObservacaoDocumento As String = ""
	
	Public P_hltNroDocumento As String = ""
	Public P_hltTipoDocumento As String = ""
	Public P_hltDataDocumento As String = ""
	Public P_hltObservacaoDocumento As String = ""
	
	''' <summary>
	''' Each history area (Gfip, horario, sindicato) keeps its own date, register number and "screen
	''' loaded" flag, so the three histories can be tracked independently.
	''' </summary>
	Public P_colDtAltGfip As Object
	Public P_colRegAltGfip As Short
	Public P_iTelaHstGfipCarregada As Short

	Public P_colRegAltHor As Short
	Public P_colDtAltHor As Object
	Public P_iTelaHstHorCarregada As Short

	Public P_colRegAltSind As Short
	Public P_colDtAltSind As Object
	Public P_iTelaHstSindCarregada As Short
	
	Public A_iScrFilha As Short
	''' <summary>
	''' Declared with upper bound 5, so each array holds six TD_TelaAberta entries, indexes 0 to 5.
	''' </summary>
	Public A_FilhaCad(5) As TD_TelaAberta
	Public S_Filhacad(5) As TD_TelaAberta
	Public A_IC As TD_InfoCargo
	Public A_MT As TD_MatrExterna
	Public A_QH As TD_CargaHoraria 'pacote 081098
	Public A_sFotoPath As String = ""
	
	Public P_crgIdEnqTab As Short
	Public P_crgCodCargo As String = ""
	Public P_crgDenominacao As String = ""
	Public P_crgCodTabSal As String = ""
	Public P_crgNomeTbSal As String = ""
	Public P_crgDtVigTbSal As Object
	Public P_crgCodClasse As Short
	
	Public P_tscCodTab As String = ""
	Public P_tscModoCall As Short
	Public P_tscVigTab As Object
	Public P_tscClasse As Short
	Public P_gpsCodPessoa As Integer
	Public P_gpsDtCompetencia As Object
	Public P_gpsValor As Double
	Public P_gpsCodRub As Short
	Public P_gpsCodTabGtf As String = ""
	Public P_gpsCodGratif As String = ""
	Public P_gtfDenomGratif As String = ""
	
	
	Public P_opcTipoPessoa As String = ""
	Public P_opcCodPessoa As Integer
	Public P_opcCodAgrupMatr As String = ""
	Public P_opcSitPessoa As String = ""
	Public P_opcNomeBenef As String = ""
	Public P_opcTipoBeneficiario As String = ""
	Public P_opcDescrTpBenef As String = ""
	Public P_opcNroBeneficiario As Short
	Public P_CodPreCad As Integer
	Public P_HistSal_NroDocumento As String = ""
	Public P_HistSal_TipoDocumento As String = ""
	Public P_HistSal_DataDocumento As String = ""
	Public P_HistSal_ObservacaoDocumento As String = ""
	Public P_lhtEndCobranca As String = ""
	Public P_lhtEndCobranca1 As String = ""
	
	Public P_dpaCandidato As Short
	Public P_dpaTipoPessoa As String = ""
	Public P_dpaCodPessoa As Integer
	Public P_dpaCodAgrupMatr As String = ""
	Public P_dpaNomeColab As String = ""
	Public P_dpaTipoVacina As String = ""
	Public P_dpaNroMatric As Integer
	Public P_dpaNroDepend As Short
	Public P_dpaNroVacina As String = ""
	Public P_dpaPesFisJur As Short
	Public P_dpaPesFisCadastro As Short
	Public P_dpaData As Object
	Public P_dpaModoEdicao As Short
	Public P_dpaAlterou As Boolean
	
	Public P_epaCandidato As Short
	Public P_epaCodPessoa As Integer
	Public P_epaCodStr1 As String = ""
	Public P_epaCodStr2 As String = ""
	Public P_epaTipoPessoa As String = ""
	Public P_epaPesFisJur As Short
	Public P_epaPesFisCadastro As Short
	Public P_epaCodAgrupMatr As String = ""
	Public P_epaDenominacao As String = ""
	Public P_epaData As Object
	Public P_epaCmpStr1 As String = ""
	Public P_epaCmpStr2 As String = ""
	Public P_TipoResumo As Short
	Public P_BnfAlt As TD_BnfIndiv
	Public P_UsrPrivInd As String = ""
	
	Public S_rscModoAbre As Short
	Public S_rscCodPessoa As Integer
	Public S_rscMatricula As Integer
	Public S_rscNroFilial As Short
	Public S_rscCodAgrup As String = ""
	Public S_rscUsrPriv As String = ""
    Public s_rscCodFicha As String = ""
	Public S_rscNomeColaborador As String = ""

	Public T_tabModoTabular As Short
	Public D_crgCodCargo As String = ""
	Public D_crgCboFormat As String = ""

	'31/10/06
    Public D_Priv As TD_PrivilegioAvc

    '31/10/06
    Public A_Opcoes As TD_Opcoes
	
	Public A_TipoRateioProjeto As Short
	
	Public S_OrigemLoteInfAdm As Short
	Public CtAltCmp As TD_CtrlAltCampos
	
	'31/10/2006
	Public bListaNegra As Boolean
	Public PtoMovel As TD_PontoMovel
	
	'31/10/2006
	Public P_sListaCodPessoa As String = ""
	
	'PACOTE MEGA ADO
	Public oADOAgentes As New o77ADOAgentes
	Public sUsaMegaADO As String = ""
	Public sFilMega As String = ""
	Public Owner As String = ""
	
	'Variaveis para Ponto Móvel
	Public oPontoMovel As New o77PontoMovel
	Public sUsaPontoMovel As String = ""
	Public sOwner As String = ""
	
	''' <summary>
	''' Errors are ignored here, so a failing option read leaves the option at whatever the next
	''' assignment produces rather than stopping the load.
	''' </summary>
	Public Sub S_sCarregaOpcoes()
		On Error Resume Next
		Dim sLoteInfo As String = ""
		Dim sNumDia As String = ""
		
		'OPCAO 1 - LOTE DE INFORMACOES
		Dim iRet As Short = CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 1, sLoteInfo)
		If Trim(sLoteInfo) = "1" Then
			A_Opcoes.LoteInformacoes = 1
		Else
			A_Opcoes.LoteInformacoes = 0
		End If
		
		'OPCAO 9 - OBRIGAR VINCULACAO DOCUMENTOS COM COLABORADOR
		sLoteInfo = ""
		iRet = CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 9, sLoteInfo)
		If sLoteInfo = "" Then
			A_Opcoes.RotVincDocColab = 0
		Else
			' Val reads a leading number and stops at the first non-numeric character, so "7"
			' gives 7, "12x" gives 12 and "x" gives 0.
			A_Opcoes.RotVincDocColab = Val(sLoteInfo)
		End If
		
		'OPCAO 13 - Número de Dias para Término do Processo (Limite de Pesquisas)
		sNumDia = ""
		' Same empty-means-zero rule as option 9, using its own buffer, so the value lands in
		' A_Opcoes.DiasTerminoProcSel.
		iRet = CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 13, sNumDia)
		If sNumDia = "" Then
			A_Opcoes.DiasTerminoProcSel = 0
		Else
			A_Opcoes.DiasTerminoProcSel = Val(sNumDia)
		End If
		
	End Sub
	
	''' <summary>
	''' The combo is passed ByRef and is emptied before the query, so on any failure the caller is
	''' left with an empty or partly filled list.
	''' </summary>
	Public Sub S_sCarregaFiliais(ByVal pEmp As String, ByRef pCbFil As VB6ComboBox)
		Dim rdsAux As ADODB.Recordset
		Dim sSql As String = ""
		
		On Error Resume Next
		pCbFil.Clear()
		
		'SITUACAO ANTIGA - APRESENTA APENAS AS FILIAIS CADASTRADAS NO HSIS.BD :
		sSql = "SELECT filNroFilial FROM FILIAL"
		' Single quotes in the company code are doubled so the value stays one SQL string literal;
		' for example O'X becomes 'O''X'.
		sSql = sSql & " WHERE filCodEmpresa = '" & Replace(pEmp, "'", "''") & "'"
		
		rdsAux = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
		
		' No branch rows for the company: message 149 is shown and the combo stays empty with no
		' item selected.
		If rdsAux.EOF Then
			
			CR77Lib.oErr.CR_Msg(149, 16, "Filiais")
			
		Else
			
			While Not rdsAux.EOF
				
				' Each branch number is passed through CR_fAjustaDireita with width 4 before being
				' added, in the order the query returns rows.
				pCbFil.AddItem(CR77Lib.oLib.CR_fAjustaDireita(rdsAux.Fields("filNroFilial").Value, 4, ""))
				
				rdsAux.MoveNext()
				
			End While
			
			' After the loop the first branch becomes the selected entry, so callers can read a
			' selection right away.
			pCbFil.ListIndex = 0
			
		End If
		
		' The guard matters because the query may have failed under Resume Next, leaving rdsAux as
		' Nothing.
		If Not rdsAux Is Nothing Then
			rdsAux.Close()
		End If
		rdsAux = Nothing
		
	End Sub
	
	''' <summary>
	''' Returns False only when the resource lookup fails or an error is raised; it returns True
	''' otherwise, including for users whose level is 0, for whom no menu is touched.
	''' </summary>
	Public Function S_fVerificaAcesso() As Boolean

		Dim sStatus As Short
		Dim sStatusAdm As Short
		Dim sCustomID As String = ""
		'----------------------------------------------------------------------------------
		'OBS: a estrutura do array de recursos
		'(S_Rec) eh diferente da estrutura dos recursos dentro do banco
		'de dados, que possui mais uma dimensao e eh referido como Recursos. Esta funcao
		'passa as permissoes individuais do usuario a esse array apenas dos recursos do
		'modulo
		' 16-AGO-2006
		'----------------------------------------------------------------------------------
		Dim rsc As CRSegMgr80.RecursoSistema
		Dim i As Short
		Dim j As Short
		
		On Error GoTo TrataErro
		
		S_fVerificaAcesso = True
		
		rsc = New CRSegMgr80.RecursoSistema
		
        ' A level of 0 skips the whole block, so such a user keeps every menu and toolbar entry as
        ' it was.
        If CR77LibLogin.HSIS.UsrNivel <> 0 Then 'nao eh o entsup
            ' Bounds 0 to 41 give 42 slots; the loops below fill and read only 0 to 40.
            ReDim S_Rec(41)
			' Each resource starts with the user's level privilege, so any resource with no
			' individual record keeps that default in the checks below.
			For i = 0 To 40
				S_Rec(i).Privilegio = CR77LibLogin.HSIS.UsrPrivilegioNivel
				
				VB6Methods.DoEvents6()
			Next i
			
			VB6Methods.DoEvents6()
			
			' The code at each index must match the index used in the Select Case below, or an
			' individual privilege lands on the wrong resource.
			S_Rec(0).CodRecurso = "CADASTRO"
			S_Rec(1).CodRecurso = "CANDIDATO"
			S_Rec(2).CodRecurso = "PROCSEL"
			S_Rec(3).CodRecurso = "SELECAO"
			S_Rec(4).CodRecurso = "IDENTIF"
			S_Rec(5).CodRecurso = "LISTPESQ"
			S_Rec(6).CodRecurso = "AGSELEC"
			S_Rec(7).CodRecurso = "CRGWEB"
			S_Rec(8).CodRecurso = "EMISDOC"
			S_Rec(9).CodRecurso = "UTILIDADE"
			S_Rec(10).CodRecurso = "LIMPACAND"
			S_Rec(11).CodRecurso = "RELAT"
			S_Rec(12).CodRecurso = "RELCCARGO"
			S_Rec(13).CodRecurso = "RELCCGRINT"
			S_Rec(14).CodRecurso = "RELMOTRSC"
			S_Rec(15).CodRecurso = "RELESP"
			S_Rec(16).CodRecurso = "ADMMASSA"
			S_Rec(17).CodRecurso = "AMLOTEINF"
			S_Rec(18).CodRecurso = "AMSELINAT"
			S_Rec(19).CodRecurso = "AMMANUT"
			S_Rec(20).CodRecurso = "AMPRECAD"
			S_Rec(21).CodRecurso = "AMDEPEND"
			S_Rec(22).CodRecurso = "AMEXMMED"
			S_Rec(23).CodRecurso = "AMINISAFRA"
			S_Rec(24).CodRecurso = "AMEMIDOC"
			S_Rec(25).CodRecurso = "AMADMISS"
			S_Rec(26).CodRecurso = "ADMCAND"
			S_Rec(27).CodRecurso = "ENTRDESLIG"
			S_Rec(28).CodRecurso = "ENTRTIPQST"
			S_Rec(29).CodRecurso = "ENTRGRPQST"
			S_Rec(30).CodRecurso = "ENTRCADQST"
			S_Rec(31).CodRecurso = "ENTRMONTFI"
			S_Rec(32).CodRecurso = "ENTREMISFI"
			S_Rec(33).CodRecurso = "ENTRTABIND"
			S_Rec(34).CodRecurso = "ENTRTABRES"
			S_Rec(35).CodRecurso = "LOTEINF"
			S_Rec(36).CodRecurso = "LISTACLASS"
			S_Rec(37).CodRecurso = "RELFONTREC"
			S_Rec(38).CodRecurso = "RELPROCSEL"
			S_Rec(39).CodRecurso = "REQUIPES"
			S_Rec(40).CodRecurso = "RELREQUISI"
			
			With rsc
				' The lookup is keyed by module, user name and custom ID taken from the login
				' session, then walked in crOrdMatrBusca order.
				.NroModulo = CR77LibLogin.HSIS.NroModulo
				.CodUsuario = CR77LibLogin.HSIS.UsrNome
				.CustomID = CR77LibLogin.HSIS.CustomID
				.BuscaRecurso(CRSegMgr80.crEnumModoBusca.crOrdMatrBusca)
				
				' A failed first lookup jumps straight to cleanup and returns False, so no menu is
				' disabled at all.
				If .Retorno = CRSegMgr80.crEnumRetornoBusca.crBuscaFail Then
					S_fVerificaAcesso = False
					GoTo Final
				End If
				
				' Each returned record overwrites the default privilege of the matching slot.
				' ItemIDs not listed are ignored, and a repeated ItemID leaves the last record's
				' privilege.
				While .Retorno = CRSegMgr80.crEnumRetornoBusca.crBuscaOk
					Select Case .ItemID
						Case "CADASTRO"
							S_Rec(0).Privilegio = .PrivilegioIndividual
							
						Case "CANDIDATO"
							S_Rec(1).Privilegio = .PrivilegioIndividual
							
						Case "PROCSEL"
							S_Rec(2).Privilegio = .PrivilegioIndividual
							
						Case "SELECAO"
							S_Rec(3).Privilegio = .PrivilegioIndividual
							
						Case "IDENTIF"
							S_Rec(4).Privilegio = .PrivilegioIndividual
							
						Case "LISTPESQ"
							S_Rec(5).Privilegio = .PrivilegioIndividual
							
						Case "AGSELEC"
							S_Rec(6).Privilegio = .PrivilegioIndividual
							
						Case "CRGWEB"
							S_Rec(7).Privilegio = .PrivilegioIndividual
							
						Case "EMISDOC"
							S_Rec(8).Privilegio = .PrivilegioIndividual
							
						Case "UTILIDADE"
							S_Rec(9).Privilegio = .PrivilegioIndividual
							
						Case "LIMPACAND"
							S_Rec(10).Privilegio = .PrivilegioIndividual
							
						Case "RELAT"
							S_Rec(11).Privilegio = .PrivilegioIndividual
							
						Case "RELCCARGO"
							S_Rec(12).Privilegio = .PrivilegioIndividual
							
						Case "RELCCGRINT"
							S_Rec(13).Privilegio = .PrivilegioIndividual
							
						Case "RELMOTRSC"
							S_Rec(14).Privilegio = .PrivilegioIndividual
							
						Case "RELESP"
							S_Rec(15).Privilegio = .PrivilegioIndividual
							
						Case "ADMMASSA"
							S_Rec(16).Privilegio = .PrivilegioIndividual
							' The custom ID of the ADMMASSA record is kept so the ADMMASSA and
							' AMEMIDOC checks can compare it with the session's custom ID.
							sCustomID = .CustomID
							
						Case "AMLOTEINF"
							S_Rec(17).Privilegio = .PrivilegioIndividual
							
						Case "AMSELINAT"
							S_Rec(18).Privilegio = .PrivilegioIndividual
							
						Case "AMMANUT"
							S_Rec(19).Privilegio = .PrivilegioIndividual
							
						Case "AMPRECAD"
							S_Rec(20).Privilegio = .PrivilegioIndividual
							
						Case "AMDEPEND"
							S_Rec(21).Privilegio = .PrivilegioIndividual
							
						Case "AMEXMMED"
							S_Rec(22).Privilegio = .PrivilegioIndividual
							
						Case "AMINISAFRA"
							S_Rec(23).Privilegio = .PrivilegioIndividual
							
						Case "AMEMIDOC"
							S_Rec(24).Privilegio = .PrivilegioIndividual
							
						Case "AMADMISS"
							S_Rec(25).Privilegio = .PrivilegioIndividual
							
						Case "ADMCAND"
							S_Rec(26).Privilegio = .PrivilegioIndividual
							
						Case "ENTRDESLIG"
							S_Rec(27).Privilegio = .PrivilegioIndividual
							
						Case "ENTRTIPQST"
							S_Rec(28).Privilegio = .PrivilegioIndividual
							
						Case "ENTRGRPQST"
							S_Rec(29).Privilegio = .PrivilegioIndividual
							
						Case "ENTRCADQST"
							S_Rec(30).Privilegio = .PrivilegioIndividual
							
						Case "ENTRMONTFI"
							S_Rec(31).Privilegio = .PrivilegioIndividual
							
						Case "ENTREMISFI"
							S_Rec(32).Privilegio = .PrivilegioIndividual
							
						Case "ENTRTABIND"
							S_Rec(33).Privilegio = .PrivilegioIndividual
							
						Case "ENTRTABRES"
							S_Rec(34).Privilegio = .PrivilegioIndividual
							
						Case "LOTEINF"
							S_Rec(35).Privilegio = .PrivilegioIndividual
						Case "LISTACLASS"
							S_Rec(36).Privilegio = .PrivilegioIndividual
						Case "RELFONTREC"
							S_Rec(37).Privilegio = .PrivilegioIndividual
						Case "RELPROCSEL"
							S_Rec(38).Privilegio = .PrivilegioIndividual
						Case "REQUIPES"
							S_Rec(39).Privilegio = .PrivilegioIndividual
						Case "RELREQUISI"
							S_Rec(40).Privilegio = .PrivilegioIndividual
					End Select
					
					' Advances the cursor; the loop ends as soon as Retorno is anything other than
					' crBuscaOk.
					Call .BuscaProximo(CRSegMgr80.crEnumModoBusca.crOrdMatrBusca)
					VB6Methods.DoEvents6()
					
				End While
			End With
			
			' Entries are processed in index order because sStatus and sStatusAdm carry a decision
			' from a parent entry to the child entries after it. A parent (CADASTRO, SELECAO,
			' UTILIDADE, RELAT, ADMMASSA or ENTRDESLIG) sets sStatus to 1 when denied. Children
			' then skip their own check and only disable toolbar buttons. The loop only disables
			' or hides items; apart from AMEMIDOC's visibility it never re-enables anything.
			For j = 0 To 40
				Select Case S_Rec(j).CodRecurso
					Case "CADASTRO"
						
						' For example, if CADASTRO is denied, the whole Cadastros menu and both
						' toolbar buttons go off. CANDIDATO and PROCSEL then only switch their
						' buttons off without storing a privilege, so CR77Lib.I_PrivCad and
						' S_Priv.ProcSelet keep whatever value they had before.
						If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
							
							'         inativa TODO o menu cadastro principal e menus
							'         secundarios:
							CR77LibView.FMDI.mnuCadastros.Enabled = False
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("CANDIDATOS").Enabled = False
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("PROCSEL").Enabled = False
							sStatus = 1
							
						Else
							sStatus = 0
						End If
						
					Case "CANDIDATO"
						
						If sStatus = 0 Then
							' The privilege is copied out to CR77Lib before the check because
							' S_Rec is cleared when the function ends.
							CR77Lib.I_PrivCad = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(CR77Lib.I_PrivCad, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								'inativa ultima opcao do cadastro principal
								CR77LibView.FMDI.mnuCadOpc(0).Enabled = False
								CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("CANDIDATOS").Enabled = False
							End If
						Else
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("CANDIDATOS").Enabled = False
						End If
						
					Case "PROCSEL"
						
						If sStatus = 0 Then
							S_Priv.ProcSelet = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Priv.ProcSelet, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuCadOpc(2).Enabled = False
								CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("PROCSEL").Enabled = False
							End If
						Else
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("PROCSEL").Enabled = False
						End If
						
					' At index 35 this test sees sStatus as set by the last parent processed
					' earlier in index order, not by CADASTRO directly.
					Case "LOTEINF"
						'        Se recurso do pacote de inclusoes em massa esta inativo então menu do pacote
						'        principal
						'        e menu lote da visao horizontal devem ser inativados
						If sStatus = 0 Then
							S_Priv.LoteInf = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Priv.LoteInf, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuCadOpc(4).Enabled = False
							End If
						End If
						
					Case "REQUIPES"
						If sStatus = 0 Then
							S_Priv.RequiPes = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Priv.RequiPes, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuCadOpc(6).Enabled = False
							End If
						End If
						
					Case "SELECAO"
						
						If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
							
							'         inativa TODO o menu selecao principal e menus
							'         secundarios:
							CR77LibView.FMDI.mnuSelecao.Enabled = False
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("SELECAO").Enabled = False
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("LISTACAND").Enabled = False
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("AGENDA").Enabled = False
							sStatus = 1
							
						Else
							sStatus = 0
						End If
						
					Case "IDENTIF"
						
						If sStatus = 0 Then
							S_Priv.IdentifCand = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Priv.IdentifCand, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuSelOpc(0).Enabled = False
								CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("SELECAO").Enabled = False
							End If
						Else
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("SELECAO").Enabled = False
						End If
						
					Case "LISTPESQ"
						
						If sStatus = 0 Then
							S_Priv.ListaPesq = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Priv.ListaPesq, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuSelOpc(1).Enabled = False
								CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("LISTACAND").Enabled = False
								
							End If
						Else
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("LISTACAND").Enabled = False
						End If
						
					Case "AGSELEC"
						
						If sStatus = 0 Then
							S_Priv.AgendaSel = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Priv.AgendaSel, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuSelOpc(3).Enabled = False
								CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("AGENDA").Enabled = False
							End If
						Else
							CType(CR77LibView.FMDI, VB6Form).Controls6("Toolbar").Buttons("AGENDA").Enabled = False
						End If
						
					Case "CRGWEB"
						
						If sStatus = 0 Then
							' The map-of-positions privilege is stored on A_CCrl only when the
							' selection parent allowed access.
							A_CCrl.CV_sPrivilegioMapCargos = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(A_CCrl.CV_sPrivilegioMapCargos, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuSelOpc(5).Enabled = False
							End If
						End If
						
					Case "EMISDOC"
						
						If sStatus = 0 Then
							
							' Report-style entries are checked against crRelatorio instead of
							' crFuncionalidades; the same holds for the RELC*, LISTACLASS,
							' RELFONTREC, RELPROCSEL, RELREQUISI, RELESP, ENTREMISFI and
							' ENTRTABRES entries.
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuSelOpc(7).Enabled = False
							End If
							
						End If
						
					Case "UTILIDADE"
						
						If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
							
							'         inativa TODO o menu
							CR77LibView.FMDI.mnuUtilidade.Enabled = False
							sStatus = 1
							
						Else
							sStatus = 0
						End If
						
					Case "LIMPACAND"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuUtilidadeOpc(0).Enabled = False
							End If
							
						End If
						
					Case "RELAT"
						
						If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
							
							'         inativa TODO o menu
							CR77LibView.FMDI.mnuRelat.Enabled = False
							sStatus = 1
							
						Else
							sStatus = 0
						End If
						
					Case "RELCCARGO"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuRelOpc(0).Enabled = False
							End If
							
						End If
						
					Case "RELCCGRINT"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuRelOpc(1).Enabled = False
							End If
						End If
						
					Case "LISTACLASS"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuRelOpc(2).Enabled = False
							End If
						End If
						
					Case "RELMOTRSC"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuRelOpc(4).Enabled = False
							End If
						End If
						
					Case "RELFONTREC"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuRelOpc(5).Enabled = False
							End If
						End If
						
						
					Case "RELPROCSEL"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuRelOpc(7).Enabled = False
							End If
						End If
						
					Case "RELREQUISI"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuRelOpc(11).Enabled = False
							End If
							
						End If
						
					Case "RELESP"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuRelOpc(13).Enabled = False
							End If
							
						End If
						
					Case "ADMMASSA"
						
						'         6-FEV-2001
						If sCustomID = CR77LibLogin.HSIS.CustomID Then
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuAdmMassa.Enabled = False
								sStatus = 1
								sStatusAdm = 1
							Else
								sStatus = 0
								sStatusAdm = 0
							End If
						Else
							sStatus = 1
							sStatusAdm = 1
						End If
						
					Case "AMLOTEINF"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuAdmMassaOpc(0).Enabled = False
							End If
						End If
						
					Case "AMSELINAT"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuAdmMassaOpc(1).Enabled = False
							End If
						End If
						
					Case "AMMANUT"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuAdmMassaOpc(2).Enabled = False
								' sStatusAdm is a second gate just for the maintenance submenu
								' (AMPRECAD to AMINISAFRA). It is set by ADMMASSA and then refined
								' here, so those four items are checked only when both ADMMASSA
								' and AMMANUT allow access.
								sStatusAdm = 1
							Else
								sStatusAdm = 0
							End If
							
						End If
						
					Case "AMPRECAD"
						
						' Gated on sStatusAdm rather than sStatus, so these items follow AMMANUT's
						' result; if ADMMASSA was denied, sStatusAdm is already 1 and they are
						' skipped.
						If sStatusAdm = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuManutencao(0).Enabled = False
							End If
						End If
						
						
					Case "AMDEPEND"
						
						If sStatusAdm = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuManutencao(1).Enabled = False
							End If
						End If
						
					Case "AMEXMMED"
						
						If sStatusAdm = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuManutencao(2).Enabled = False
							End If
						End If
						
					Case "AMINISAFRA"
						
						If sStatusAdm = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuManutencao(3).Enabled = False
							End If
						End If
						
					Case "AMEMIDOC"
						
						If sStatus = 0 Then
							'         6-FEV-2001
							If sCustomID = CR77LibLogin.HSIS.CustomID Then
								CR77LibView.FMDI.mnuAdmMassaOpc(3).Visible = True
								If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
									CR77LibView.FMDI.mnuAdmMassaOpc(3).Enabled = False
								End If
							Else
								CR77LibView.FMDI.mnuAdmMassaOpc(3).Visible = False
							End If
						End If
						
						
					Case "AMADMISS"
						
						If sStatus = 0 Then
							
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuAdmMassaOpc(5).Enabled = False
							End If
						End If
						
					Case "ADMCAND"
						' Only stored for later screens; no menu item depends on it here, and it
						' is copied regardless of sStatus.
						CR77Lib.I_PrivAdmCand = S_Rec(j).Privilegio
						
					Case "ENTRDESLIG"
						
						If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
							
							'         inativa TODO o menu
							CR77LibView.FMDI.mnuDesligamento.Enabled = False
							sStatus = 1
							
						Else
							sStatus = 0
						End If
						
					Case "ENTRTIPQST"
						
						If sStatus = 0 Then
							
							' The questionnaire privileges are copied into S_Priv only while the
							' ENTRDESLIG parent allows access; otherwise those S_Priv fields keep
							' their earlier values.
							S_Priv.EntrTipQst = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuDesligOpc(0).Enabled = False
							End If
						End If
						
						
					Case "ENTRGRPQST"
						
						If sStatus = 0 Then
							
							S_Priv.EntrGrpQst = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuDesligOpc(1).Enabled = False
							End If
						End If
						
					Case "ENTRCADQST"
						
						If sStatus = 0 Then
							
							S_Priv.EntrCadQst = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuDesligOpc(2).Enabled = False
							End If
						End If
						
					Case "ENTRMONTFI"
						
						If sStatus = 0 Then
							
							S_Priv.EntrMontFi = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuDesligOpc(4).Enabled = False
							End If
						End If
						
					Case "ENTREMISFI"
						
						If sStatus = 0 Then
							
							S_Priv.EntrEmisFi = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuDesligOpc(6).Enabled = False
							End If
						End If
						
					Case "ENTRTABIND"
						
						If sStatus = 0 Then
							
							S_Priv.EntrTabInd = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crFuncionalidades, 1) Then
								CR77LibView.FMDI.mnuDesligOpc(8).Enabled = False
							End If
						End If
						
					Case "ENTRTABRES"
						
						If sStatus = 0 Then
							
							S_Priv.EntrTabRes = S_Rec(j).Privilegio
							If Not CR77Lib.CR_f76ChecaUsrPriv(S_Rec(j).Privilegio, CRSegMgr80.crEnumPrivilegios.crRelatorio, 1) Then
								CR77LibView.FMDI.mnuDesligOpc(9).Enabled = False
							End If
						End If
						
				End Select
				
				VB6Methods.DoEvents6()
				
			Next 
			
			S_fVerificaAcesso = True
			
		End If
		
' Reached on success, on lookup failure and after an error. This ensures the resource object is
' released and S_Rec is cleared on every path.
Final: 
		rsc = Nothing
		' After this, S_Rec no longer holds the privileges, so later code must read them from
		' S_Priv, CR77Lib or A_CCrl.
		VB6ArrayMethods.Erase6(S_Rec)
		
		Exit Function
		
TrataErro: 
		
		' The error dialog's result goes into i, which is no longer needed at this point.
		i = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Verificação de Acesso", 0)
		
		S_fVerificaAcesso = False
		' Menu changes made before the error stay applied; only the return value signals the
		' failure.
		Resume Final
		
	End Function
	
	''' <summary>Closes rs when it is open and releases it.</summary>
	Friend Sub sFechaRs(ByRef rs As ADODB.Recordset)
		If Not rs Is Nothing Then
			' State is a bit set, so open is tested with And; this lets a recordset that is open
			' while also reporting another state still be closed.
			If (rs.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then rs.Close()
			' Because rs is ByRef, this clears the caller's own variable, so a later sFechaRs call
			' on it does nothing.
			rs = Nothing
		End If
	End Sub
	
	''' <summary>The JPEG encoder, which the photo screens' SaveJPG hand a quality parameter to.</summary>
	Friend Function ObtemCodecJpeg() As System.Drawing.Imaging.ImageCodecInfo
		For Each codec As System.Drawing.Imaging.ImageCodecInfo In System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
			' Encoders are matched by format GUID; the first JPEG encoder found is returned, and
			' Nothing is returned when none is registered, so callers must handle Nothing before
			' building encoder parameters.
			If codec.FormatID = System.Drawing.Imaging.ImageFormat.Jpeg.Guid Then Return codec
		Next
		Return Nothing
	End Function
	
End Module
