''' <summary>
''' Collects a rescission date range, an interview form code and a filter choice, then builds a
''' report selection formula and runs the report file named by CR_f76MontaNomeExterno. Form_Load
''' fills the dates with the current month and starts the CRMATR1 selector, whose Resposta event
''' stores lCodPessoa and enables the individual option. cmdPLst_Click sets up PL1 for one of three
''' lookups, and PL1_Change writes the chosen values into txLotac, txCodFicha or txIdProc. sImprime
''' reads those fields and iNroFilial, so the lookups and the filial choice must come before
''' printing.
''' </summary>
Friend Class f76EDFichaImp
	Inherits VBLibrary.VB6Form
	''' <summary>
	''' Person code from the matriculation selector. It is -1 when no person is chosen: set so in
	''' Form_Load and after a failed response.
	''' </summary>
	Private lCodPessoa As Integer
	''' <summary>
	''' Filial number from cbFilial's ItemData. It is -1 when the combo has no selection and stays 0
	''' until cbFilial is first clicked. It feeds both the report formula and the lotação lookup.
	''' </summary>
	Private iNroFilial As Short
	
	''' <summary>
	''' Form_Load replaces this instance with a new one before setting its preview size.
	''' </summary>
	Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

	Public cmdPlst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		cmdPlst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlst_001, cmdPlst_002, cmdPlst_000})
		optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_003, optOpc_000, optOpc_001, optOpc_002})
		MyBase.ObjectIsInitializing = False
	End Sub

	Private Sub cbFilial_Click() Handles cbFilial.Click

		' With no item selected there is no ItemData to read, so -1 is stored as the filial
		' number.
		If cbFilial.ListIndex = -1 Then
			iNroFilial = -1
			Exit Sub
		End If
		iNroFilial = cbFilial.ItemData(cbFilial.ListIndex)
		
	End Sub
	
	''' <summary>
	''' Checks the inputs, then ANDs company, rescission-date range, the chosen option's filter and
	''' an optional selection id into one formula. Any runtime error jumps to TrapErro.
	''' </summary>
	Private Sub sImprime()
			Dim dData1 As Object
			Dim dData2 As Object
			Dim sFormula As String = ""
	
		On Error GoTo TrapErro
			
		If Not VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) Then
			oErr.CR_Msg(22, 64, "Crítica")
			txeDataInicio.SetFocus()
			Exit Sub
		End If

		If Not VBLibrary.VB6Methods.IsDate6(txeDataFinal.FormattedText) Then
			oErr.CR_Msg(22, 64, "Crítica")
			txeDataFinal.SetFocus()
			Exit Sub
		End If
		
		' These are kept as text; CDate converts them only when the formula is built.
		dData1 = txeDataInicio.FormattedText
		dData2 = txeDataFinal.FormattedText

		' A form code is required. Focus goes to cmdPlst(1), the button whose lookup fills
		' txCodFicha.
		If Trim(txCodFicha.Text) = "" Then
			oErr.CR_Msg(24, 16, "Crítica")
			cmdPlst(1).SetFocus()
			Exit Sub
		End If
		
		' The lotação option compares pfuCodLotacao with txLotac, so an empty code would filter on
		' an empty string.
		If optOpc(1).Value Then
			If txLotac.Text.Trim = "" Then
				MessageBox.Show("Uma lotação deve ser selecionada para este tipo de Opção!", _
												"Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Sub
			End If
		End If		

		' The cursor is restored only at TrapSaida, which both the normal path and the error path
		' reach.
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
		
		sFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'"
		' Each date is split into year, month and day for the Date(y,m,d) range syntax, so the
		' parts depend on how CDate reads the text.
		sFormula = sFormula & " AND {SELECAO_RESCISAO.rscDataRescisao} in Date(" & _
				Year(CDate(dData1)) & "," & _
				Month(CDate(dData1)) & "," & _
				Microsoft.VisualBasic.DateAndTime.Day(CDate(dData1)) & _
				") to " & _
				" Date(" & _
				Year(CDate(dData2)) & "," & _
				Month(CDate(dData2)) & "," & _
				Microsoft.VisualBasic.DateAndTime.Day(CDate(dData2)) & ")"
		' Options 0 and 1 filter by filial, option 1 also by lotação, and option 2 by person. Any
		' other option adds no filter beyond company and dates.
		If optOpc(0).Value Then
			sFormula = sFormula & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & CStr(iNroFilial)
		ElseIf optOpc(1).Value Then
			sFormula = sFormula & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & CStr(iNroFilial)
			sFormula = sFormula & " AND {PESSOA_FUNC.pfuCodLotacao} = '" & txLotac.Text & "'"
		ElseIf optOpc(2).Value Then
			' Option 2 is enabled only after a successful CRMATR1 response, which also sets
			' lCodPessoa.
			sFormula = sFormula & " AND {MATRICULA_EXTERNA.mteCodPessoa} =" & CStr(lCodPessoa)
		End If
		If Trim(txIdProc.Text) <> "" Then
			sFormula = sFormula & " AND {SELECAO_RESCISAO.rscIdSelecao} = '" & txIdProc.Text & "'"
		End If
		Report1.SelectionFormula = sFormula
		' Apostrophes are doubled so that text containing one keeps the quoted formula string
		' intact.
		Report1.SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 0)
		Report1.SetFormula("QuebraLotacao= " & CStr(chkQbrLot.Value), 1)
		Report1.SetFormula("CodFicha= '" & Replace(txCodFicha.Text, "'", "''") & "'", 2)
		Report1.ReportFileName = CR_f76MontaNomeExterno("rsfich", False, 0)
		
		' On failure the component's own error code and message are shown. The audit line below is
		' still written.
		If Not Report1.Action(1) Then
			oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
		End If
	
		Call oAudit.CR_Registra("Emissão Ficha de Desligamento/Ficha: " & txCodFicha.Text)

