' Lets the user choose a report subject, tick one or more documents under it, add optional filters
' (lot, company, branch, person type, registration code, contract start range) and print each
' ticked document through Report1. Choosing a subject in the shared picklist PL1 (index 5) stores
' its identifier in semdCodIdent and reloads the list box from RELDOC_DETAL, keeping detail codes
' in vtRelDocUsu so that list row i matches element i + 1. cmdImprime_Click validates the inputs
' and then, for each ticked row, looks up the report file and title, builds one selection formula,
' sets thirteen label formulas, logs on the report and its subreports, and runs it. Picklist
' results come back through PL1_Change into the filter text boxes.
Imports CRLib80.CRBiblioteca
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6VariantMethods

Friend Class s_ImpDoc
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Subject identifier taken from PL1.Retorno1 in PL1_Change. It stays empty until a subject is
    ''' picked and keys both the detail queries and the report name and title lookups.
    ''' </summary>
    Private semdCodIdent As String = ""
    ''' <summary>
    ''' Detail code of the document being printed, overwritten for each ticked row in
    ''' cmdImprime_Click.
    ''' </summary>
    Private semdCodRelat As String = ""
    ''' <summary>
    ''' Detail codes stored from index 1 by sCarregaRelDocUsu, so element 0 is unused and list row i
    ''' reads element i + 1.
    ''' </summary>
    Private vtRelDocUsu() As String
    '-----------> Declaração do relatório
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    ''' <summary>
    ''' Unticks every row, so a later print finds no selection and ends with message 394.
    ''' </summary>
    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        Dim iTotal As Object
        Dim i As Short

        For i = 0 To lstRelDocUsu.ListCount - 1
            lstRelDocUsu.Selected(i) = False
        Next
    End Sub

    ''' <summary>
    ''' Checks run in order and the first failure wins: it shows a message, moves focus to the
    ''' offending control and exits before the hourglass is set.
    ''' </summary>
    Private Sub cmdImprime_Click() Handles cmdImprime.Click
        '----------> Variáveis locais
        Dim intResult As Short
        Dim nContaDefault As New Stack(Of Integer)
        Dim i As Short
        Dim selecao As String = ""
        Dim nCont As Short
        Dim mNomeRel As String = ""
        Dim mTitulo As Object
        Dim mExiste As Boolean
        Dim lvSubTitulo As String = ""
        Dim nCont1 As Short
        Dim x As Object = Nothing
        Dim s_inicio As Object = Nothing
        Dim s_fim As Object = Nothing

        ''----------> Inicialização do Relatório
        Call CR_s77SetRPreviewDim(Report1, "Emissão de Documentos")

        'Não informado data inicial e final
        If Not IsDate6(txeDataInicio.FormattedText) And IsDate6(txeDataFinal.FormattedText) Then
            ' Start date missing while the end date is valid. The first four branches allow both
            ' dates valid or both empty, and nothing else.
            Call oErr.CR_Msg(22, 64, "Crítica")
            txeDataInicio.SetFocus()
            Exit Sub
        ElseIf IsDate6(txeDataInicio.FormattedText) And Not IsDate6(txeDataFinal.FormattedText) Then
            Call oErr.CR_Msg(22, 64, "Crítica")
            txeDataFinal.SetFocus()
            Exit Sub
        ElseIf txeDataInicio.Text <> "" And Not IsDate6(txeDataInicio.FormattedText) Then
            Call oErr.CR_Msg(22, 64, "Crítica")
            txeDataInicio.SetFocus()
            Exit Sub
        ElseIf txeDataFinal.Text <> "" And Not IsDate6(txeDataFinal.FormattedText) Then
            Call oErr.CR_Msg(22, 64, "Crítica")
            txeDataFinal.SetFocus()
            Exit Sub
        ElseIf IsDate6(txeDataInicio.FormattedText) AndAlso DateDiff6("d", txeDataInicio.FormattedText, txeDataFinal.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
            Call oErr.CR_Msg(238, 16, "Crítica")
            txeDataInicio.SetFocus()
            Exit Sub
        ElseIf txCodAssunto.Text = "" Then
            ' A subject is required, and focus goes to its picklist button, index 5.
            Call oErr.CR_Msg(24, 16, "Crítica")
            cmdPlist(5).SetFocus()
            Exit Sub
        End If

        ' From here any runtime error jumps to TrataErro. That handler has no Resume, so a failure
        ' on one row ends the loop and later ticked rows are not printed.
        On Error GoTo TrataErro
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Stays False unless at least one row is ticked, which decides whether message 394 is
        ' shown.
        mExiste = False
        For i = 0 To lstRelDocUsu.ListCount - 1
            If lstRelDocUsu.Selected(i) Then
                ' List rows start at 0 but the loader stores codes from index 1.
                semdCodRelat = vtRelDocUsu(i + 1)

                mExiste = True
                mNomeRel = oModObj.CR_f76GetNomeExtRel(semdCodIdent, semdCodRelat)
                mTitulo = oModObj.CR_fGetTituloRel(semdCodIdent, semdCodRelat)

                Report1.WindowTitle = CStr(mTitulo)
                ' The subreport loop below leaves SubreportToChange set to the last subreport.
                ' Resetting it here makes this logon apply to the main report on every pass.
                Report1.SubreportToChange = ""
                Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                'Selecao do lote selecionado
                selecao = " NOT ISNULL({PRE_CADASTRO_ADM.prcCodLote}) "
                ' The formula starts with a non-null lot test, so every optional filter can be
                ' appended with a leading and. Text filters are wrapped in single quotes.
                If txLote.Text <> "" Then
                    selecao = selecao & " and {PRE_CADASTRO_ADM.prcCodLote} = " & "'" & txLote.Text & "'"
                End If
                ' SELEÇÃO EMPRESA
                If txEmp.Text <> "" Then
                    selecao = selecao & " and {PRE_CADASTRO_ADM.prcCodEmpresa} = " & "'" & txEmp.Text & "'"
                End If

                ' SELEÇÃO FILIAL
                If (txFil.Text <> "") Then
                    ' Branch number and registration code are inserted without quotes, so the
                    ' report compares them as numbers.
                    selecao = selecao & " and {PRE_CADASTRO_ADM.prcNroFilial} = " & txFil.Text
                End If

                ' SELEÇÃO TIPO DE PESSOA
                If (txTpPess.Text <> "") Then
                    selecao = selecao & " AND {PRE_CADASTRO_ADM.prcTipoPessoa} = " & "'" & txTpPess.Text & "'"
                End If

                ' SELEÇÃO MATRICULA
                If (txMatric.Text <> "") Then
                    selecao = selecao & " AND {PRE_CADASTRO_ADM.prcCodPrecad} = " & txMatric.Text
                End If

                'Selecao Data Inicio e data Fim da Admissao
                If txeDataInicio.Text <> "" Then
                    ' Added only when the start text is non-empty. The validation above then
                    ' guarantees the end is also a valid date.
                    s_inicio = txeDataInicio.FormattedText
                    s_fim = txeDataFinal.FormattedText
                    ' Each date is rebuilt as Date(year,month,day) from its parts and joined with
                    ' To, which gives an inclusive range in the report formula language.
                    selecao = selecao & " and {PRE_CADASTRO_ADM.prcDtInicioContrato} In Date(" & Year(CDate(s_inicio)) & "," & Month(CDate(s_inicio)) & "," & DateAndTime.Day(CDate(s_inicio)) & ")"
                    selecao = selecao & " To Date(" & Year(CDate(s_fim)) & "," & Month(CDate(s_fim)) & "," & DateAndTime.Day(CDate(s_fim)) & ")"
                End If


                ''----------> Seleção de registros
                Report1.SelectionFormula = selecao

                'Mudança de labels
                Report1.SetFormula("P_EmpLotac= '" & P_EmpLotac & "'", 0)          'Lotação
                ' Slots 0 to 12 carry the P_Emp values into the report as quoted strings. The
                ' handler for error 20510 clears the same thirteen slots and reruns the report.
                Report1.SetFormula("P_EmpCCusto= '" & P_EmpCCusto & "'", 1)        'Centro de Custo
                Report1.SetFormula("P_EmpCargo= '" & P_EmpCargo & "'", 2)         'Cargo
                Report1.SetFormula("P_EmpTabSalar= '" & P_EmpTabSalar & "'", 3)    'Tabela Salarial
                Report1.SetFormula("P_EmpPrest= '" & P_EmpPrest & "'", 4)          'Prestador
                Report1.SetFormula("P_EmpPlnContbl= '" & P_EmpPlnContbl & "'", 5)  'Plano de Contas
                Report1.SetFormula("P_EmpRubrica= '" & P_EmpRubrica & "'", 6)      'Rúbrica
                Report1.SetFormula("P_EmpTpFolha= '" & P_EmpTpFolha & "'", 7)      'Tipo de Folha
                Report1.SetFormula("P_EmpHorar= '" & P_EmpHorar & "'", 8)          'Horário
                Report1.SetFormula("P_EmpBenef= '" & P_EmpBenef & "'", 9)          'Benefício
                Report1.SetFormula("P_EmpEquip= '" & P_EmpEquip & "'", 10)          'Equipamento
                Report1.SetFormula("P_EmpExMed= '" & P_EmpExMed & "'", 11)          'Exame Médico
                Report1.SetFormula("P_EmpCurso= '" & P_EmpCurso & "'", 12)          'Curso
                'Arquivo de Relatório
                Report1.ReportFileName = mNomeRel
                ' LogOnServer applies to whichever report SubreportToChange names, so each
                ' subreport is selected by name and logged on in turn.
                For nCont1 = 0 To Report1.GetNSubreports - 1
                    lvSubTitulo = Report1.GetNthSubreportName(nCont1)
                    Report1.SubreportToChange = lvSubTitulo
                    Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                Next
                ' Action(1) returns False on failure. The report's CodErro and MsgErro are shown,
                ' and the loop goes on to the next ticked row.
                If Not Report1.Action(1) Then
                    intResult = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If
        Next

        ' No row was ticked, so nothing was printed.
        If Not mExiste Then
            Call oErr.CR_Msg(394, 16, "Crítica")
        End If

        ' Exit Sub keeps normal completion from falling into the handler.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        ' Report1 is left configured as it was at the failure, which the 20510 branch relies on to
        ' rerun the same file.
        Select Case Err.Number
            Case 20504
                Call oErr.CR_Msg(218, 16, "Impressão")
            Case 20506
                Call oErr.CR_Msg(216, 16, "Impressão")

                'formulas que não foram verificadas na tabela
            Case 20510
                ' i is still the loop counter here. The rerun happens only when the failing row
                ' was row 0; any other row shows message 217 instead.
                If (i = 0) Then
                    For nCont = 0 To 12
                        ' Clearing every label slot removes the formula assignments before the
                        ' same file runs again with the same selection formula.
                        Report1.SetFormula("", nCont)
                    Next

                    i = 1
                    'Arquivo de Relatório
                    Report1.ReportFileName = mNomeRel
                    For nCont1 = 0 To Report1.GetNSubreports - 1
                        lvSubTitulo = Report1.GetNthSubreportName(nCont1)
                        Report1.SubreportToChange = lvSubTitulo
                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                    Next
                    If Not Report1.Action(1) Then
                        intResult = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                    End If
                Else
                    Call oErr.CR_Msg(217, 64, "Impressão")
                End If

            Case 20515
                Call oErr.CR_Msg(219, 16, "Impressão")
            ' Error 20533 and every other error get identical handling.
            Case 20533
                Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Impressão")
            Case Else
                Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Impressão")
        End Select
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Configures the single shared picklist PL1 for the pressed button and opens it. PL1.Indice
    ''' carries the index back to PL1_Change, which uses it to choose the target text box.
    ''' </summary>
    Private Sub cmdPlist_Click(ByRef Index As Short)
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        'Setando valores padrões para as picklists
        PL1.DBClasse = HSIS.BDClasse
        ' The connection is set again before each activation.
        Call CR77LibLogin.SetaConexao(PL1.DBConexao)

        ' Every case shown overrides this default with the memo type; an index outside 0 to 5
        ' keeps the plain table type.
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickTabela
        PL1.Indice = Index

        Select Case Index
            Case 0 'Lote
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickTabelaMemo
                PL1.Titulo = "Lotes de Informação"
                PL1.Campo1 = "liaCodLote"
                PL1.Campo2 = "liaDenomLote"
                PL1.Sql = "LOTE_INFO_ADM"
                PL1.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
                PL1.SqlOrdCod = "ORDER BY liaCodLote ASC"
            Case 1 'Empresa
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickTabelaMemo
                PL1.Titulo = "Empresas"
                PL1.Sql = "EMPRESA"
            Case 2 ' Filial
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickTabelaMemo
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                PL1.TituloCol1 = "Filial"
                PL1.TituloCol2 = "Nome da Filial"
                ' Lists only branches of the current company whose filHabilitado is null or 0.
                ' Quotes in the company code are doubled for the SQL literal, and an empty company
                ' field filters on an empty code.
                PL1.Sql = "FILIAL WHERE FILCODEMPRESA='" & Replace(txEmp.Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                PL1.Titulo = "Filial"
            Case 3 ' tipo de pessoa
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickTabelaMemo
                PL1.Titulo = "Tipo Pessoa"
                PL1.Sql = "TIPO_PESSOA"
            Case 4 ' Pré-cadastro
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickTabelaMemo
                PL1.Titulo = "Pré-Cadastros"
                PL1.TituloCol1 = "Cód.Pré-Cadastro"
                PL1.TituloCol2 = "Nome"
                PL1.Campo1 = "prcCodPreCad"
                PL1.Campo2 = "prcNomeExtenso"
                PL1.Sql = "PRE_CADASTRO_ADM"
                PL1.SqlOrdAlfa = "ORDER BY prcNomeExtenso ASC"
                PL1.SqlOrdCod = "ORDER BY prcCodPreCad ASC"
            Case 5 'Assunto Relatórios
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickTabelaMemo
                PL1.Titulo = "Categoria Relatórios"
                PL1.Campo1 = "rlhCodident"
                PL1.Campo2 = "rlhDenominacao"
                ' Retorno1 of this picklist becomes semdCodIdent and Retorno2 is what the user
                ' sees in txCodAssunto.
                PL1.Sql = "RELDOC_HEADER"
                PL1.SqlOrdCod = "ORDER BY rlhCodident ASC"
        End Select


        'Picklist ativada
        PL1.Ativa()
    End Sub

    ''' <summary>
    ''' Uses two queries on RELDOC_DETAL for the current subject: a count sizes vtRelDocUsu, then
    ''' the rows fill the list and the array in the same order. With 3 details, ReDim gives elements
    ''' 0 to 3, and list rows 0, 1 and 2 pair with elements 1, 2 and 3.
    ''' </summary>
    Private Sub sCarregaRelDocUsu(ByRef pRelDocUsu As VBLibrary.VB6ListBox)
        Dim strSelect As String = ""
        Dim rsAss As ADODB.Recordset
        Dim mContador As Short
        Dim mCont2 As Short
        Dim i As Short

        On Error GoTo TrataErro

        ' Clearing first means a subject with no details leaves an empty list.
        pRelDocUsu.Clear()
        strSelect = "SELECT count(*) AS C FROM RELDOC_DETAL "
        strSelect = strSelect & " WHERE rldCodIdent='" & Replace(semdCodIdent, "'", "''") & "'"

        rsAss = HSIS.BDConexao.Execute(strSelect, , 0)

        mCont2 = CShort(rsAss("c").Value)

        ReDim vtRelDocUsu(mCont2)

        strSelect = "SELECT * FROM RELDOC_DETAL WHERE rldCodIdent='" & Replace(semdCodIdent, "'", "''") & "'"
        strSelect = strSelect & "ORDER BY rldCodDetal ASC"

        ' The count recordset is closed before the variable is reused for the detail rows.
        rsAss.Close()
        rsAss = HSIS.BDConexao.Execute(strSelect, , 0)

        mContador = 0
        Do While Not rsAss.EOF()
            pRelDocUsu.AddItem(rsAss("rldDenominacao").Value, -1)
            mContador = mContador + 1
            vtRelDocUsu(mContador) = rsAss("rldCodDetal").Value
            rsAss.MoveNext()
        Loop

