' Button and pick-list handlers for an employee registration form. Gratification rows are deleted
' or inserted through oGratPess inside a database transaction, and the grid is rebuilt with
' sMontaGrid only after a commit. cmdOper closes the form, runs the search query, or validates the
' screen and saves it through fSalvaPfu and then fSalvaPff, rereading the record afterwards. Every
' BeginTrans, CommitTrans and RollbackTrans is skipped when HSIS.BDClasse is 2. Handlers set
' nroTab, and Form_Activate reads it to choose which SSTab1 tab is shown.
Option Strict Off
Option Explicit On

Imports VBLibrary.VB6Methods

Partial Friend Class sCadFunc
	Inherits VBLibrary.VB6Form
	
	'## Codigo de controle para ir direto a uma TAB
	
	'## String com a Instrução
	'## String com privilegios de usuario (INDefinido)
	
	Public WithEvents frHistSal As VBLibrary.VB6Frame
	
	''' <summary>
	''' Deletes the gratification identified by P_CodPreCad, lot 0 and the P_gps* values, then
	''' rebuilds the grid. A nonzero Retorno from Exclui counts as failure and goes to L2, which
	''' rolls back. Every path leaves through L0, which restores the cursor.
	''' </summary>
	Private Sub cmdExclui_Click() Handles cmdExclui.Click
		Dim lfTrans As Short
		
		On Error GoTo L1
		
		' Cursor 11 is the wait cursor and 0 is the default. Each exit resets it to 0.
		Me.MousePointer = 11
		DoEvents6()
		' Each commit and rollback below repeats this BDClasse test, so none of them runs unless a
		' transaction was actually opened.
		If HSIS.BDClasse <> 2 Then HSIS.BDConexao.BeginTrans()
		' lfTrans is set only after BeginTrans, so the error handler rolls back only a transaction
		' that was actually opened.
		lfTrans = -1
		
		With oGratPess
			.CodPreCad = P_CodPreCad
			.CodLote = 0
			.CodTabela = P_gpsCodTabGtf
			.CodGratificacao = P_gpsCodGratif
			.DataVigencia = P_gpsDtCompetencia
			
			.Exclui(0)
			
			If .Retorno Then GoTo L2
			
		End With
		If HSIS.BDClasse <> 2 Then HSIS.BDConexao.CommitTrans()
		
		lfTrans = 0
		
		' The grid is rebuilt only after the commit, so it shows the saved state.
		sMontaGrid()
		
L0:
		Me.MousePointer = 0
		Exit Sub
		
L1:
		' A nonzero lfTrans means BeginTrans has run and nothing has committed yet, so an error
		' raised before BeginTrans rolls nothing back.
		If lfTrans <> 0 Then
			If HSIS.BDClasse <> 2 Then HSIS.BDConexao.RollbackTrans()
		End If
		lfTrans = 0
		
		Resume L0
		
L2:
		If HSIS.BDClasse <> 2 Then HSIS.BDConexao.RollbackTrans()
		lfTrans = 0
		
		Resume L0
		
	End Sub
	
	
	''' <summary>
	''' Opens the print form modally (Show with 1), then repaints this form once it closes.
	''' </summary>
	Private Sub cmdImprime_Click() Handles cmdImprime.Click
		Me.MousePointer = 11
		
		My.Forms.fColFunImp.Show(1, Nothing)
		
		DoEvents6()
		Me.Refresh()
		Me.MousePointer = 0
	End Sub
	
	''' <summary>
	''' Shows the gratification entry dialog modally. A row is saved only if P_CodRetorno is nonzero
	''' once the dialog closes. The function always ends at L0, which sets nroTab to 4 so the next
	''' activation returns to that tab.
	''' </summary>
	Private Sub cmdInclui_Click() Handles cmdInclui.Click
		Dim lfTrans As Short
		
		Me.MousePointer = 11
		
		My.Forms.sGratPess.Show(1, Nothing)
		
		DoEvents6()
		Me.Refresh()
		If P_CodRetorno Then
			
			' The handler is installed only after the dialog returns, so errors raised earlier are
			' not routed to L2.
			On Error GoTo L2
			
			lfTrans = 0
			
			DoEvents6()
			
			If HSIS.BDClasse <> 2 Then HSIS.BDConexao.BeginTrans()
			lfTrans = -1
			
			With oGratPess
				.CodPreCad = P_CodPreCad
				.CodLote = 0
				.CodTabela = P_gpsCodTabGtf
				.CodGratificacao = P_gpsCodGratif
				.DataVigencia = P_gpsDtCompetencia
				.CodRubrica = P_gpsCodRub
				
				' The key lookup runs before Salva(1). A Retorno above 2 shows a message and rolls
				' back, 1 or 2 rolls back silently, and 0 commits. For example, Retorno 3 gives a
				' message and a rollback.
				.BuscaChave()
				.Salva(1)
				If .Retorno > 2 Then
					CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
					GoTo L3
				ElseIf .Retorno Then
					GoTo L3
				End If
			End With
			If HSIS.BDClasse <> 2 Then HSIS.BDConexao.CommitTrans()
			
			lfTrans = 0
			
			sMontaGrid()
		End If
		
L0:
		Me.MousePointer = 0
		nroTab = 4
		Exit Sub
		
L2:
		If lfTrans <> 0 Then
			If HSIS.BDClasse <> 2 Then HSIS.BDConexao.RollbackTrans()
		End If
		lfTrans = 0
		
		Resume L0
		
' L3 is reached by GoTo, not by an error, so it returns to L0 with GoTo instead of Resume.
L3:
		If HSIS.BDClasse <> 2 Then HSIS.BDConexao.RollbackTrans()
		
		GoTo L0
		
	End Sub
	
	''' <summary>
	''' Passes this form's privilege string to the modal range-option form through P_UsrPrivInd,
	''' then selects tab 9 for the next activation. On Error Resume Next means a failure inside is
	''' ignored.
	''' </summary>
	Private Sub cmdListaBenefs_Click() Handles cmdListaBenefs.Click
		On Error Resume Next
		
		P_UsrPrivInd = lsUsrPrivInd
		
		My.Forms.sEdOpcaoFaixa.Show(1, Nothing)
		
		Me.Refresh()
		'## Foco
		nroTab = 9
	End Sub
	
	''' <summary>
	''' Index 0 unloads the form. Index 2 queries the record and shows mode 4, or mode 2 when the
	''' query returns no row. Index 1 validates every field and saves. Any other index does nothing.
	''' </summary>
	Private Sub cmdOper_Click(ByRef Index As Short)
		Dim nRet As Short
		Dim nAux As Short
		Dim fTeveAlteracoes As Boolean
		
		On Error GoTo ErrorHandler
		
		'## Discriminador
		Select Case Index
			
			Case 0
				Unload6(Me)
				
			Case 2
				sMontaSql()
				PFU_ds = HSIS.BDConexao.Execute(Sql, , 0)
				
				'## Se não achou nenhum registro
				If PFU_ds.EOF Then
					sMostraTela(2)
				Else
					sMostraTela(4)
				End If
				
				Me.MousePointer = 0
				'## Status de filha não alterado
				S_Filhacad(1).Status = 0
			' Without maintenance privilege, the save returns with no further action.
			Case 1
				'## Verifica Check de Privilegios do Usuario
				If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.CR_MANUTENCAO, 0) Then Exit Sub
				
				' The sSetaFoco calls pass 0 with a txCampo index and 1 with a txeCampo index,
				' followed by a message code: 24 for text checks, 22 for dates, and 349 once for
				' field 21. Each failed check returns without saving.
				If Trim(txCampo(0).Text) = "" Then
					sSetaFoco(0, 0, 24)
					Exit Sub
				End If
				
				If Not IsDate6(txeCampo(0).Text) Then
					sSetaFoco(1, 0, 22)
					Exit Sub
				End If
				
				' For an optional date, empty text has its mask removed and the text cleared,
				' while nonempty text must be a valid date. The same pattern repeats for txeCampo
				' 4, 5, 7 and 8.
				If CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(1)) <> "" Then
					If Not IsDate6(txeCampo(1).Text) Then
						sSetaFoco(1, 1, 22)
						Exit Sub
					End If
				Else
					txeCampo(1).Mask = ""
					txeCampo(1).Text = ""
				End If
				
				If Trim(txCampo(5).Text) = "" Then
					sSetaFoco(0, 5, 24)
					Exit Sub
				End If
				
				If Trim(txCampo(7).Text) = "" Then
					sSetaFoco(0, 7, 24)
					Exit Sub
				End If
				
				' Walks txCampo 1 to 43, skipping 15, 17 to 20 and 42. A field with a nonempty Tag
				' holds a code that is trimmed, uppercased in place and checked with
				' CR_fGetDescrCarac against that tag. An empty description fails the check.
				For nAux = 1 To 43
					If nAux = 15 Or (nAux >= 17 And nAux <= 20) Or nAux = 42 Then GoTo L100
					
					If txCampo(nAux).Tag <> "" Then
						' And binds tighter than Or, so this means 1 to 4 or 6. These fields are
						' checked even when blank; others only when they hold text. For example, a
						' blank txCampo(8) is skipped, but a blank txCampo(3) is looked up and can
						' fail.
						If nAux >= 1 And nAux <= 4 Or nAux = 6 Then
							txCampo(nAux).Text = UCase(Trim(txCampo(nAux).Text))
							If CR77Lib.oModObj.CR_fGetDescrCarac(VBLibrary.VB6SpecialMethods.ByVal6(txCampo(nAux).Tag), txCampo(nAux).Text) = "" Then
								sSetaFoco(0, nAux, 24)
								Exit Sub
							End If
						Else
							If Trim(txCampo(nAux).Text) <> "" Then
								txCampo(nAux).Text = UCase(Trim(txCampo(nAux).Text))
								If CR77Lib.oModObj.CR_fGetDescrCarac(VBLibrary.VB6SpecialMethods.ByVal6(txCampo(nAux).Tag), txCampo(nAux).Text) = "" Then
									sSetaFoco(0, nAux, 24)
									Exit Sub
								End If
							End If
						End If
					End If
