' Tabulates exit-interview answers for one interview form over a date range and a person-type or
' single-person filter. It shows the result in a tree and writes it to a print table keyed by
' workstation number, which a report then reads. cmdTabula_Click drives the run: it empties this
' workstation's rows, walks each filial or filial/lotação pair allowed by the scope and break
' options, and loads the tabulated rows into A_CCrl.T_Tab. It then groups those rows by question
' and passes each finished question to ApuraNR and GravaImgImpressao. sImprime prints with a
' filter on the same workstation number, so it shows whatever the last tabulation wrote.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Partial Friend Class f76EDFichaTabulacao
	Inherits VB6Form
	''' <summary>
	''' Form_Load replaces this with a new instance before setting its preview size, and Form_Unload
	''' releases it.
	''' </summary>
	Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
	
	''' <summary>
	''' Query object shared by several routines: cmdTabula_Click sets its filters and walks its
	''' result sets, GravaImgImpressao reads the current textual answer from it, and
	''' TVQuestoes_NodeClick reuses it for a single lookup, so property values carry over between
	''' these calls.
	''' </summary>
	Dim oFchInd As New o76EDFichaIndiv
	Dim oQstTit As New o76EDTituloColuna
	Dim oQst As New o76EDQuestoes
	''' <summary>
	''' Writer for the print table: cmdTabula_Click deletes this workstation's rows through it, and
	''' GravaImgImpressao adds one row per Inclui call.
	''' </summary>
	Dim oTabImp As New o76EDTabulaImp
	''' <summary>
	''' Sized in sCarregaTpPess to the number of listed person types and filled from index 1 by
	''' cmdTabula_Click, so index 0 stays unused and every possible selection fits.
	''' </summary>
	Dim vtTpPess() As Object
	
	''' <summary>
	''' Code of the lotação picked in picklist 0; used both as the lotação-specific scope and as a
	''' one-entry lotação list.
	''' </summary>
	Dim sLotac As String = ""
	Dim lCodPessoa As Integer
	''' <summary>
	''' 1 when the run covers a single structure and the tree is filled; 0 when the tree stays empty
	''' and printing is started automatically at the end.
	''' </summary>
	Dim ExibeTab As Short
	
	''' <summary>
	''' Lists only person types whose TipoFisJur and PesFisCadastro are both 1, each as code, dash,
	''' name, which cmdTabula_Click later splits at the first dash. On an error the handler reports
	''' it and exits without running the ReDim.
	''' </summary>
	Private Sub sCarregaTpPess(ByRef pLstTpPess As VB6CheckedListBox)
		
		
		Dim oTpPess As o77TipoPessoa
		Dim iIndice As Short
		
		oTpPess = New o77TipoPessoa
		' The data object must be bound to the connection before MontaSet opens its result set.
		CR77LibLogin.SetaConexao(oTpPess.BD)
		
		On Error GoTo L1
		
		oTpPess.SetTotal = True
		oTpPess.MontaSet()
		
		iIndice = 0
		While oTpPess.Retorno = 0
			
			If (oTpPess.TipoFisJur = 1) And (oTpPess.PesFisCadastro = 1) Then
				Call pLstTpPess.AddItem(oTpPess.CodTipoPessoa & "-" & oTpPess.Denominacao, -1)
				iIndice = iIndice + 1
			End If
			
			oTpPess.LeProximo()
		End While 'oTpPess.Retorno = 0
		
		' Bounds run from 0 to the count, so for 4 listed types the array holds 0..4 and
		' cmdTabula_Click fills 1..4.
		ReDim vtTpPess(iIndice)
		
		
L0: 
		Exit Sub
		
L1: 
		oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Entrevista de Desligamento")
		Resume L0
		
	End Sub
	
	''' <summary>
	''' Unchecks every person type; cmdSelTodos_Click is the matching check-all.
	''' </summary>
	Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
		Dim iIndice As Short
		
		For iIndice = 0 To lstTpPes.ListCount - 1
			lstTpPes.Selected(iIndice) = False
		Next 
		
	End Sub
	
	''' <summary>
	''' Checks that a form and two valid dates are given, then points the report at this
	''' workstation's rows in the print table and runs it.
	''' </summary>
	Private Sub sImprime()
		
		On Error GoTo L1
		
		Dim f As Short
		Dim sSubRelatorio As String
		Dim dPeriodoInic As Object
		Dim dPeriodoFim As Object
		Dim iQtd As Short
		
		sSubRelatorio = ""
		If Trim(txCodFicha.Text) = "" Then
			oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
			cmdPLst(1).SetFocus()
			Exit Sub 'Não foi Informada a Ficha de Entrevista
		End If
		
		If Not VB6Methods.IsDate6(txeDtInicio.Text) Then
			oErr.CR_Msg(22, MsgBoxStyle.Information, "Crítica")
			txeDtInicio.SetFocus()
			Exit Sub
		End If
		
		If Not VB6Methods.IsDate6(txeDtFim.Text) Then
			oErr.CR_Msg(22, MsgBoxStyle.Information, "Crítica")
			txeDtFim.SetFocus()
			Exit Sub
		End If
		
		' The dates go into the report formulas exactly as typed in the masked fields.
		dPeriodoInic = txeDtInicio.Text
		dPeriodoFim = txeDtFim.Text
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		' An empty subreport name makes the following logon apply to the main report.
		Report1.SubreportToChange = ""
		Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
		
		' Restricts the report to rows written with this workstation number, the same number
		' cmdTabula_Click cleared and GravaImgImpressao stamped, so concurrent workstations do not
		' see each other's tabulation.
		Report1.SelectionFormula = "{RES_ENTRDESL_TABIMP.etiNroEstacao} = " & CR77LibLogin.HSIS.NroEstacao
		' Single quotes are doubled so a name containing an apostrophe cannot end the formula's
		' string literal early.
		Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
		Report1.SetFormula("PeriodoInic= '" & dPeriodoInic & "'", 1)
		Report1.SetFormula("PeriodoFim= '" & dPeriodoFim & "'", 2)
		Report1.SetFormula("FichaEntrevista= '" & Replace(txCodFicha.Text, "'", "''") & "'", 3)
		
		Report1.ReportFileName = CR_f76MontaNomeExterno("rstbed", False, 0)
		
		' Each subreport needs its own logon, so every subreport is selected by name and logged on
		' in turn.
		For iQtd = 0 To Report1.GetNSubreports - 1
			sSubRelatorio = Report1.GetNthSubreportName(iQtd)
			Report1.SubreportToChange = sSubRelatorio
			Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
		Next iQtd
		
		
		' A false result means the report manager failed; its own error code and message are
		' shown. The audit entry below is still written in that case.
		If Not Report1.Action(1) Then
			f = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
		End If
		
		Call oAudit.CR_Registra("Imprime Tabulação de Resultados")
