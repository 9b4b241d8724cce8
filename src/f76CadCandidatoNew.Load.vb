' Event handlers for a candidate registration form that work on shared form state: the person
' fields mCodPessoa, mMatricula and mNomePessoa, the pick list PL1, and data objects such as
' oPesCandTrn. Form_Load gives each data object its connection and database class, builds the
' training grid and combo lists, and picks which tabs are visible. The training panel has a small
' state machine in iInclTrein: 0 is idle, 1 is include and 2 is edit. cmdIncluiTrein_Click and
' grTrein_DblClick set it, and cmdSalvaTrein_Click reads it to pick the save mode and then sets it
' back to 0. lfLoading is True only while Form_Load fills the combos, and opSitAtual_Click checks
' it.
Option Explicit On
Imports VBLibrary.VB6Methods

Partial Friend Class f76CadCandidatoNew
	Inherits VBLibrary.VB6Form
	
	
	''' <summary>
	''' Copies the current person's code, registration and name into the history form's CR_
	''' properties, then shows that form modally. The properties must be set before Show(1), because
	''' the call blocks until the dialog closes. After it returns, DoEvents6 and Refresh repaint
	''' this form before the hourglass is cleared.
	''' </summary>
	Private Sub cmdHistProcSelet_Click() Handles cmdHistProcSelet.Click
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		My.Forms.f77HistoricoProcSelet.CR_CodPessoa = mCodPessoa
		My.Forms.f77HistoricoProcSelet.CR_Matricula = mMatricula
		My.Forms.f77HistoricoProcSelet.CR_NomePessoa = mNomePessoa
		My.Forms.f77HistoricoProcSelet.Show(1, Nothing)
		DoEvents6()
		Me.Refresh()
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' Works the same way as the selection-process history button, but also passes the process code
	''' from txCdProcesso and its name from lblProcesso. This limits the situation history to the
	''' chosen process. If no process is picked, both values are passed as empty text.
	''' </summary>
	Private Sub cmdHistSitProc_Click() Handles cmdHistSitProc.Click
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		My.Forms.f77HistoricoSitProcSelet.CR_CodPessoa = mCodPessoa
		My.Forms.f77HistoricoSitProcSelet.CR_Matricula = mMatricula
		My.Forms.f77HistoricoSitProcSelet.CR_NomePessoa = mNomePessoa
		My.Forms.f77HistoricoSitProcSelet.CR_CodProcSeletivo = txCdProcesso.Text
		My.Forms.f77HistoricoSitProcSelet.CR_NomeProcSeletivo = lblProcesso.Caption
		My.Forms.f77HistoricoSitProcSelet.Show(1, Nothing)
		DoEvents6()
		Me.Refresh()
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' Enters include mode. The edit fields are cleared and only cancel and save stay enabled. The
	''' course pick list (index 10), the first-day field and its calendar are opened up. iInclTrein
	''' = 1 makes the next save call Salva(1).
	''' </summary>
	Private Sub cmdIncluiTrein_Click() Handles cmdIncluiTrein.Click
		
		frEdicaoTrein.Caption = "Inclusão"
		sLimpaTelaTrein()
		cmdCancelaTrein.Enabled = True
		cmdSalvaTrein.Enabled = True
		cmdIncluiTrein.Enabled = False
		cmdExcluiTrein.Enabled = False
		cmdPlist(10).Enabled = True
		txePrimDia.Enabled = True
		CRDater1(10).Visible = True
		iInclTrein = 1
		frEdicaoTrein.Enabled = True
		cmdPlist(10).SetFocus()
		
	End Sub
	
	''' <summary>
	''' Sets up the shared pick list PL1 for the lookup chosen by Index, then calls Ativa.
	''' "Completa" lookups only set a key name in Sql. "Fixo" lookups set a table with its WHERE
	''' text, the code and description columns, and code and alphabetical ordering. If Index matches
	''' no branch, Ativa is still called, and Indice is the only property set in this call.
	''' </summary>
	Private Sub cmdPList_Click(ByRef Index As Short)
		
		Dim sSelect As String
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		PL1.Indice = Index
		sSelect = ""
		If Index = 2 Then
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListCompleta
			PL1.Sql = "FONTEREC"
			PL1.Titulo = "Fontes de Recrutamento"
		ElseIf Index = 0 Or Index = 1 Then 
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListFixo
			PL1.Titulo = "Cargos"
			PL1.Campo1 = "CodCargo"
			PL1.Campo2 = "Denominacao"
			' Single quotes in the company code are doubled, so a value like A'B becomes A''B
			' inside the SQL literal. Only rows with Habilitado=0 are listed.
			sSelect = "CES_CARGO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND Habilitado=0"
			PL1.Sql = sSelect
			
			' When cargo codes are numeric, the code ordering casts them to numbers using the
			' syntax for each database class. Class 0 uses Val, class 1 uses TO_NUMBER, classes 2
			' to 4 use Cast as int, and any other class falls back to TO_NUMBER. With codes "10"
			' and "9", text order puts "10" first, while numeric order puts 9 first.
			If CR77Lib.oModObj.CR_f76CodCargoNumerico() = True Then 
				If CR77LibLogin.HSIS.BDClasse = 0 Then 
					PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
				ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then 
					PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
				ElseIf CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Or CR77LibLogin.HSIS.BDClasse = 4 Then 
					PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
				Else
					PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
				End If 
			Else
				PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
			End If 
			PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"
		ElseIf Index = 3 Then 
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListFixo
			PL1.Titulo = "Processos Seletivos"
			PL1.Campo1 = "pslCodProcSeletivo"
			PL1.Campo2 = "pslDenominacao" 
			PL1.Campo3 = "pslDataInicio" 
			PL1.TituloCol3 = "Data Início"   
			' The filtered list is used only when CustomID is CST0049 and the user level is not 0.
			' Otherwise the whole RES_PROC_SELETIVO table is offered. The filter joins branch
			' profiles on company and branch and keeps only the profiles of the logged user, whose
			' name is uppercased with quotes doubled.
			If CR77LibLogin.HSIS.CustomID <> "CST0049" Or CR77LibLogin.HSIS.UsrNivel = 0 Then 
				PL1.Sql = "RES_PROC_SELETIVO"
			Else
				sSelect = "RES_PROC_SELETIVO, CST_SIS_PERFIL_FILIAL " 
				sSelect = sSelect & " WHERE pslCodEmpresa = CodEmpresa"
				sSelect = sSelect & " AND pslNroFilial = NroFilial"
				sSelect = sSelect & " AND CodPerfil IN" 
				sSelect = sSelect & " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL"  
				sSelect = sSelect & " WHERE CodUsuario = '" & Replace(UCase(CR77LibLogin.HSIS.UsrNome), "'", "''") & "')"
				PL1.Sql = sSelect
			End If 
			PL1.SqlOrdCod = "ORDER BY pslCodProcSeletivo ASC"
			PL1.SqlOrdAlfa = "ORDER BY pslDenominacao ASC"
		ElseIf Index = 4 Then 
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListCompleta
			PL1.Sql = "TIPOSAL"
			PL1.Titulo = "Tipos de Salário"
		ElseIf Index = 5 Then 
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListFixo
			PL1.Titulo = "Horários"
			PL1.Campo1 = "CodHorario"
			PL1.Campo2 = "Descricao"
			' Horários with a null Habilitado also count as enabled. Numeric ordering then follows
			' the same database-class rules as cargos.
			PL1.Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpHorar, "'", "''") & "' AND (Habilitado = 0 OR Habilitado Is Null)"
			If CR77Lib.oModObj.CR_f76CodHorarioNumerico() = True Then 
				If CR77LibLogin.HSIS.BDClasse = 0 Then 
					PL1.SqlOrdCod = "ORDER BY Val(CodHorario) ASC"
				ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then 
					PL1.SqlOrdCod = "ORDER BY TO_NUMBER(CodHorario) ASC"
				ElseIf CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Or CR77LibLogin.HSIS.BDClasse = 4 Then 
					PL1.SqlOrdCod = "ORDER BY Cast(CodHorario as int) ASC"
				Else
					PL1.SqlOrdCod = "ORDER BY TO_NUMBER(CodHorario) ASC"
				End If 
			Else
				PL1.SqlOrdCod = "ORDER BY CodHorario ASC"
			End If
			
			
			PL1.SqlOrdAlfa = "ORDER BY Descricao ASC"
		ElseIf Index = 6 Then 
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListCompleta
			PL1.Sql = "TIPOALOJ"
			PL1.Titulo = "Tipos de Alojamento"
		ElseIf Index = 7 Then 
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListFixo
			PL1.Titulo = "Alojamentos"
			PL1.Campo1 = "alcCodAlojamento"
			PL1.Campo2 = "alcRazaoSocial"
			PL1.Sql = "ALJ_CAD_ALOJAMENTO WHERE alcCodEmpresa='" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
			PL1.SqlOrdCod = "ORDER BY alcCodAlojamento ASC"
			PL1.SqlOrdAlfa = "ORDER BY alcRazaoSocial ASC"
		ElseIf Index = 8 Then 
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListFixo
			PL1.Titulo = "Fornecedores de Benefícios"
			PL1.Campo1 = "prsCodPrestador"
			PL1.Campo2 = "prsRazaoSocial"
			PL1.Sql = "PRESTADOR_BENEFICIO WHERE prsCodEmpresa='" & Replace(CR77Lib.P_EmpPrest, "'", "''") & "' AND prsClinica = 1 AND (prsHabilitado Is Null or prsHabilitado = 0)"
			PL1.SqlOrdCod = "ORDER BY prsCodPrestador ASC"
			PL1.SqlOrdAlfa = "ORDER BY prsRazaoSocial ASC"
		ElseIf Index = 9 Then 
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListFixo
			PL1.Titulo = "Bancos"
			PL1.Campo1 = "bcoCodBancoAgencia"
			PL1.Campo2 = "bcoNomeBanco"
			PL1.Sql = "BANCO_AGENCIA WHERE (bcoHabilitado = 0 OR bcoHabilitado Is Null)"
			PL1.SqlOrdCod = "ORDER BY bcoCodBancoAgencia ASC"
			PL1.SqlOrdAlfa = "ORDER BY bcoNomeBanco ASC"
			
		ElseIf Index = 10 Then 
			PL1.Tipo = CRPLst80.crEnumTipoPickList.enumTipoPickListFixo
			PL1.Titulo = "Cursos"
			PL1.Campo1 = "crsCodCurso"
			PL1.Campo2 = "crsTituloCurso"
			
			' Only courses of the course company that are flagged crsExigido = 1 are offered.
			PL1.Sql = "TRN_CURSO WHERE crsCodEmpresa='" & Replace(CR77Lib.P_EmpCurso, "'", "''") & "' AND crsExigido = 1"
			PL1.SqlOrdCod = "ORDER BY crsCodCurso ASC"
			PL1.SqlOrdAlfa = "ORDER BY crsTituloCurso ASC"
			
		End If 
		
		PL1.Ativa()
		
	End Sub
	
	''' <summary>
	''' Checks three things in order: a process code, a course code, and a valid first-day date. On
	''' the first failure it shows a message, moves to the tab that holds the field, focuses the
	''' field and leaves without saving.
	''' </summary>
	Private Sub cmdSalvaTrein_Click() Handles cmdSalvaTrein.Click
		
		If txCdProcesso.Text = "" Then
			CR77Lib.oErr.CR_Msg(24, 16, "Crítica- Processo Seletivo")
			cmdPlist(3).SetFocus()
			SSTab1.Tab = 2
			Exit Sub
		End If
		If txCodTrein.Text = "" Then
			CR77Lib.oErr.CR_Msg(24, 16, "Crítica")
			SSTab1.Tab = 3
			cmdPlist(10).SetFocus()
			Exit Sub
		End If
		If IsDate6(txePrimDia.FormattedText) = False Then
			CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
			SSTab1.Tab = 3
			txePrimDia.SetFocus()
			Exit Sub
		End If
		' Fills the training record for the current person and process from the edit controls.
		' Situacao stores cbSitTrein's ListIndex, so the order of the items added in Form_Load is
		' what gets saved.
		With oPesCandTrn
			.CodPessoa = mCodPessoa
			.CodProcSeletivo = txCdProcesso.Text
			''''''''''''''''''''' The oPesCandTrn will return the new property CodEmpresaCurso.
			.CodEmpresaCurso = CR77Lib.P_EmpCurso
			.CodCurso = txCodTrein.Text
			.DataPriDiaTrein = txePrimDia.FormattedText
			.DataSegDiaTrein = txeSegDia.FormattedText
			.Situacao = cbSitTrein.ListIndex
			' The observation text is cut into ten slices of 250 characters: characters 1-250,
			' 251-500, up to 2251-2500. Anything past 2500 characters is not stored. For example,
			' a 600-character text fills Observacao1 and Observacao2 with 250 characters each and
			' Observacao3 with 100. Mid returns empty text for the slices past the end.
			.Observacao1 = Strings.Left(txObservacaoTrein.Text, 250)
			.Observacao2 = Mid(txObservacaoTrein.Text, 251, 250)
			.Observacao3 = Mid(txObservacaoTrein.Text, 501, 250)
			.Observacao4 = Mid(txObservacaoTrein.Text, 751, 250)
			.Observacao5 = Mid(txObservacaoTrein.Text, 1001, 250)
			.Observacao6 = Mid(txObservacaoTrein.Text, 1251, 250)
			.Observacao7 = Mid(txObservacaoTrein.Text, 1501, 250)
			.Observacao8 = Mid(txObservacaoTrein.Text, 1751, 250)
			.Observacao9 = Mid(txObservacaoTrein.Text, 2001, 250)
			.Observacao10 = Mid(txObservacaoTrein.Text, 2251, 250)
			' BuscaChave runs before Salva. Salva(1) is used when iInclTrein is 1 (include), and
			' Salva(2) for any other value. The grid is then reloaded so it shows the saved row.
			.BuscaChave()
			If iInclTrein = 1 Then
				.Salva(1)
			Else
				.Salva(2)
			End If
			
			sCarregaTreinamentos()
		End With
		
		' Returns the panel to idle: the caption is set to "<>", the fields are cleared, only
		' include and delete stay enabled, and iInclTrein goes back to 0.
		frEdicaoTrein.Caption = "<>"
		sLimpaTelaTrein()
		cmdCancelaTrein.Enabled = False
		cmdSalvaTrein.Enabled = False
		cmdIncluiTrein.Enabled = True
		cmdExcluiTrein.Enabled = True
		frEdicaoTrein.Enabled = False
		iInclTrein = 0
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' Copies the date from calendar Index into the matching text box. For indexes 3 to 16 it also
	''' puts the weekday in the next label, using the horário company. The weekday is filled only
	''' when the formatted text is a valid date, so an invalid date leaves the label as it was.
	''' Indexes 0 to 2 have no label, and indexes above 16 change nothing.
	''' </summary>
	Private Sub CRDater1_Click(ByRef Index As Short)
		
		Dim vdata As String
		vdata = CRDater1(Index).Data
		
		Select Case Index
			
			Case 0
				txeDtRegistro.Text = vdata
				
			Case 1
				txeDataRecrutamento.Text = vdata
				
			Case 2
				txeDataAltSit.Text = vdata
				
			Case 3
				txeDataSolicitacao.Text = vdata
				If IsDate6(txeDataSolicitacao.FormattedText) Then
					lblDataSolicDoc.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataSolicitacao.FormattedText, 0)
				End If
				
			Case 4
				txeDataRetDocum.Text = vdata
				If IsDate6(txeDataRetDocum.FormattedText) Then
					lblDataRetDoc.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataRetDocum.FormattedText, 0)
				End If
				
			Case 5
				txeDataEncamExames.Text = vdata
				If IsDate6(txeDataEncamExames.FormattedText) Then
					lblDataEncamExames.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataEncamExames.FormattedText, 0)
				End If
				
			Case 6
				txeDataChegPrevista.Text = vdata
				If IsDate6(txeDataChegPrevista.FormattedText) Then
					lblDataChegPrevista.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataChegPrevista.FormattedText, 0)
				End If
				
			Case 7
				txeDataRecASO.Text = vdata
				If IsDate6(txeDataRecASO.FormattedText) Then
					lblDataRecASO.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataRecASO.FormattedText, 0)
				End If
				
			Case 8
				txeDataRecASOArea.Text = vdata
				If IsDate6(txeDataRecASOArea.FormattedText) Then
					lblDataRecASOArea.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataRecASOArea.FormattedText, 0)
				End If
				
			Case 9
				txeDataAdmAprov.Text = vdata
				If IsDate6(txeDataAdmAprov.FormattedText) Then
					lblDataAdmAprov.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataAdmAprov.FormattedText, 0)
				End If
				
			Case 10
				txePrimDia.Text = vdata
				If IsDate6(txePrimDia.FormattedText) Then
					lblPrimDia.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txePrimDia.FormattedText, 0)
				End If
				
			Case 11
				txeSegDia.Text = vdata
				If IsDate6(txeSegDia.FormattedText) Then
					lblSegDia.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeSegDia.FormattedText, 0)
				End If
				
			Case 12
				txeDataSolicCracha.Text = vdata
				If IsDate6(txeDataSolicCracha.FormattedText) Then
					lblDataSolicCracha.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataSolicCracha.FormattedText, 0)
				End If
				
			Case 13
				txeDataLibCracha.Text = vdata
				If IsDate6(txeDataLibCracha.FormattedText) Then
					lblDataLibCracha.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataLibCracha.FormattedText, 0)
				End If
				
			Case 14
				txeDataEntrFuncArea.Text = vdata
				If IsDate6(txeDataEntrFuncArea.FormattedText) Then
					lblDataEntrFuncArea.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataEntrFuncArea.FormattedText, 0)
				End If
				
			Case 15
				txeDataProtIF.Text = vdata
				If IsDate6(txeDataProtIF.FormattedText) Then
					lblDataProtIF.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataProtIF.FormattedText, 0)
				End If
				
			Case 16
				txeDataAssinContr.Text = vdata
				If IsDate6(txeDataAssinContr.FormattedText) Then
					lblDataAssinContr.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataAssinContr.FormattedText, 0)
				End If
				
		End Select
		
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		
		
		' Assigns the help context first, then places the form: Top is fixed at 45 and Left
		' centers it horizontally inside the MDI frame.
		CR77Lib.setaHelpContextID(Me)
		
		Me.Top = 45
		Me.Left = (CR77LibView.FMDI.Width - Me.Width) / 2
		
		'''''' PRIV para Candidato eh PRIV_CAD. As de Consultas Pessoais é PRIV_CON_PESS
		lsUsrPrivInd = CR77Lib.I_PrivCad
		
		' Each data object receives its connection through SetaConexao, and most also receive the
		' database class. The property names differ between objects (BD, BDConexao, DBConexao,
		' TipoBanco, BDClasse). oCandProc gets only a connection. This setup must come before any
		' handler queries through these objects.
		With oCandidato
			.TipoBanco = CR77LibLogin.HSIS.BDClasse
			CR77LibLogin.SetaConexao(.BD)
		End With
		With oCandProc
			CR77LibLogin.SetaConexao(.BD)
		End With
		With oFases
			CR77LibLogin.SetaConexao(.BD)
			.TipoBanco = CR77LibLogin.HSIS.BDClasse
		End With
		With PL1
			.DBClasse = CR77LibLogin.HSIS.BDClasse
			CR77LibLogin.SetaConexao(.DBConexao)
		End With
		With oProcSel
			CR77LibLogin.SetaConexao(.BDConexao)
			.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		With oPesCandTrn
			CR77LibLogin.SetaConexao(.BDConexao)
			.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		With oHstPSel
			CR77LibLogin.SetaConexao(.BDConexao)
			oHstPSel.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		With oHstPSitSel
			CR77LibLogin.SetaConexao(.BDConexao)
			oHstPSitSel.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		With oTrnCrg
			CR77LibLogin.SetaConexao(.BD)
			.TipoBanco = CR77LibLogin.HSIS.BDClasse
		End With
		CRTBAR1.CR_SetBarra("000220")
		
		'-------- Inicio Formulação ---------
		With grTrein
			' The row count is taken from the grid height divided by 235, so a grid 2350 high gets
			' 10 rows. Column headings are written by moving Row and Col to each cell of row 0.
			.Rows = .Height / 235
			.Cols = 8
			.Row = 0
			.Col = 0
			.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.ColWidth(0) = 3400
			.Text = "Treinamento"
			
			.Col = 1
			.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.ColWidth(1) = 1500
			.Text = "Status"
			
			.Col = 2
			.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.ColWidth(2) = 1200
			.Text = "Primeiro Dia"
			
			.Col = 3
			.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.ColWidth(3) = 1200
			.Text = "Segundo Dia"
			
			.Col = 4
			.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.ColWidth(4) = 1500
			.Text = "Categoria"
			
			' Columns 5 to 7 have zero width, so they are hidden. grTrein_Click reads the course
			' code from column 5, the observation from column 6 and the status index from column
			' 7.
			.Col = 5
			.ColWidth(5) = 0
			.Col = 6
			.ColWidth(6) = 0
			.Col = 7
			.ColWidth(7) = 0
		End With
		'-------- Fim Formulação ---------
		lfLoading = True
		
		' Items are added in this order so that ListIndex 0 to 3 matches the Situacao value saved
		' and the number read back from grid column 7. Reordering them would change the meaning of
		' stored values.
		With cbSitTrein
			.AddItem("Aprovado", -1)
			.AddItem("Reprovado", -1)
			.AddItem("Reprovado por Falta", -1)
			.AddItem("Em Andamento", -1)
			
		End With
		
		lblCargo.Caption = ""
		lblCargoAlt.Caption = ""
		lblFonteRecrutamento.Caption = ""
		' Starts empty; it keeps the cargo of the selected process.
		sCodCargoProc = "" '''guardar o cargo do processo selecionado para mostrar em FRM_CARGO
		lblProcesso.Caption = ""
		lblVaga.Caption = ""
		lblCargoVaga.Caption = ""
		lblFilial.Caption = ""
		lblLotacao.Caption = ""
		lblRequisitante.Caption = ""
		lblNroQtdeVagas.Caption = ""
		lblNroQtdeVagasAdm.Caption = ""
		lblNroVagasDisp.Caption = ""
		lblNroCandProcesso.Caption = ""
		lblNroQtdeCandPreAdm.Caption = ""
		lblNroQtdeDispCPreAdm.Caption = ""
		lblTipoSalario.Caption = ""
		lblNomeHorario.Caption = ""
		lblNomeAlojamento.Caption = ""
		lblDataSolicDoc.Caption = ""
		lblDataRetDoc.Caption = ""
		lblDataEncamExames.Caption = ""
		lblNomeClinica.Caption = ""
		lblDataChegPrevista.Caption = ""
		lblDataRecASO.Caption = ""
		lblDataRecASOArea.Caption = ""
		lblDataAdmAprov.Caption = ""
		lblBanco.Caption = ""
		lblNomeTreinamento.Caption = ""
		lblPrimDia.Caption = ""
		lblSegDia.Caption = ""
		lblDataSolicCracha.Caption = ""
		lblDataLibCracha.Caption = ""
		lblDataEntrFuncArea.Caption = ""
		lblDataProtIF.Caption = ""
		lblDataAssinContr.Caption = ""
		
		With cbSituacao
			.AddItem("Em Seleção", -1)
			.AddItem("Selecionado", -1)
			.AddItem("Dispensado", -1)
			.AddItem("Ausente", -1)
			.AddItem("Homologado", -1)
			.AddItem("Não Homologado", -1)
			.AddItem("Homolog. Não Realizada", -1)
			.AddItem("Desistente", -1)
			.AddItem("Stand By", -1)
			.ListIndex = 0
		End With
		lfLoading = False
		' Tabs 1, 8 and 9 are always hidden. Tabs 2 to 5 are shown only for CST0027, and tab 7
		' only for other customers.
		SSTab1.TabVisible(1) = False
		SSTab1.TabVisible(8) = False
		SSTab1.TabVisible(9) = False
		
		If CR77LibLogin.HSIS.CustomID = "CST0027" Then
			SSTab1.TabVisible(2) = True
			SSTab1.TabVisible(3) = True
			SSTab1.TabVisible(4) = True
			SSTab1.TabVisible(5) = True
			SSTab1.TabVisible(7) = False
		Else
			SSTab1.TabVisible(2) = False
			SSTab1.TabVisible(3) = False
			SSTab1.TabVisible(4) = False
			SSTab1.TabVisible(5) = False
			SSTab1.TabVisible(7) = True
		End If
		SSTab1.Tab = 0
		
		If CR77LibLogin.HSIS.CustomID = "CST0139" Then
			Label1.Caption = "Classificação Concurso"
			Label1.Left = 300
		End If
		
		' If the PESSOA_CANDIDATO table has no pcaPossuiTelefone column, the possession checkboxes
		' and text box are hidden and Frame7 is shortened to 2355.
		If CR77Lib.oModObj.CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaPossuiTelefone") = False Then
			chkPossuiTelefone.Visible = False
			chkPossuiComputador.Visible = False
			chkPossuiOutros.Visible = False
			txPossuiOutros.Visible = False
			Frame7.Height = 2355
		End If
		
	End Sub
	
	''' <summary>
	''' When the Save toolbar button is active, asks about saving. 36 is vbYesNo plus vbQuestion,
	''' and 6 is vbYes. A yes sets Cancel = -1, which keeps the form open, and then clicks Save. Any
	''' other answer lets the close go on. On Error Resume Next keeps an error here from stopping
	''' the close.
	''' </summary>
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload
		Dim Resposta As Short
		
		On Error Resume Next
		
		If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.enumTBBotaoSalvar) Then
			Resposta = CR77Lib.oErr.CR_Msg(1, 36, "Saída")
			If Resposta = 6 Then
				Cancel = -1
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.enumTBBotaoSalvar)
			End If
		End If
		
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
		
		On Error Resume Next
		' Sets CR77Lib.I_fCadCandOK to True whenever this form unloads.
		CR77Lib.I_fCadCandOK = True
		
	End Sub
	
	''' <summary>
	''' Calls cmdCancelaTrein_Click first, then loads the clicked row into the edit controls. A
	''' blank column 0 marks an empty row: the grid observation is cleared, delete is disabled and
	''' nothing else is loaded. A blank column 7 gives ListIndex -1, meaning no status; otherwise
	''' Val turns the stored number back into an index.
	''' </summary>
	Private Sub grTrein_Click() Handles grTrein.Click
		
		cmdCancelaTrein_Click()
		
		With grTrein
			.Col = 0
			If .Text = "" Then
				txObservacaoTreinGrid.Text = ""
				cmdExcluiTrein.Enabled = False
				Exit Sub
			End If
			
			.Col = 5
			txCodTrein.Text = .Text
			.Col = 0
			lblNomeTreinamento.Caption = .Text
			.Col = 7
			If Trim(.Text) = "" Then
				cbSitTrein.ListIndex = -1
			Else
				cbSitTrein.ListIndex = Val(.Text)
			End If
			.Col = 2
			txePrimDia.Text = .Text
			lblPrimDia.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txePrimDia.FormattedText, 0)
			.Col = 3
			txeSegDia.Text = .Text
			lblSegDia.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeSegDia.FormattedText, 0)
			.Col = 6
			' The observation goes into both the grid-side box and the edit box, so saving without
			' retyping it keeps the text.
			txObservacaoTreinGrid.Text = .Text
			''''''' ATEnção o txObservacaoTrein tambem guardará o Texto
			''''''' que ficará visível somente quando a edição estiver
			''''''' disponível.
			txObservacaoTrein.Text = .Text
			cmdExcluiTrein.Enabled = True
			
		End With
		
	End Sub
	
	''' <summary>
	''' Opens the panel to edit the selected row. If txePrimDia holds a valid date, the course and
	''' first day are locked and iInclTrein = 2 makes the save call Salva(2). Without a valid date,
	''' the course list and date are opened up and the save runs as an include with Salva(1).
	''' </summary>
	Private Sub grTrein_DblClick() Handles grTrein.DblClick
		
		frEdicaoTrein.Caption = "Edição"
		cmdCancelaTrein.Enabled = True
		cmdSalvaTrein.Enabled = True
		cmdIncluiTrein.Enabled = False
		cmdExcluiTrein.Enabled = False
		frEdicaoTrein.Enabled = True
		cmdPlist(10).Enabled = False
		If IsDate6(txePrimDia.FormattedText) Then
			txePrimDia.Enabled = False
			CRDater1(10).Visible = False
			iInclTrein = 2
		Else
			txePrimDia.Enabled = True
			CRDater1(10).Visible = True
			cmdPlist(10).Enabled = True
			iInclTrein = 1
		End If
	End Sub
	
	''' <summary>
	''' After the load, any click on an option sets both the Save and SalvaCr toolbar buttons to
	''' inactive. Clicks during Form_Load are ignored through lfLoading.
	''' </summary>
	Private Sub opSitAtual_Click(ByRef Index As Short)
		
		If lfLoading = True Then Exit Sub
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.enumTBBotaoSalvar, CRToolBar80.crEnumTBBotaoStatus.enumTBBotaoInativado)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.enumTBBotaoSalvaCr, CRToolBar80.crEnumTBBotaoStatus.enumTBBotaoInativado)
		
	End Sub
End Class