L100:
				Next
				'## Se for Pessoa Jurídica
				If P_colPesFisJur = 2 Then GoTo L200
				
				' When P_colPesFisJur is 2, every check from here down to L200 is skipped. With
				' chkOpc(0) ticked, field 12 must be numeric and greater than zero, so "0" or
				' "abc" fails.
				If chkOpc(0).Value = 1 Then
					If Not IsNumeric6(txCampo(12).Text) Or Not Val(txCampo(12).Text) > 0 Then
						sSetaFoco(0, 12, 24)
						Exit Sub
					End If
				End If
				
				If Trim(txCampo(14).Text) <> "" And Not IsNumeric6(Trim(txCampo(14).Text)) Then
					sSetaFoco(0, 14, 24)
					Exit Sub
				End If
				
				If Trim(txCampo(41).Text) <> "" And Not IsNumeric6(Trim(txCampo(41).Text)) Then
					sSetaFoco(0, 41, 24)
					Exit Sub
				ElseIf Trim(txCampo(41).Text) = "" Then
					' A blank field 41 becomes 0 instead of failing.
					txCampo(41).Text = 0
				End If
				
				'## Se não tem cadastro simplificado
				If P_colPesFisCadastro = 2 Then GoTo L199
				
				' When P_colPesFisCadastro is 2, the checks from here down to L199 are skipped.
				If Trim(txCampo(10).Text) = "" Then
					sSetaFoco(0, 10, 24)
					Exit Sub
				End If
				
				If Trim(txCampo(11).Text) = "" Then
					sSetaFoco(0, 11, 24)
					Exit Sub
				End If
				
				If Not IsDate6(txeCampo(3).Text) Then
					sSetaFoco(1, 3, 22)
					Exit Sub
				End If
				
				If CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(4)) <> "" Then
					If Not IsDate6(txeCampo(4).Text) Then
						sSetaFoco(1, 4, 22)
						Exit Sub
					End If
				Else
					txeCampo(4).Mask = ""
					txeCampo(4).Text = ""
				End If
				
				If Trim(txCampo(14).Text) <> "" And Not IsNumeric6(Trim(txCampo(14).Text)) Then
					sSetaFoco(0, 14, 24)
					Exit Sub
				End If
				
				If Trim(txCampo(23).Text) <> "" Then
					If Not IsNumeric6(txCampo(23).Text) Then
						sSetaFoco(0, 23, 24)
						Exit Sub
					End If
				End If
				
				If Trim(txCampo(24).Text) <> "" Then
					If Not IsNumeric6(txCampo(24).Text) Then
						sSetaFoco(0, 24, 24)
						Exit Sub
					End If
				End If
				
				If Trim(txCampo(25).Text) <> "" Then
					If Not IsNumeric6(txCampo(25).Text) Then
						sSetaFoco(0, 25, 24)
						Exit Sub
					End If
				End If
				
				If CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(5)) <> "" Then
					If Not IsDate6(txeCampo(5).Text) Then
						sSetaFoco(1, 5, 22)
						Exit Sub
					End If
				Else
					txeCampo(5).Mask = ""
					txeCampo(5).Text = ""
				End If
				
				'## Valida dados de Admissao
				If Trim(txCampo(16).Text) = "" Then
					sSetaFoco(0, 16, 24)
					Exit Sub
				End If
				
				' Field 21 must be numeric even when blank, so empty text fails here.
				If Not IsNumeric6(txCampo(21).Text) Then
					sSetaFoco(0, 21, 349)
					Exit Sub
				End If
				
				' Field 22 is required only while the salary-history frame is enabled.
				If frHistSal.Enabled = True And Trim(txCampo(22).Text) = "" Then
					sSetaFoco(0, 22, 24)
					Exit Sub
				End If
				
				If Trim(txCampo(30).Text) = "" Then
					sSetaFoco(0, 30, 24)
					Exit Sub
				End If
				
				'## Valida dados de Demissao
				If CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(7)) <> "" Then
					If Not IsDate6(txeCampo(7).Text) Then
						sSetaFoco(1, 7, 22)
						Exit Sub
					End If
				Else
					txeCampo(7).Mask = ""
					txeCampo(7).Text = ""
				End If
				
				If CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(8)) <> "" Then
					If Not IsDate6(txeCampo(8).Text) Then
						sSetaFoco(1, 8, 22)
						Exit Sub
					End If
				Else
					txeCampo(8).Mask = ""
					txeCampo(8).Text = ""
				End If
				
				'## Valida a causa de demissao (FGTS E RAIS)
				If IsDate6(txeCampo(7).Text) Then
					' Once txeCampo(7) holds a valid date, fields 33 and 32 become required. The
					' test has no Trim, so a field holding only spaces passes.
					If txCampo(33).Text = "" Then
						sSetaFoco(0, 33, 24)
						Exit Sub
					End If
					If txCampo(32).Text = "" Then
						sSetaFoco(0, 32, 24)
						Exit Sub
					End If
				End If
				