TrapSaida: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrapErro: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
		' Resume clears the error state and continues at TrapSaida so the cursor is reset.
		Resume TrapSaida
		
	End Sub
	
	''' <summary>
	''' Shows the hourglass, points PL1 at the database and sets it up by button index before Ativa.
	''' PL1_Change or PL1_TrapError later restores the cursor.
	''' </summary>
	Private Sub cmdPLst_Click(ByRef Index As Short)
        Dim VLstFrom As String = ""
		Dim dData1 As Object
		Dim dData2 As Object

		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		PL1.DBClasse = HSIS.BDClasse
		Call SetaConexao(PL1.DBConexao)
		' Indice comes back in PL1_Change, so the result lands in the field matching the button.
		PL1.Indice = Index
		
		Select Case Index
			Case 0 'Lotação
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PL_LOTACAO
				PL1.Titulo = "Lotação"
				PL1.CodEmpresa = HSIS.CodEmpresa
				' The lotação lookup is limited to the current filial, so the filial should be
				' picked first.
				PL1.NroFilial = iNroFilial
				PL1.Restricao = oModObj.CR_TipoRestricao
				PL1.UserGrupo = HSIS.UsrNivel
				PL1.UserID = HSIS.UsrNome
		
			Case 1 'Fichas de entrevista
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PL_CODIGO
				PL1.Titulo = "Fichas de Entrevista de Desligamento"
				PL1.Campo1 = "efhCodFicha"
				PL1.Campo2 = "efhDenominacao"
				PL1.Sql = "RES_ENTRDESL_FICHAHDR"
				PL1.SqlOrdCod = "ORDER BY efhCodFicha ASC"
				PL1.SqlOrdAlfa = "ORDER BY efhDenominacao ASC"
		
			Case 2 'Identificação Seleção Coletiva
				' This lookup is limited to the date range, so both dates must be valid. These
				' exits reset the cursor themselves because PL1 is not activated.
				If Not VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) Then
					oErr.CR_Msg(22, 64, "Crítica")
					txeDataInicio.SetFocus()
					Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
					Exit Sub
				End If
		
				If Not VBLibrary.VB6Methods.IsDate6(txeDataFinal.FormattedText) Then
					oErr.CR_Msg(22, 64, "Crítica")
					txeDataFinal.SetFocus()
					Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
					Exit Sub
				End If
		
				dData1 = txeDataInicio.FormattedText
				dData2 = txeDataFinal.FormattedText
				
				PL1.Tipo = CRPLst80.crEnumTipoPickList.PL_CODIGO
				PL1.Titulo = "Identificação de Seleção"
				PL1.TituloCol2 = "Cód. Empresa"
				PL1.Campo1 = "DISTINCT rscIdSelecao"
				PL1.Campo2 = "mteCodEmpresa"
        ' Builds the FROM and WHERE text for the lookup: non-candidate matriculations of the
        ' company, joined to rescissions whose date falls in the range. The dates are formatted
        ' for the database class.
        VLstFrom = "SELECAO_RESCISAO, MATRICULA_EXTERNA "
        VLstFrom = VLstFrom & " WHERE mteCodEmpresa='" & HSIS.CodEmpresa & "'"
        VLstFrom = VLstFrom & " AND mteCandidato=0"
        VLstFrom = VLstFrom & " AND mteCodPessoa=rscCodPessoa"
        VLstFrom = VLstFrom & " AND  rscDataRescisao BETWEEN " & oLib.CR_FormatData(CStr(dData1), HSIS.BDClasse)
        VLstFrom = VLstFrom & " AND " & oLib.CR_FormatData(CStr(dData2), HSIS.BDClasse)
        PL1.Sql = VLstFrom
        PL1.SqlOrdCod = "ORDER BY rscIdSelecao ASC"

		End Select
	
		PL1.Ativa()
	End Sub
	
	
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)
	End Sub
	
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		' Pending UI messages run first. On failure the individual option is disabled and, if it
		' was chosen, the choice falls back to optOpc(0), so a person filter is not left on -1.
		VBLibrary.VB6Methods.DoEvents6()
		If Status Then 
			lCodPessoa = CRMATR1.CR_oCodPessoa
			optOpc(2).Enabled = True
			optOpc(2).Value = True
		Else 
			lCodPessoa = - 1
			optOpc(2).Enabled = False
			If optOpc(2).Value Then optOpc(0).Value = True
		End If
	End Sub
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo TrapErro
		
		With Button
			' Keys other than the two handled here are ignored.
			Select Case .Key
			Case "SAI"
				Call VBLibrary.VB6Methods.Unload6(Me)
			Case "IMPRIME"
				Call sImprime()
			End Select
		End With
		
		Exit Sub
		
