Imports VB6 = VBLibrary
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6FileMethods

Partial Friend Class sSelInativos
	Inherits VB6.VB6Form
	
	''' <summary>
	''' Checks the include privilege and validates the chosen field, conditions and options, then
	''' saves one criterion through oPesqAdm and refreshes the grid. Some fields first require a
	''' saved company criterion (Campo 0). If the user lacks the PodeIncluir privilege, the handler
	''' exits without any message.
	''' </summary>
	Private Sub cmdInclui_Click() Handles cmdInclui.Click
		Dim MudouEstado As Boolean
		Dim iRes As Integer
		Dim cChave As String
		
		If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.PodeIncluir, 0) Then Exit Sub
		
		If (cbCampo.Text = "") Then
			MsgBox6("Campo deve ser selecionado", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Inclui")
			cbCampo.SetFocus()
			Exit Sub
		ElseIf (cbCond1.Text = "") Then 
			MsgBox6("Condição 1 deve ser selecionada", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Inclui")
			cbCond1.SetFocus()
			Exit Sub
		ElseIf (iCond1 <> 0) AndAlso (txOpcao1.Text = "") Then 
			MsgBox6("Opção 1 deve ser especificada", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Inclui")
			Select Case cbCampo.ListIndex
				Case 5, 6, 7, 8, 14 'Mes/Ano Aniversariantes, Dia/Mes Aniversariantes/Frias
				Case Else
					cmdPList(0).SetFocus()
			End Select
			Exit Sub
		End If
		
		' Field 1 needs a company criterion already saved. oPesqAdm is pointed at Campo 0, and
		' BuscaChave returning False means none exists.
		If iCampo = 1 Then
			With oPesqAdm
				.TpPesq = 0
				.Campo = 0
				MudouEstado = .BuscaChave
			End With
			If Not MudouEstado Then
				MsgBox6("Primeiro especifique o intervalo de empresas", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Inclui")
				Exit Sub
			End If
		End If
		
		' Fields 2 and 3 need the same company criterion unless P_EmpLotac or P_EmpCargo is "000".
		' The same "000" test makes cmdPList_Click skip the company filter for these lists.
		If iCampo = 2 And P_EmpLotac <> "000" Then
			With oPesqAdm
				.TpPesq = 0
				.Campo = 0
				MudouEstado = .BuscaChave
			End With
			If Not MudouEstado Then
				MsgBox6("Primeiro especifique o intervalo de empresas", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Inclui")
				Exit Sub
			End If
		End If
		If iCampo = 3 And P_EmpCargo <> "000" Then
			With oPesqAdm
				.TpPesq = 0
				.Campo = 0
				MudouEstado = .BuscaChave
			End With
			If Not MudouEstado Then
				MsgBox6("Primeiro especifique o intervalo de empresas", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Inclui")
				Exit Sub
			End If
		End If
		
		' Fields 5 and 6 hold dates. Each selected condition's text must pass IsDate6, and a
		' failure selects the text for retyping. Without a second condition, txOpcao2's mask and
		' text are cleared so Opcao2 is saved as empty.
		If (iCampo = 5) Or (iCampo = 6) Then
			If cbCond1.ListIndex > -1 Then
				If Not IsDate6(txOpcao1.Text) Then
					oErr.CR_Msg(22, vbCritical, "Crítica")
					txOpcao1.SelLength = Len6(txOpcao1.Text)
					txOpcao1.SetFocus()
					Exit Sub
				End If
			End If
			If cbCond2.ListIndex > -1 Then
				If Not IsDate6(txOpcao2.Text) Then
					oErr.CR_Msg(22, vbCritical, "Crítica")
					txOpcao2.SelLength = Len6(txOpcao2.Text)
					txOpcao2.SetFocus()
					Exit Sub
				End If
			Else
				txOpcao2.Mask = ""
				txOpcao2.Text = ""
			End If
		End If
		
		' The error handler is active only from here on. The validation exits above leave the
		' mouse pointer untouched.
		P_ModoOperacao = 1
		On Error GoTo ErrorHandler
		
		With oPesqAdm
			.TpPesq = 0
			.Campo = iCampo
			' ItemData of the selected row supplies the numeric operator code. Condicao2 is -1
			' when no second condition is chosen.
			.Condicao1 = cbCond1.ItemData(cbCond1.ListIndex)
			.Opcao1 = txOpcao1.Text
			If cbCond2.ListIndex > -1 Then
				.Condicao2 = cbCond2.ItemData(cbCond2.ListIndex)
			Else
				.Condicao2 = -1
			End If
			If txOpcao2.Text <> "" Then
				.Opcao2 = txOpcao2.Text
			Else
				.Opcao2 = ""
			End If
			' BuscaChave runs before Salva(1). Retorno 0 refreshes the grid. Retorno 15 triggers
			' Salva(2) and then the refresh. Any other value above 2 is shown through oErr.CR_Msg.
			' Values 1 and 2 do nothing further.
			MudouEstado = .BuscaChave
			.Salva(1)
			If .Retorno > 2 Then
				If .Retorno = 15 Then
					.Salva(2)
					Call sMostraGrid()
				Else
					oErr.CR_Msg(.Retorno, vbCritical, "Salva")
				End If
			ElseIf .Retorno = 0 Then
				Call sMostraGrid()
			End If
		End With
		
		MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
		
		Exit Sub
		
' Restores the pointer and hands the runtime error number and text to oErr.CR_TrataErros.
ErrorHandler: 
		MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
		oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Atualização")
	End Sub
	
	Private Sub cmdOK_Click() Handles cmdOK.Click
		
		Unload6(Me)
	End Sub
	
	Private Sub cmdPList_Click(ByRef Index As Short)
		' ********************************************************************************
		' *
		' * Esta funcao habilita os botoes de pesquisa, solicitando o nome do banco de
		' * dados de pesquisa, a sql, o titulo da lista e as opcoes onde a pesquisa pode
		' * ser refinada. Isto permite definir o filtro para o combo box da lista.
		' *
		Dim Sql As String
		
		Sql = ""
		MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
		
		With PL1
			' PL1 receives the database class and connection before any list settings. Tipo
			' defaults to 0, and Indice records which lookup button was pressed.
			.DBClasse = HSIS.BDClasse
			SetaConexao(.DBConexao)
			.Tipo = 0
			.Indice = Index
			Select Case Index
				Case 0, 1
					Select Case iCampo
						Case 0 'Empresas
							.Tipo = 0
							.Titulo = "Empresas"
							.Sql = "EMPRESA"
						Case 1 'Filiais
							.Tipo = 0
							.Titulo = "Filiais"
							.TituloCol1 = "Empresa"
							.TituloCol2 = "Filial"
							.TituloCol3 = "Nome da Filial"
							.Campo1 = "filCodEmpresa"
							.Campo2 = "filNroFilial"
							.Campo3 = "filNomeFilial"
							
							' The branch list is limited by the saved company criterion, which
							' MontaSet loads from Campo 0. Condicao1 codes 0 to 6 produce no
							' WHERE, =, >, <, >=, <= or <>, and single quotes are doubled.
							' Example: Condicao1 4 with "010" and Condicao2 4 with "020" gives
							' "FILIAL WHERE filCodEmpresa >= '010' AND filCodEmpresa <= '020'".
							With oPesqAdm
								.TpPesq = 0
								.Campo = 0
								.MontaSet(crEnumModoBusca.cr1ModoExclusivo)
								Select Case .Condicao1 'A Empresa é obrigatória
									Case 0 '*
										Sql = "FILIAL"
									Case 1 '=
										Sql = "FILIAL " & "WHERE filCodEmpresa = '" & Replace(.Opcao1, "'", "''") & "'"
									Case 2 '>
										Sql = "FILIAL " & "WHERE filCodEmpresa > '" & Replace(.Opcao1, "'", "''") & "'"
									Case 3 '<
										Sql = "FILIAL " & "WHERE filCodEmpresa < '" & Replace(.Opcao1, "'", "''") & "'"
									Case 4 '>=
										Sql = "FILIAL " & "WHERE filCodEmpresa >= '" & Replace(.Opcao1, "'", "''") & "'"
									Case 5 '<=
										Sql = "FILIAL " & "WHERE filCodEmpresa <= '" & Replace(.Opcao1, "'", "''") & "'"
									Case 6 '<>
										Sql = "FILIAL " & "WHERE filCodEmpresa <> '" & Replace(.Opcao1, "'", "''") & "'"
								End Select
								
								' For the second condition, code 2 appends "<" and code 4 appends
								' "<=". Any other code appends nothing.
								Select Case .Condicao2
									Case 2 '>
										Sql = Sql & " AND filCodEmpresa < '" & Replace(.Opcao2, "'", "''") & "'"
									Case 4 '>=
										Sql = Sql & " AND filCodEmpresa <= '" & Replace(.Opcao2, "'", "''") & "'"
								End Select
								
								' PL1 is named explicitly because the inner With block refers to
								' oPesqAdm.
								PL1.Sql = Sql
							End With
						Case 2 'lotacoes
							.Tipo = 0
							.Titulo = "Lotações"
							.TituloCol1 = "Empresa"
							.TituloCol2 = "Lotação"
							.TituloCol3 = "Nome da Lotação"
							.Campo1 = "lotCodEmpresa"
							.Campo2 = "lotCodLotacao"
							.Campo3 = "lotDenominacao"
							.Sql = "LOTACAO"
							.SqlOrdAlfa = "ORDER BY lotCodEmpresa ASC,lotDenominacao ASC"
							.SqlOrdCod = "ORDER BY lotCodEmpresa ASC,lotCodLotacao ASC"
							' When P_EmpLotac is "000", the unfiltered LOTACAO source with its
							' ORDER BY clauses goes straight to AtivaLista.
							If P_EmpLotac = "000" Then GoTo AtivaLista
							With oPesqAdm
								.TpPesq = 0
								.Campo = 0
								.MontaSet(crEnumModoBusca.cr1ModoExclusivo)
								Select Case .Condicao1 'A Empresa é obrigatória
									Case 0 '*
										Sql = "LOTACAO"
									Case 1 '=
										Sql = "LOTACAO " & "WHERE lotCodEmpresa = '" & Replace(.Opcao1, "'", "''") & "'"
									Case 2 '>
										Sql = "LOTACAO " & "WHERE lotCodEmpresa > '" & Replace(.Opcao1, "'", "''") & "'"
									Case 3 '<
										Sql = "LOTACAO " & "WHERE lotCodEmpresa < '" & Replace(.Opcao1, "'", "''") & "'"
									Case 4 '>=
										Sql = "LOTACAO " & "WHERE lotCodEmpresa >= '" & Replace(.Opcao1, "'", "''") & "'"
									Case 5 '<=
										Sql = "LOTACAO " & "WHERE lotCodEmpresa <= '" & Replace(.Opcao1, "'", "''") & "'"
									Case 6 '<>
										Sql = "LOTACAO " & "WHERE lotCodEmpresa <> '" & Replace(.Opcao1, "'", "''") & "'"
								End Select
								
								Select Case .Condicao2
									Case 2 '>
										Sql = Sql & " AND lotCodEmpresa < '" & Replace(.Opcao2, "'", "''") & "'"
									Case 4 '>=
										Sql = Sql & " AND lotCodEmpresa <= '" & Replace(.Opcao2, "'", "''") & "'"
								End Select
								
								PL1.Sql = Sql
							End With
						Case 3 'Cargos
							.Tipo = 0
							.Titulo = "Cargos"
							.TituloCol1 = "Empresa"
							.TituloCol2 = "Cargo"
							.TituloCol3 = "Denominação do Cargo"
							.Campo1 = "CodEmpresa"
							.Campo2 = "CodCargo"
							.Campo3 = "Denominacao"
							.Sql = "CES_CARGO"
							.SqlOrdAlfa = "ORDER BY CodEmpresa ASC,Denominacao ASC"
							.SqlOrdCod = "ORDER BY CodEmpresa ASC,CodCargo ASC"
							' When P_EmpCargo is "000", the cargo list stays unfiltered. Otherwise
							' it is filtered by CodEmpresa using the same operator mapping as the
							' branch and lotação lists.
							If P_EmpCargo = "000" Then GoTo AtivaLista
							' Empresa no intervalo
							With oPesqAdm
								.TpPesq = 0
								.Campo = 0
								.MontaSet(crEnumModoBusca.cr1ModoExclusivo)
								Select Case .Condicao1
									Case 0 '*
										Sql = "CES_CARGO"
									Case 1 '=
										Sql = "CES_CARGO " & "WHERE CodEmpresa = '" & Replace(.Opcao1, "'", "''") & "'"
									Case 2 '>
										Sql = "CES_CARGO " & "WHERE CodEmpresa > '" & Replace(.Opcao1, "'", "''") & "'"
									Case 3 '<
										Sql = "CES_CARGO " & "WHERE CodEmpresa < '" & Replace(.Opcao1, "'", "''") & "'"
									Case 4 '>=
										Sql = "CES_CARGO " & "WHERE CodEmpresa >= '" & Replace(.Opcao1, "'", "''") & "'"
									Case 5 '<=
										Sql = "CES_CARGO " & "WHERE CodEmpresa <= '" & Replace(.Opcao1, "'", "''") & "'"
									Case 6 '<>
										Sql = "CES_CARGO " & "WHERE CodEmpresa <> '" & Replace(.Opcao1, "'", "''") & "'"
								End Select
								
								Select Case .Condicao2
									Case 2 '>
										Sql = Sql & " AND CodEmpresa < '" & Replace(.Opcao2, "'", "''") & "'"
									Case 4 '>=
										Sql = Sql & " AND CodEmpresa <= '" & Replace(.Opcao2, "'", "''") & "'"
								End Select
								
								PL1.Sql = Sql
							End With
							
						' These fields need no company filter, only a title and a source table.
						Case 4 'Tipo Funciorio
							.Tipo = 0
							.Titulo = "Tipo Pessoa"
							.Sql = "TIPO_PESSOA"
						Case 9 'Grau Instrução
							.Tipo = 0
							.Titulo = "Grau de Instrução"
							.Sql = "GRAUINST"
						Case 10 'Estado Civil
							.Tipo = 0
							.Titulo = "Estado Civil"
							.Sql = "ESTCIVIL"
						Case 11 'Tipo Contrato
							.Tipo = 0
							.Titulo = "Tipo Contrato"
							.Sql = "TIPCONTR"
						Case 12 'Motivo Desligamento
							.Tipo = 0
							.Titulo = "Motivo Desligamento"
							.Sql = "MOTVOSAI"
					End Select
				' Button 2 lists information lots, sorted either by name or by code.
				Case 2 'Lote de Informação
					.Tipo = 0
					.Titulo = "Lotes de Informação"
					.Campo1 = "liaCodLote"
					.Campo2 = "liaDenomLote"
					.Sql = "LOTE_INFO_ADM"
					.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
					.SqlOrdCod = "ORDER BY liaCodLote ASC"
			End Select
' Reached both by normal flow and by the "000" shortcuts, so Ativa always opens the configured
' list.
AtivaLista: 
			.Ativa()
		End With
	End Sub
	
	''' <summary>
	''' Runs the pre-registration for each selected row of List1 against the chosen information lot.
	''' It logs to a per-station file, reports progress, and shows a summary when FlagErro ends up
	''' set.
	''' </summary>
	Private Sub cmdPrograma_Click() Handles cmdPrograma.Click
		'Seção de Variáveis
		Dim iLista() As Integer
		Dim iCont As Integer
		Dim PilhaRegs As New Stack(Of Integer)
		Dim iCont2 As Integer
		Dim lNroTitular As Integer
		Dim sDirLog As String
		Dim lErro As Integer
		Dim Pos1 As Short
		Dim Pos2 As Short
		Dim sL1 As String
		Dim lPerc As Single
		Dim nProgresso As Integer
		
		'Seção de Tratamento de Erros
		On Error GoTo ErrLocal
		
		' These buttons stay disabled while DoEvents6 lets the form process events inside the
		' loop. TrataSaida re-enables them on every exit, including the error path.
		cmdOK.Enabled = False
		cmdPrograma.Enabled = False
		cmdExecSelec.Enabled = False
		cmdInclui.Enabled = False
		cmdExclui.Enabled = False
		cmdSelTodos.Enabled = False
		cmdDesmarcaTodos.Enabled = False
		If List1.SelCount = 0 Then
			MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Crítica")
			GoTo TrataSaida
		End If
		' lPerc is the percentage per row of the whole list, not per selected row. Example: 40
		' rows give 2.5, so after row 10 the bar shows 25. SelCount being nonzero guarantees
		' ListCount is not zero here.
		lPerc = 100 / List1.ListCount
		nProgresso = 0
		' A lot code must be picked through cmdPList(2) first. oLoteInfo is then loaded, and any
		' Retorno above 0 aborts.
		If LblCodLote.Caption = "" Then
			MsgBox6("Selecione o Código do Lote de Informações!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
			cmdPList(2).SetFocus()
			GoTo TrataSaida
		End If
		oLoteInfo.CodLote = LblCodLote.Caption
		oLoteInfo.MontaSet()
		If oLoteInfo.Retorno > 0 Then
			MsgBox6("Erro - Registro de Lote não encontrado - sSelInativos")
			GoTo TrataSaida
		End If
		MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
		
		'Inicio de abertura do arquivo de LOG de Critica ==============
		ArqMsg = -1
		' FreeFile6 supplies an unused file number. The same number is closed at TrataSaida.
		ArqMsg = FreeFile6
		
		
		' Example: station 7 formatted with "0#" gives "\PRECAD07.LOG" under the temporary
		' directory. OpenMode.Output replaces any earlier contents of that file.
		sDirLog = "\PRECAD" & Format6(HSIS.NroEstacao, "0#") & ".LOG"
		
		
		FileOpen6(CInt(ArqMsg), HSIS.DiretorioTemp & sDirLog, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
		FilePrintLine6(CInt(ArqMsg), "Ocorrencias na Geração do Pré-Cadastro em: " & Today & " - " & TimeOfDay)
		FilePrintLine6(CInt(ArqMsg), "*---------------------------------------------------------------------------")
		
		' FlagErro starts False for this run and decides at exit whether the summary form appears.
		' The progress call's return value is ignored.
		FlagErro = False
		If CR_fSetProgresso("Seleção de Inativos", 0, "Inicializando...", "", 0) Then
		End If
		
		For iCont = 1 To List1.ListCount
			' The row text is split on its separators. Example: "01/02/123 - NOME" gives Pos1 11
			' and the second "/" at 6. Mid(sL1, 7, 4) trimmed gives matricula 123, and the text
			' after the dash trimmed gives "NOME".
			If List1.Selected(iCont - 1) Then
				sL1 = List1.List(iCont - 1)
				Pos1 = InStr(sL1, "-")
				Pos2 = InStr(sL1, "/")
				Pos2 = InStr((Pos2 + 1), sL1, "/")
				lNroMatric = Val(Trim(Mid(sL1, (Pos2 + 1), Pos1 - Pos2 - 1)))
				Pos2 = InStr((Pos1 + 1), sL1, "-")
				sNomeColab = Trim(Mid(sL1, (Pos1 + 1)))
				' ItemData carries the person code. When lfCriticaPreCadastro returns False,
				' SalvaProgr is skipped, but progress still advances.
				DT.lCodPess = List1.ItemData(iCont - 1)
				If Not lfCriticaPreCadastro(DT.lCodPess) Then
					GoTo ProximaLista
				End If
				
				SalvaProgr()
			End If
ProximaLista: 
			' The counter advances for every row, selected or not, so it ends at ListCount and 100
			' percent.
			nProgresso = nProgresso + 1
			If CR_fSetProgresso("Seleção de Inativos", 1, "Geração do Pré-Cadastro... " & nProgresso & "/" & List1.ListCount, "", CShort(nProgresso * lPerc)) Then
			End If
			DoEvents6()
		Next 
		If iCont = 0 Then
			MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Crítica")
		End If
' Every path ends here, including early validation failures and runtime errors. Buttons are
' restored, the progress display is reset and the log file is closed.
TrataSaida: 
		cmdOK.Enabled = True
		cmdPrograma.Enabled = True
		cmdExecSelec.Enabled = True
		cmdInclui.Enabled = True
		cmdExclui.Enabled = True
		cmdSelTodos.Enabled = True
		cmdDesmarcaTodos.Enabled = True
		CR_sResetProgresso()
		FileClose6(CInt(ArqMsg))
		' fechando arquivo de LOG com o CINt
		
		If FlagErro Then
			' The summary form opens modally with P_TipoResumo 0 only when FlagErro was set during
			' the loop.
			P_TipoResumo = 0
			sResumo.Show(1)
		End If
		
		MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
ErrLocal: 
		' After the error is reported, execution resumes at TrataSaida so the form and the log
		' file are restored.
		oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Executa Seleção Coletiva")
		Resume TrataSaida
		Resume 
	End Sub
End Class