' Both skip labels fall straight into the save, so skipped checks never skip saving.
L199:
				'## Para Pessoas físicas
L200:
				
				'## Atualiza (Informativo)
				Me.MousePointer = 11
				
				'## Inicia transação
				If HSIS.BDClasse <> 2 Then HSIS.BDConexao.BeginTrans()
				
				'## Para evitar erro de variavel inicializada e não tratada
				fTeveAlteracoes = True
				
				'## Salva Pessoa Fisica e Juridica
				If fSalvaPfu() Then GoTo L9999
				
				'## Comita transação
				If HSIS.BDClasse <> 2 Then HSIS.BDConexao.CommitTrans()
				
				'## Limpa flag TEVE ALTERACOES
				fTeveAlteracoes = False
				
				' fSalvaPfu runs and commits in its own transaction before this one opens, so a
				' failure in fSalvaPff rolls back only this second transaction. fTeveAlteracoes is
				' True only while a transaction is open, and a True return from either save jumps
				' to L9999.
				If P_colPesFisJur = 1 Then
					'## Inicia transação
					If HSIS.BDClasse <> 2 Then HSIS.BDConexao.BeginTrans()
					
					'## Para evitar erro de variavel inicializada e não tratada
					fTeveAlteracoes = True
					
					'## Salva Pessoa Fisica
					If fSalvaPff() Then GoTo L9999
					
					'## Comita transação
					If HSIS.BDClasse <> 2 Then HSIS.BDConexao.CommitTrans()
					
					'## Limpa variavel
					fTeveAlteracoes = False
				End If
				
				' Clearing the mask and dtResAnt comes before the reread, so sMostraTela starts
				' from these values.
				txeCampo(0).Mask = ""
				
				dtResAnt = ""
				
				'## Status de filha não alterado
				S_Filhacad(1).Status = 0
				
				' The record is read again after the save and shown in mode 3, or in mode 2 when the
				' query finds no row, as on load.
				sMontaSql()
				
				PFU_ds = HSIS.BDConexao.Execute(Sql, , 0)
				
				If PFU_ds.EOF Then
					sMostraTela(2)
				Else
					sMostraTela(3)
				End If
				
				Me.MousePointer = 0
		End Select
		
		Exit Sub
		
