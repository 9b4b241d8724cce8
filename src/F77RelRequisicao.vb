' Builds and previews a Crystal Reports listing of vacancy requisitions, filtered by what the user
' picks on this form. On load the form fills checked lists of branches, lotações, cargos and
' person types from the database, plus a situation combo. The toolbar's print action reads those
' selections, the date range and the option buttons, and joins them into one selection formula for
' the chosen report file. Each list item is built as code parts joined by " - ", and the print
' action splits that text apart again, so the loader format and the parsing code must change
' together. P_EmpLotac and P_EmpCargo decide, in both the loaders and the parser, whether items
' start with a company code.
Partial Friend Class F77RelRequisicao
	Inherits VBLibrary.VB6Form
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		optRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optRel_001, optRel_000})
		Label4 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Label4_004})
		fraIntervaloDatas = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraIntervaloDatas_000})
		lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataFim_000})
		lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataIni_000})
		chkHabilitado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkHabilitado_003, chkHabilitado_002, chkHabilitado_001, chkHabilitado_000})
		cmdTodDes = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodDes_004, cmdTodDes_003, cmdTodDes_002, cmdTodDes_001, cmdTodDes_000})
		cmdTodSel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodSel_004, cmdTodSel_003, cmdTodSel_002, cmdTodSel_001, cmdTodSel_000})
		lstDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)(New VBLibrary.VB6CheckedListBox() {lstDados_004, lstDados_003, lstDados_002, lstDados_001, lstDados_000})
		lblDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDados_004, lblDados_003, lblDados_002, lblDados_001, lblDados_000})
		Me.ObjectIsInitializing = False
	End Sub
	
Private Sub sImprime()

End Sub