' Reached after success or after a runtime error; the early validation exits happen before the
' hourglass is set, so they need no reset.
L0: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
L1: 
		f = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Impressão", 0)
		Resume L0
		
	End Sub
	
	''' <summary>
	''' Configures the shared picklist PL1 and stores Index in it, so PL1_Change can tell which
	''' field the choice belongs to. Index 0 lists lotações of the company in P_EmpLotac with
	''' lotHabilitado = 0; index 1 lists every interview form.
	''' </summary>
	Private Sub cmdPLst_Click(ByRef Index As Short)
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
		CR77LibLogin.SetaConexao(PL1.DBConexao)
		PL1.Indice = Index
		
		Select Case Index
			
			Case 0
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crTipoPLstSimples
				PL1.Titulo = "Lotação"
				PL1.Campo1 = "lotCodLotacao"
				PL1.Campo2 = "lotDenominacao"
				' Quotes in the company code are doubled before it is placed in the SQL text.
				PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
				PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
				PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
				'
			Case 1
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crTipoPLstSimples
				PL1.Titulo = "Fichas de Entrevista de Desligamento"
				PL1.Campo1 = "efhCodFicha"
				PL1.Campo2 = "efhDenominacao"
				PL1.Sql = "RES_ENTRDESL_FICHAHDR"
				PL1.SqlOrdCod = "ORDER BY efhCodFicha ASC"
				PL1.SqlOrdAlfa = "ORDER BY efhDenominacao ASC"
				
		End Select 
		
		
		PL1.Ativa()
		
	End Sub
	
	Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
		Dim iIndice As Short
		
		For iIndice = 0 To lstTpPes.ListCount - 1
			lstTpPes.Selected(iIndice) = True
		Next 
		
	End Sub
	
	
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		Dim f As Short
		
		f = oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, "Seleção de Matrícula", Tipo)
	End Sub
	
	''' <summary>
	''' Builds the person-type filter and the scope and break settings, then, for each structure to
	''' process, counts the forms, loads the tabulated rows, groups them per question, and writes
	''' each question to the print table and, when ExibeTab is 1, to the tree.
	''' </summary>
	Private Sub cmdTabula_Click() Handles cmdTabula.Click
		
		Dim iQst As Short
		Dim iFil, iLot As Short
		Dim Aux As String
		Dim iNroQst As Short
		Dim Ptr1 As Short
		Dim FlgAchou As Boolean
		Dim QstAnt As Short
		Dim iTotQst As Short
		Dim iAldImp As Short
		Dim Ptr As Short
		Dim iQtd As Short
		Dim Recursos As Integer
		Dim sListaLot As String
		
		Dim Pilha As New Stack(Of Integer) 'Controla a insensatez dos usuários (sem limite de memória)
		Dim iFicha As Short 'Número de Fichas do Pedido
		Dim vCols() As TD_TabRespostas 'Parte da Resposta
		Dim NroQstImp As Short
		Dim NroQstResp As Short
		Dim indice_tpp As Short
		Dim sTpPess As String
		Dim iTabImp As Short
		Dim dFilProc As Short 'Filiais Processada
		Dim dLotProc As String 'Lotações Processadas
		Dim Codigo As Short
		
		On Error GoTo L0
		
		If Trim(txCodFicha.Text) = "" Then
			oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
			cmdPLst(1).SetFocus()
			Exit Sub 'Não foi Informada a Ficha de Entrevista
		End If
		
		indice_tpp = 0
		
		' Each checked item is cut before its first dash to keep only the code; for an item of the
		' form "05-Name", InStr returns 3 and Left keeps "05".
		For Codigo = 0 To lstTpPes.ListCount - 1
			If lstTpPes.Selected(Codigo) = True Then
				sTpPess = lstTpPes.List(Codigo)
				iTotQst = InStr(sTpPess, "-")
				sTpPess = VB.Left(sTpPess, iTotQst - 1)
				indice_tpp = indice_tpp + 1
				vtTpPess(indice_tpp) = sTpPess
			End If 'lstTpPes.Selected(Codigo) = True
		Next Codigo
		
		' A person-type selection is required only when no single person is preset in
		' P_pslCodPessoa.
		If P_pslCodPessoa = 0 Then
			If indice_tpp = 0 Then
				oErr.CR_Msg(264, MsgBoxStyle.Critical, "Crítica")
				Exit Sub
			End If
		End If
		
		sTpPess = ""
		
		' Joins the selected codes into one OR group; codes 1 and 3 give " AND (pesTipoPessoa =
		' '1' OR pesTipoPessoa = '3')" once the closing parenthesis is appended below.
		For iTotQst = 1 To indice_tpp
			If iTotQst = 1 Then
				sTpPess = sTpPess & " AND (pesTipoPessoa = '" & Replace(CStr(vtTpPess(iTotQst)), "'", "''") & "'"
			Else 
				sTpPess = sTpPess & " OR pesTipoPessoa = '" & Replace(CStr(vtTpPess(iTotQst)), "'", "''") & "'"
			End If
			
		Next iTotQst
		
		sTpPess = sTpPess & ")"
		
		' A preset person replaces the whole person-type filter.
		If P_pslCodPessoa <> 0 Then
			sTpPess = " AND pesCodPessoa = " & P_pslCodPessoa
		End If
		
		ExibeTab = 0
		
		txValorL.Text = ""
		
		NroQstImp = 0
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		Call TVQuestoes.Nodes.Clear()
		
		' Deletes this workstation's previous rows first, because GravaImgImpressao only appends.
		With oTabImp
			.NroEstacao = CR77LibLogin.HSIS.NroEstacao
			Call .Exclui()
			
		End With
		
		oFchInd.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
		oFchInd.CodFicha = txCodFicha.Text
		oFchInd.SqlTpPess = sTpPess
		' Scope: 0 takes the whole company, 1 one filial from cbFilial, and 2 that filial plus the
		' lotação in sLotac.
		If optOpc(0).Value Then
			oFchInd.GerEsp = 0
		ElseIf optOpc(1).Value Then 
			oFchInd.GerEsp = 1
			oFchInd.NroFilialEsp = cbFilial.ItemData(cbFilial.ListIndex)
		ElseIf optOpc(2).Value Then 
			oFchInd.GerEsp = 2
			oFchInd.NroFilialEsp = cbFilial.ItemData(cbFilial.ListIndex)
			oFchInd.CodLotacaoEsp = sLotac
		End If
		' Break: 0 gives one company total, 1 one block per filial, and 2 one block per
		' filial/lotação pair. ExibeTab becomes 1 only when the break cannot produce more than one
		' block: no break, or a break that matches the chosen specific filial or lotação.
		If opRes(0).Value Then
			oFchInd.CodQuebra = 0
			ExibeTab = 1
		ElseIf opRes(1).Value Then 
			oFchInd.CodQuebra = 1
			If optOpc(0).Value = True Then
				' With no specific scope, the filiais that have data in the period come back in
				' ListaFil as a comma-terminated list.
				oFchInd.BuscaFilialLotacao(Me.txeDtInicio.Text, Me.txeDtFim.Text)
				Aux = oFchInd.ListaFil
			Else
				' The trailing comma lets the single filial go through the same parser as a full
				' list.
				Aux = CStr(cbFilial.ItemData(cbFilial.ListIndex)) & ","
				ExibeTab = 1
			End If
		ElseIf opRes(2).Value Then 
			oFchInd.CodQuebra = 2
			If optOpc(0).Value = True Then
				oFchInd.BuscaFilialLotacao(Me.txeDtInicio.Text, Me.txeDtFim.Text)
				Aux = oFchInd.ListaFil
				' ListaFilLot runs in parallel with ListaFil: the nth lotação goes with the nth
				' filial.
				sListaLot = oFchInd.ListaFilLot
			ElseIf optOpc(1).Value = True Then 
				oFchInd.BuscaFilialLotacao(Me.txeDtInicio.Text, Me.txeDtFim.Text)
				Aux = oFchInd.ListaFil
				sListaLot = oFchInd.ListaFilLot
			Else
				Aux = CStr(cbFilial.ItemData(cbFilial.ListIndex)) & ","
				sListaLot = sLotac & ","
				ExibeTab = 1
				
				
			End If
			
		End If
		
		If ExibeTab = 1 Then
			With TVQuestoes
				.Nodes.Clear()
				.Style = VBLibrary.MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
				.Indentation = 2
				.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual
				.ImageList = MDIZenbeTra.ImageList1
				With .Nodes.Add(Nothing, 2, "Root", "Questões Tabuladas", 0, 0)
					
					.Image = 13
					.Expanded = True
				End With
			End With
		Else
			' Only a warning: the run continues, rows are still written, and printing is triggered
			' at the end because ExibeTab stays 0.
			VB6Methods.MsgBox6("A opção de tabulação escolhida pode envolver mais de uma estrutura (filial ou lotação)," _ 
				 & " se destina somente à geração do relatório, a geração direta em tela só é possível nas" _ 
				 & " gerações específicas (empresa, filial específica ou lotação específica)", MsgBoxStyle.Critical, "Aviso")
		End If
		
		
		' With break 0 the body runs exactly once, because the Until condition is already true.
		' Otherwise each pass takes the next comma-terminated entry and Exit Do ends the loop. For
		' Aux = "3,7,": Ptr 1 finds the comma at 2 and reads "3"; Ptr 3 finds the comma at 4 and
		' reads "7"; Ptr 5 finds no comma, so the loop exits.
		Do
			
			If opRes(1).Value Then
				
				Ptr = Ptr + 1
				iFil = InStr(Ptr, Aux, ",")
				If iFil = 0 Then Exit Do
				dFilProc = CShort(Val(Mid(Aux, Ptr, iFil - Ptr)))
				Ptr = iFil
				
			ElseIf opRes(2).Value Then 
				
				Ptr = Ptr + 1
				iFil = InStr(Ptr, Aux, ",")
				If iFil = 0 Then Exit Do
				dFilProc = CShort(Val(Mid(Aux, Ptr, iFil - Ptr)))
				Ptr = iFil
				
				
				' Walks sListaLot with its own pointer in step with the filial list, pairing
				' entries by position.
				iLot = iLot + 1
				iFil = InStr(iLot, sListaLot, ",")
				dLotProc = Mid(sListaLot, iLot, iFil - iLot)
				iLot = iFil
				
			End If
			
			
			
			' The filters are reset on every pass so that each structure is counted and tabulated
			' on its own.
			With oFchInd
				.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
				.CodFicha = txCodFicha.Text
				.SqlTpPess = sTpPess
				
				If opRes(0).Value Then
					.NroFilialEsp = 0
					.CodLotacaoEsp = ""
				ElseIf opRes(1).Value Then 
					.NroFilialEsp = dFilProc
					.CodLotacaoEsp = ""
				ElseIf opRes(2).Value Then 
					.NroFilialEsp = dFilProc
					.CodLotacaoEsp = dLotProc
				End If
				
				' The number of forms in the period is the divisor for every percentage and the
				' base for the N/R remainder.
				iFicha = .CalcNroFichas(txeDtInicio.Text, txeDtFim.Text)
			End With
			
			' A structure with no forms is skipped; the message appears only when the tree is
			' shown, so multi-structure runs skip empty blocks silently.
			If iFicha < 1 Then
				If ExibeTab = 1 Then
					oErr.CR_Msg(493, MsgBoxStyle.Critical, "Tabulação") 'A Ficha não possui questões
				End If
			Else
				
				With oFchInd
					Call .BuscaDadosTabulacao(txeDtInicio.Text, txeDtFim.Text)
					
					' First pass: copies the result rows into A_CCrl.T_Tab. iAldImp starts at -1
					' so the first row lands in the single element already allocated, and the
					' array grows with Preserve only from the second row on.
					iAldImp = -1
					iTabImp = 0
					ReDim A_CCrl.T_Tab(iTabImp)
					While .Retorno = 0
						
						iAldImp = iAldImp + 1
						If iAldImp > 0 Then
							ReDim Preserve A_CCrl.T_Tab(iAldImp)
						End If
						
						A_CCrl.T_Tab(iAldImp).Ender = -1
						A_CCrl.T_Tab(iAldImp).CdQst = oFchInd.CodQuestao
						A_CCrl.T_Tab(iAldImp).TpQst = oFchInd.TipoQuestao
						A_CCrl.T_Tab(iAldImp).Cols = oFchInd.NroColunas
						A_CCrl.T_Tab(iAldImp).ColResp = oFchInd.ColunaResposta
						A_CCrl.T_Tab(iAldImp).TotResp = oFchInd.SomaRespostas
						A_CCrl.T_Tab(iAldImp).TipoResposta = oFchInd.TipoResposta
						
						' Chains rows of the same question: each row's Ender points to the next
						' row with that code, and the last row keeps -1. For codes 7, 7, 9, row 0
						' gets Ender 1 while rows 1 and 2 keep -1.
						If oFchInd.CodQuestao = QstAnt Then
							A_CCrl.T_Tab(iTabImp).Ender = iAldImp
						Else
							QstAnt = oFchInd.CodQuestao
						End If
						iTabImp = iAldImp
						
						oFchInd.LeProximoTab()
					End While 'Retono = 0
					
					' Second pass: groups rows by question. QstAnt = -1 makes the first row open a
					' group, and FlgAchou = True stops a flush from running before any group
					' exists.
					QstAnt = -1
					NroQstResp = 0
					FlgAchou = True
					Recursos = 0
					
					With TVQuestoes
						For iTabImp = 0 To VB6ArrayMethods.UBound6(A_CCrl.T_Tab, 1)
							
							' A new question code closes the previous group (flush) and then opens
							' the new one.
							If QstAnt <> A_CCrl.T_Tab(iTabImp).CdQst Then
								If Not FlgAchou Then 'teve que fazer o enquanto troca
									
									' Row iTabImp - 1 is the last row of the question being
									' closed, so its TipoResposta decides between column counts
									' and textual answers.
									If A_CCrl.T_Tab(iTabImp - 1).TipoResposta = 0 Then
										iQtd = VB6ArrayMethods.UBound6(vCols, 1)
										' The loop ends at the N/R slot, so by the time ApuraNR
										' reaches that slot it has summed every answered column.
										For iQst = 1 To iQtd
											ApuraNR(vCols, iQst, iNroQst, iFicha, Recursos)
											'Insere As Respostas no BD
											GravaImgImpressao(vCols, NroQstImp, iQst, NroQstResp, QstAnt, iTabImp, dFilProc, dLotProc, iFicha)
											If ExibeTab = 1 Then
												' The node key combines the question number, column
												' title and position to stay unique. The text reads
												' frequency, percentage, title, with the percentage
												' padded to six characters: 25 formats as "25.00",
												' five characters, which gets one leading space.
												With .Nodes.Add("F" & CStr(NroQstResp), 4, "F" & CStr(NroQstResp) & Trim(vCols(iQst).Titulo.Value) & CStr(iTabImp + iQst), CStr(vCols(iQst).FrqResp) & " - " & Space(6 - VB6Methods.Len6(VB6Methods.Format6(vCols(iQst).Percent, "##0.00", 0, 0))) & VB6Methods.Format6(vCols(iQst).Percent, "##0.00", 0, 0) & " - " & vCols(iQst).Titulo.Value, 0, 0)
													
													.Tag = Trim(vCols(iQst).Titulo.Value)
													
													.Image = 11
													.Expanded = True
												End With
											End If
										Next 
									Else
										' Textual question: every stored answer of QstAnt in the
										' period becomes one print row and, when shown, one child
										' node tagged for TVQuestoes_NodeClick.
										With oFchInd
											
											
											.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
											.CodQuestao = QstAnt
											.TotalSet = False
											
											.TipoBusca = 0
											.BuscaRespTextuais(txeDtInicio.Text, txeDtFim.Text)
											While .Retorno = 0
												GravaImgImpressao(vCols, NroQstImp, iQst, NroQstResp, QstAnt, iTabImp, dFilProc, dLotProc, iFicha)
												If ExibeTab = 1 Then
													With TVQuestoes.Nodes.Add("F" & CStr(NroQstResp), 4, "F" & CStr(NroQstResp) & CStr(oFchInd.CodPessoa), oFchInd.Matricula & " - " & oFchInd.NomeColaborador, 0, 0)
														
														'Tag = Codigo da Questão + "%" + Número da Ficha de Entrevista (codPessoa) e Pre,fixada por #.
														.Tag = "#" & QstAnt & "%" & oFchInd.CodPessoa
														
														.Image = 12
														.Expanded = True
													End With
												End If
												
												
												oFchInd.LeProximaResp()
												
											End While 'Retorno = 0
											
										End With
									End If
	
								End If
								' NroQstResp numbers the questions in report order and also forms
								' the parent node key "F" plus that number.
								NroQstResp = NroQstResp + 1
								
								'Limpa as variáveis  e acumula
								With oQst
									
									' Loads the question text for the question node.
									.CodQuestao = A_CCrl.T_Tab(iTabImp).CdQst
									.TotalSet = False
									.MontaSet()
								End With
								If ExibeTab = 1 Then
									With TVQuestoes.Nodes.Add("Root", 4, "F" & CStr(NroQstResp), oQst.texto, 0, 0)
										.Tag = oQst.CodQuestao
										
										.Image = 11
										.Expanded = True
									End With
								End If
								
								QstAnt = A_CCrl.T_Tab(iTabImp).CdQst
								FlgAchou = False
								' Reserves one slot per answer column plus the N/R slot at Cols +
								' 1; the flush loops start at slot 1.
								VB6ArrayMethods.Redim6(vCols, 0, A_CCrl.T_Tab(iTabImp).Cols + 1)
								
								iNroQst = A_CCrl.T_Tab(iTabImp).Cols + 1
								vCols(iNroQst).Titulo.Value = "N/R"
								vCols(iNroQst).FrqResp = 0
								vCols(iNroQst).Percent = 0
								
								' Column titles come from the question type and are stored at the
								' slot given by NroOrdem, the same number that ColResp uses below.
								With oQstTit
									.TipoQuestao = A_CCrl.T_Tab(iTabImp).TpQst
									.TotalSet = True 'Monta Set Completo
									.MontaSet()
									Ptr1 = 1
									Do While .Retorno = 0
										vCols(.NroOrdem).NroCol = .NroOrdem
										vCols(.NroOrdem).Titulo.Value = .TituloColuna
										vCols(.NroOrdem).FrqResp = 0
										vCols(.NroOrdem).Percent = 0
										Ptr1 = Ptr1 + 1
										.LeProximo()
									Loop 
								End With 'oQstTit.Retorno = 0
							End If
							
							
							' Rows with ColResp 0 add to N/R; any other row sets its column's
							' frequency. With 20 forms and TotResp 5, the percentage is 5 * 100 /
							' 20 = 25.
							If A_CCrl.T_Tab(iTabImp).ColResp = 0 Then
								vCols(iNroQst).FrqResp = vCols(iNroQst).FrqResp + A_CCrl.T_Tab(iTabImp).TotResp
								vCols(iNroQst).Percent = CDbl((vCols(iNroQst).FrqResp * 100)) / CDbl(iFicha)
							Else
								vCols(A_CCrl.T_Tab(iTabImp).ColResp).FrqResp = A_CCrl.T_Tab(iTabImp).TotResp
								vCols(A_CCrl.T_Tab(iTabImp).ColResp).Percent = CDbl((vCols(A_CCrl.T_Tab(iTabImp).ColResp).FrqResp * 100)) / CDbl(iFicha)
							End If
							
						Next iTabImp
					End With 'Tabela
					' Flushes the last question. The For loop leaves iTabImp one past the upper
					' bound, so iTabImp - 1 is the final row.
					If A_CCrl.T_Tab(iTabImp - 1).TipoResposta = 0 Then
						
						iQtd = VB6ArrayMethods.UBound6(vCols, 1)
						
						For iQst = 1 To iQtd
							
							ApuraNR(vCols, iQst, iNroQst, iFicha, Recursos)
							GravaImgImpressao(vCols, NroQstImp, iQst, NroQstResp, QstAnt, iTabImp, dFilProc, dLotProc, iFicha)
							If ExibeTab = 1 Then
								With TVQuestoes.Nodes.Add("F" & CStr(NroQstResp), 4, "F" & CStr(NroQstResp) & Trim(vCols(iQst).Titulo.Value) & CStr(iTabImp + iQst), CStr(vCols(iQst).FrqResp) & " - " & Space(6 - VB6Methods.Len6(VB6Methods.Format6(vCols(iQst).Percent, "##0.00", 0, 0))) & VB6Methods.Format6(vCols(iQst).Percent, "##0.00", 0, 0) & " - " & vCols(iQst).Titulo.Value, 0, 0)
									
									.Tag = Trim(vCols(iQst).Titulo.Value)
									.Image = 11
									.Expanded = True
								End With
							End If
						Next iQst
					Else
						With oFchInd
							
							.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
							.CodQuestao = QstAnt
							.TotalSet = False
							
							.TipoBusca = 0
							.BuscaRespTextuais(txeDtInicio.Text, txeDtFim.Text)
							While .Retorno = 0
								GravaImgImpressao(vCols, NroQstImp, iQst, NroQstResp, QstAnt, iTabImp, dFilProc, dLotProc, iFicha)
								If ExibeTab = 1 Then
									With TVQuestoes.Nodes.Add("F" & CStr(NroQstResp), 4, "F" & CStr(NroQstResp) & CStr(oFchInd.CodPessoa), oFchInd.Matricula & " - " & oFchInd.NomeColaborador, 0, 0)
										
										'Tag = Codigo da Questão + "%" + Número da Ficha de Entrevista (codPessoa) e Pre,fixada por #.
										.Tag = "#" & QstAnt & "%" & oFchInd.CodPessoa
										.Image = 12
										.Expanded = True
									End With
								End If
								
								oFchInd.LeProximaResp()
							End While 'Retorno = 0
						End With
					End If
					
					
				End With 'Tabela de Impressao
			End If
			
		Loop Until opRes(0).Value
		
		' Printing is enabled only after a completed tabulation.
		Call oAudit.CR_Registra("Tabulação de Resultados")
		Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBIMPRIME, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		' When nothing was shown on screen, the print button is clicked in code, which goes
		' through CRTBAR1_Clicado to sImprime.
		If ExibeTab = 0 Then
			Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBIMPRIME)
		End If
		Exit Sub