ErrorHandler:
		
		' A result of 5 resumes at the statement after the failing one. Any other result falls
		' through to L9999 and rolls back if a transaction is open.
		nRet = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Operação")
		If nRet = 5 Then Resume Next
		
L9999:
		' A rollback happens only if BeginTrans ran and its CommitTrans did not, which is exactly
		' when fTeveAlteracoes is True.
		If fTeveAlteracoes Then
			If HSIS.BDClasse <> 2 Then HSIS.BDConexao.RollbackTrans()
		End If
		fTeveAlteracoes = False
		
L999:
		
		Me.MousePointer = 0
		Exit Sub
		Resume
	End Sub
	
	''' <summary>
	''' Configures the shared pick list PL1 for the button Index, then opens it. The default
	''' crCodigo type takes a code-table name in Sql. crTabela cases give a table with a WHERE
	''' filter, a code column, a description column, and orderings by code and by name. Campo3,
	''' Campo4 and TituloCol3 are cleared on every call, so extra columns set for cargos or
	''' multicontracts do not carry over.
	''' </summary>
	Private Sub cmdPList_Click(ByRef Index As Short)
		Dim fVincMultplGRupoCargo As Boolean
		Dim sFiltroGrupoCargo As String = ""
		
		Me.MousePointer = 11
		
		PL1.DBClasse = HSIS.BDClasse
		SetaConexao(PL1.DBConexao)
		
		PL1.Tipo = CRPLst80.crEnumTipoPickList.crCodigo
		PL1.Campo3 = ""
		PL1.Campo4 = ""
		PL1.TituloCol3 = ""
		
		PL1.Indice = Index
		
		Select Case Index
			
			Case 0
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crTabela
				PL1.Titulo = "Lotações"
				PL1.Campo1 = "lotCodLotacao"
				PL1.Campo2 = "lotDenominacao"
				' The company code is concatenated into the filter text, so the list shows only
				' enabled lotações of that company.
				PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & CR77Lib.P_EmpLotac & "' AND lotHabilitado=0"
				PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
				PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
				
			Case 1
				PL1.Sql = "TIPCONTR"
				PL1.Titulo = "Tipos de Contrato"
				
			Case 2
				PL1.Sql = "MOTCONTR"
				PL1.Titulo = "Motivos de Contrato"
				
			Case 3
				PL1.Sql = "TIPOSAL"
				PL1.Titulo = "Tipos de Salário"
				
			Case 4
				PL1.Sql = "CODRECEB"
				PL1.Titulo = "Códigos de Recebimento"
				
			Case 5
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crTabela
				PL1.Titulo = "Cód. GRPS"
				PL1.Campo1 = "grpCodGRPS"
				PL1.Campo2 = "grpDenominacao"
				PL1.Sql = "GPRS WHERE grpCodEmpresa='" & HSIS.CodEmpresa & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
				PL1.SqlOrdCod = "ORDER BY grpCodGRPS ASC"
				PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
				
			Case 6
				PL1.Sql = "MAOOBRA"
				PL1.Titulo = "Cód. Mão de Obra"
				
			' Indexes 20 and 7 open the same bank and agency list.
			Case 20, 7
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crTabela
				PL1.Titulo = "Bancos"
				PL1.Campo1 = "bcoCodBancoAgencia"
				PL1.Campo2 = "bcoNomeBanco"
				PL1.Sql = "BANCO_AGENCIA WHERE (bcoHabilitado = 0 OR bcoHabilitado Is Null)"
				PL1.SqlOrdCod = "ORDER BY bcoCodBancoAgencia ASC"
				PL1.SqlOrdAlfa = "ORDER BY bcoNomeBanco ASC"
				
			Case 8
				PL1.Sql = "RACACOR"
				PL1.Titulo = "Raça/Cor"
				
			Case 10
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crTabela
				PL1.Titulo = "Sindicatos"
				PL1.Campo1 = "sinCodSindicato"
				PL1.Campo2 = "sinNomeSindicato"
				PL1.Sql = "SINDICATO WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
				PL1.SqlOrdCod = "ORDER BY sinCodSindicato ASC"
				PL1.SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"
				
			Case 11
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crTabela
				PL1.Titulo = "Horários"
				PL1.Campo1 = "CodHorario"
				PL1.Campo2 = "Descricao"
				PL1.Sql = "RGL_HORARIO WHERE CodEmpresa='" & CR77Lib.P_EmpHorar & "'"
				PL1.SqlOrdCod = "ORDER BY CodHorario ASC"
				PL1.SqlOrdAlfa = "ORDER BY Descricao ASC"
				
			Case 12
				PL1.Sql = "TIPBENEF"
				PL1.Titulo = "Tipos de Beneficiário"
				
			Case 13
				PL1.Sql = "CARGOSIN"
				PL1.Titulo = "Cargos Sindicais"
				
			Case 14
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crTabela
				PL1.Titulo = "Cargos"
				
				' When the trimmed sVincMultplGRupoCargo is "1", cargos are joined with their
				' class and activity group. The group code and group name become columns 3 and 4,
				' so one cargo can appear once per group.
				If Trim(sVincMultplGRupoCargo) <> "1" Then
					PL1.Campo1 = "C.CodCargo"
					PL1.Campo2 = "C.Denominacao"
					PL1.Sql = "CES_CARGO C WHERE C.CodEmpresa='" & CR77Lib.P_EmpCargo & "' AND C.Habilitado=0"
				Else
					PL1.Campo1 = "C.CodCargo"
					PL1.Campo2 = "C.Denominacao"
					PL1.Campo3 = "CC.CodGrupo"
					PL1.Campo4 = "GA.Denominacao"
					sFiltroGrupoCargo = "CES_CARGO C, CES_CLASSE_CARGO CC, CES_GRUPO_ATIVIDADE GA WHERE C.CodEmpresa='" & CR77Lib.P_EmpCargo & "'"
					sFiltroGrupoCargo = sFiltroGrupoCargo & " AND C.Habilitado=0 AND C.CodEmpresa=CC.CodEmpresa AND C.CodCargo=CC.CodCargo"
					sFiltroGrupoCargo = sFiltroGrupoCargo & " AND CC.CodGrupo = GA.CodGrupo AND CC.CodEmpresa = GA.CodEmpresa"
					PL1.Sql = sFiltroGrupoCargo
				End If
				
				'---------------------------------------------------------------------------
				' Verifica se o campo Codcargo é numérico ou alfanumérico, para definir
				' qual será o campo utilizado no ORDER BY do SQL de seleção
				'---------------------------------------------------------------------------
				fVincMultplGRupoCargo = CR77Lib.oModObj.CR_f76CodCargoNumerico()
				' When codes are numeric, the order-by-code expression depends on BDClasse: 0 uses
				' Val, 2 to 4 use Cast as int, and 1 or any other value uses TO_NUMBER. For
				' example, codes "10" and "9" then sort 9 before 10, not by text. The grouped
				' variant adds CC.CodGrupo as a second key.
				If Trim(sVincMultplGRupoCargo) <> "1" Then
					If fVincMultplGRupoCargo Then
						If HSIS.BDClasse = 0 Then
							PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC"
						ElseIf HSIS.BDClasse = 1 Then
							PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"
						ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then
							PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC"
						Else
							PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"
						End If
					Else
						PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC"
					End If
					PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC"
				Else
					If fVincMultplGRupoCargo Then
						If HSIS.BDClasse = 0 Then
							PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC, CC.CodGrupo ASC"
						ElseIf HSIS.BDClasse = 1 Then
							PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
						ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then
							PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC, CC.CodGrupo ASC"
						Else
							PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
						End If
					Else
						PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC, CC.CodGrupo ASC"
					End If
					PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC, CC.CodGrupo ASC"
				End If
				
			Case 15
				PL1.Sql = "HSTSALAR"
				PL1.Titulo = "Históricos Salariais"
				
			Case 16
				PL1.Sql = "TPADRAIS"
				PL1.Titulo = "Tipos de Admissão RAIS"
				
			Case 17
				PL1.Sql = "TPSLRAIS"
				PL1.Titulo = "Tipos de Salário RAIS"
				
			Case 18
				PL1.Sql = "VINCRAIS"
				PL1.Titulo = "Tipos de Vínculo"
				
			Case 19
				PL1.Sql = "TPADFGTS"
				PL1.Titulo = "Tipos de Admissão FGTS"
				
			Case 21
				PL1.Sql = "TPADCAGE"
				PL1.Titulo = "Tipo de Admissao CAGED"
				
			Case 22
				PL1.Sql = "MOTVOSAI"
				PL1.Titulo = "Motivo da Saída"
				
			Case 23
				PL1.Sql = "CAUSARES"
				PL1.Titulo = "Causa da Rescisão"
				
			Case 24
				PL1.Sql = "RACAURES"
				PL1.Titulo = "Causa de Rescisão RAIS"
				
			Case 25
				PL1.Sql = "CAGEDRES"
				PL1.Titulo = "Causa de Rescisão CAGED"
				
			Case 26
				PL1.Sql = "FGCAURES"
				PL1.Titulo = "Causa de Rescisão FGTS"
				
			Case 27
				'## Lista de Multi-contratos
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crTabela
				PL1.Titulo = "Multicontratos"
				PL1.Campo1 = "mltNroMatrExterno"
				PL1.Campo2 = "mltNomeExtenso"
				' The third column shows the multicontract code under the title Multicontrato.
				' This list has no WHERE filter.
				PL1.Campo3 = "mltCodMltContrato"
				PL1.TituloCol3 = "Multicontrato"
				PL1.Sql = "MULTI_CONTRATO"
				PL1.SqlOrdCod = "ORDER BY mltNroMatrExterno ASC"
				
			Case 28
				'## Lista de Categoria do trabalhador
				PL1.Sql = "CATEGTRA"
				PL1.Titulo = "Categoria do Trabalhador"
				
			Case 29
				'## Tabela de Ocorrências
				PL1.Sql = "TABOCOR"
				PL1.Titulo = "Tabela de Ocorrências"
				
		End Select
		
		PL1.Ativa()
	End Sub
	
	''' <summary>
	''' Shows errors raised by the registration-number selector and restores the cursor. The return
	''' value of CR_ExibeErros is not used.
	''' </summary>
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		
		Dim X As Short
		
		X = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)
		
		Me.MousePointer = 0
	End Sub
	
	''' <summary>
	''' Stores the selected person's code in lCodPessoaSup, or -1 when the selection failed. The
	''' save and search buttons are enabled only when lfLoading is 0.
	''' </summary>
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		DoEvents6()
		
		If Status Then
			lCodPessoaSup = CRMATR1.CR_oCodPessoa
		Else
			lCodPessoaSup = -1
		End If
		
		If lfLoading = 0 Then
			cmdOper(1).Enabled = True
			cmdOper(2).Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Moves SSTab1 to the tab stored in nroTab by the handlers above, such as 4 after an insert or
	''' 9 after the beneficiary list. An invalid tab value is ignored because errors resume.
	''' </summary>
	Private Sub Form_Activate() Handles Me.Activate
		On Error Resume Next
		
		SSTab1.Tab = nroTab
		
		Me.MousePointer = 0
	End Sub
End Class