TrapErro: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
		
	End Sub
	
	''' <summary>
	''' Fills the dates with the first and last day of the current month and loads the filiais. The
	''' form is unloaded if the selector cannot start.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
		Dim iUltDia As Short
		
		Me.Icon = FMDI.Icon
		
		Me.Top = 20
		Me.Left = 50
		
		lblFicha.Caption = ""
		
		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		
		CRTBAR1.CR_SetBarra("0000001")
		
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		Call CR_s77SetRPreviewDim(Report1, Me.Caption)
		
		Call oModObj.CR_sCarregaFiliais(cbFilial, 2)
		
		' The month is padded to two digits, so month 3 gives "01/03/" followed by the year.
		txeDataInicio.Text = VBLibrary.VB6Methods.Format6("01" & "/" & VBLibrary.VB6Methods.Format6(Month(Today), "0#", 0, 0) & "/" & Year(Today), "dd/mm/yyyy", 0, 0)
		iUltDia = oLib.CR_fUltimoDiaMes(Month(Today), Year(Today))
		txeDataFinal.Text = VBLibrary.VB6Methods.Format6(iUltDia & "/" & VBLibrary.VB6Methods.Format6(Month(Today), "0#", 0, 0) & "/" & Year(Today), "dd/mm/yyyy", 0, 0)
		
		lCodPessoa = - 1
		' MATRIC must be set up before CR_fStartMATRIC runs with CRMATR1.
		With MATRIC
			.Cadastro = CRSelMat80.crEnumTipoCadastro.DMATR_CADASTRO_GERAL
			.Pessoa = CRSelMat80.crEnumTipoPessoa.DMATR_PESSOA_FISICA
			.Situacao = CRSelMat80.crEnumUltimaSituacao.DMATR_ULTIMA_SITUACAO_TODAS
			.PermiteSelecao = True
			.Candidato = 0
			
			.TituloQuadro = "Emissão Individual"
		End With
		
		If Not CR_fStartMATRIC(CRMATR1) Then
			Call VBLibrary.VB6Methods.Unload6(Me)
		End If
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
	End Sub
	
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		' On a cancelled lookup only the selection id is cleared. The lotação and form code keep
		' their earlier values.
		If Not Status Then
			Select Case Indice
				Case 2
					txIdProc.Text = ""
			End Select
		Else
			Select Case Indice
				Case 0
					txLotac.Text = PL1.Retorno1
					' Choosing a lotação also switches the filter to the lotação option.
					optOpc(1).Value = True
				Case 1
					txCodFicha.Text = PL1.Retorno1
					lblFicha.Caption = PL1.Retorno2
				Case 2
					txIdProc.Text = PL1.Retorno1
			End Select
		End If
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' Restores the cursor left as an hourglass by cmdPLst_Click when the lookup fails.
	''' </summary>
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		oErr.CR_ExibeErros(CodErro, Descricao, 16, "Picklist", Tipo)
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
End Class
