' Lets the user pick a report category through a picklist, fills a list box with that category's
' reports, and prints or previews the selected ones through the shared report manager Report1.
' Choosing a category in PL1_Change sets semdCodIdent and calls sCarregaRelDocUsu. That routine
' fills the list box and the vtRelDocUsu array with detail codes in the same order, so a list
' position maps to a code. sImprime reads that mapping, builds a record selection formula from the
' filter controls on fEmissDocum, and runs each selected report in turn. A category must be chosen
' before printing, because sImprime refuses to run while txCodAssunto is empty.
Imports VBLibrary

Partial Friend Class fDocUsImp
	Inherits VB6Form
	
	'=========================================================================
	'   OBJETIVO: Emissão de Documentos do Colaborador
	' PROGRAMA : ZENBETRA_IMPRESSAO_DOCUMENTOS.Frm
	
	Dim semdCodIdent As String = ""
	''' <summary>
	''' Detail code of the report currently being printed. sImprime sets it from vtRelDocUsu for
	''' each selected list item before asking for the report's file name.
	''' </summary>
	Dim semdCodRelat As String = ""
	''' <summary>
	''' Detail codes indexed from 1 in list order, so list item n has its code at index n + 1. Index
	''' 0 is left unused.
	''' </summary>
	Dim vtRelDocUsu() As String
	
	
    ''' <summary>
    ''' Report manager shared by every print run. Form_Load replaces this instance with a new one.
    ''' </summary>
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
	
	
	' manipulação de Relatórios Usuário
    Private Sub sCarregaRelDocUsu(ByRef pRelDocUsu As VB6ListBox)
        ' Reloads the list box with the reports of category semdCodIdent. It also rebuilds
        ' vtRelDocUsu so its entries stay aligned with the list items.
        Dim rsTempCod As ADODB.Recordset
		Dim sComando As String = ""
		Dim iCount As Short
		Dim iNumRegs As Short
		
        On Error GoTo ErrorHandler
		
		' The list is cleared before the array is resized, so stale items from an earlier category
		' never pair with new codes.
		pRelDocUsu.Clear()
		
		'UPGRADE_WARNING: Dimensão do vetor vtRelDocUsu foi ajustada antes de ser utilizada. Clique aqui para obter mais informações: ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="92AAEB89-26BA-47D2-A439";'
		sComando = "SELECT count(*) AS C FROM RELDOC_DETAL "
		' Quotes in the category code are doubled so the value stays inside the SQL string
		' literal.
		sComando = sComando & " WHERE rldCodIdent='" & Replace(semdCodIdent, "'", "''") & "'"
		rsTempCod = HSIS.BDConexao.Execute(sComando, , 0)
        ' Concatenating "0" with the count and converting back to Short turns a count of 7 into
        ' "07" and then 7. A null value becomes "0", which gives zero.
        iNumRegs = 0 & rsTempCod.Fields("c").Value

        ' ReDim gives indices 0 to count, one more slot than there are rows. This lets the loop
        ' below store codes from index 1 up to count.
        ReDim vtRelDocUsu(iNumRegs)

		
		sComando = "SELECT * FROM RELDOC_DETAL WHERE rldCodIdent='" & Replace(semdCodIdent, "'", "''") & "'"
		
		sComando = sComando & "ORDER BY rldCodDetal ASC"
		' The count recordset is closed before the variable is reused for the detail query.
		rsTempCod.Close()
		rsTempCod = Nothing
		rsTempCod = HSIS.BDConexao.Execute(sComando, , 0)
		
		iCount = 0
        Do While Not rsTempCod.EOF
			pRelDocUsu.AddItem(rsTempCod.Fields("rldDenominacao").Value)
			' The counter is increased before the store, so the first row goes to index 1. This
			' matches the iRel + 1 lookup in sImprime.
			iCount = iCount + 1
			vtRelDocUsu(iCount) = rsTempCod.Fields("rldCodDetal").Value
			rsTempCod.MoveNext()
			' Lets the form repaint and handle events while long categories load.
			VB6Methods.DoEvents6()
		Loop 
		
ExitHere: 
        ' The recordset can still be Nothing if the first Execute failed. The check avoids calling
        ' Close on Nothing during cleanup.
        If Not rsTempCod Is Nothing Then rsTempCod.Close()
		rsTempCod = Nothing
		sComando = ""
		Exit Sub
		
ErrorHandler: 
        ' The shared error routine decides how to go on. A result of 4 retries the failing
        ' statement and 5 skips it. Any other result leaves through ExitHere, so the recordset is
        ' still closed.
        Select Case oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carga Rel./Doc. Usuário")
            Case 4
                Resume
            Case 5
                Resume Next
        End Select
        Resume ExitHere
    End Sub
	' fim manipulação de Relatórios Usuário
	
	' ****************************************************************************
	' SUBROTINA:  cDesmTodos
	'
	' OBJETIVO:   Desmarcar Todos os Itens do ListBox.
	'
	' ****************************************************************************
    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        Dim Index As Short
        ' Clears the selection of every item in the list, leaving the items themselves in place.
        For Index = 0 To lstRelDocUsu.ListCount - 1
            lstRelDocUsu.Selected(Index) = False
        Next Index
    End Sub
	
	' ****************************************************************************
	' SUBROTINA:  cImprime
	'
	' OBJETIVO:   Rotina que imprime os relatórios selecionados
	'
	' ****************************************************************************
	' manipulação de Relatórios Usuário
    Private Sub sImprime()
        ' Prints every selected report in list order, one full report run per selected item. For
        ' each report it logs on, builds the selection formula, sets the formulas, points Report1
        ' at the file, logs on every subreport and runs Action.
        Dim PilhaControle As New Stack(Of Integer)
        On Error GoTo ErrorHandler
        Dim SelectionExtr As String = ""
        Dim Subrelatorio As String = ""
        Dim SubreportName As String = ""
        Dim nSubrelatorio As Short
        Dim cRelOcorrido As String = ""
        Dim sAgrupadores As String
        Dim iCod As Short
        Dim Index As Short
        Dim iPage As Short
        Dim nRelatImp As Short
        Dim iRel As Short
        Dim bTemRel As Boolean
        Dim iCandidato As Short
        Dim vDTiniID As Object
        Dim vDTfimID As Object
        Dim iNumReg, i, iRet, Index_DeSt, Index_AtSt As Short
        Dim s As String

        ' The category must come from the picklist first. Otherwise the list and vtRelDocUsu hold
        ' nothing to print, so the routine shows a message and returns focus to the picklist
        ' button.
        If txCodAssunto.Text = "" Then
            oErr.CR_Msg(24, vbCritical, "Crítica")
            cmdPlist(0).SetFocus()
            Exit Sub
        End If

        CR_s77SetRPreviewDim(Report1, "Emissão de Documentos")

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        nRelatImp = 0
        iPage = 0
        bTemRel = False
        For iRel = 0 To lstRelDocUsu.ListCount - 1
            If lstRelDocUsu.Selected(iRel) Then
                nRelatImp = nRelatImp + 1
                ' The count grows only as selected items are reached, and each one is printed
                ' before the next is counted. With 12 items selected, the first 10 print and the
                ' message appears on the 11th.
                If nRelatImp > 10 Then
                    VB6Methods.MsgBox6("No máximo 10 relatórios podem ser selecionados!", vbCritical, "Crítica")
                    MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                End If

                ' Each report starts its Do loop on the first pass, which sets the 15 formula
                ' slots.
                iPage = 0

                Do

                    CR_s77SetRPreviewDim(Report1, "Emissão de Documentos")

                    ' Converts the list position to the array index: item 0 reads vtRelDocUsu(1).
                    semdCodRelat = vtRelDocUsu(iRel + 1)

                    bTemRel = True

                    'obtém o nome para impressão do relatório usuário
                    cRelOcorrido = oModObj.CR_f76GetNomeExtRel(semdCodIdent, semdCodRelat)

                    'cria a fórmula para seleção de registros para impressão
                    ' manipulação de Relatórios Usuário

                    'get de subrelatórios

                    Report1.SubreportToChange = ""

                    Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                    'cCriaExtratores
                    If My.Forms.fEmissDocum.opCand(0).Value Then
                        iCandidato = 1
                    Else
                        iCandidato = 0
                    End If

                    ' When option 3 is chosen, no company or enrolment clause is added and the
                    ' formula starts empty. Any later clause then begins with " and ", which is
                    ' stripped further down.
                    If Not My.Forms.fEmissDocum.opAbrang(3).Value Then

                        SelectionExtr = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "' and {MATRICULA_EXTERNA.mteCandidato} = " & iCandidato

                        ' The branch filter is added for every scope except option 0.
                        If Not My.Forms.fEmissDocum.opAbrang(0).Value Then
                            SelectionExtr = SelectionExtr & " and {MATRICULA_EXTERNA.mteNroFilial} = " & My.Forms.fEmissDocum.cbFilial.Text
                        End If
                        'OBS.: Foi alterada a lógica para todas as pessoas para não leva em considerar todos os colaboradores.
                        If My.Forms.fEmissDocum.opAbrang(2).Value Or My.Forms.fEmissDocum.ckTpPess.Value = 0 Then
                            SelectionExtr = SelectionExtr & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_dusCodAgrupMatr & "'"
                        End If

                        ' Range mode limits external enrolment numbers to between the two text
                        ' boxes, inclusive. The numbers are inserted without quotes, so they are
                        ' compared as numbers.
                        If My.Forms.fEmissDocum.opAbrang(2).Value Then
                            SelectionExtr = SelectionExtr & " and {MATRICULA_EXTERNA.mteNroMatrExterno} >= " & My.Forms.fEmissDocum.txNroMatric.Text
                            SelectionExtr = SelectionExtr & " and {MATRICULA_EXTERNA.mteNroMatrExterno} <= " & My.Forms.fEmissDocum.txNroMatricF.Text
                        End If
                    Else
                        SelectionExtr = ""
                    End If
                    ' Each non-empty filter below adds one more condition joined with " and ".
                    ' Text codes are quoted and flags are compared with 1 or 0.
                    If My.Forms.fEmissDocum.txEstCivil.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FISICA.pfiEstadoCivil} = '" & My.Forms.fEmissDocum.txEstCivil.Text & "'"
                    End If
                    If My.Forms.fEmissDocum.txNacional.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FISICA.pfiNacionalidade} = '" & My.Forms.fEmissDocum.txNacional.Text & "'"
                    End If
                    If My.Forms.fEmissDocum.txGrauInstr.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FISICA.pfiGrauInstrucao} = '" & My.Forms.fEmissDocum.txGrauInstr.Text & "'"
                    End If
                    ' The sex filter is added only when one of the first two options is chosen.
                    ' Option 0 gives '0' and option 1 gives '1'.
                    If My.Forms.fEmissDocum.opSexo(0).Value Or My.Forms.fEmissDocum.opSexo(1).Value Then
                        If My.Forms.fEmissDocum.opSexo(0).Value Then
                            SelectionExtr = SelectionExtr & " and {PESSOA_FISICA.pfiSexo} = '0'"
                        Else
                            SelectionExtr = SelectionExtr & " and {PESSOA_FISICA.pfiSexo} = '1'"
                        End If
                    End If
                    If My.Forms.fEmissDocum.txLotacao.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FUNC.pfuCodLotacao} = '" & My.Forms.fEmissDocum.txLotacao.Text & "'"
                    End If
                    If My.Forms.fEmissDocum.txSindicato.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FIS_FUNC.pffCodSindicato} = '" & My.Forms.fEmissDocum.txSindicato.Text & "'"
                    End If
                    If My.Forms.fEmissDocum.txCargo.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FIS_FUNC.pffCodCargo} = '" & My.Forms.fEmissDocum.txCargo.Text & "'"
                    End If
                    If My.Forms.fEmissDocum.txHorario.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FIS_FUNC.pffCodHorario} = '" & My.Forms.fEmissDocum.txHorario.Text & "'"
                    End If
                    If My.Forms.fEmissDocum.txBancoPagto.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FUNC.pfuCodBancoPgto} = '" & My.Forms.fEmissDocum.txBancoPagto.Text & "'"
                    End If
                    If My.Forms.fEmissDocum.txTpSal.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FUNC.pfuTipoSalario} = '" & My.Forms.fEmissDocum.txTpSal.Text & "'"
                    End If
                    If My.Forms.fEmissDocum.txCodRecebimento.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FUNC.pfuCodRecebimento} = '" & My.Forms.fEmissDocum.txCodRecebimento.Text & "'"
                    End If
                    If My.Forms.fEmissDocum.txTpBenef.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_FIS_FUNC.pffTipoBeneficiario} = '" & My.Forms.fEmissDocum.txTpBenef.Text & "'"
                    End If
                    ' The contract start date range is built from the year, month and day of each
                    ' date box, giving an "In Date(y,m,d) To Date(y,m,d)" clause. Only the start
                    ' box is checked for text, but both boxes are read.
                    If My.Forms.fEmissDocum.txeDataInicio.Text <> "" Then
                        vDTiniID = My.Forms.fEmissDocum.txeDataInicio.FormattedText
                        vDTfimID = My.Forms.fEmissDocum.txeDataFinal.FormattedText
                        SelectionExtr = SelectionExtr & " and {PESSOA_FUNC.pfuDtInicioContrato} In Date(" & Year(CDate(vDTiniID)) & "," & Month(CDate(vDTiniID)) & "," & DateAndTime.Day(CDate(vDTiniID)) & ")"
                        SelectionExtr = SelectionExtr & " To Date(" & Year(CDate(vDTfimID)) & "," & Month(CDate(vDTfimID)) & "," & DateAndTime.Day(CDate(vDTfimID)) & ")"
                    End If
                    If My.Forms.fEmissDocum.txCargoPret.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_CANDIDATO.pcaCodCargoPretend} = " & My.Forms.fEmissDocum.txCargoPret.Text
                    End If
                    If My.Forms.fEmissDocum.txCargoAlt.Text <> "" Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_CANDIDATO.pcaCodCargoAltern} = " & My.Forms.fEmissDocum.txCargoAlt.Text
                    End If
                    If My.Forms.fEmissDocum.ckDispViagem.Value = 1 Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_CANDIDATO.pcaDispViagem} = 1"
                    End If
                    If My.Forms.fEmissDocum.ckTransCid.Value = 1 Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_CANDIDATO.pcaTransfCidade} = 1"
                    End If
                    If My.Forms.fEmissDocum.ckTransEst.Value = 1 Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_CANDIDATO.pcaTransfEstado} = 1"
                    End If
                    If My.Forms.fEmissDocum.ckTransPais.Value = 1 Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_CANDIDATO.pcaTransfPais} = 1"
                    End If
                    If My.Forms.fEmissDocum.ckSitAtual.Value = 1 Then
                        SelectionExtr = SelectionExtr & " and {PESSOA_CANDIDATO.pcaEmpregado} = 0"
                    End If
                    ' Removes a leading " and " left when the scope added nothing. For example, "
                    ' and {PESSOA_FISICA.pfiSexo} = '1'" becomes "{PESSOA_FISICA.pfiSexo} = '1'".
                    If Microsoft.VisualBasic.Left(SelectionExtr, 5) = " and " Then SelectionExtr = Mid(SelectionExtr, 6)
                    Report1.SelectionFormula = SelectionExtr

                    ' The company name, company code and the 13 P_Emp values go into formula slots
                    ' 0 to 14 only on the first pass of each report.
                    If iPage = 0 Then
                        Report1.SetFormula("NomEmpr= '" & HSIS.NomeEmpresa & "'", 0)
                        Report1.SetFormula("I_sCodEmp= '" & HSIS.CodEmpresa & "'", 1)
                        Report1.SetFormula("P_EmpLotac= '" & P_EmpLotac & "'", 2)
                        Report1.SetFormula("P_EmpCCusto= '" & P_EmpCCusto & "'", 3)
                        Report1.SetFormula("P_EmpCargo= '" & P_EmpCargo & "'", 4)
                        Report1.SetFormula("P_EmpTabSalar= '" & P_EmpTabSalar & "'", 5)
                        Report1.SetFormula("P_EmpPrest= '" & P_EmpPrest & "'", 6)
                        Report1.SetFormula("P_EmpPlnContbl= '" & P_EmpPlnContbl & "'", 7)
                        Report1.SetFormula("P_EmpRubrica= '" & P_EmpRubrica & "'", 8)
                        Report1.SetFormula("P_EmpTpFolha= '" & P_EmpTpFolha & "'", 9)
                        Report1.SetFormula("P_EmpHorar= '" & P_EmpHorar & "'", 10)
                        Report1.SetFormula("P_EmpBenef= '" & P_EmpBenef & "'", 11)
                        Report1.SetFormula("P_EmpEquip= '" & P_EmpEquip & "'", 12)
                        Report1.SetFormula("P_EmpExMed= '" & P_EmpExMed & "'", 13)
                        Report1.SetFormula("P_EmpCurso= '" & P_EmpCurso & "'", 14)
                    End If

                    ' The value of the image check box chooses the report destination.
                    Report1.Destination = Me.ckImagemRel.Value

                    'atribui para propriedade ReportFileName do controle
                    Report1.ReportFileName = cRelOcorrido

                    ' Every subreport of the loaded file is given the same data source and
                    ' credentials as the main report.
                    For nSubrelatorio = 0 To Report1.GetNSubreports - 1

                        SubreportName = Report1.GetNthSubreportName(nSubrelatorio)
                        Report1.SubreportToChange = SubreportName

                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                    Next nSubrelatorio

                    ' A successful run skips to the next selected report without the completion
                    ' message. Errors 20504 and 20506 show their own messages and also move on.
                    If Report1.Action(nRelatImp) Then
                        Continue For
                    Else
                        Select Case Report1.CodErro
                            Case 20504
                                oErr.CR_Msg(218, vbCritical, "Impressão")
                                Continue For
                            Case 20506
                                oErr.CR_Msg(216, vbCritical, "Impressão")
                                Continue For
                            ' Code 20510 is treated as no error. It falls through to the pass
                            ' logic below.
                            Case 20510
                                'Relatório SQL não foi executado anteriormente.(Está tudo certo!)
                            Case Else
                                GoTo MsgErro
                        End Select
                    End If

                    ' After a first pass that ended in 20510, the 15 formulas are cleared and the
                    ' same report runs once more. If the second pass also ends in 20510, the loop
                    ' exits and the completion message is shown.
                    If iPage = 0 Then

                        For Index = 0 To 14
                            Report1.SetFormula("", Index)
                        Next Index

                        iPage = 1
                    Else
                        Exit Do
                    End If
                Loop
                oErr.CR_Msg(217, vbInformation, "Impressão")
                Continue For

' Reached only from Case Else. It shows the report manager's own code and text, then execution
' goes on to the next selected item.
MsgErro:
                oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, vbCritical, "Impressão", 0)
            End If
        Next iRel

        ' Stays False only when no item in the list was selected.
        If Not bTemRel Then
            oErr.CR_Msg(394, vbCritical, "Crítica")
        End If

        MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

' Runtime errors end the whole print run. They are reported through the shared routine and the
' cursor is restored.
ErrorHandler:
        oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Impressão")
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub
	' fim manipulação de Relatórios Usuário
	' ****************************************************************************
	' SUBROTINA:  cmdPlist_Click
	'
	' OBJETIVO:   Chamada da picklist
	'             Assunto
	' ****************************************************************************
	' manipulação de Relatórios Usuário
    Private Sub cmdPList_Click(ByRef Index As Short)

        ' The hourglass set here is reset in PL1_Change or PL1_TrapError, whichever the picklist
        ' raises.
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        PL1.DBClasse = HSIS.BDClasse
        SetaConexao(PL1.DBConexao)
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPicklist
        ' The index is passed to PL1 and comes back as Indice in PL1_Change. There it selects
        ' which field receives the choice; only index 0 is handled.
        PL1.Indice = Index
        Select Case Index
            Case 0
                PL1.Titulo = "Categoria Relatórios"
                PL1.Campo1 = "rlhCodident"
                PL1.Campo2 = "rlhDenominacao"
                PL1.Sql = "RELDOC_HEADER"
                PL1.SqlOrdCod = "ORDER BY rlhCodident ASC"
        End Select

        ' Starts the picklist after connection, type, fields and source are set. With index 0 it
        ' lists RELDOC_HEADER ordered by rlhCodident.
        PL1.Ativa() 'Ativação da Picklist

    End Sub

    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim Index As Short
        ' Marks every list item selected, so sImprime will try to print all of them. More than 10
        ' items triggers its limit partway through.
        For Index = 0 To lstRelDocUsu.ListCount - 1
            lstRelDocUsu.Selected(Index) = True
        Next Index
    End Sub
	
	' ****************************************************************************
	' SUBROTINA:  cToolbar_Clicado
	'
	' OBJETIVO:   Rotina de tratamento do clique dos botões da CRTBAR
	'
	' ****************************************************************************
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo ErrorHandler

        ' "SAI" unloads the form and "IMPRIME" runs sImprime. Any other key does nothing.
        Select Case Button.Key 'Caso a key do Button clicado = "XXX" faça..
            Case "SAI"
                VB6Methods.Unload6(Me) 'finaliza o formulário
            Case "IMPRIME"
                Call sImprime() 'Chama a rotina que imprime o relatório
        End Select

        Exit Sub

ErrorHandler:
        ' Catches errors raised here, including those from Unload6 or from sImprime's own
        ' handling, and shows them with the "Operação" caption.
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
    End Sub
	
	' ****************************************************************************
	' EVENTO:  Load
	'
	' OBJETIVO:   Rotina a ser executada no Load do form
	'
	' ****************************************************************************
    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        Me.CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        Me.CRTBAR1.CR_SetBarra("0000001")
        ' A fresh report manager is created on every load, then given the preview settings used by
        ' sImprime.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR_s77SetRPreviewDim(Report1, "Emissão de Documentos")
    End Sub
	
	' ****************************************************************************
	' EVENTO:  Unload
	'
	' OBJETIVO:   Rotina a ser executada no Unload do form
	'
	' ****************************************************************************
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
	
	' ****************************************************************************
	' EVENTO:  PL.Change
	'
	' OBJETIVO:   Rotina a ser executada no PL.Change do form
	'
	' ****************************************************************************
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' A False status means no value came back, so only the cursor is restored and the current
        ' category and list are kept.
        If Not Status Then
            MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        Select Case Indice
            Case 0
                ' Retorno2 is shown to the user and Retorno1 becomes the category code. The code
                ' must be set before sCarregaRelDocUsu runs, since that routine queries by
                ' semdCodIdent.
                Me.txCodAssunto.Text = PL1.Retorno2
                semdCodIdent = PL1.Retorno1
                sCarregaRelDocUsu(Me.lstRelDocUsu) 'faz a carga dos relatórios relativos à categoria selecionada
        End Select

        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Picklist errors go to the shared routine. The cursor is also restored, because
        ' PL1_Change may not follow.
        oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