' Rows already written before an error stay in the print table until the next run deletes them.
L0: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Tabulação")
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' Adds answer column iQst to Recursos; at the N/R slot iNroQst, the last index, every answer
	''' column has been added, so N/R takes the forms left over. For example, with 20 forms and
	''' answered columns summing to 17, N/R becomes 3, which is 15%. If the columns already reach
	''' iFicha, N/R keeps only what the ColResp = 0 rows added. Recursos starts again at 0 for the
	''' next question.
	''' </summary>
	Private Sub ApuraNR(ByRef vCols() As TD_TabRespostas, ByVal iQst As Short, ByVal iNroQst As Short, ByVal iFicha As Short, ByRef Recursos As Integer)
		If iQst = iNroQst Then
			If iFicha > Recursos Then
				vCols(iNroQst).FrqResp = (iFicha - Recursos)
				vCols(iNroQst).Percent = CDbl((vCols(iNroQst).FrqResp * 100)) / CDbl(iFicha)
			End If
			Recursos = 0
		Else
			Recursos = Recursos + vCols(iQst).FrqResp
		End If
	End Sub
	
	''' <summary>
	''' Adds one print-table row for the question numbered NroQst. Ptr is the index just past that
	''' question's last row in A_CCrl.T_Tab, and NroResp receives the form count. For column
	''' questions, the static NroOrdem numbers rows 1, 2, 3 within a question and restarts when
	''' NroQst differs from iNroQstAnt. iNroQstAnt is the caller's NroQstImp passed by reference, so
	''' the reset survives between calls.
	''' </summary>
	Private Sub GravaImgImpressao(ByRef vCols() As TD_TabRespostas, ByRef iNroQstAnt As Short, ByRef i As Short, ByRef NroQst As Short, ByRef QstAnt As Short, ByRef Ptr As Short, ByRef iFilProc As Short, ByRef iLotProc As String, ByRef NroResp As Short)
		
		Dim o As o76EDTabulaImp
		Static NroOrdem As Short
		
		' o refers to the shared oTabImp object; setting o to Nothing at the end clears only this
		' local reference.
		o = oTabImp
		
		o.NroEstacao = CR77LibLogin.HSIS.NroEstacao
		o.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
		o.CodRelatorio = "ENTRDESL"
		
		' The break type stored is 1, 2 or 3 for opRes 0, 1 or 2. When there is no lotação break,
		' a fixed filler code is stored as the lotação.
		If opRes(0).Value Then
			o.TipoQuebraRelatorio = 1
			o.NroFilial = 0
			o.CodLotacao = "XXXXXXXXXXXXXXXXX"
		ElseIf opRes(1).Value Then 
			o.TipoQuebraRelatorio = 2
			o.NroFilial = iFilProc
			o.CodLotacao = "XXXXXXXXXXXXXXXXX"
		Else
			o.TipoQuebraRelatorio = 3
			o.NroFilial = iFilProc
			o.CodLotacao = iLotProc
		End If
		o.TipoQuebraLotacao = 0
		o.CodPessoa = 0
		o.Competencia = 0
		'Notar que tipo foi pre-setado e ponteiro de ordem está preparado para receber o  
		o.Tipo = A_CCrl.T_Tab(Ptr - 1).TipoResposta 'iTipo
		o.NroQuestao = NroQst 'Número da questão que está no relatório
		
		' Column questions store counts and the column title. Textual questions instead copy the
		' six text parts and the person from oFchInd's current row, so that branch must run while
		' oFchInd is positioned on an answer.
		If A_CCrl.T_Tab(Ptr - 1).TipoResposta = 0 Then
			o.NroColunaResp = vCols(i).NroCol
			o.CodQuestao = QstAnt
			o.TituloColuna = vCols(i).Titulo.Value
			o.FreqResposta = vCols(i).FrqResp
			o.Percentual = vCols(i).Percent
			o.TotalRespostas = NroResp
			o.TextoResposta1 = ""
			o.TextoResposta2 = ""
			o.TextoResposta3 = ""
			o.TextoResposta4 = ""
			o.TextoResposta5 = ""
			o.TextoResposta6 = ""
			
			If o.NroQuestao <> iNroQstAnt Then
				NroOrdem = 0
				iNroQstAnt = o.NroQuestao
			End If 
			NroOrdem = NroOrdem + 1
			o.NroOrdem = NroOrdem
		Else
			o.NroColunaResp = 1
			o.CodPessoa = oFchInd.CodPessoa
			o.CodQuestao = QstAnt
			o.TituloColuna = ""
			o.FreqResposta = 0
			o.Percentual = 0
			o.TotalRespostas = 0
			o.TextoResposta1 = oFchInd.TextoResposta1
			o.TextoResposta2 = oFchInd.TextoResposta2
			o.TextoResposta3 = oFchInd.TextoResposta3
			o.TextoResposta4 = oFchInd.TextoResposta4
			o.TextoResposta5 = oFchInd.TextoResposta5
			o.TextoResposta6 = oFchInd.TextoResposta6
			o.NroOrdem = 0
		End If
		
		Call o.Inclui()
		o = Nothing
		
	End Sub
	
	''' <summary>
	''' Routes toolbar keys: SAI closes the form and IMPRIME prints; errors from either are shown
	''' and then cleared.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		
		On Error GoTo L1
		
		Select Case Button.Key
			Case "SAI"
				Call VB6Methods.Unload6(Me)
				
			Case "IMPRIME"
				Call sImprime()
				
		End Select 
		
L0: 
		Exit Sub
		
L1: 
		Dim iFuncao As Short
		iFuncao = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
		Resume L0
		
	End Sub
	
	
	
	''' <summary>
	''' Increments I_ProcGeracaoAtivo, matched by the decrement in Form_Unload. Each data object is
	''' bound to the connection and database type before any query runs. If the matriculation
	''' selector cannot start, the form unloads.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		Call setaHelpContextID(Me)
		
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		Call CR_s77SetRPreviewDim(Report1, Me.Caption)
		I_ProcGeracaoAtivo = I_ProcGeracaoAtivo + 1
		
		Me.Top = 45 : Me.Left = 45
		
		
		Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		Call CRTBAR1.CR_SetBarra("0000002")
		
		
		lblFicha.Caption = ""
		
		
		Call sCarregaTpPess(lstTpPes)
		
		'Seta conexao e tipo da tabela nos objetos de dados 
		CR77LibLogin.SetaConexao(oFchInd.BD)
		oFchInd.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		CR77LibLogin.SetaConexao(oQstTit.BD)
		oQstTit.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		CR77LibLogin.SetaConexao(oQst.BD)
		oQst.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		CR77LibLogin.SetaConexao(oTabImp.BD)
		oTabImp.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		Call oModObj.CR_sCarregaFiliais(cbFilial, 2)
		
		optOpc(0).Value = True
		
		
		With CRLibMatric.MATRIC
			.Candidato = P_pslCandidato
			.Cadastro = CRSelMat80.crEnumTipoCadastro.DMATR_CADASTRO_GERAL
			.Pessoa = CRSelMat80.crEnumTipoPessoa.DMATR_PESSOA_FISICA
			.Situacao = CRSelMat80.crEnumUltimaSituacao.DMATR_ULTIMA_SITUACAO_TODAS
			.PermiteSelecao = True
		End With
		
		If Not CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
			Call VB6Methods.Unload6(Me)
		End If
		
	End Sub
	
	''' <summary>
	''' Errors are ignored so that the counter is always decremented on close.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		
		Report1 = Nothing
		Call Sleep(1000)
		
		I_ProcGeracaoAtivo = I_ProcGeracaoAtivo - 1
		
	End Sub
	
	''' <summary>
	''' Each mask is cleared before its text so the field can be emptied, then the date mask is
	''' restored; tabulating and printing stay disabled until new dates are entered.
	''' </summary>
	Private Sub sLimpaTela()
		
		cmdTabula.Enabled = False
		Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBIMPRIME, CRToolBar80.crEnumTBBotaoStatus.crTBDisabled)
		txeDtInicio.Mask = ""
		txeDtInicio.Text = ""
		txeDtFim.Mask = ""
		txeDtFim.Text = ""
		txeDtInicio.Mask = "##/##/####"
		txeDtFim.Mask = "##/##/####"
		Call TVQuestoes.Nodes.Clear()
	End Sub
	
	''' <summary>
	''' Limits the break to what the scope allows: the whole company allows all three, a specific
	''' filial drops the company total, and a specific lotação keeps only the lotação break. Each
	''' case also selects a valid default.
	''' </summary>
	Private Sub optOpc_Click(ByRef Index As Short)
		
		Select Case Index
			
			Case 0
				opRes(2).Enabled = True
				opRes(1).Enabled = True
				opRes(0).Enabled = True
				opRes(0).Value = True
				
			Case 1
				opRes(2).Enabled = True
				opRes(1).Enabled = True
				opRes(0).Enabled = False
				opRes(1).Value = True
				
			Case 2
				opRes(2).Enabled = True
				opRes(1).Enabled = False
				opRes(2).Value = True
				opRes(0).Enabled = False
				
		End Select 
		
	End Sub
	
	''' <summary>
	''' A false Status means the picklist closed without a choice. Picking a lotação (index 0) also
	''' switches the scope to that lotação.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		If Status = False Then
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		End If
		
		Select Case Indice
			
			Case 0
				sLotac = PL1.Retorno1
				txNomeLotacao.Text = PL1.Retorno2
				optOpc(2).Enabled = True
				optOpc(2).Value = True
				
			Case 1
				txCodFicha.Text = PL1.Retorno1
				lblFicha.Caption = PL1.Retorno2
				
		End Select 
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		
		Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Only textual answer nodes carry a tag starting with "#"; the root has no parent, and
	''' question and column nodes have other tags. For a tag "#12%3456", iQ is 12 and iP is 3456,
	''' and search type 9 fetches that single answer for the same date range.
	''' </summary>
	Private Sub TVQuestoes_NodeClick(ByVal Node As VBLibrary.VB6Node) Handles TVQuestoes.NodeClick
		
		Dim iQ As Short
		Dim iP As Integer
		
		txValorL.Text = ""
		
		If Node.Parent Is Nothing Then Exit Sub
		
		If VB.Left(CStr(Node.Tag), 1) <> "#" Then Exit Sub
		
		iQ = CShort(Mid(CStr(Node.Tag), 2, InStr(CStr(Node.Tag), "%") - 2))
		iP = CInt(Mid(CStr(Node.Tag), InStr(CStr(Node.Tag), "%") + 1))
		
		With oFchInd
			.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
			.CodQuestao = iQ
			.CodPessoa = iP
			.TotalSet = False
			.TipoBusca = 9
			.BuscaRespTextuais(txeDtInicio.Text, txeDtFim.Text)
			' The answer is split into six text parts, which are joined for display.
			If .Retorno = 0 Then Me.txValorL.Text = .TextoResposta1 & .TextoResposta2 & .TextoResposta3 & _
			.TextoResposta4 & .TextoResposta5 & _
			.TextoResposta6
			
			
		End With 'oFchInd
		
	End Sub
	
	
	''' <summary>
	''' Tabulate is enabled only while both fields hold valid dates; otherwise printing is disabled
	''' too, so a report cannot run on a period that no longer matches the fields.
	''' </summary>
	Private Sub txeDtFim_Change() Handles txeDtFim.Change
		If VB6Methods.IsDate6(txeDtInicio.Text) And VB6Methods.IsDate6(txeDtFim.Text) Then
			cmdTabula.Enabled = True
		Else
			cmdTabula.Enabled = False
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBIMPRIME, CRToolBar80.crEnumTBBotaoStatus.crTBDisabled)
		End If
	End Sub
	
	''' <summary>
	''' Selecting the whole field on focus lets a new date replace the old one.
	''' </summary>
	Private Sub txeDtFim_GotFocus() Handles txeDtFim.GotFocus
		txeDtFim.SelStart = 0
		txeDtFim.SelLength = VB6Methods.Len6(txeDtFim.Text)
	End Sub
	
	Private Sub txeDtInicio_Change() Handles txeDtInicio.Change
		If VB6Methods.IsDate6(txeDtInicio.Text) And VB6Methods.IsDate6(txeDtFim.Text) Then
			cmdTabula.Enabled = True
		Else
			cmdTabula.Enabled = False
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBIMPRIME, CRToolBar80.crEnumTBBotaoStatus.crTBDisabled)
		End If
	End Sub
	
	
	Private Sub txeDtInicio_GotFocus() Handles txeDtInicio.GotFocus
		txeDtInicio.SelStart = 0
		txeDtInicio.SelLength = VB6Methods.Len6(txeDtInicio.Text)
	End Sub
End Class
