''' <summary>
''' Form for picking a report category and then a report in that category, and printing that report
''' for a selection process. The two cmdPlist buttons set up the shared picklist PL1, and PL1_Change
''' saves the chosen codes and names. The toolbar's IMPRIME button runs sImprime. sImprime checks
''' both choices, finds the report file from the two codes, sets a record filter and fifteen company
''' formulas, and runs the report. The category must be chosen first, because the report list is
''' filtered by the saved category code.
''' </summary>
Friend Class f76DocumAdmissaoImprime
	Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Category code from picklist 0. It filters picklist 1 and, with srldNomeRelat, decides which
    ''' report file sImprime loads.
    ''' </summary>
    Private srlhCodIdent$ = ""
    Private srldNomeRelat As String = ""
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_001, cmdPlist_000})
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_001, optOpc_000})
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Index 0 lists categories and index 1 lists the reports of the chosen category. The hourglass
    ''' set here is reset by PL1_Change or PL1_TrapError.
    ''' </summary>
    Private Sub cmdPlist_Click(ByRef Index As Short)
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .DBClasse = CR77LibLogin.HSIS.BDClasse
            CR77LibLogin.SetaConexao(.DBConexao)
            .Tipo = CRPLst80.crEnumTipoPickList.crFichaPes
            ' The index comes back as Indice in PL1_Change, which uses it to route the result to
            ' the right field.
            .Indice = Index
            Select Case Index
                Case 0
                    .Titulo = "Categoria Relatórios"
                    .Campo1 = "rlhCodident"
                    .Campo2 = "rlhDenominacao"
                    .Sql = "RELDOC_HEADER"
                    .SqlOrdCod = "ORDER BY rlhCodident ASC"
                Case 1
                    .Titulo = "Relatórios e Documentos de Usuário"
                    .Campo1 = "rldCodDetal"
                    .Campo2 = "rldDenominacao"
                    ' Doubling single quotes keeps the code inside the SQL literal, so a code A'B
                    ' becomes 'A''B'.
                    .Sql = "RELDOC_DETAL  WHERE rldCodIdent='" & Replace(srlhCodIdent, "'", "''") & "'"
                    .SqlOrdCod = "ORDER BY rldCodDetal ASC"
            End Select
            .Ativa()
        End With
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
    ' Any error while handling a toolbar button is shown with the "Operação" caption, and the form
    ' stays open.
    On Error GoTo Erro_Tratado
        Select Case Button.Key
            Case "IMPRIME"
                sImprime()
            Case "SAI"
                'Aqui é usado Unload em lugar de Me.Hide, conforme manda o figurino

                VBLibrary.VB6Methods.Unload6(Me)
        End Select
        Exit Sub
