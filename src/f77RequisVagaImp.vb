''' <summary>
''' Windows form that lets the user pick branches, lotações, cargos, person types, a requisition
''' situation and an inclusion date range, then prints the personnel requisition report through the
''' report manager held in Report1. Form_Load fills the lists from the database through the sLista*
''' routines, and fills the situation combo through sCarregaSit. The toolbar's IMPRIME button checks
''' the dates and calls sImprime. sImprime collects the selections into the 1-based v* arrays and
''' turns them into a report selection formula. Each list text carries its codes separated by
''' hyphens, and sImprime parses them back out, so list formats and parsing must change together.
''' </summary>
Friend Class f77RequisVagaImp
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Recordset shared by the sLista* loaders; each one opens it, reads it to EOF, then closes and
    ''' releases it at its DFRet label.
    ''' </summary>
    Dim dsetaux As ADODB.Recordset

    Dim CodPessoa As Integer
    Dim P_CodAgrupMatr As String = ""
    Dim P_TipoPessoa As String = ""
    Dim P_PesFisJur As Short
    Dim P_PesFisCadastro As Short
    Dim sLotac As String = ""
    ''' <summary>
    ''' Quoted company literal for SQL WHERE and IN clauses, rebuilt by each list loader before use.
    ''' </summary>
    Private EmpSel As String = ""
    ''' <summary>
    ''' Report manager that runs the report; Form_Load replaces it with a new instance.
    ''' </summary>
    Private Report1 As CRRelMgr80.CRGerenciadorRelatorios = New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' While sImprime builds a formula group, marks that " AND (" was already written, so later
    ''' items get " OR " and the group later gets its closing parenthesis.
    ''' </summary>
    Private bRestr As Boolean

    ''' <summary>
    ''' Selection arrays filled from index 1 by the fSel* functions and sImprime; element 0 is a
    ''' placeholder.
    ''' </summary>
    Private vTpPess() As Object
    Private vEmpresa() As String 'Empresa
    Private vFilial() As Short 'Filial
    Private vCargo() As String 'Cargo
    Private vLotacao() As String 'Lotacao
    Private vGPS() As String 'GPS

    Private lsDtCompet As String = ""  'Data da última competência fechada (dtdt)
    Private llCompetencia As Integer

    Private lsDtCompetDef As String = ""   'Data da proxima competência para processamento (dtdt)
    Private llCompetenciaDef As Integer   'Proxima competência de processamento (cptid da tabela competencia)

    Private iSelEmpresa As Short
    ''' <summary>
    ''' Shared SQL text buffer, rebuilt from scratch by each loader.
    ''' </summary>
    Private Sql As String = ""

    Private Sub chkAnaliticoMA_Click() Handles chkAnaliticoMA.Click


    End Sub

    Private Sub chkQbrFilial_Click() Handles chkQbrFilial.Click
        'Só pode selecionar uma 

        If chkQbrFilial.Value = 1 Then
            chkQbrLot.Value = System.Windows.Forms.CheckState.Unchecked
        End If

    End Sub

    ''' <summary>
    ''' New page per lotação (chkPagNova) goes with the lotação break: it is enabled only while
    ''' chkQbrLot is ticked, and it is reset to 0 on every change, so the user must tick it again.
    ''' </summary>
    Private Sub chkQbrLot_Click() Handles chkQbrLot.Click
        'Só pode selecionar uma 
        If chkQbrLot.Value = 1 Then
            chkPagNova.Value = 0
            chkPagNova.Enabled = True
        Else
            chkPagNova.Enabled = False
            chkPagNova.Value = 0
        End If

        ' Keeps the two breaks mutually exclusive, mirroring chkQbrFilial_Click.
        If chkQbrLot.Value = 1 Then
            chkQbrFilial.Value = System.Windows.Forms.CheckState.Unchecked
        End If

    End Sub

    ''' <summary>
    ''' Clears every selection in the list on the active tab: 1 is branches, 2 lotações, 3 cargos
    ''' and 5 person types; tab 4 is hidden at load and has no list here.
    ''' </summary>
    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click

        Dim ii As Short
        Dim jj As Short

        Select Case SSTab1.Tab

            Case 1
                ' The list is hidden while its items change so it is not redrawn once per item,
                ' then shown again.
                lstFilial.Visible = False
                For ii = 0 To lstFilial.ListCount - 1
                    lstFilial.Selected(ii) = False
                Next ii
                lstFilial.Visible = True

            Case 2
                lstLotac.Visible = False
                For jj = 0 To lstLotac.ListCount - 1
                    lstLotac.Selected(jj) = False
                Next jj
                lstLotac.Visible = True

            Case 3
                lstCargo.Visible = False
                For ii = 0 To lstCargo.ListCount - 1
                    lstCargo.Selected(ii) = False
                Next ii
                lstCargo.Visible = True

            Case 4

            Case 5
                lstTpPess.Visible = False
                For ii = 0 To lstTpPess.ListCount - 1
                    lstTpPess.Selected(ii) = False
                Next ii
                lstTpPess.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' Builds the report selection formula from the form's choices and runs the report. A filter is
    ''' added only when it has something to restrict, joined with AND. Within the branch, lotação
    ''' and cargo filters, the chosen items are ORed inside one parenthesised group. A runtime error
    ''' goes to DFError, which shows it and falls through to DFRet so the cursor is restored.
    ''' </summary>
    Private Sub sImprime()

        On Error GoTo DFError

        Dim i As Short
        Dim SelRestr As String = ""
        Dim lsTemp As String
        Dim lsEstrut As String
        Dim MA_Filial As String
        Dim MA_Lotacao As String
        Dim MA_Cargo As String
        Dim liEmp As Short 'Empresa Matr Ant
        Dim liFil As Short
        Dim liLot As Short
        Dim liCar As Short
        Dim MA_TpPess As String
        Dim liTpPess As Short
        Dim liPos As Short
        Dim TamCampo As Short
        Dim llContEmp As Short
        Dim llContFil As Short
        Dim llContLot As Short
        Dim llContCar As Short
        Dim llContGPS As Short

        liFil = 0

        Dim lsTpPess As String
        ' Each fSel* call resets its array and fills it from the selections; the loops below then
        ' rebuild vFilial, vLotacao, vCargo and vTpPess from the same selections.
        fSelFilial()
        fSelCargo()
        fSelLotacao()
        fSelTpPess()

        'Retorna as filiais selecionadas no formulário
        For i = 0 To lstFilial.ListCount - 1
            If lstFilial.Selected(i) Then
                ' Branch items read "001 - 0007 - Name": the first "- " is at 5, so liPos is 7 and
                ' the four characters from there give "0007". This relies on sListaFilial padding
                ' the number to four digits.
                MA_Filial = lstFilial.List(i)
                'Pega a posição do hífen
                liPos = InStr(MA_Filial, "- ") + 2

                'Joga na variável apenas o <CodFilial> do List
                MA_Filial = Mid(MA_Filial, liPos, 4)

                'A cada registro encontrado com a filial marcada
                'a variável de control incrementada
                liFil = liFil + 1

                'Uma variável array do tipo Integer é preenchida
                'com os códigos das filiais até que todas sejam
                'passadas para a variável
                ReDim Preserve vFilial(liFil)
                vFilial(liFil) = MA_Filial

            End If
        Next i

        liLot = 0
        'Retorna as lotações selecionadas no formulário
        For i = 0 To lstLotac.ListCount - 1
            If lstLotac.Selected(i) Then
                ' Keeps the text before the first hyphen. With P_EmpLotac "000" this is the padded
                ' lotação code; otherwise it is the company code, and only the "000" branch below
                ' reads vLotacao.
                MA_Lotacao = lstLotac.List(i)
                'Pega a posição do hífen
                liPos = InStr(MA_Lotacao, "-")

                'Joga na variável apenas o <CodFilial> do List
                MA_Lotacao = Strings.Left(MA_Lotacao, liPos - 1)

                'A cada registro encontrado com a filial marcada
                'a variável de control incrementada
                liLot = liLot + 1

                'Uma variável array do tipo Integer é preenchida
                'com os códigos das filiais até que todas sejam
                'passadas para a variável
                ReDim Preserve vLotacao(liLot)
                vLotacao(liLot) = MA_Lotacao

            End If
        Next i

        liCar = 0
        'Retorna as lotações selecionadas no formulário
        For i = 0 To lstCargo.ListCount - 1
            If lstCargo.Selected(i) Then
                ' Same cut for cargos: the padded cargo code under P_EmpCargo "000", otherwise the
                ' company code.
                MA_Cargo = lstCargo.List(i)
                'Pega a posição do hífen
                liPos = InStr(MA_Cargo, "-")

                'Joga na variável apenas o <CodFilial> do List
                MA_Cargo = Strings.Left(MA_Cargo, liPos - 1)

                'A cada registro encontrado com a filial marcada
                'a variável de control incrementada
                liCar = liCar + 1

                'Uma variável array do tipo Integer é preenchida
                'com os códigos das filiais até que todas sejam
                'passadas para a variável
                ReDim Preserve vCargo(liCar)
                vCargo(liCar) = MA_Cargo

            End If
        Next i


        liTpPess = 0
        'Retorna os Tipos de Pessoas selecionados no formulário
        For i = 0 To lstTpPess.ListCount - 1
            If lstTpPess.Selected(i) Then
                ' Person type items read "code - name", so the code is what precedes the hyphen;
                ' the trailing space is removed by Trim when the formula is built.
                MA_TpPess = lstTpPess.List(i)
                'Pega a posição do hífen
                liPos = InStr(MA_TpPess, "-")

                'Joga na variável apenas o <COdEstrutura> do List
                MA_TpPess = Strings.Left(MA_TpPess, liPos - 1)

                'A cada registro encontrado com a filial marcada
                'a variável de control incrementada
                liTpPess = liTpPess + 1
                'Uma variável array do tipo Integer é preenchida
                'com os códigos das filiais até que todas sejam
                'passadas para a variável
                ReDim Preserve vTpPess(liTpPess)
                vTpPess(liTpPess) = MA_TpPess

            End If
        Next

        'Seta o cursor p/ hourglass
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Sets the preview title and logs on with the shared connection's data source and
        ' credentials before every print.
        CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Relação de Requisição de Vagas")
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        'SelectionFormula usado para passar parâmetros de quais registros
        'devem ou não serem impressos.
        SelRestr = "{CES_QL_REQUISICAO_PESSOAL.CodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' "

        If Me.cbSelSituacao.ListIndex <> 6 Then

            SelRestr = SelRestr _
                        & " AND {CES_QL_REQUISICAO_PESSOAL.Situacao} = " & Me.cbSelSituacao.ListIndex
        End If

        bRestr = False
        llContFil = lstFilial.ListCount - 1
        ' A branch enters the OR group when it is selected, or when nothing is selected and the
        ' restriction type is 2 or more, because And binds tighter than Or; in that second case
        ' every listed branch is included.
        For i = 0 To llContFil

            'Empresa Ant/Filial
            If lstFilial.Selected(i) Or CR77Lib.oModObj.CR_TipoRestricao >= 2 And lstFilial.SelCount = 0 Then
                If Not bRestr Then
                    bRestr = True
                    SelRestr = SelRestr & " AND ("
                Else
                    SelRestr = SelRestr & " OR "
                End If

                ' The company is the text before the first hyphen and the branch number is the
                ' text between the first two hyphens, read through Val. For "001 - 0007 - Name"
                ' the hyphens sit at 5 and 12, so Mid from 6 for 6 characters gives " 0007 " and
                ' Val yields 7.
                SelRestr = SelRestr _
                            & "({CES_QL_REQUISICAO_PESSOAL.CodEmpresa} = '" _
                            & Trim(Mid(lstFilial.List(i), 1, InStr(lstFilial.List(i), "-") - 1)) & "'"
                SelRestr = SelRestr & " AND {CES_QL_VAGA.NroFilial} = " _
                            & Val(Mid(lstFilial.List(i), InStr(lstFilial.List(i), "-") + 1, InStr(InStr(lstFilial.List(i), "-") + 1, lstFilial.List(i), "-") - (InStr(lstFilial.List(i), "-") + 1))) & ")"
            End If
        Next i

        ' Closes the group opened by the first matching branch; bRestr is then cleared for reuse
        ' by the next group.
        If bRestr Then
            SelRestr = SelRestr & ")"
            bRestr = False
        End If

        'Lotação
        If CR77Lib.P_EmpLotac = "000" Then
            'Vagas
            llContLot = liLot
            ' With shared lotações (P_EmpLotac "000") only codes are compared, as a list literal
            ' in square brackets. The first code opens the list, later codes follow after commas,
            ' and the closing bracket is added only when at least one code was selected.
            For i = 1 To llContLot
                If i = 1 Then
                    SelRestr = SelRestr & " AND {CES_QL_VAGA.CodLotacao} in ['" & Trim(vLotacao(i)) & "'"
                Else
                    SelRestr = SelRestr & ", '" & Trim(vLotacao(i)) & "'"
                End If
            Next i

            If liLot > 0 Then SelRestr = SelRestr & "]"
        Else
            bRestr = False
            llContLot = lstLotac.ListCount - 1
            ' Otherwise each selected item adds (CodEmpLotacao = company AND CodLotacao = code),
            ' taken from the text before the first hyphen and between the first two hyphens, ORed
            ' inside one group.
            For i = 0 To llContLot
                If lstLotac.Selected(i) Then

                    If Not bRestr Then
                        bRestr = True
                        SelRestr = SelRestr & " AND ("
                    Else
                        SelRestr = SelRestr & " OR "
                    End If

                    SelRestr = SelRestr _
                        & "({CES_QL_VAGA.CodEmpLotacao} = '" _
                        & Trim(Mid(lstLotac.List(i), 1, InStr(lstLotac.List(i), "-") - 1)) & "'"
                    SelRestr = SelRestr & " AND {CES_QL_VAGA.CodLotacao} = '" _
                        & Trim(Mid(lstLotac.List(i), _
                                 InStr(lstLotac.List(i), "-") + 1, _
                                 InStr(InStr(lstLotac.List(i), "-") + 1, lstLotac.List(i), "-") - (InStr(lstLotac.List(i), "-") + 1)) _
                        ) & "')"

                End If
            Next i
            If bRestr Then
                SelRestr = SelRestr & ")"
                bRestr = False
            End If
        End If

        'Cargos
        If CR77Lib.P_EmpCargo = "000" Then
            llContCar = liCar
            ' The cargo filter follows the same two forms as the lotação filter, switched by
            ' P_EmpCargo.
            For i = 1 To llContCar
                If i = 1 Then
                    SelRestr = SelRestr & " AND {CES_QL_VAGA.CodCargo} in ['" & Trim(vCargo(i)) & "'"
                Else
                    SelRestr = SelRestr & ", '" & Trim(vCargo(i)) & "'"
                End If
            Next i

            If liCar > 0 Then SelRestr = SelRestr & "]"
        Else
            bRestr = False
            llContCar = lstCargo.ListCount - 1
            For i = 0 To llContCar
                If lstCargo.Selected(i) Then
                    If Not bRestr Then
                        bRestr = True
                        SelRestr = SelRestr & " AND ("
                    Else
                        SelRestr = SelRestr & " OR "
                    End If

                    SelRestr = SelRestr _
                        & "({CES_QL_VAGA.CodEmpCargo} = '" _
                        & Trim(Mid(lstCargo.List(i), 1, InStr(lstCargo.List(i), "-") - 1)) & "'"
                    SelRestr = SelRestr & " AND {CES_QL_VAGA.CodCargo} = '" _
                        & Trim(Mid(lstCargo.List(i), _
                                 InStr(lstCargo.List(i), "-") + 1, _
                                 InStr(InStr(lstCargo.List(i), "-") + 1, lstCargo.List(i), "-") - (InStr(lstCargo.List(i), "-") + 1)) _
                        ) & "')"

                End If
            Next i
            If bRestr Then
                SelRestr = SelRestr & ")"
                bRestr = False
            End If
        End If

        ' Person types are always written as a plain code list, with no company part.
        llContGPS = liTpPess
        For i = 1 To llContGPS
            If i = 1 Then
                SelRestr = SelRestr & " AND {CES_QL_VAGA.TipoPessoa} in ['" & Trim(vTpPess(i)) & "'"
            Else
                SelRestr = SelRestr & ", '" & Trim(vTpPess(i)) & "'"
            End If
        Next


        If liTpPess > 0 Then SelRestr = SelRestr & "]"

        'Data
        If Trim(CR77Lib.oModObj.GetTextBoxValue(Me.mskDataIni)) <> "" And Trim(CR77Lib.oModObj.GetTextBoxValue(Me.mskDataFim)) <> "" Then
            ' Dates are added only when both are filled; the toolbar handler has already rejected
            ' a single date, an invalid date, or a start after the end. Both bounds are inclusive,
            ' written as Date(year, month, day) from the boxes' formatted text.
            SelRestr = SelRestr & " AND ({CES_QL_REQUISICAO_PESSOAL.DataInclusao} >= Date(" & Year(CDate(Me.mskDataIni.FormattedText)) & "," & Month(CDate(Me.mskDataIni.FormattedText)) & "," & DateAndTime.Day(CDate(Me.mskDataIni.FormattedText)) & ")"
            SelRestr = SelRestr & " AND {CES_QL_REQUISICAO_PESSOAL.DataInclusao} <= Date(" & Year(CDate(Me.mskDataFim.FormattedText)) & "," & Month(CDate(Me.mskDataFim.FormattedText)) & "," & DateAndTime.Day(CDate(Me.mskDataFim.FormattedText)) & "))"
        End If

        bRestr = False

        ' The current company's restriction clause, built by CR_GetSqlRelRestricao on the branch
        ' and lotação fields, is ANDed in when non-empty. Its append opens two parentheses and
        ' closes one; bRestr makes the block below close the other, so these two appends must stay
        ' paired.
        lsEstrut = CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, "{CES_QL_VAGA.NroFilial}", "{CES_QL_VAGA.CodLotacao}", CR77Lib.oSegMgr.CR_TipoRestricao(CR77LibLogin.HSIS.CodEmpresa))
        If Trim(lsEstrut) <> "" Then
            SelRestr = SelRestr & " AND (({CES_QL_REQUISICAO_PESSOAL.CodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'" & lsEstrut & ")"
            bRestr = True
        End If

        If bRestr Then
            SelRestr = SelRestr & ") "
        End If

        'Seta a formula de seleção do relatório
        Report1.SelectionFormula = SelRestr

        'Supervisora - não tem parametro, pois sempre tem uma supervisora

        'Adiciona formula com o parâmetro Opção Quebras
        Report1.SetFormula("QbrFilial= " & chkQbrFilial.Value, 0)
        ' Together with QbrFilial above, each check box value (0 or 1) is passed as a report
        ' formula at a fixed index, 0 to 3: QbrFilial, QbrLot, PagNova and Analitico.
        Report1.SetFormula("QbrLot= " & chkQbrLot.Value, 1)
        Report1.SetFormula("PagNova= " & chkPagNova.Value, 2)
        Report1.SetFormula("Analitico= " & chkAnaliticoMA.Value, 3)

        ' CR_f76MontaNomeExterno resolves the report file name from the base name "rsreva".
        Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsreva", False, 0)


        ' Action(1) runs the report; on failure the manager's own error code and message are
        ' shown.
        If Report1.Action(1) = False Then

            i = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)

        End If

        'Seta o cursor p/ default