''' <summary>
''' Only indexes 2 and 3 react. They reload the lotação or cargo list so it includes or drops
''' entries by their habilitado state. The reload clears the list first, so any earlier checks in it
''' are lost.
''' </summary>
Private Sub ChkHabilitado_Click(ByRef Index As Short)
	Select Case Index
		Case 2
			Call sCarregaLotacoes(lblDados.Item(Index), chkHabilitado.Item(Index), lstDados.Item(Index))
			
		Case 3
			Call sCarregaCargos(lblDados.Item(Index), chkHabilitado.Item(Index), lstDados.Item(Index))
	End Select
End Sub

Private Sub cmdTodDes_Click(ByRef Index As Short)
	' Unchecks every item of the list at the same index as the clicked button. The 0 becomes False
	' in sMarcaDesmarcaTodos's Boolean parameter.
	Call sMarcaDesmarcaTodos(lstDados.Item(Index), 0)
End Sub

Private Sub cmdTodSel_Click(ByRef Index As Short)
	' Checks every item of the matching list; 1 converts to True.
	Call sMarcaDesmarcaTodos(lstDados.Item(Index), 1)
End Sub

Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
	' Only SAI and IMPRIME act. IMPRIME builds the Crystal selection formula by appending clauses
	' to pvDependenciaCargo, and each later clause opens with " AND ", so the first clause must
	' always be there.
	On Error GoTo TrataErro
	
	Dim pvEmpresa As String
	Dim pvEmpresaAux As String
	Dim pvFilial As String
	Dim pvLotacao As String
	Dim pvCargo As String
	Dim pvDependenciaPessoal As String
	Dim pvDependenciaCargo As String
	Dim pviLaco As Short
	Dim lvStr() As String
	Dim Rel As CRRelMgr80.CRGerenciadorRelatorios
	
	'==========================================================================
	' Inicialização paramentros
	'==========================================================================
	pvEmpresa = ""
	pvFilial = ""
	pvLotacao = ""
	pvCargo = ""
	pvEmpresaAux = ""
	pvDependenciaPessoal = ""
	pvDependenciaCargo = ""
	
	Select Case Button.Key
		Case "SAI"
			Call VBLibrary.VB6Methods.Unload6(Me)
			Exit Sub
		' These keys do nothing here. They fall out of the Select to TrataSaida, which restores
		' the pointer.
		Case "INCLUI"
		Case "EXCLUI"
		Case "EDITA"
		Case "SALVA"
		Case "CANCELA"
		Case "IMPRIME"
			' A new report manager is made for each print and released at TrataSaida.
			Rel = New CRRelMgr80.CRGerenciadorRelatorios
			Call CR_s77SetRPreviewDim(Rel, Me.Caption)
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
			'==========================================================================
			' Nº da Rotina
			'==========================================================================
			Call CR_s77SetRPreviewDim(Rel, "Relação de Requisição de Vagas")
			'==========================================================================
			' Acerta Infra-estrutura
			'==========================================================================
			Call Rel.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
			' Every formula starts with the company test so later filters can be joined with " AND
			' ". For example, company 001 gives " {CES_QL_REQUISICAO_PESSOAL.CodEmpresa} = '001'
			' ".
			pvDependenciaCargo = " {CES_QL_REQUISICAO_PESSOAL.CodEmpresa} = '" & HSIS.CodEmpresa & "' "
			'==========================================================================
			' Monta Selection Formula
			'==========================================================================
			pvDependenciaPessoal = Replace(CR_GetSqlRelRestricao(HSIS.CodEmpresa, "{CES_QL_VAGA.NROFILIAL}", "{CES_QL_VAGA.CODLOTACAO}", oModObj.CR_TipoRestricao), "{PESSOA_PESS.PESTIPOPESSOA}", "{CES_QL_VAGA.TIPOPESSOA}")
			pvDependenciaCargo = pvDependenciaCargo & pvDependenciaPessoal

			'==========================================================================
			' Datas
			'==========================================================================
			If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(Me.mskDataIni)) <> "" And Trim(CRLib80.CRBiblioteca.GetTextBoxValue(Me.mskDataFim)) <> "" Then
				pvDependenciaCargo = pvDependenciaCargo & " AND "
				pvDependenciaCargo = pvDependenciaCargo & "("
				pvDependenciaCargo = pvDependenciaCargo & "{CES_QL_REQUISICAO_PESSOAL.DataInclusao} >= Date(" & Year(Me.mskDataIni.FormattedText) & "," & Month(Me.mskDataIni.FormattedText) & "," & DateAndTime.Day(Me.mskDataIni.FormattedText) & ")"
				pvDependenciaCargo = pvDependenciaCargo & " AND "
				pvDependenciaCargo = pvDependenciaCargo & "{CES_QL_REQUISICAO_PESSOAL.DataInclusao} <= Date(" & Year(Me.mskDataFim.FormattedText) & "," & Month(Me.mskDataFim.FormattedText) & "," & DateAndTime.Day(Me.mskDataFim.FormattedText) & ")"
				pvDependenciaCargo = pvDependenciaCargo & ")"
			End If
			
			'==========================================================================
			' Filtros de Seleção
			'==========================================================================
			If cmbSelSituacao.ListIndex <> 6 Then
				pvDependenciaCargo = pvDependenciaCargo & " AND {CES_QL_REQUISICAO_PESSOAL.Situacao} = " & cmbSelSituacao.ListIndex
			End If
			
			'==========================================================================
			' Verifica se há necessidade tratar seleção de Filial
			'==========================================================================
			If lstDados.Item(1).SelCount > 0 And (lstDados.Item(1).SelCount <> lstDados.Item(1).ListCount) Then
				pvEmpresa = "{FILIAL.filCodEmpresa} = "
				pvLotacao = "{FILIAL.filNroFilial} = "
				pvDependenciaCargo = pvDependenciaCargo & " AND "
				pvDependenciaCargo = pvDependenciaCargo & "("
				For pviLaco = 0 To CShort(lstDados.Item(1).ListCount - 1)
					If lstDados.Item(1).Selected(pviLaco) Then
						'------------------------------------------------------------------------------------
						' Tratamento dos Valores da Chave de Consulta
						'------------------------------------------------------------------------------------
						lvStr = VBLibrary.VB6Methods.Split6(Trim(lstDados.Item(1).List(pviLaco)), "-", -1, CompareMethod.Binary)
						pvEmpresaAux = "'" & Trim(lvStr(0)) & "'"
						pvFilial = Val(Trim(lvStr(1)))
						pvDependenciaCargo = pvDependenciaCargo & "(" & pvEmpresa & pvEmpresaAux & " AND " & pvLotacao & pvFilial & ") OR "
					End If
				Next 
				' Drops the trailing " OR " (four characters). At least one term exists because of
				' the SelCount > 0 guard.
				pvDependenciaCargo = Strings.Left(pvDependenciaCargo, VBLibrary.VB6Methods.Len6(pvDependenciaCargo) - 4)
				pvDependenciaCargo = pvDependenciaCargo & ")"
			End If
			
			'==========================================================================
			' Verifica se há necessidade tratar seleção de Lotação
			'==========================================================================
			If lstDados.Item(2).SelCount > 0 And (lstDados.Item(2).SelCount <> lstDados.Item(2).ListCount) Then
				pvEmpresa = "{LOTACAO.lotCodEmpresa} = "
				pvLotacao = "{LOTACAO.lotCodlotacao} = "
				pvDependenciaCargo = pvDependenciaCargo & " AND "
				pvDependenciaCargo = pvDependenciaCargo & "("
				' Must follow sCarregaLotacoes. When P_EmpLotac is not "000", items start with the
				' company and the lotação code comes second, quoted as text. Otherwise items start
				' with the code, and the company is fixed to P_EmpLotac.
				If P_EmpLotac <> "000" Then
					For pviLaco = 0 To CShort(lstDados.Item(2).ListCount - 1)
						If lstDados.Item(2).Selected(pviLaco) Then
							'------------------------------------------------------------------------------------
							' Tratamento dos Valores da Chave de Consulta
							'------------------------------------------------------------------------------------
							lvStr = VBLibrary.VB6Methods.Split6(Trim(lstDados.Item(2).List(pviLaco)), "-", -1, CompareMethod.Binary)
							pvEmpresaAux = "'" & Trim(lvStr(0)) & "'"
							pvFilial = "'" & Trim(lvStr(1)) & "'"
							pvDependenciaCargo = pvDependenciaCargo & "(" & pvEmpresa & pvEmpresaAux & " AND " & pvLotacao & pvFilial & ") OR "
						End If
					Next 
				Else
					pvEmpresaAux = "'" & P_EmpLotac & "'"
					For pviLaco = 0 To CShort(lstDados.Item(2).ListCount - 1)
						If lstDados.Item(2).Selected(pviLaco) Then
							'------------------------------------------------------------------------------------
							' Tratamento dos Valores da Chave de Consulta
							'------------------------------------------------------------------------------------
							lvStr = VBLibrary.VB6Methods.Split6(Trim(lstDados.Item(2).List(pviLaco)), "-", -1, CompareMethod.Binary)
							pvFilial = "'" & Trim(lvStr(0)) & "'"
							pvDependenciaCargo = pvDependenciaCargo & "(" & pvEmpresa & pvEmpresaAux & " AND " & pvLotacao & pvFilial & ") OR "
						End If
					Next 
				End If
				pvDependenciaCargo = Strings.Left(pvDependenciaCargo, VBLibrary.VB6Methods.Len6(pvDependenciaCargo) - 4)
				pvDependenciaCargo = pvDependenciaCargo & ")"
			End If
			
			' An unchecked box limits the report, just as it limits the list, to lotações whose
			' lotHabilitado is null or 0. A checked box adds nothing, so every state is included.
			If chkHabilitado.Item(2).Value = 0 Then
				pvDependenciaCargo = pvDependenciaCargo & " AND "
				pvDependenciaCargo = pvDependenciaCargo & "("
				pvDependenciaCargo = pvDependenciaCargo & "IsNull({LOTACAO.lotHabilitado})"
				pvDependenciaCargo = pvDependenciaCargo & " OR "
				pvDependenciaCargo = pvDependenciaCargo & "{LOTACAO.lotHabilitado} = 0"
				pvDependenciaCargo = pvDependenciaCargo & ")"
			End If
			
			'==========================================================================
			' Verifica se há necessidade tratar seleção de Cargo
			'==========================================================================
			If lstDados.Item(3).SelCount > 0 And (lstDados.Item(3).SelCount <> lstDados.Item(3).ListCount) Then
				pvEmpresa = "{CES_CARGO.CodEmpresa} = "
				pvCargo = "{CES_CARGO.Codcargo} = "
				pvDependenciaCargo = pvDependenciaCargo & " AND "
				pvDependenciaCargo = pvDependenciaCargo & "("
				If P_EmpCargo <> "000" Then
					For pviLaco = 0 To CShort(lstDados.Item(3).ListCount - 1)
						If lstDados.Item(3).Selected(pviLaco) Then
							'------------------------------------------------------------------------------------
							' Tratamento dos Valores da Chave de Consulta
							'------------------------------------------------------------------------------------
							lvStr = VBLibrary.VB6Methods.Split6(Trim(lstDados.Item(3).List(pviLaco)), "-", -1, CompareMethod.Binary)
							pvEmpresaAux = "'" & Trim(lvStr(0)) & "'"
							pvFilial = "'" & Trim(lvStr(1)) & "'"
							pvDependenciaCargo = pvDependenciaCargo & "(" & pvEmpresa & pvEmpresaAux & " AND " & pvCargo & pvFilial & ") OR "
						End If
					Next 
				Else
					pvEmpresaAux = "'" & P_EmpCargo & "'"
					For pviLaco = 0 To CShort(lstDados.Item(3).ListCount - 1)
						If lstDados.Item(3).Selected(pviLaco) Then
							'------------------------------------------------------------------------------------
							' Tratamento dos Valores da Chave de Consulta
							'------------------------------------------------------------------------------------
							lvStr = VBLibrary.VB6Methods.Split6(Trim(lstDados.Item(3).List(pviLaco)), "-", -1, CompareMethod.Binary)
							pvFilial = "'" & Trim(lvStr(0)) & "'"
							pvDependenciaCargo = pvDependenciaCargo & "(" & pvEmpresa & pvEmpresaAux & " AND " & pvCargo & pvFilial & ") OR "
						End If
					Next 
				End If
				pvDependenciaCargo = Strings.Left(pvDependenciaCargo, VBLibrary.VB6Methods.Len6(pvDependenciaCargo) - 4)
				pvDependenciaCargo = pvDependenciaCargo & ")"
			End If
			
			' Mirrors the cargo list filter that sCarregaCargos applies when this box is
			' unchecked.
			If chkHabilitado.Item(3).Value = 0 Then
				pvDependenciaCargo = pvDependenciaCargo & " AND "
				pvDependenciaCargo = pvDependenciaCargo & "("
				pvDependenciaCargo = pvDependenciaCargo & "IsNull({CES_CARGO.Habilitado})"
				pvDependenciaCargo = pvDependenciaCargo & " OR "
				pvDependenciaCargo = pvDependenciaCargo & "{CES_CARGO.Habilitado} = 0"
				pvDependenciaCargo = pvDependenciaCargo & ")"
			End If
			
			' ************************************************* -- TIPO DE PESSOA QUE REQUISITOU AS VAGAS --
			If lstDados.Item(4).SelCount > 0 And (lstDados.Item(4).SelCount <> lstDados.Item(4).ListCount) Then
				pvEmpresa = "{TIPO_PESSOA.tppCodTipoPessoa}"
				pvDependenciaCargo = pvDependenciaCargo & " AND " & pvEmpresa & " IN "
				pvDependenciaCargo = pvDependenciaCargo & "["
				For pviLaco = 0 To CShort(lstDados.Item(4).ListCount - 1)
					If lstDados.Item(4).Selected(pviLaco) Then
						lvStr = VBLibrary.VB6Methods.Split6(Trim(lstDados.Item(4).List(pviLaco)), "-", -1, CompareMethod.Binary)
						pvDependenciaCargo = pvDependenciaCargo & "'" & Trim(lvStr(0)) & "',"
					End If
				Next 
				' Removes the trailing comma after the last code.
				pvDependenciaCargo = Strings.Left(pvDependenciaCargo, VBLibrary.VB6Methods.Len6(pvDependenciaCargo) - 1)
				pvDependenciaCargo = pvDependenciaCargo & "]"
			End If
			
			' Finds the first selected option. If none is selected, pviLaco ends equal to
			' optRel.Count, and neither Case sets a report file.
			For pviLaco = 0 To CShort(optRel.Count - 1)
				If optRel(pviLaco).Value Then
					Exit For
				End If
			Next
			Select Case pviLaco
				Case 0 ' Vagas Abertas
					Rel.ReportFileName = CR_f76MontaNomeExterno("ZenbeTraVagasAbertas.rpt", True, 0)
					
				Case 1 ' Fechamento Vagas
					Rel.ReportFileName = CR_f76MontaNomeExterno("ZenbeTraFechamentoVagas.rpt", True, 0)
			End Select
			' The formula is assigned after the file is chosen. The CustomID formula passes
			' HSIS.CustomID into the report.
			Rel.SelectionFormula = pvDependenciaCargo
			Rel.SetFormula("CustomID = '" & HSIS.CustomID & "'", 0)
			'==========================================================================
			' Chama o Preview do Relatório
			'==========================================================================
			If Not Rel.Action(1) Then
				pviLaco = oErr.CR_ExibeErros(Rel.CodErro, Rel.MsgErro, 16, "Impressão", 0)
			End If
	End Select
	
' Reached both at the normal end of IMPRIME and from the error path. It releases the report and
' restores the pointer.
TrataSaida: 
	Rel = Nothing
	Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	Exit Sub
	
TrataErro: 
	' pviLaco is reused to hold the user's answer. A 5 resumes at the statement after the failing
	' one, so the remaining steps still run; any other value goes to TrataSaida.
	pviLaco = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "CRTBAR1_Clicado - Botão: " & Button.Key & " - Linha: " & Erl(), 0)
	If pviLaco = 5 Then
		Resume Next
	Else
		Resume TrataSaida
		Resume 
	End If
End Sub

''' <summary>
''' Places the form, takes its icon from FMDI, and loads every list. setaHelpContextID runs before
''' On Error, so a failure there is not routed to TrataErro.
''' </summary>
Private Sub Form_Load() Handles MyBase.Load
	Dim viRetorno As Short
	Call setaHelpContextID(Me)

	On Error GoTo TrataErro
	'==========================================================================
	' Ajusta propriedades do form
	'==========================================================================
	Me.Icon = FMDI.Icon
	Me.Left = 150
	Me.Top = 150

	'==========================================================================
	' Ajusta propriedades do objeto
	'==========================================================================
	Call CRTBAR1.CR_SetBarra("000000100")
	VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
	'==========================================================================
	' Inicialização de variáveis
	'==========================================================================
	SSTab1.TabVisible(0) = False
	SSTab1.Tab = 1
	Call sCarregaFiliais(lstDados.Item(1))
	' The lotação and cargo loaders read their habilitado checkbox, so the checkboxes' initial
	' values decide whether disabled entries appear at start.
	Call sCarregaLotacoes(lblDados.Item(2), chkHabilitado.Item(2), lstDados.Item(2))
	Call sCarregaCargos(lblDados.Item(3), chkHabilitado.Item(3), lstDados.Item(3))
	Call oModObj.CR_sCarregaTpPessLstBox(lstDados.Item(4), 2)
	Call sCarregaSituacao(cmbSelSituacao)
	
TrataSaida: 
	VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	Exit Sub
	
TrataErro: 
	' A 5 continues with the next statement; anything else goes to TrataSaida, which restores the
	' pointer.
	viRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sCarregaEmpresa" & " - " & "Linha" & ": " & Erl())
	If viRetorno = 5 Then
		Resume Next
	Else
		Resume TrataSaida
	End If
End Sub

Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
	
End Sub

''' <summary>
''' Fills pObj, cleared first, with the cargos of one company, ordered by company and code. It sets
''' the label caption to match the item layout. pObj is late bound and used only through Clear and
''' AddItem.
''' </summary>
Private Sub sCarregaCargos(ByRef pLabel As VBLibrary.VB6Label, ByRef pCheckBox As VBLibrary.VB6CheckBox, ByRef pObj As Object)
10000:
	' The numeric line labels are what Erl() reports in the error message.
	On Error GoTo TrataErro