Erro_Tratado:
        Dim ErrNum As Short = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub


    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")
        ' Option 1 filters by a single candidate code, so with no code only the whole-process
        ' print is offered.
        If S_ZenbeTra.P_cnpCodPessoa = 0 Then
            optOpc(1).Enabled = False
        End If
        ' A new report manager replaces the one created by the field initializer and then gets its
        ' preview settings.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR77LibRelats.CR_s77SetRPreviewDim(Report1, "")
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    End Sub

    ''' <summary>
    ''' When Status is false nothing was chosen, and the earlier code and text are kept. Retorno1 is
    ''' the code that is saved, and Retorno2 is the name shown.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status Then
            Select Case Indice
                Case 0
                    txCodAssunto.Text = PL1.Retorno2
                    srlhCodIdent = PL1.Retorno1 'Código de Identificação
                Case 1
                    txNmRel.Text = PL1.Retorno2
                    srldNomeRelat = PL1.Retorno1 'Código de Identificação
            End Select
        End If
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Shows the picklist error and resets the cursor from the hourglass set in cmdPlist_Click.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Runs in order: check inputs, find the file name, log on, set the filter and formulas, then
    ''' run. Error 20510 clears the formulas and retries once.
    ''' </summary>
    Private Sub sImprime()
    On Error GoTo Erro_Tratado
        '-----------------------------------------------------------------------------
        Const REPORT_SESSION As Short = 1
        Dim bErro As Short
        Dim i As Short
        Dim txNome As String = ""
        Dim Pilha As New Stack(Of Integer)
        '-----------------------------------------------------------------------------
        If txCodAssunto.Text = "" Then
            CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
            cmdPlist(0).SetFocus()
            Exit Sub
        End If

        If txNmRel.Text = "" Then
            CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
            cmdPlist(1).SetFocus()
            Exit Sub
        End If
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        'REALIZA A IMPRESSÃO PROPRIAMENTE DITA
        txNome = CR77Lib.oModObj.CR_f76GetNomeExtRel(srlhCodIdent, srldNomeRelat)

        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        If optOpc(0).Value = True Then
            ' The process code is read from the f76AgendaSelecao form and placed between quotes in
            ' the filter.
            Report1.SelectionFormula = "{RES_PROC_SELETIVO.pslCodProcSeletivo} = '" & f76AgendaSelecao.txCdProcesso.Text & "'"
        Else
            ' Index 1 prints only the candidate in S_ZenbeTra.P_cnpCodPessoa; Form_Load disables it
            ' when that code is 0.
            Report1.SelectionFormula = "{RES_PROC_SELETIVO.pslCodProcSeletivo} = '" & f76AgendaSelecao.txCdProcesso.Text & "' and {RES_PROC_CANDIDATO.cnpCodPessoa} = " & S_ZenbeTra.P_cnpCodPessoa
        End If

        ' Formula slots 0 to 14. The Segunda_Formula loop clears exactly this range.
        Report1.SetFormula("NomEmpr= '" & CR77LibLogin.HSIS.NomeEmpresa & "'", 0)
        Report1.SetFormula("I_sCodEmp= '" & CR77LibLogin.HSIS.CodEmpresa & "'", 1)

        Report1.SetFormula("P_EmpLotac= '" & CR77Lib.P_EmpLotac & "'", 2)
        Report1.SetFormula("P_EmpCCusto= '" & CR77Lib.P_EmpCCusto & "'", 3)
        Report1.SetFormula("P_EmpCargo= '" & CR77Lib.P_EmpCargo & "'", 4)
        Report1.SetFormula("P_EmpTabSalar= '" & CR77Lib.P_EmpTabSalar & "'", 5)
        Report1.SetFormula("P_EmpPrest= '" & CR77Lib.P_EmpPrest & "'", 6)
        Report1.SetFormula("P_EmpPlnContbl= '" & CR77Lib.P_EmpPlnContbl & "'", 7)
        Report1.SetFormula("P_EmpRubrica= '" & CR77Lib.P_EmpRubrica & "'", 8)
        Report1.SetFormula("P_EmpTpFolha= '" & CR77Lib.P_EmpTpFolha & "'", 9)
        Report1.SetFormula("P_EmpHorar= '" & CR77Lib.P_EmpHorar & "'", 10)
        Report1.SetFormula("P_EmpBenef= '" & CR77Lib.P_EmpBenef & "'", 11)
        Report1.SetFormula("P_EmpEquip= '" & CR77Lib.P_EmpEquip & "'", 12)
        Report1.SetFormula("P_EmpExMed= '" & CR77Lib.P_EmpExMed & "'", 13)
        Report1.SetFormula("P_EmpCurso= '" & CR77Lib.P_EmpCurso & "'", 14)
' Retry point. After the formulas are cleared, Resume comes back here, sets the file again and
' reruns the report.
lblEvento:
        Report1.ReportFileName = txNome
        ' If Action returns False, the report manager's own code and message are shown; no error
        ' is raised.
        If Not Report1.Action(REPORT_SESSION) Then
            Dim ErrNum As Short = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Erro_Tratado:
        Select Case Err.Number
            Case 20504
                CR77Lib.oErr.CR_Msg(218, 16, "Impressão")
            Case 20506
                CR77Lib.oErr.CR_Msg(216, 16, "Impressão")
            Case 20507
                CR77Lib.oErr.CR_Msg(472, 16, "Impressão")
            ' On the first 20510, bErro is 0, so 1 is pushed and control jumps to Segunda_Formula.
            ' That block clears the formulas, pops the 1 and jumps back to
            ' Retorno_Segunda_Formula. There bErro becomes 1 and Resume goes to lblEvento. A
            ' second 20510 shows message 217 instead.
            Case 20510
                If bErro = 0 Then
                    Pilha.Push(1)
                    GoTo Segunda_Formula
Retorno_Segunda_Formula:
                    bErro = 1
                    Resume lblEvento
                Else
                    CR77Lib.oErr.CR_Msg(217, 64, "Impressão")
                End If
            Case 20515
                CR77Lib.oErr.CR_Msg(219, 16, "Impressão")
            Case 20533
                CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Impressão")
            Case Else
                CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Impressão")
        End Select
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' The stack acts as the return address for this GoTo subroutine. An empty stack raises error 3
' rather than falling through.
Segunda_Formula:
        ' Each slot is set to an empty string, so the retry runs without the company formulas.
        For i = 0 To 14
            Report1.SetFormula("", i)
        Next
        If Pilha.Count = 0 Then Err.Raise(3)
        Select Case Pilha.Pop()
            Case 1
                GoTo Retorno_Segunda_Formula
        End Select

    End Sub
End Class