' Normal completion falls through to this cleanup, and the error handler also ends here.
TrataSaidaCarAss:
        If Not rsAss Is Nothing Then rsAss.Close()
        rsAss = Nothing
        strSelect = ""
        Exit Sub

TrataErro:
        Select Case Err.Number
            Case Else
                ' The value returned by CR_TrataErros picks the recovery: 5 resumes after the
                ' failing statement, 4 retries it, and any other value goes to cleanup.
                i = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carga Rel./Doc. Usuário")
                If i = 5 Then
                    Resume Next
                ElseIf i = 4 Then
                    Resume
                End If
                Resume TrataSaidaCarAss
        End Select
    End Sub

    ''' <summary>
    ''' Ticks every row, so a print run outputs every document of the subject in list order.
    ''' </summary>
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim iTotal As Object
        Dim i As Short

        For i = 0 To lstRelDocUsu.ListCount - 1
            lstRelDocUsu.Selected(i) = True
        Next
    End Sub

    Private Sub ComdOK_Click() Handles ComdOK.Click
        Unload6(Me)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        'Trata HelpContext
        Call setaHelpContextID(Me)
        '-----------
        'Posiciona o form na colunca 0, linha 0
        Icon = CR77LibView.FMDI.Icon
        ' The form has a fixed position and size each time it loads.
        Top = 45
        Left = 45
        Height = 4515
        Width = 9270
        'Cria a referência com o CRPRTWIN
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios


    End Sub

    ''' <summary>
    ''' Routes the picked value to the text box matching the index set in cmdPlist_Click.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Select Case Indice
            Case 0
                txLote.Text = PL1.Retorno1
            Case 1
                txEmp.Text = PL1.Retorno1
                ' The branch picklist is filtered by company, so a new company invalidates any
                ' chosen branch.
                txFil.Text = "" ' Limpa a filial
            Case 2
                txFil.Text = PL1.Retorno1
            Case 3 ' tipo pessoa
                txTpPess.Text = PL1.Retorno1
            Case 4 ' matrícula
                txMatric.Text = PL1.Retorno1
            Case 5 ' Assunto do Relatório
                ' Picking a subject stores its identifier and reloads the list, which drops any
                ' earlier ticks.
                txCodAssunto.Text = PL1.Retorno2
                semdCodIdent = PL1.Retorno1
                sCarregaRelDocUsu(lstRelDocUsu)
        End Select

        ' Restores the pointer that cmdPlist_Click set to the hourglass.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        '----------> Variáveis Locais
        Dim intResult As Object

        ' Picklist errors go to the shared error routine, and the pointer is reset because
        ' activation left it as the hourglass.
        intResult = oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' The date mask applies only while the field has focus.
    ''' </summary>
    Private Sub txeDataFinal_GotFocus() Handles txeDataFinal.GotFocus
        'Formatação do campo em função da propriedade format EX:DD/MM/YY  
        txeDataFinal.Mask = "##/##/####"
    End Sub

    ''' <summary>
    ''' When GetTextBoxValue returns empty on leaving the field, the mask is removed so the field
    ''' has no mask again.
    ''' </summary>
    Private Sub txeDataFinal_LostFocus() Handles txeDataFinal.LostFocus
        'Formatação do campo em função da propriedade format EX:DD/MM/YY
        If (GetTextBoxValue(txeDataFinal) = "") Then
            txeDataFinal.Mask = ""
        End If
    End Sub

    ''' <summary>
    ''' Same focus mask handling as the end date field.
    ''' </summary>
    Private Sub txeDataInicio_GotFocus() Handles txeDataInicio.GotFocus
        'Formatação do campo em função da propriedade format EX:DD/MM/YY  
        txeDataInicio.Mask = "##/##/####"
    End Sub

    ''' <summary>
    ''' The mask is removed on leaving the field when GetTextBoxValue returns empty, as for the end
    ''' date.
    ''' </summary>
    Private Sub txeDataInicio_LostFocus() Handles txeDataInicio.LostFocus
        'Formatação do campo em função da propriedade format EX:DD/MM/YY
        If (GetTextBoxValue(txeDataInicio) = "") Then
            txeDataInicio.Mask = ""
        End If
    End Sub
End Class
