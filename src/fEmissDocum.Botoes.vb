' Handlers for the buttons, toolbar and option groups of a form that collects a person scope,
' personal and contract filters and a date range before opening a document print form. Typed
' registration numbers are resolved to person codes in lCodPessoa and lCodPessoaF. PL1 is
' configured per button index and then activated. CRMATR1 selections build a comma-separated code
' list in S_ZenbeTra.P_sListaCodPessoa, with visible numbers in txColabs. The opAbrang and opCand
' options enable tabs and chkSomenteAtivos, and cmdOper validates dates and scope before printing.
' Form_Load must run first, because it fills the combos, clears the shared list and starts
' CRMATR1.
Option Strict Off
Option Explicit On
Partial Friend Class fEmissDocum
	Inherits VBLibrary.VB6Form
	
	
	''' <summary>
	''' Each code box is cleared together with its description label, so no stale description stays
	''' beside an empty code. txNroMatricF, lbNomePessF and lCodPessoa are not touched, so the final
	''' registration of a range survives this reset.
	''' </summary>
	Private Sub cmdLimpaPesq_Click() Handles cmdLimpaPesq.Click
		
		txNroMatric.Text = ""
		lbNomePess.Caption = ""
		ckTpPess.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
		lbNomePess.Caption = ""
		lbNomePess.Caption = ""
		txEstCivil.Text = ""
		lbEstCivil.Caption = ""
		txNacional.Text = ""
		lbNacion.Caption = ""
		txGrauInstr.Text = ""
		lbGrauInstr.Caption = ""
		' Both options set to False leaves neither sex selected.
		opSexo(0).Value = False
		opSexo(1).Value = False
		txLotacao.Text = ""
		lbLotacao.Caption = ""
		txSindicato.Text = ""
		lbSindicato.Caption = ""
		txCargo.Text = ""
		lbCargo.Caption = ""
		txTpBenef.Text = ""
		lbTpBenef.Caption = ""
		txBancoPagto.Text = ""
		lbBancoPagto.Caption = ""
		txHorario.Text = ""
		lbHorario.Caption = ""
		txTpSal.Text = ""
		lbTpSal.Caption = ""
		txCodRecebimento.Text = ""
		lbCodRecebimento.Caption = ""
		txeDataInicio.Text = ""
		txeDataFinal.Text = ""
		txCargoPret.Text = ""
		lbCargoPret.Caption = ""
		txCargoAlt.Text = ""
		lbCargoAlt.Caption = ""
		ckDispViagem.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
		ckTransCid.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
		ckTransEst.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
		ckTransPais.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
		ckSitAtual.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
	End Sub
	
	
	''' <summary>
	''' Resolves the start registration into lCodPessoa. The print path in cmdOper copies that code
	''' into lCodPessoaF when the final registration is blank.
	''' </summary>
	Private Sub cmdMostra_Click() Handles cmdMostra.Click
		
		'Verifica se Número de Matrícula foi informado
		If Not VBLibrary.VB6Methods.IsNumeric6(Trim(txNroMatric.Text)) Then
			oErr.CR_Msg(13, 16, "Crítica")
			txNroMatric.SetFocus()
			Exit Sub
		End If
		' A text such as "000" passes the numeric test but Val gives 0, so zero is rejected with
		' the same message.
		If Val(txNroMatric.Text) = 0 Then
			oErr.CR_Msg(13, 16, "Crítica")
			txNroMatric.SetFocus()
			Exit Sub
		End If
		' From here on, any runtime failure in the lookup jumps to Busca, which restores the
		' cursor before reporting.
		On Error GoTo Busca
		'Altera cursor para ampulheta
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		' When P_InsNumMatr is 1 the branch argument is 0 instead of the combo value, and the
		' candidate flag is 1 only while opCand(0) is selected. CLng raises an overflow for
		' numbers beyond the Long range, and that error is handled at Busca.
		lCodPessoa = oModObj.CR_fGetMatrOuPessoa(HSIS.CodEmpresa, If(P_InsNumMatr = 1, 0, Val(cbFilial.Text)), P_dusCodAgrupMatr, If(opCand(0).Value, 1, 0), CLng(txNroMatric.Text), 1, 2)
		' A negative code means no match; the field is reset to 0 so later steps do not use the
		' negative value.
		If lCodPessoa < 0 Then
			oErr.CR_Msg(128, 16, "Matrícula")
			lCodPessoa = 0
			lbNomePess.Caption = ""
			Me.MousePointer = 0
			txNroMatric.SetFocus()
			Exit Sub
		End If
		lbNomePess.Caption = oModObj.CR_fGetNomePessoa(lCodPessoa)
		' The branch is compared as four zero-padded digits: branch 7 gives "0000" + "7" =
		' "00007", and Right 4 gives "0007". On a mismatch the combo switches to the person's
		' branch and the box is rewritten with the external registration.
		If cbFilial.Text <> Strings.Right(VBLibrary.VB6Methods.String6(4, "0") + CStr(oModObj.CR_fGetFilialPessoa(lCodPessoa)), 4) Then
			cbFilial.Text = Strings.Right(VBLibrary.VB6Methods.String6(4, "0") + CStr(oModObj.CR_fGetFilialPessoa(lCodPessoa)), 4)
			txNroMatric.Text = CStr(oModObj.CR_fGetMatrExterna(lCodPessoa))
			lbNomePess.Caption = oModObj.CR_fGetNomePessoa(lCodPessoa)
		End If
		'Altera cursor para padrão
		Me.MousePointer = 0
		opAbrang(2).Value = True
		Exit Sub
Busca: 
		Me.MousePointer = 0
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
		Exit Sub
	End Sub
	
	
	''' <summary>
	''' Same validation and lookup as cmdMostra_Click, applied to the final registration, but it
	''' neither realigns the branch combo nor changes the scope option.
	''' </summary>
	Private Sub cmdMostraF_Click() Handles cmdMostraF.Click
		
		'Verifica se Número de Matrícula foi informado
		If Not VBLibrary.VB6Methods.IsNumeric6(Trim(txNroMatricF.Text)) Then
			oErr.CR_Msg(13, 16, "Crítica")
			txNroMatricF.SetFocus()
			Exit Sub
		End If
		If Val(txNroMatricF.Text) = 0 Then
			oErr.CR_Msg(13, 16, "Crítica")
			txNroMatricF.SetFocus()
			Exit Sub
		End If
		
		On Error GoTo Busca
		'Altera cursor para ampulheta
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		lCodPessoaF = oModObj.CR_fGetMatrOuPessoa(HSIS.CodEmpresa, If(P_InsNumMatr = 1, 0, Val(cbFilial.Text)), P_dusCodAgrupMatr, If(opCand(0).Value, 1, 0), CLng(txNroMatricF.Text), 1, 2)
		If lCodPessoaF < 0 Then
			oErr.CR_Msg(128, 16, "Matrícula")
			lCodPessoaF = 0
			lbNomePessF.Caption = ""
			Me.MousePointer = 0
			txNroMatricF.SetFocus()
			Exit Sub
		End If
		'Altera cursor para padrão
		lbNomePessF.Caption = oModObj.CR_fGetNomePessoa(lCodPessoaF)
		Me.MousePointer = 0
		Exit Sub
Busca: 
		Me.MousePointer = 0
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
		Exit Sub
	End Sub
	
	
	''' <summary>
	''' Index 0 closes the form. Index 5 validates dates and scope, then opens the print form. Other
	''' indexes do nothing.
	''' </summary>
	Private Sub cmdOper_Click(ByRef Index As Short)
		
		Select Case Index
			Case 0
				VBLibrary.VB6Methods.Unload6(Me)
			Case 5 'Imprime
				' Not binds tighter than And, so this catches an end date given without a start
				' date; the next branch catches the reverse.
				If Not VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) And VBLibrary.VB6Methods.IsDate6(txeDataFinal.FormattedText) Then 
					oErr.CR_Msg(22, 64, "Crítica")
					SSTab1.Tab = 2
					txeDataInicio.SetFocus()
					Exit Sub
				ElseIf VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) And Not VBLibrary.VB6Methods.IsDate6(txeDataFinal.FormattedText) Then 
					oErr.CR_Msg(22, 64, "Crítica")
					SSTab1.Tab = 2
					txeDataFinal.SetFocus()
					Exit Sub
				ElseIf txeDataInicio.Text <> "" And Not VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) Then 
					oErr.CR_Msg(22, 64, "Crítica")
					SSTab1.Tab = 2
					txeDataInicio.SetFocus()
					Exit Sub
				ElseIf txeDataFinal.Text <> "" And Not VBLibrary.VB6Methods.IsDate6(txeDataFinal.FormattedText) Then 
					oErr.CR_Msg(22, 64, "Crítica")
					SSTab1.Tab = 2
					txeDataFinal.SetFocus()
					Exit Sub
				End If
				
				' Reaching here with a valid start date implies a valid end date. A negative day
				' difference means the end precedes the start, for example start on day 10 and end
				' on day 1 of the same month gives -9.
				If VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) Then
					If VBLibrary.VB6VariantMethods.DateDiff6("d", txeDataInicio.FormattedText, txeDataFinal.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
						
						oErr.CR_Msg(238, 16, "Crítica")
						SSTab1.Tab = 2
						txeDataInicio.SetFocus()
						Exit Sub
					End If
				End If
				
				' Scope 2 is an individual range and needs a nonzero numeric start registration.
				If opAbrang(2).Value = True Then 
					'Verifica se Número de Matrícula foi informado
					If Not VBLibrary.VB6Methods.IsNumeric6(Trim(txNroMatric.Text)) Then
						oErr.CR_Msg(13, 16, "Crítica")
						txNroMatric.SetFocus()
						SSTab1.Tab = 0
						Exit Sub
					End If
					
					If Val(txNroMatric.Text) = 0 Then
						oErr.CR_Msg(13, 16, "Crítica")
						txNroMatric.SetFocus()
						SSTab1.Tab = 0
						Exit Sub
					End If
					' A blank final registration copies the start's text, name and code, so the
					' range covers one person, and the checks below then pass.
					If Trim(txNroMatricF.Text) = "" Then
						txNroMatricF.Text = txNroMatric.Text
						lbNomePessF.Caption = lbNomePess.Caption
						lCodPessoaF = lCodPessoa
					End If
					
					
					If Not VBLibrary.VB6Methods.IsNumeric6(Trim(txNroMatricF.Text)) Then
						oErr.CR_Msg(13, 16, "Crítica")
						txNroMatricF.SetFocus()
						SSTab1.Tab = 0
						Exit Sub
					End If
					
					If Val(txNroMatricF.Text) = 0 Then
						oErr.CR_Msg(13, 16, "Crítica")
						txNroMatricF.SetFocus()
						SSTab1.Tab = 0
						Exit Sub
					End If
					
					'Verifica se um colaborador foi informado
				ElseIf opAbrang(4).Value = True Then 
					' Scope 4 needs at least one person appended by CRMATR1_Resposta. Scope 5
					' needs at least one item selected in LstColab.
					If S_ZenbeTra.P_sListaCodPessoa = "" Then
						oErr.CR_Msg(190, 64, "Crítica")
						SSTab1.Tab = 4
						Exit Sub
					End If
				ElseIf opAbrang(5).Value = True Then 
					If LstColab.SelCount = 0 Then
						oErr.CR_Msg(190, 64, "Crítica")
						SSTab1.Tab = 5
						Exit Sub
					End If
				End If
				
				' The print form opens with 0 as its first argument. DoEvents and Refresh let the
				' screens repaint before the cursor is restored.
				Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
				f77DocumentoUsrImprime.Show(0, Nothing)
				VBLibrary.VB6Methods.DoEvents6()
				Me.Refresh()
				Me.MousePointer = 0
		End Select
		
	End Sub
	
	''' <summary>
	''' The connection and index are set before the Select, so every case shares them. Each case
	''' then fills in type, title, fields, query and orderings before Ativa runs.
	''' </summary>
	Private Sub cmdPlst_Click(ByRef Index As Short)
		Dim Condicao As String
		Dim sSQL As String
		Condicao = ""
		sSQL = ""
		PL1.DBClasse = HSIS.BDClasse
		CR77LibLogin.SetaConexao(PL1.DBConexao)
		PL1.Indice = Index
		Select Case Index
			' Indexes 0 and 4 pick the start and final registrations; only the name label of the
			' side being chosen is cleared.
			Case 0, 4
				If Index = 0 Then
					lbNomePess.Caption = ""
				Else
					lbNomePessF.Caption = ""
				End If
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLMultiTabela
				PL1.Titulo = "Matrículas"
				PL1.Campo1 = "mteNroMatrExterno"
				PL1.Campo2 = "mteNomeExtenso"
				sSQL = "MATRICULA_EXTERNA,PESSOA_FUNC,PESSOA_PESS"
				' Single quotes are doubled so a value containing a quote stays inside the
				' literal. The branch goes through Val, so a non-numeric combo text becomes 0.
				sSQL = sSQL & " WHERE mteCodAgrupMatr='" & Replace(S_ZenbeTra.P_dusCodAgrupMatr, "'", "''") & "'"
				sSQL = sSQL & " AND mteCodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
				sSQL = sSQL & " AND mteNroFilial=" & Val(cbFilial.Text)
				sSQL = sSQL & " AND mteCandidato=" & If(opCand(0).Value, 1, 0)
				' Both joins are on the person code, linking each external registration to its
				' employee and person rows.
				sSQL = sSQL & " AND mteCodPessoa = pfuCodPessoa"
				sSQL = sSQL & " AND mteCodPessoa = pesCodPessoa"
				
				'Restrição dos usuários nas listas de matrículas
				Select Case HSIS.CustomID
					' Only CST0085 appends a restriction built from branch and department columns.
					' For any other ID Condicao stays empty and the query is unchanged.
					Case "CST0085"
						Condicao = CR77Lib.CR_GetSqlAplRestricao(HSIS.CodEmpresa, "MATRICULA_EXTERNA.mteNroFilial", "PESSOA_FUNC.pfuCodLotacao", CR77Lib.oModObj.CR_TipoRestricao)
				End Select
				sSQL = sSQL & Condicao

				PL1.Sql = sSQL
				PL1.SqlOrdAlfa = "ORDER BY mteNomeExtenso ASC"
				PL1.SqlOrdCod = "ORDER BY mteNroMatrExterno ASC"
				'Estado Civil****************************************************************************************
			Case 1 'Estado Civil
				' Dynamic lists receive only a key name in Sql and a title. Static lists receive
				' both display fields, a WHERE clause and two orderings.
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLDinamica
				PL1.Sql = "ESTCIVIL"
				PL1.Titulo = "Estado Civil"
				'Nacionalidade****************************************************************************************
			Case 2 'Nacionalidade
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLDinamica
				PL1.Sql = "NACIONAL"
				PL1.Titulo = "Nacionalidades"
				'Grau de Instrução****************************************************************************************
			Case 3
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLDinamica
				PL1.Sql = "GRAUINST"
				PL1.Titulo = "Graus de Instrução"
				'Níveis de Cursos****************************************************************************************
			Case 5
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLDinamica
				PL1.Sql = "NIVELCUR"
				PL1.Titulo = "Níveis de Cursos"
				'Áreas de Cursos/Hab./Interêsse ****************************************************************************************
			Case 6, 7, 8, 9, 10, 11
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLDinamica
				PL1.Sql = "AREA"
				PL1.Titulo = "Áreas de Cursos/Exper./Interêsse"
				'Lotações ****************************************************************************************
			Case 12
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLEstatica
				PL1.Titulo = "Lotações"
				PL1.Campo1 = "lotCodLotacao"
				PL1.Campo2 = "lotDenominacao"
				PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
				PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
				PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
				'Sindicatos ****************************************************************************************
			Case 13
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLEstatica
				PL1.Titulo = "Sindicatos"
				PL1.Campo1 = "sinCodSindicato"
				PL1.Campo2 = "sinNomeSindicato"
				PL1.Sql = "SINDICATO WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
				PL1.SqlOrdCod = "ORDER BY sinCodSindicato ASC"
				PL1.SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"
				'Cargos ****************************************************************************************
			Case 14, 20, 21
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLEstatica
				PL1.Titulo = "Cargos"
				PL1.Campo1 = "CodCargo"
				PL1.Campo2 = "Denominacao"
				sSQL = "CES_CARGO WHERE CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "' AND Habilitado=0"
				PL1.Sql = sSQL
				' With numeric job codes, text ordering would put "10" before "9", so the code is
				' cast by database class: Val for 0, CAST as int for 2 to 4, and TO_NUMBER for 1
				' and any other value.
				If CR77Lib.oModObj.CR_f76CodCargoNumerico Then
					If HSIS.BDClasse = 0 Then
						PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
					ElseIf HSIS.BDClasse = 1 Then 
						PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
					ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then 
						PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
					Else
						PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
					End If
				Else 
					PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
				End If
				PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"
				'Tipo de Beneficiário ****************************************************************************************
			Case 15
				' Tipo is set for this case, and for cases 18 and 19, so it does not depend on
				' the previous call.
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLDinamica
				PL1.Sql = "TIPBENEF"
				PL1.Titulo = "Tipos de Beneficiário"
				'Banco/Agência de Pagamento ****************************************************************************************
			Case 16
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLEstatica
				PL1.Titulo = "Bancos"
				PL1.Campo1 = "bcoCodBancoAgencia"
				PL1.Campo2 = "bcoNomeBanco"
				PL1.Sql = "BANCO_AGENCIA WHERE (bcoHabilitado = 0 OR bcoHabilitado Is Null)"
				PL1.SqlOrdCod = "ORDER BY bcoCodBancoAgencia ASC"
				PL1.SqlOrdAlfa = "ORDER BY bcoNomeBanco ASC"
				'Horário Padrão ****************************************************************************************
			Case 17
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLEstatica
				PL1.Titulo = "Horários"
				PL1.Campo1 = "CodHorario"
				PL1.Campo2 = "Descricao"
				PL1.Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(P_EmpHorar, "'", "''") & "' AND (Habilitado = 0 OR Habilitado Is Null)"
				PL1.SqlOrdCod = "ORDER BY CodHorario ASC"
				PL1.SqlOrdAlfa = "ORDER BY Descricao ASC"
				'Tipos de Salário ****************************************************************************************
			Case 18
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLDinamica
				PL1.Sql = "TIPOSAL"
				PL1.Titulo = "Tipos de Salário"
				'Códigos de Recebimento ****************************************************************************************
			Case 19
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PLDinamica
				PL1.Sql = "CODRECEB"
				PL1.Titulo = "Códigos de Recebimento"
			' Indexes not listed change nothing, so Ativa runs with the type, SQL and fields left
			' by the previous call, plus the connection and index set above.
			Case Else
		End Select
		PL1.Ativa()
		Exit Sub
	End Sub
	
	
	''' <summary>
	''' Marks every LstColab entry, which satisfies the scope 5 check in cmdOper.
	''' </summary>
	Private Sub cmdSelTodos_Click() Handles CmdSelTodos.Click
		
		Dim Cont As Short
		For Cont = 0 To LstColab.ListCount - 1
			LstColab.Selected(Cont) = True
		Next Cont
	End Sub
	
	''' <summary>
	''' Shows the error with a fixed title; the returned result is not used.
	''' </summary>
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		
		Dim Resultado As Short
		Resultado = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)
		Exit Sub
	End Sub
	
	''' <summary>
	''' Each successful pick appends the person code to the shared list and the visible registration
	''' to txColabs. Codes 15 then 22 give "15,22". Nothing checks for duplicates, so picking
	''' someone twice adds them twice.
	''' </summary>
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		
		'- Método que identifica o proprietário das informações coletadas,
		'  através do seu botão de controle de evento.
		VBLibrary.VB6Methods.DoEvents6()
		If Status Then
			'- Verifica se o objeto que está requerendo é sua instância.
			lCodPessoa = CRMATR1.CR_oCodPessoa
			' Only the first entry is written without a leading separator.
			If S_ZenbeTra.P_sListaCodPessoa = "" Then
				S_ZenbeTra.P_sListaCodPessoa = S_ZenbeTra.P_sListaCodPessoa & CStr(lCodPessoa)
				txColabs.AppendText(CRMATR1.CR_oMatricula)
			Else
				S_ZenbeTra.P_sListaCodPessoa = S_ZenbeTra.P_sListaCodPessoa & "," & CStr(lCodPessoa)
				txColabs.AppendText(", " & CRMATR1.CR_oMatricula)
			End If
		Else
			' A failed pick sets lCodPessoa to -1, overwriting any code found by cmdMostra_Click.
			lCodPessoa = -1
		End If
		
	End Sub
	
	''' <summary>
	''' SAI closes the form. IMPRIME opens fDocUsImp directly, without the date and scope checks of
	''' cmdOper. Other keys are ignored, and errors are shown under the title "Operação".
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		
		On Error GoTo erro
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
			Case "IMPRIME"
				fDocUsImp.Show(0, Nothing)
			Case Else
		End Select
		Exit Sub
erro: 
		Dim Resultado As Short
		Resultado = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
		Exit Sub
	End Sub
	
	''' <summary>
	''' Runs once before the handlers. It sets the connection, loads the branch and person-type
	''' combos, clears labels, disables the scope tabs, prepares the movement filter and candidate
	''' option, and starts CRMATR1.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		CR77Lib.setaHelpContextID(Me)
		Me.Icon = FMDI.Icon
		Me.Top = 45
		Me.Left = 45
		
		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("0000000")
		
		' Module 5 uses its own help context; every other module shares one.
		If HSIS.NroModulo = 5 Then
			Me.HelpContextID = 50206000
		Else
			Me.HelpContextID = 40401000
		End If
		
		'TIPOS DE PESSOA ***********************************************************
		CR77LibLogin.SetaConexao(oTpPess.BD)
		
		Me.Icon = FMDI.Icon
		
		oModObj.CR_sCarregaFiliais(cbFilial, 0)
		
		
		oModObj.CR_sCarregaTpPess(cbTpPess, 2)
		
		lbNomePess.Caption = ""
		lbNomePessF.Caption = ""
		lbEstCivil.Caption = ""
		lbNacion.Caption = ""
		lbGrauInstr.Caption = ""
		opSexo(0).Value = False
		opSexo(1).Value = False
		lbLotacao.Caption = ""
		lbSindicato.Caption = ""
		lbCargo.Caption = ""
		lbTpBenef.Caption = ""
		lbBancoPagto.Caption = ""
		lbHorario.Caption = ""
		lbTpSal.Caption = ""
		lbCodRecebimento.Caption = ""
		lbCargoPret.Caption = ""
		lbCargoAlt.Caption = ""
		SSTab1.Tab = 0
		SSTab1.TabEnabled(4) = False
		
		' The list lives in S_ZenbeTra, not in the form, so it is emptied on each load to avoid
		' carrying over an earlier selection.
		S_ZenbeTra.P_sListaCodPessoa = ""
		
		' The empty first item allows no movement type to be chosen.
		CbTipoMov.AddItem("", -1)
		CbTipoMov.AddItem("1 - Movimentação de Empresa", -1)
		CbTipoMov.AddItem("2 - Movimentação de Filial", -1)
		CbTipoMov.AddItem("3 - Movimentação de Lotação", -1)
		' Tabs 4 and 5 stay disabled until opAbrang_Click selects the matching scope.
		SSTab1.TabEnabled(5) = False
		
		' The transfer interval and movement type controls are shown only for CST0003.
		If HSIS.CustomID <> "CST0003" Then
			lbIntervalo.Visible = False
			Shape2.Visible = False
			lbIni.Visible = False
			lbFim.Visible = False
			MskDtTransfInic.Visible = False
			MskDtTransfFim.Visible = False
			lbMov.Visible = False
			CbTipoMov.Visible = False
		End If
		
		' The candidate option follows HSIS.IndCandidato: opCand(0) when true, opCand(1)
		' otherwise.
		If Not CR77LibLogin.HSIS.IndCandidato Then
			opCand(1).Value = True
		Else
			opCand(0).Value = True
		End If
		
		' Unlike opCand_Click, Candidato is not set here, so it keeps whatever value
		' CRLibMatric.MATRIC already holds.
		With CRLibMatric.MATRIC
			.Cadastro = CRSelMat80.crEnumTipoCadastro.crCadastroNormal
			.Pessoa = CRSelMat80.crEnumTipoPessoa.crFuncionario
			.Situacao = CRSelMat80.crEnumUltimaSituacao.crSituacaoTodos
			.PermiteSelecao = True
			.TituloQuadro = "Emissão Individual"
			'Apresenta formulário CRMAT
			
		End With
		Call CRLibMatric.CR_fStartMATRIC(CRMATR1)
	End Sub
	
	''' <summary>
	''' Scope 3 forces chkSomenteAtivos off and disables it. Together with opCand_Click, the box is
	''' enabled only when neither scope 3 nor opCand(0) is selected.
	''' </summary>
	Private Sub opAbrang_Click(ByRef Index As Short)
		If Index = 3 Then
			chkSomenteAtivos.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
			chkSomenteAtivos.Enabled = False
		Else
			' The candidate check keeps the box disabled while candidates are chosen, even outside
			' scope 3.
			If Not opCand(0).Value Then
				chkSomenteAtivos.Enabled = True
			End If
		End If
		
		' Entering scope 4 enables its tab, calls cmdLimpaColab_Click and resets CRMATR1 before a
		' new selection.
		If Index = 4 Then
			SSTab1.TabEnabled(4) = True
			cmdLimpaColab_Click()
			CRMATR1.CR_Reset()
		Else
			SSTab1.TabEnabled(4) = False
		End If
		
		If Index = 5 Then
			SSTab1.TabEnabled(5) = True
		Else
			SSTab1.TabEnabled(5) = False
		End If
		
	End Sub
	
	
	''' <summary>
	''' Switching between candidates and non-candidates readjusts the tabs, clears the search
	''' fields, reapplies the chkSomenteAtivos rule and restarts CRMATR1 for the new person kind.
	''' </summary>
	Private Sub opCand_Click(ByRef Index As Short)
		'Acerta Tabs
		sAcertaTabs()
		
		'Limpa objetos de Seleção
		cmdLimpaPesq_Click()
		If Index = 0 Then
			chkSomenteAtivos.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
			chkSomenteAtivos.Enabled = False
		Else
			If Not opAbrang(3).Value Then
				chkSomenteAtivos.Enabled = True
			End If
		End If
		
		' Preenche info
		With CRLibMatric.MATRIC
			.Cadastro = CRSelMat80.crEnumTipoCadastro.crCadastroNormal
			.Pessoa = CRSelMat80.crEnumTipoPessoa.crFuncionario
			.Situacao = CRSelMat80.crEnumUltimaSituacao.crSituacaoTodos
			.PermiteSelecao = True
			.TituloQuadro = "Emissão Individual"
			' Candidato 1 matches index 0, the same mapping the registration lookups use for
			' opCand(0).
			If Index = 0 Then
				.Candidato = 1
			Else
				.Candidato = 0
			End If
		End With
		' The collaborator list is cleared only when CR_fStartMATRIC reports success.
		If CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
			cmdLimpaColab_Click()
		End If
		
	End Sub
End Class