DFRet:
        ' Reached after a normal run and after DFError, so the hourglass is reset on both paths.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

DFError:
        ' Shows the error, then resumes at DFRet to reset the cursor and leave.
        i = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume DFRet
        Resume
    End Sub

    ''' <summary>
    ''' Mirror of cmdDesmTodos_Click: selects every item of the list on the active tab, using the
    ''' same tab numbers.
    ''' </summary>
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click


        Dim ii As Short
        Dim jj As Short
        Select Case SSTab1.Tab

            Case 1
                lstFilial.Visible = False
                For ii = 0 To lstFilial.ListCount - 1
                    lstFilial.Selected(ii) = True
                Next ii
                lstFilial.Visible = True

            Case 2
                lstLotac.Visible = False
                For jj = 0 To lstLotac.ListCount - 1
                    lstLotac.Selected(jj) = True
                Next jj
                lstLotac.Visible = True

            Case 3
                lstCargo.Visible = False
                For ii = 0 To lstCargo.ListCount - 1
                    lstCargo.Selected(ii) = True
                Next ii
                lstCargo.Visible = True

            Case 4

            Case 5
                lstTpPess.Visible = False
                For ii = 0 To lstTpPess.ListCount - 1
                    lstTpPess.Selected(ii) = True
                Next ii
                lstTpPess.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' Toolbar dispatcher: SAI closes the form, and IMPRIME validates the date range before
    ''' printing. Each failed check shows message 22, or 238 when the start is after the end, moves
    ''' focus to the offending box and stops without printing.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo DFError

        Select Case Button.Key

            Case "SAI"

                VBLibrary.VB6Methods.Unload6(Me)

            Case "IMPRIME"
                'Verifica a digitação das datas
                If CR77Lib.oModObj.GetTextBoxValue(Me.mskDataIni) <> "" Then
                    If Not VBLibrary.VB6Methods.IsDate6(Me.mskDataIni.FormattedText) Then
                        CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                        Me.mskDataIni.SetFocus() : Exit Sub
                    End If
                End If

                If CR77Lib.oModObj.GetTextBoxValue(Me.mskDataFim) <> "" Then
                    If Not VBLibrary.VB6Methods.IsDate6(Me.mskDataFim.FormattedText) Then
                        CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                        Me.mskDataFim.SetFocus() : Exit Sub
                    End If
                End If

                ' Dates must be given in pairs: one filled and the other empty is rejected, so
                ' sImprime may assume both or neither.
                If CR77Lib.oModObj.GetTextBoxValue(Me.mskDataIni) <> "" And CR77Lib.oModObj.GetTextBoxValue(Me.mskDataFim) = "" Then
                    CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                    Me.mskDataFim.SetFocus() : Exit Sub
                End If

                If CR77Lib.oModObj.GetTextBoxValue(Me.mskDataIni) = "" And CR77Lib.oModObj.GetTextBoxValue(Me.mskDataFim) <> "" Then
                    CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                    Me.mskDataIni.SetFocus() : Exit Sub
                End If

                If (CR77Lib.oModObj.GetTextBoxValue(Me.mskDataIni) <> "" Or _
                    CR77Lib.oModObj.GetTextBoxValue(Me.mskDataFim) <> "") Then

                    ' The day difference from start to end is negative only when the start is
                    ' later, so equal dates pass.
                    If VBLibrary.VB6VariantMethods.DateDiff6("d", mskDataIni.FormattedText, mskDataFim.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                        CR77Lib.oErr.CR_Msg(238, 16, "Crítica")
                        Me.mskDataIni.SetFocus()
                        Exit Sub
                    End If
                End If

                sImprime()

        End Select

        Exit Sub
DFError:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        Dim i As Short

        CR77Lib.setaHelpContextID(Me)

        Me.Icon = CR77LibView.FMDI.Icon

        Me.Top = 100
        Me.Left = 1500

        'Barra de ferramentas
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        'Seta a primeira dobra
        SSTab1.Tab = 1

        ' Desabilita dobras não utilizadas
        SSTab1.TabVisible(0) = False
        SSTab1.TabVisible(4) = False

        sListaFilial()
        Call sListaLotacao(0)
        Call sListaCargo(0)
        sListaTpPess()
        Call sCarregaSit(cbSelSituacao)

        cbSelSituacao.ListIndex = 6 '"Todos"

        ' Report1 is replaced with a fresh manager and sized for preview; sImprime sets its title
        ' again before printing.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios

        'Seta a dimensão dos objetos
        CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub

    ''' <summary>
    ''' Records in iSelEmpresa that the company list was clicked.
    ''' </summary>
    Private Sub lstEmpresa_Click() Handles lstEmpresa.Click

        iSelEmpresa = 1
    End Sub

    ''' <summary>
    ''' Fills lstTpPess with "code - name" for every person type in code order; sImprime and
    ''' fSelTpPess read the code back as the text before the hyphen.
    ''' </summary>
    Private Sub sListaTpPess()
        On Error GoTo DFError

        lstTpPess.Clear()

        Sql = "Select * from TIPO_PESSOA Order by tppCodTipoPessoa ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)

        Do While Not dsetaux.EOF
            lstTpPess.AddItem(dsetaux.Fields("tppCodTipoPessoa").Value & " - " & dsetaux.Fields("tppDenominacao").Value)
            dsetaux.MoveNext()
        Loop

' Shared exit: closes and releases the form-level recordset on the normal path and on the error
' path.
DFRet:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
DFError:
        ' CR_TrataErros decides how to continue: a result of 5 resumes at the statement after the
        ' failing one, and any other result leaves through DFRet. The other loaders follow the
        ' same scheme.
        Dim i As Short = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Tipos de Pessoas")
        If i = 5 Then Resume Next
        Resume DFRet

    End Sub

    ''' <summary>
    ''' Loads lotações for the list. When P_EmpLotac is not "000", they belong to the current
    ''' company, quote-doubled for the SQL literal, and items read "company - code - name". When it
    ''' is "000", lotações are looked up under company "000" and items read "code - name". pHab 0
    ''' keeps only enabled rows.
    ''' </summary>
    Private Sub sListaLotacao(ByRef pHab As Short)
        On Error GoTo DFError

        If CR77Lib.P_EmpLotac <> "000" Then
            EmpSel = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
            LblLotacao.Caption = "Empresa - Código - Descrição"
        Else
            LblLotacao.Caption = "Código - Descrição"
            EmpSel = "'" & CR77Lib.P_EmpLotac & "'"
        End If
        lstLotac.Clear()

        Sql = "SELECT lotCodEmpresa, lotCodlotacao, lotDenominacao FROM LOTACAO"
        Sql = Sql & " WHERE lotCodEmpresa = " & EmpSel
        If pHab = 0 Then
            Sql = Sql & " And (lotHabilitado = 0 or lotHabilitado is Null)"
        End If
        Sql = Sql & " ORDER BY lotCodEmpresa, lotCodLotacao ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)
        Do While Not dsetaux.EOF
            If CR77Lib.P_EmpLotac <> "000" Then
                ' The code is trimmed, then padded or cut to 17 characters so descriptions line
                ' up; "ADM" becomes "ADM" plus 14 spaces. Trim in sImprime removes the padding
                ' again.
                lstLotac.AddItem(dsetaux.Fields("lotCodEmpresa").Value & " - " & Strings.Left(Trim(dsetaux.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & dsetaux.Fields("lotDenominacao").Value)
            Else
                lstLotac.AddItem(Strings.Left(Trim(dsetaux.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & dsetaux.Fields("lotDenominacao").Value)
            End If
            dsetaux.MoveNext()
        Loop
DFRet:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
DFError:
        Dim i As Short = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Lotações")
        If i = 5 Then Resume Next
        Resume DFRet

    End Sub


    ''' <summary>
    ''' Same scheme as sListaLotacao for cargos from CES_CARGO, switched by P_EmpCargo, with codes
    ''' padded or cut to 8 characters.
    ''' </summary>
    Private Sub sListaCargo(ByRef pHab As Short)
        On Error GoTo DFError
        'Cargo Empresa
        If CR77Lib.P_EmpCargo <> "000" Then
            EmpSel = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
            LblCargos.Caption = "Empresa - Código - Descrição"
        Else
            LblCargos.Caption = "Código - Descrição"
            EmpSel = "'" & CR77Lib.P_EmpCargo & "'"
        End If
        lstCargo.Clear()
        Sql = "Select CodEmpresa, CodCargo, Denominacao From CES_CARGO"
        Sql = Sql & " Where CodEmpresa in (" & EmpSel & ") "
        If pHab = 0 Then
            Sql = Sql & " AND (Habilitado = 0 or Habilitado is Null)"
        End If
        Sql = Sql & " Order by CodEmpresa, CodCargo ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)
        Do While Not dsetaux.EOF
            If CR77Lib.P_EmpCargo <> "000" Then
                lstCargo.AddItem(dsetaux.Fields("CodEmpresa").Value & " - " & Strings.Left(Trim(dsetaux.Fields("CodCargo").Value) & Space(8), 8) & " - " & dsetaux.Fields("Denominacao").Value)
            Else
                lstCargo.AddItem(Strings.Left(Trim(dsetaux.Fields("CodCargo").Value) & Space(8), 8) & " - " & dsetaux.Fields("Denominacao").Value)
            End If
            dsetaux.MoveNext()
        Loop
DFRet:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
DFError:
        Dim i As Short = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Cargos")
        If i = 5 Then Resume Next
        Resume DFRet

    End Sub

    ''' <summary>
    ''' Loads the current company's enabled branches. When the user's level is above 0 and the
    ''' restriction type is above 1, the join with SIS_PERFIL_FILIAL and SIS_USUARIO_PERFIL keeps
    ''' only branches linked to one of the user's profiles. DISTINCT drops repeats for users with
    ''' several profiles.
    ''' </summary>
    Private Sub sListaFilial()

        On Error GoTo DFError

        EmpSel = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
        lstFilial.Clear()
        Sql = "SELECT DISTINCT F.filCodEmpresa,F.filNroFilial,F.filNomeFilial "

        If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao > 1 Then
            Sql = Sql & " FROM FILIAL F,SIS_PERFIL_FILIAL PF"
            Sql = Sql & " WHERE F.filCodEmpresa = PF.CodEmpresa"
            Sql = Sql & " AND F.filNroFilial = PF.NroFilial"
            Sql = Sql & " AND F.filCodEmpresa  in (" & EmpSel & ")"
            Sql = Sql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
            Sql = Sql & " AND PF.CodPerfil IN "
            Sql = Sql & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
            Sql = Sql & " WHERE UP.CodUsuario='" & Replace(UCase(CR77LibLogin.HSIS.UsrNome), "'", "''") & "')"
        Else
            Sql = Sql & " FROM FILIAL F"
            Sql = Sql & " WHERE F.filCodEmpresa  in (" & EmpSel & ")"
            Sql = Sql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
        End If

        Sql = Sql & " ORDER BY F.filCodEmpresa, F.filNroFilial ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)
        Do While Not dsetaux.EOF
            ' Branch numbers are left-padded to four digits, so 7 becomes "0007", the fixed width
            ' that sImprime's branch loop reads.
            lstFilial.AddItem(dsetaux.Fields("filCodEmpresa").Value & " - " & Strings.Right("0000" & dsetaux.Fields("filNroFilial").Value, 4) & " - " & dsetaux.Fields("filNomeFilial").Value)
            dsetaux.MoveNext()
        Loop
DFRet:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
DFError:
        Dim i As Short = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Filiais")
        If i = 5 Then Resume Next
        Resume DFRet

    End Sub

    ''' <summary>
    ''' Fills lstGPS for the current company, keeping only enabled rows when pHab is 0. Items read
    ''' "company-code - name" with no spaces around the first hyphen, so the cut before the first
    ''' hyphen in fSelGPS yields the company code.
    ''' </summary>
    Public Sub sListaGPS(ByRef pHab As Short)
        On Error GoTo DFError

        EmpSel = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
        lstGPS.Clear()
        Sql = "Select * from GPRS "
        If pHab = 0 Then
            Sql = Sql & " Where (grpHabilitado = 0 or grpHabilitado is Null)"
            Sql = Sql & " AND grpCodEmpresa  in (" & EmpSel & ")"
        Else
            Sql = Sql & " Where grpCodEmpresa  in (" & EmpSel & ")"
        End If
        Sql = Sql & " Order by grpCodEmpresa, grpCodGRPS ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)
        Do While Not dsetaux.EOF
            lstGPS.AddItem(dsetaux.Fields("grpCodEmpresa").Value & "-" & dsetaux.Fields("GrpCodGRPS").Value & " - " & dsetaux.Fields("grpDenominacao").Value)
            dsetaux.MoveNext()
        Loop
DFRet:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
DFError:
        Dim i As Short = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega GPS")
        If i = 5 Then Resume Next
        Resume DFRet
    End Sub

    ''' <summary>
    ''' Rebuilds vTpPess from the selected person types. It shrinks to the single element 0, then
    ''' each selected item adds its trimmed code from index 1 on, so the upper bound equals the
    ''' number of selections. With nothing selected, only element 0 remains.
    ''' </summary>
    Private Function fSelTpPess()

        Dim i As Short
        Dim ii As Short
        Dim lsCodAgrup As String
        i = 0
        ReDim Preserve vTpPess(i)

        If lstTpPess.SelCount > 0 Then
            For ii = 0 To lstTpPess.ListCount - 1
                If lstTpPess.Selected(ii) Then
                    i = i + 1
                    ReDim Preserve vTpPess(i)
                    vTpPess(i) = Trim(Mid(lstTpPess.List(ii), 1, InStr(lstTpPess.List(ii), "-") - 1))
                End If
            Next ii
        End If

    End Function

    ''' <summary>
    ''' Same as fSelTpPess for lotações: keeps the trimmed text before the first hyphen, which is
    ''' the code under shared lotações and the company code otherwise.
    ''' </summary>
    Private Function fSelLotacao()

        Dim i As Short
        Dim ii As Short
        Dim lsCodAgrup As String
        i = 0
        ReDim Preserve vLotacao(i)

        If lstLotac.SelCount > 0 Then
            For ii = 0 To lstLotac.ListCount - 1
                If lstLotac.Selected(ii) Then
                    i = i + 1
                    ReDim Preserve vLotacao(i)
                    vLotacao(i) = Trim(Mid(lstLotac.List(ii), 1, InStr(lstLotac.List(ii), "-") - 1))
                End If
            Next ii
        End If

    End Function

    ''' <summary>
    ''' Same as fSelTpPess for cargos, with the same dependence on P_EmpCargo as the lotação
    ''' version.
    ''' </summary>
    Private Function fSelCargo()

        Dim i As Short
        Dim ii As Short
        Dim lsCodAgrup As String
        i = 0
        ReDim Preserve vCargo(i)

        If lstCargo.SelCount > 0 Then
            For ii = 0 To lstCargo.ListCount - 1
                If lstCargo.Selected(ii) Then
                    i = i + 1
                    ReDim Preserve vCargo(i)
                    vCargo(i) = Trim(Mid(lstCargo.List(ii), 1, InStr(lstCargo.List(ii), "-") - 1))
                End If
            Next ii
        End If

    End Function

    ''' <summary>
    ''' Rebuilds vFilial from index 1 with the text before the first hyphen of the branch items,
    ''' without Trim. When nothing is selected and the restriction type is 2 or more, every listed
    ''' branch is taken, the same rule sImprime's branch filter applies.
    ''' </summary>
    Private Function fSelFilial()
        Dim i As Short
        Dim ii As Short
        Dim lsCodAgrup As String

        i = 0
        ReDim Preserve vFilial(i)

        'Filial    
        If lstFilial.SelCount > 0 Then
            For ii = 0 To lstFilial.ListCount - 1
                If lstFilial.Selected(ii) Then
                    i = i + 1
                    ReDim Preserve vFilial(i)
                    vFilial(i) = Mid(lstFilial.List(ii), 1, InStr(lstFilial.List(ii), "-") - 1)
                End If
            Next ii
        Else
            If CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                For ii = 0 To lstFilial.ListCount - 1
                    i = i + 1
                    ReDim Preserve vFilial(i)
                    vFilial(i) = Mid(lstFilial.List(ii), 1, InStr(lstFilial.List(ii), "-") - 1)
                Next ii
            End If
        End If


    End Function

    ''' <summary>
    ''' Same pattern for lstGPS into vGPS.
    ''' </summary>
    Function fSelGPS()
        Dim i As Short
        Dim ii As Short
        Dim lsCodAgrup As String
        i = 0
        ReDim Preserve vGPS(i)

        If lstGPS.SelCount > 0 Then
            For ii = 0 To lstGPS.ListCount - 1
                If lstGPS.Selected(ii) Then
                    i = i + 1
                    ReDim Preserve vGPS(i)
                    vGPS(i) = Trim(Mid(lstGPS.List(ii), 1, InStr(lstGPS.List(ii), "-") - 1))
                End If
            Next ii
        End If

    End Function

    Private Sub sCarregaSit(ByRef pCombo As VBLibrary.VB6ComboBox)

        Dim lConnAux As ADODB.Connection
        Dim lRstAux As ADODB.Recordset

        pCombo.Clear()

        pCombo.AddItem("Aberta")
        pCombo.AddItem("Aprovada")
        pCombo.AddItem("Em Seleção")
        pCombo.AddItem("Preenchida")
        pCombo.AddItem("Não Aprovada")
        pCombo.AddItem("Cancelada")
        pCombo.AddItem("Todos")

    End Sub

    ''' <summary>
    ''' The constructor builds the designer controls and wraps the numbered ones into control
    ''' arrays.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        fraIntervaloDatas = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraIntervaloDatas_000})
        lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataIni_000})
        lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataFim_000})
        Label4 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Label4_004, Label4_003, Label4_002, Label4_001, Label4_000})
        ChkHabilitado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {ChkHabilitado_002, ChkHabilitado_000, ChkHabilitado_001})
        Me.ObjectIsInitializing = False
    End Sub


End Class