10005:
	
10010:
	Dim vlRs As ADODB.Recordset
	Dim vlCmd As New ADODB.Command
	Dim viLacos As Short
	Dim pvD_Empresa As String
	Dim pvQuery As String
10015:
	pvD_Empresa = ""
10020:
	pvQuery = ""
10025:
	VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
10030:
	pObj.Clear()
10035:
	' When P_EmpCargo is not "000", the logged-in company is used and shown in each item.
	' Otherwise P_EmpCargo is the company filter and is left out of the items, which
	' CRTBAR1_Clicado relies on when parsing.
	If P_EmpCargo <> "000" Then
10040:
		pvD_Empresa = HSIS.CodEmpresa & ""
10045:
		pLabel.Caption = "Empresa - Código - Descrição"
10050:
	Else
10055:
		pvD_Empresa = P_EmpCargo & ""
10060:
		pLabel.Caption = "Código - Descrição"
10065:
	End If
10070:
	pvQuery = "SELECT CodEmpresa, CodCargo, Denominacao FROM CES_CARGO"
10075:
	' The single company goes in as a varchar parameter bound to the one placeholder, not
	' concatenated into the SQL.
	pvQuery = pvQuery & " WHERE CodEmpresa IN (?) "
	vlCmd.Parameters.Append(vlCmd.CreateParameter("pEmpresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, pvD_Empresa))
10080:
	' With the box unchecked, only cargos with Habilitado 0 or null are listed.
	' ChkHabilitado_Click reruns this loader when the box changes.
	If pCheckBox.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked Then
10085:
		pvQuery = pvQuery & " AND (Habilitado = 0 or Habilitado is Null)"
10090:
	End If
10095:
	pvQuery = pvQuery & " ORDER BY CodEmpresa ASC, CodCargo ASC"
10100:
	vlCmd.ActiveConnection = HSIS.BDConexao
	vlCmd.CommandText = pvQuery
	vlRs = vlCmd.Execute()
10105:
	Do While Not vlRs.EOF
10110:
		If P_EmpCargo <> "000" Then
10115:
			' The code is trimmed and padded to 8 characters to align the columns; longer codes
			' are cut to 8. CRTBAR1_Clicado trims the padding off again when it parses.
			pObj.AddItem(vlRs.Fields("CodEmpresa").Value & " - " & Strings.Left(Trim(vlRs.Fields("CodCargo").Value) & Space(8), 8) & " - " & vlRs.Fields("Denominacao").Value)
10120:
		Else
10125:
			pObj.AddItem(Strings.Left(Trim(vlRs.Fields("CodCargo").Value) & Space(8), 8) & " - " & vlRs.Fields("Denominacao").Value)
10130:
		End If
10135:
		vlRs.MoveNext()
10140:
	Loop 
10145:
	
TrataSaida: 
10150:
	' This check is needed because an error can occur before Execute assigns vlRs.
	If Not vlRs Is Nothing Then
10155:
		If vlRs.State = ADODB.ObjectStateEnum.adStateOpen Then vlRs.Close()
10160:
	End If
10165:
	vlRs = Nothing
10170:
	VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10175:
	Exit Sub
10180:
	
TrataErro: 
10185:
	' A 5 resumes at the next statement; otherwise TrataSaida still closes the recordset.
	viLacos = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sCarregaCargos" & " - " & "Linha" & ": " & Erl())
10190:
	If viLacos = 5 Then Resume Next
10195:
	Resume TrataSaida
End Sub

''' <summary>
''' Fills pObj with the logged-in company's branches. It always lists only those with filHabilitado
''' 0 or null, because no checkbox controls this list.
''' </summary>
Private Sub sCarregaFiliais(ByRef pObj As Object)
10000:
	On Error GoTo TrataErro
10005:
	
10010:
	Dim vlRs As ADODB.Recordset
	Dim vlCmd As New ADODB.Command
	Dim viLacos As Short
	Dim pvD_Empresa As String
	Dim pvQuery As String
10015:
	pvD_Empresa = ""
10020:
	pvQuery = ""
10025:
	VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
10030:
	pObj.Clear()
10035:
	pvD_Empresa = HSIS.CodEmpresa & ""
10040:
	pvQuery = "SELECT DISTINCT F.filCodEmpresa,F.filNroFilial,F.filNomeFilial "
10045:
	' Users with UsrNivel above 0 under restriction type above 1 see only branches linked through
	' SIS_PERFIL_FILIAL to one of their profiles. Everyone else sees all of the company's
	' branches.
	If HSIS.UsrNivel > 0 And oModObj.CR_TipoRestricao > 1 Then
10050:
		pvQuery = pvQuery & " FROM FILIAL F,SIS_PERFIL_FILIAL PF"
10055:
		pvQuery = pvQuery & " WHERE F.filCodEmpresa = PF.CodEmpresa"
10060:
		pvQuery = pvQuery & " AND F.filNroFilial = PF.NroFilial"
10065:
		pvQuery = pvQuery & " AND F.filCodEmpresa  IN (?)"
		' ADO binds "?" by position, so pEmpresa must be appended before pUsuario to match their
		' order in the text.
		vlCmd.Parameters.Append(vlCmd.CreateParameter("pEmpresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, pvD_Empresa))
10070:
		pvQuery = pvQuery & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
10075:
		pvQuery = pvQuery & " AND PF.CodPerfil IN "
10080:
		pvQuery = pvQuery & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
10085:
		pvQuery = pvQuery & " WHERE UP.CodUsuario=?)"
		' The user name is uppercased before it is compared with CodUsuario.
		vlCmd.Parameters.Append(vlCmd.CreateParameter("pUsuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, UCase(HSIS.UsrNome) & ""))
10090:
	Else
10095:
		pvQuery = pvQuery & " FROM FILIAL F"
10100:
		pvQuery = pvQuery & " WHERE F.filCodEmpresa  IN (?)"
		vlCmd.Parameters.Append(vlCmd.CreateParameter("pEmpresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, pvD_Empresa))
10105:
		pvQuery = pvQuery & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
10110:
	End If
10115:
	pvQuery = pvQuery & " ORDER BY F.filCodEmpresa, F.filNroFilial ASC"
10120:
	vlCmd.ActiveConnection = HSIS.BDConexao
	vlCmd.CommandText = pvQuery
	vlRs = vlCmd.Execute()
10125:
	Do While Not vlRs.EOF
10130:
		' The branch number is left-padded to four digits, and Right keeps only the last four, so
		' 7 becomes "0007". CRTBAR1_Clicado undoes this with Val.
		pObj.AddItem(vlRs.Fields("filCodEmpresa").Value & " - " & Strings.Right("0000" & vlRs.Fields("filNroFilial").Value, 4) & " - " & vlRs.Fields("filNomeFilial").Value)
10135:
		vlRs.MoveNext()
10140:
	Loop 
10145:
	
TrataSaida: 
10150:
	If Not vlRs Is Nothing Then
10155:
		If vlRs.State = ADODB.ObjectStateEnum.adStateOpen Then vlRs.Close()
10160:
	End If
10165:
	vlRs = Nothing
10170:
	VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10175:
	Exit Sub
10180:
	
TrataErro: 
10185:
	viLacos = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sCarregaFiliais" & " - " & "Linha" & ": " & Erl())
10190:
	If viLacos = 5 Then Resume Next
10195:
	Resume TrataSaida
End Sub

''' <summary>
''' Same flow as sCarregaCargos but for LOTACAO, keyed on P_EmpLotac, with codes padded to 17
''' characters.
''' </summary>
Private Sub sCarregaLotacoes(ByRef pLabel As VBLibrary.VB6Label, ByRef pCheckBox As VBLibrary.VB6CheckBox, ByRef pObj As Object)
10000:
	On Error GoTo TrataErro
10005:
	
10010:
	Dim vlRs As ADODB.Recordset
	Dim vlCmd As New ADODB.Command
	Dim viLacos As Short
	Dim pvD_Empresa As String
	Dim pvQuery As String
10015:
	pvD_Empresa = ""
10020:
	pvQuery = ""
10025:
	VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
10030:
	pObj.Clear()
10035:
	' Decides both the company filter and whether items carry the company. CRTBAR1_Clicado parses
	' the items with the same test.
	If P_EmpLotac <> "000" Then
10040:
		pvD_Empresa = HSIS.CodEmpresa & ""
10045:
		pLabel.Caption = "Empresa - Código - Descrição"
10050:
	Else
10055:
		pvD_Empresa = P_EmpLotac & ""
10060:
		pLabel.Caption = "Código - Descrição"
10065:
	End If
10070:
	pvQuery = "SELECT lotCodEmpresa, lotCodlotacao, lotDenominacao FROM LOTACAO"
10075:
	pvQuery = pvQuery & " WHERE lotCodEmpresa IN (?)"
	vlCmd.Parameters.Append(vlCmd.CreateParameter("pEmpresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, pvD_Empresa))
10080:
	If pCheckBox.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked Then
10085:
		pvQuery = pvQuery & " And (lotHabilitado = 0 or lotHabilitado is Null)"
10090:
	End If
10095:
	pvQuery = pvQuery & " ORDER BY lotCodEmpresa ASC, lotCodLotacao ASC"
10100:
	vlCmd.ActiveConnection = HSIS.BDConexao
	vlCmd.CommandText = pvQuery
	vlRs = vlCmd.Execute()
10105:
	Do While Not vlRs.EOF
10110:
		If P_EmpLotac <> "000" Then
10115:
			' Trimmed and padded to 17 characters; longer codes are cut.
			pObj.AddItem(vlRs.Fields("lotCodEmpresa").Value & " - " & Strings.Left(Trim(vlRs.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & vlRs.Fields("lotDenominacao").Value)
10120:
		Else
10125:
			pObj.AddItem(Strings.Left(Trim(vlRs.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & vlRs.Fields("lotDenominacao").Value)
10130:
		End If
10135:
		vlRs.MoveNext()
10140:
	Loop 
10145:
	
TrataSaida: 
10150:
	If Not vlRs Is Nothing Then
10155:
		If vlRs.State = ADODB.ObjectStateEnum.adStateOpen Then vlRs.Close()
10160:
	End If
10165:
	vlRs = Nothing
10170:
	VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10175:
	Exit Sub
10180:
	
TrataErro: 
10185:
	viLacos = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sCarregaLotacao" & " - " & "Linha" & ": " & Erl())
10190:
	If viLacos = 5 Then Resume Next
10195:
	Resume TrataSaida
End Sub

Private Sub sCarregaSituacao(ByRef pCombo As VBLibrary.VB6ComboBox)
	pCombo.Clear()
	pCombo.AddItem("Aberta", -1)
	pCombo.AddItem("Aprovada", -1)
	pCombo.AddItem("Em Seleção", -1)
	pCombo.AddItem("Preenchida", -1)
	pCombo.AddItem("Não Aprovada", -1)
	pCombo.AddItem("Cancelada", -1)
	pCombo.AddItem("Todos", -1)
	pCombo.ListIndex = 6
End Sub

''' <summary>
''' Sets every item's check state to pSel while the list is hidden, shows it again, then moves the
''' current item to the first when the list is not empty. On an empty list the loop, from 0 to -1,
''' does not run.
''' </summary>
Private Sub sMarcaDesmarcaTodos(ByRef pList As VBLibrary.VB6CheckedListBox, ByRef pSel As Boolean)
	Dim iCont As Short
	pList.Visible = False
	For iCont = 0 To CShort(pList.ListCount - 1) Step 1
		pList.Selected(iCont) = pSel
	Next iCont
	pList.Visible = True
	If pList.ListCount > 0 Then
		pList.ListIndex = 0
	End If
End Sub

End Class
