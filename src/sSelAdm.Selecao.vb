Imports VBLibrary

Partial Friend Class sSelAdm
    Inherits VB6Form

    ''' <summary>
    ''' Filter field code read by cmdInclui_Click, which saves it as oPesqAdm.Campo, and by
    ''' cmdPList_Click to choose a lookup; the codes follow the 0–15 mapping that cmdExecSelec_Click
    ''' turns into PRE_CADASTRO_ADM column names.
    ''' </summary>
    Dim iCampo As Short
    ''' <summary>
    ''' Treated as a Boolean in cmdInclui_Click: any nonzero value makes txOpcao1 mandatory before a
    ''' filter row can be saved.
    ''' </summary>
    Dim iCond1 As Short

    ''' <summary>
    ''' Only the value 9 is tested here, and it suppresses the "no records" message when the
    ''' selection comes back empty.
    ''' </summary>
    Dim IdSelecao As Short

    ''' <summary>
    ''' Rebuilds List1 in four steps: it turns every saved filter row into one WHERE clause, counts
    ''' the matches to size the progress bar, then queries them. Each pre-registration is classified
    ''' by its medical exams, and the field-15 filter, if present, decides which classes are listed.
    ''' The action buttons are disabled while this runs and re-enabled at FimSelecao on both the
    ''' normal and the error path.
    ''' </summary>
    Private Sub cmdExecSelec_Click() Handles cmdExecSelec.Click

        Dim lCmd As String
        Dim lSql As String
        Dim lCampo As String
        Dim lbInd As String

        Dim lPerc As Single
        Dim lNroRegProc As Integer

        Dim lsCodOrd As String

        ' Any failure jumps to ErrEE, which reports it and resumes at FimSelecao, so the buttons
        ' and progress display are always restored.
        On Error GoTo ErrEE


        ' The loops below call DoEvents6, so the form keeps processing clicks; disabling these
        ' buttons stops another action from starting mid-selection.
        cmdOK.Enabled = False
        cmdPrograma.Enabled = False
        cmdDesmarcaTodos.Enabled = False
        cmdSelTodos.Enabled = False
        cmdInclui.Enabled = False
        cmdExclui.Enabled = False

        ' Stays empty unless a field-15 filter row exists; that row adds nothing to the SQL and
        ' only sets this value, which filters the list by exam result further down.
        lsCodOrd = ""
        lCmd = "FROM PRE_CADASTRO_ADM WHERE "
        ' A condition that is always present, so every filter below can be appended starting with
        ' " AND ".
        lCmd = lCmd & " prcCodPreCad > 0 "

        ' Walks all saved filter rows for TpPesq 1: MontaSet opens them, LeProximo advances, and a
        ' nonzero Retorno ends the loop.
        With oPesqAdm
            .TpPesq = 1
            .MontaSet(crEnumModoBusca.cr0ModoNormal)
            Do While .Retorno = 0
                ' A Condicao1 of 0 reads as False, so such rows add no condition at all.
                If .Condicao1 Then
                    ' Maps the field code to its column with a leading AND; the same codes are
                    ' used by cmdInclui_Click and cmdPList_Click.
                    Select Case .Campo
                        Case 0
                            lCampo = " AND prcCodEmpresa "
                        Case 1
                            lCampo = " AND prcNroFilial "
                        Case 2
                            lCampo = " AND prcCodLotacao "
                        Case 3
                            lCampo = " AND prcCodCargo "
                        Case 4
                            lCampo = " AND prcTipoPessoa "
                        Case 5
                            lCampo = " AND prcDtInicioContrato "
                        Case 6
                            lCampo = " AND prcDataNascim "
                        Case 7
                            lCampo = " AND prcPISNumeroDigito "
                        Case 8
                            lCampo = " AND prcCPFNumeroDigito "
                        Case 9
                            lCampo = " AND prcGrauInstrucao "
                        Case 10
                            lCampo = " AND prcEstadoCivil "
                        Case 11
                            lCampo = " AND prcTipoContrato "
                        Case 12
                            lCampo = " AND prcCodLote "
                        Case 13
                            lCampo = " AND prcNomeExtenso "
                        Case 14
                            lCampo = " AND prcCodPreCad "
                        ' Field 15 has no column in PRE_CADASTRO_ADM; only its chosen value is
                        ' kept in lsCodOrd.
                        Case 15
                            lCampo = ""
                            lsCodOrd = .Opcao1
                    End Select
                    ' Operator codes: 1 "=", 2 ">", 3 "<", 4 ">=", 5 "<=", 6 "<>", 7 "contains".
                    Select Case .Condicao1
                        Case 1
                            'Igual a
                            If .Campo = 1 Or .Campo = 3 Or .Campo = 14 Then
                                ' Fields 1, 3 and 14 are written unquoted through fFormataNumero;
                                ' for example an Opcao1 of "007" on field 1 gives " AND
                                ' prcNroFilial = 7".
                                lCmd = lCmd & lCampo & " = " & fFormataNumero(.Opcao1)
                            ElseIf .Campo = 5 Or .Campo = 6 Then
                                ' Fields 5 and 6 are dates, rendered by CR_FormatData in the
                                ' format of the connected database class.
                                lCmd = lCmd & lCampo & " = " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                            ' The empty branch keeps field 15 out of the WHERE clause.
                            ElseIf .Campo = 15 Then
                            Else
                                ' Every other field is compared as text with single quotes
                                ' doubled, so O'Neil becomes 'O''Neil'.
                                lCmd = lCmd & lCampo & " = '" & Replace(.Opcao1, "'", "''") & "'"
                            End If
                        Case 2
                            'Maior que
                            If .Campo = 1 Or .Campo = 3 Or .Campo = 14 Then
                                lCmd = lCmd & lCampo & " > " & fFormataNumero(.Opcao1)
                            Else
                                If .Campo = 5 Or .Campo = 6 Then
                                    lCmd = lCmd & lCampo & " > " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                                Else
                                    lCmd = lCmd & lCampo & " > '" & Replace(.Opcao1, "'", "''") & "'"
                                End If
                            End If
                        Case 3
                            'Menor  que
                            If .Campo = 1 Or .Campo = 3 Or .Campo = 14 Then
                                lCmd = lCmd & lCampo & " < " & fFormataNumero(.Opcao1)
                            Else
                                If .Campo = 5 Or .Campo = 6 Then
                                    lCmd = lCmd & lCampo & " < " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                                Else
                                    lCmd = lCmd & lCampo & " < '" & Replace(.Opcao1, "'", "''") & "'"
                                End If
                            End If
                        Case 4
                            'Maior ou igual a
                            If .Campo = 1 Or .Campo = 3 Or .Campo = 14 Then
                                lCmd = lCmd & lCampo & " >= " & fFormataNumero(.Opcao1)
                            Else
                                If .Campo = 5 Or .Campo = 6 Then
                                    lCmd = lCmd & lCampo & " >= " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                                Else
                                    lCmd = lCmd & lCampo & " >= '" & Replace(.Opcao1, "'", "''") & "'"
                                End If
                            End If
                        Case 5
                            'Menor ou igual a
                            If .Campo = 1 Or .Campo = 3 Or .Campo = 14 Then
                                lCmd = lCmd & lCampo & " <= " & fFormataNumero(.Opcao1)
                            Else
                                If .Campo = 5 Or .Campo = 6 Then
                                    lCmd = lCmd & lCampo & " <= " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                                Else
                                    lCmd = lCmd & lCampo & " <= '" & Replace(.Opcao1, "'", "''") & "'"
                                End If
                            End If
                        Case 6
                            ',Diferente
                            If .Campo = 1 Or .Campo = 3 Or .Campo = 14 Then
                                lCmd = lCmd & lCampo & " <> " & fFormataNumero(.Opcao1)
                            Else
                                If .Campo = 5 Or .Campo = 6 Then
                                    lCmd = lCmd & lCampo & " <> " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                                Else
                                    lCmd = lCmd & lCampo & " <> '" & Replace(.Opcao1, "'", "''") & "'"
                                End If
                            End If
                        ' Only field 13 supports "contains"; with any other field this operator
                        ' adds nothing.
                        Case 7
                            '       ,Contendo
                            If .Campo = 13 Then
                                ' The pattern is added twice, with "*" and with "%" wildcards
                                ' joined by OR, so the clause matches under either wildcard
                                ' syntax.
                                lCmd = lCmd & " AND (prcNomeExtenso like '*" & Replace(.Opcao1, "'", "''") & "*'"
                                lCmd = lCmd & " OR prcNomeExtenso like '%" & Replace(.Opcao1, "'", "''") & "%')"
                            End If
                    End Select
                    ' Condicao2 adds an upper bound: code 2 gives "<" and code 4 gives "<=". For
                    ' example, field 14 with Condicao1 4/"100" and Condicao2 4/"200" yields " AND
                    ' prcCodPreCad >= 100 AND prcCodPreCad <= 200". The -1 saved when no second
                    ' condition is chosen matches no case.
                    Select Case .Condicao2
                        Case 2
                            If .Campo = 1 Or .Campo = 3 Or .Campo = 14 Then
                                lCmd = lCmd & lCampo & " < " & fFormataNumero(.Opcao2)
                            ElseIf .Campo = 5 Or .Campo = 6 Then
                                lCmd = lCmd & lCampo & " < " & CR77Lib.oLib.CR_FormatData(.Opcao2, CR77LibLogin.HSIS.BDClasse)
                            Else
                                lCmd = lCmd & lCampo & " < '" & Replace(.Opcao2, "'", "''") & "'"
                            End If
                        Case 4
                            If .Campo = 1 Or .Campo = 3 Or .Campo = 14 Then
                                lCmd = lCmd & lCampo & " <= " & fFormataNumero(.Opcao2)
                            ElseIf .Campo = 5 Or .Campo = 6 Then
                                lCmd = lCmd & lCampo & " <= " & CR77Lib.oLib.CR_FormatData(.Opcao2, CR77LibLogin.HSIS.BDClasse)
                            Else
                                lCmd = lCmd & lCampo & " <= '" & Replace(.Opcao2, "'", "''") & "'"
                            End If
                    End Select

                End If
                ' DoEvents6 keeps the form responsive while the filter rows are read.
                .LeProximo()
                VB6Methods.DoEvents6()
            Loop
        End With

        ' Sorting by prcNomeExtenso makes List1 come out in name order.
        lSql = "SELECT PRE_CADASTRO_ADM.* " & lCmd & " Order by prcNomeExtenso"

        ' Opens the progress display at 0 before the count and the main query run.
        Dim lRet As Short = CR77LibView.CR_fSetProgresso("Seleção p/ Admissão", 0, "Pesquisando no Pré-Cadastro...", "", 0)

        ' Cleared first, so a repeated selection never keeps items from an earlier run.
        List1.Clear()

        With oSelInat
            ' The count uses the same FROM/WHERE text as lSql. With 400 matches lPerc is 0.25, so
            ' record 200 shows 50%; with 0 matches lPerc stays 0.
            .CalcNroRegs("SELECT count(*) AS C " & lCmd)
            If .NroRegs > 0 Then
                lPerc = 100 / .NroRegs
                lNroRegProc = 0
            End If

            ' A nonzero Retorno right after opening means the query returned no rows.
            .MontaSetSelColet(lSql, 1)
            If .Retorno Then
                If IdSelecao <> 9 Then 'NAo avisa nada no caso de Mala Direta Massiva
                    VB6Methods.MsgBox6("Não há Colaboradores que satisfaçam os filtros de pesquisa", MsgBoxStyle.Information, "Admissão em Massa")
                End If
            Else
                ' List1 is hidden while items are added and shown again afterwards; ErrEE also
                ' shows it, so an error cannot leave it hidden.
                List1.Visible = False
                Do While .Retorno = 0
                    lNroRegProc = lNroRegProc + 1


                    lRet = CR77LibView.CR_fSetProgresso("Seleção p/ Admissão", 1,
                            "Selecionando Pré-Cadastros...", "", CShort(lNroRegProc * lPerc))

                    ' Each record starts as "Apto" and is downgraded by the exam check below.
                    lbInd = "Apto"


                    ' Reads the exams of the current pre-registration. The first exam whose
                    ' Parecer is not 1 marks it "Inapto" and stops reading. If no exam is found at
                    ' all, it is marked "Não Examinado".
                    With oExMedAdm
                        .CodPreCad = oSelInat.CodPreCad
                        .MontaSet()
                        If .Retorno = 0 Then
                            Do While .Retorno = 0
                                If .Parecer <> 1 Then
                                    lbInd = "Inapto"
                                    Exit Do
                                End If
                                .LeProximo()
                            Loop
                        Else
                            lbInd = "Não Examinado"
                        End If
                    End With


                    ' An empty lsCodOrd lists every record. A value of "1" lists only "Apto"
                    ' records. Any other value lists only "Inapto" and "Não Examinado" records.
                    ' Item text is Empresa/Filial/TipoPessoa/CodPreCad - Nome - status.
                    If lsCodOrd = "" Then
                        List1.AddItem(.CodEmpresa & "/" & .NroFilial & "/" &
                                      .TipoPessoa & "/" & .CodPreCad &
                                      " - " & .NomeExtenso & " - " & lbInd, -1)

                        ' ItemData keeps CodPessoa next to the item's text, and new items start
                        ' unselected.
                        List1.ItemData(List1.NewIndex) = .CodPessoa
                        List1.Selected(List1.NewIndex) = False
                    Else
                        If lsCodOrd = "1" Then
                            If lbInd = "Apto" Then
                                List1.AddItem(.CodEmpresa & "/" & .NroFilial & "/" & .TipoPessoa & "/" & .CodPreCad & " - " & .NomeExtenso & " - " & lbInd, -1)
                                List1.ItemData(List1.NewIndex) = .CodPessoa
                                List1.Selected(List1.NewIndex) = False
                            End If
                        Else
                            If lbInd <> "Apto" Then
                                List1.AddItem(.CodEmpresa & "/" & .NroFilial & "/" & .TipoPessoa & "/" & .CodPreCad & " - " & .NomeExtenso & " - " & lbInd, -1)
                                List1.ItemData(List1.NewIndex) = .CodPessoa
                                List1.Selected(List1.NewIndex) = False
                            End If
                        End If
                    End If
                    ' Advances the result set using the TpPesq set on oPesqAdm above, which is 1.
                    .LeProximoSelColet(oPesqAdm.TpPesq)
                    VB6Methods.DoEvents6()
                Loop
                List1.Visible = True
            End If
        End With


' Reached after a normal run and through Resume from ErrEE, so the cleanup below runs either way.
FimSelecao:
        cmdOK.Enabled = True
        cmdPrograma.Enabled = True
        cmdDesmarcaTodos.Enabled = True
        cmdSelTodos.Enabled = True
        cmdInclui.Enabled = True
        cmdExclui.Enabled = True

        CR77Lib.CR_sResetProgresso()
        Exit Sub

' Reports the error and makes List1 visible again before resuming at the common cleanup.
ErrEE:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Executa Seleção Coletiva")
        List1.Visible = True
        Resume FimSelecao
    End Sub

    ''' <summary>
    ''' Validates the combo and text entries, then saves them as a new filter row in oPesqAdm and
    ''' refreshes the grid with sMostraGrid. Validation returns early with a message, and some
    ''' fields require a company filter to exist first.
    ''' </summary>
    Private Sub cmdInclui_Click() Handles cmdInclui.Click

        ' Without the include privilege nothing is validated or saved.
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.cr1Privilegio_Incluir, 0) Then Exit Sub

        If cbCampo.Text = "" Then
            VB6Methods.MsgBox6("Campo deve ser selecionado", MsgBoxStyle.Critical, "Inclui")
            cbCampo.SetFocus()
            Exit Sub
        End If

        If cbCond1.Text = "" Then
            VB6Methods.MsgBox6("Condição 1 deve ser selecionada", MsgBoxStyle.Critical, "Inclui")
            cbCond1.SetFocus()
            Exit Sub
        End If

        ' Option 1 is required only when iCond1 is nonzero; focus goes to the first lookup button
        ' rather than to the text box.
        If iCond1 Then
            If txOpcao1.Text = "" Then
                VB6Methods.MsgBox6("Opção 1 deve ser especificada", MsgBoxStyle.Critical, "Inclui")
                cmdPList(0).SetFocus()
                Exit Sub
            End If
        End If

        ' Se estiver selecionando Filial informar Empresa
        If iCampo = 1 Then
            ' Filial depends on company, so a saved company row (Campo 0) is looked up first. A
            ' BuscaChave result of 0 is treated as no company filter, and the inclusion stops.
            With oPesqAdm
                .TpPesq = 1
                .Campo = 0
                If .BuscaChave() = 0 Then
                    VB6Methods.MsgBox6("Primeiro especifique o intervalo de empresas", MsgBoxStyle.Critical, "Inclui")
                    Exit Sub
                End If
            End With
        End If

        'Se estiver selecionando Lotacao, informa Empresa
        If iCampo = 2 Then
            ' The company check for Lotação applies only when P_EmpLotac is not "000";
            ' cmdPList_Click uses the same test to restrict the LOTACAO lookup by company.
            If CR77Lib.P_EmpLotac <> "000" Then
                With oPesqAdm
                    .TpPesq = 1
                    .Campo = 0
                    If .BuscaChave() = 0 Then
                        VB6Methods.MsgBox6("Primeiro especifique o intervalo de empresas", MsgBoxStyle.Critical, "Inclui")
                        Exit Sub
                    End If
                End With
            End If
        End If

        'Se estiver selecionando Cargo informar Empresa
        If iCampo = 3 Then
            ' Same rule for Cargo, gated by P_EmpCargo and mirrored in the CES_CARGO lookup.
            If CR77Lib.P_EmpCargo <> "000" Then
                With oPesqAdm
                    .TpPesq = 1
                    .Campo = 0
                    If .BuscaChave() = 0 Then
                        VB6Methods.MsgBox6("Primeiro especifique o intervalo de empresas", MsgBoxStyle.Critical, "Inclui")
                        Exit Sub
                    End If
                End With
            End If
        End If

        ' For date fields 5 and 6, each option text whose condition is chosen must parse as a
        ' date. Otherwise the text is selected for retyping and the save is skipped.
        If iCampo = 5 Or iCampo = 6 Then
            If cbCond1.ListIndex > -1 Then
                If Not VB6Methods.IsDate6(txOpcao1.Text) Then
                    CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
                    txOpcao1.SelLength = VB6Methods.Len6(txOpcao1.Text)
                    txOpcao1.SetFocus()
                    Exit Sub
                End If
            End If
            If cbCond2.ListIndex > -1 Then
                If Not VB6Methods.IsDate6(txOpcao2.Text) Then
                    CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
                    txOpcao2.SelLength = VB6Methods.Len6(txOpcao2.Text)
                    txOpcao2.SetFocus()
                    Exit Sub
                End If
            End If
        End If

        '********** inicio atualizacao
        S_ZenbeTra.P_ModoOperacao = 1 ' 1-modo Inclusao

        ' Error handling covers only the save; the checks above show their own messages.
        On Error GoTo ErrInclui

        ' TpPesq and Campo are set again because the company checks above may have left Campo at
        ' 0.
        With oPesqAdm
            .TpPesq = 1
            .Campo = iCampo
            ' The stored operator is the combo's ItemData, not its position, so it uses the codes
            ' that cmdExecSelec_Click and cmdPList_Click interpret.
            .Condicao1 = CShort(cbCond1.ItemData(cbCond1.ListIndex))
            .Opcao1 = txOpcao1.Text
            ' With no second condition -1 is stored, which no Condicao2 case handles, so no upper
            ' bound is applied.
            If cbCond2.ListIndex > -1 Then
                .Condicao2 = CShort(cbCond2.ItemData(cbCond2.ListIndex))
            Else
                .Condicao2 = -1
            End If
            If txOpcao2.Text <> "" Then
                .Opcao2 = txOpcao2.Text
            Else
                .Opcao2 = ""
            End If

            ' BuscaChave runs with the new key values before Salva(1). A Retorno of 15 triggers
            ' Salva(2), and any other value above 2 is shown as a message. Only 0 and 15 refresh
            ' the grid; 1 and 2 do nothing further.
            .BuscaChave()
            .Salva(1)

            If .Retorno > 2 Then
                'Se quiser adicionar outra especificacao com memsa descricao
                If .Retorno = 15 Then
                    .Salva(2)
                    sMostraGrid()
                Else
                    CR77Lib.oErr.CR_Msg(.Retorno, vbCritical, "Salva")
                End If
            ElseIf .Retorno = 0 Then
                sMostraGrid()
            End If
        End With


        ' Resets the cursor on both exit paths of the save.
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

ErrInclui:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
    End Sub

    ''' <summary>
    ''' Closes the form without further checks.
    ''' </summary>
    Private Sub cmdOK_Click() Handles cmdOK.Click

        VB6Methods.Unload6(Me)

    End Sub

    ''' <summary>
    ''' CDec parses with the current culture, and the result is written with the invariant culture,
    ''' so the decimal separator in the SQL is always ".". For example, "1,5" under a comma-decimal
    ''' culture becomes "1.5". Non-numeric text raises an error, which cmdExecSelec_Click routes to
    ''' ErrEE.
    ''' </summary>
    Private Function fFormataNumero(ByVal Valor As String) As String
        Return CDec(Valor).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Configures PL1 from the button Index and the current iCampo, then calls Ativa. Indices 0 and
    ''' 1 build a lookup for the selected field, and index 2 always uses LOTE_INFO_ADM.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Dim lsPr As String
        Dim lsFind As String
        Dim lsReplace As String
        Dim Str1 As String

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' The database class and connection are set before any query property, and Tipo gets a
        ' default that each case sets again.
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        CR77LibLogin.SetaConexao(PL1.DBConexao)
        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
        ' Indice passes the pressed button's index on to PL1.
        PL1.Indice = Index
        Select Case Index
            Case 0, 1
                Select Case iCampo
                    Case 0
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Empresas"
                        PL1.Sql = "EMPRESA"
                    ' The FILIAL lookup is narrowed by the saved company filter row (Campo 0, read
                    ' in exclusive mode). For example, Condicao1 4/"001" with Condicao2 4/"005"
                    ' gives "FILIAL WHERE filCodEmpresa >= '001' AND filCodEmpresa <= '005'". A
                    ' Condicao1 of 0 lists every branch.
                    Case 1
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Filiais"
                        PL1.TituloCol1 = "Empresa"
                        PL1.TituloCol2 = "Filial"
                        PL1.TituloCol3 = "Nome da Filial"
                        PL1.Campo1 = "filCodEmpresa"
                        PL1.Campo2 = "filNroFilial"
                        PL1.Campo3 = "filNomeFilial"
                        With oPesqAdm
                            .TpPesq = 1
                            .Campo = 0
                            .MontaSet(crEnumModoBusca.cr1ModoExclusivo)
                            ' Company codes are quoted as text here, unlike the numeric fields in
                            ' cmdExecSelec_Click.
                            Select Case .Condicao1
                                'Todos
                                Case 0
                                    Str1 = "FILIAL"
                                    'Igual a
                                Case 1
                                    Str1 = "FILIAL WHERE filCodEmpresa = '" & Replace(.Opcao1, "'", "''") & "'"
                                    'Maior que
                                Case 2
                                    Str1 = "FILIAL WHERE filCodEmpresa > '" & Replace(.Opcao1, "'", "''") & "'"
                                    'Menor  que
                                Case 3
                                    Str1 = "FILIAL WHERE filCodEmpresa < '" & Replace(.Opcao1, "'", "''") & "'"
                                    'Maior ou igual a
                                Case 4
                                    Str1 = "FILIAL WHERE filCodEmpresa >= '" & Replace(.Opcao1, "'", "''") & "'"
                                    'Menor ou igual a
                                Case 5
                                    Str1 = "FILIAL WHERE filCodEmpresa <= '" & Replace(.Opcao1, "'", "''") & "'"
                                    ',Diferente
                                Case 6
                                    Str1 = "FILIAL WHERE filCodEmpresa <> '" & Replace(.Opcao1, "'", "''") & "'"
                            End Select
                            Select Case .Condicao2
                                Case 2
                                    Str1 = Str1 & " AND filCodEmpresa < '" & Replace(.Opcao2, "'", "''") & "'"
                                Case 4
                                    Str1 = Str1 & " AND filCodEmpresa <= '" & Replace(.Opcao2, "'", "''") & "'"
                            End Select
                            PL1.Sql = Str1
                        End With
                    Case 2
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Lotações"
                        PL1.TituloCol1 = "Empresa"
                        PL1.TituloCol2 = "Lotação"
                        PL1.TituloCol3 = "Nome da Lotação"
                        PL1.Campo1 = "lotCodEmpresa"
                        PL1.Campo2 = "lotCodLotacao"
                        PL1.Campo3 = "lotDenominacao"
                        PL1.Sql = "LOTACAO"
                        ' Both orderings group rows by company first; one then sorts by name, the
                        ' other by code.
                        PL1.SqlOrdAlfa = "ORDER BY lotCodEmpresa ASC, lotDenominacao ASC"
                        PL1.SqlOrdCod = "ORDER BY lotCodEmpresa ASC, lotCodLotacao ASC"
                        ' Restricted by company only when P_EmpLotac is not "000"; otherwise the
                        ' lookup covers all of LOTACAO.
                        If CR77Lib.P_EmpLotac <> "000" Then

                            With oPesqAdm
                                .TpPesq = 1
                                .Campo = 0
                                .MontaSet(crEnumModoBusca.cr1ModoExclusivo)
                                Select Case .Condicao1
                                    'Todos
                                    Case 0
                                        Str1 = "LOTACAO"
                                        'Igual a
                                    Case 1
                                        Str1 = "LOTACAO WHERE lotCodEmpresa = '" & Replace(.Opcao1, "'", "''") & "'"
                                        'Maior que
                                    Case 2
                                        Str1 = "LOTACAO WHERE lotCodEmpresa > '" & Replace(.Opcao1, "'", "''") & "'"
                                        'Menor  que
                                    Case 3
                                        Str1 = "LOTACAO WHERE lotCodEmpresa < '" & Replace(.Opcao1, "'", "''") & "'"
                                        'Maior ou igual a
                                    Case 4
                                        Str1 = "LOTACAO WHERE lotCodEmpresa >= '" & Replace(.Opcao1, "'", "''") & "'"
                                        'Menor ou igual a
                                    Case 5
                                        Str1 = "LOTACAO WHERE lotCodEmpresa <= '" & Replace(.Opcao1, "'", "''") & "'"
                                        ',Diferente
                                    Case 6
                                        Str1 = "LOTACAO WHERE lotCodEmpresa <> '" & Replace(.Opcao1, "'", "''") & "'"
                                End Select
                                Select Case .Condicao2
                                    Case 2
                                        Str1 = Str1 & " AND lotCodEmpresa < '" & Replace(.Opcao2, "'", "''") & "'"
                                    Case 4
                                        Str1 = Str1 & " AND lotCodEmpresa <= '" & Replace(.Opcao2, "'", "''") & "'"
                                End Select
                                PL1.Sql = Str1
                            End With
                        End If
                    Case 3
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Cargos"
                        PL1.TituloCol1 = "Empresa"
                        PL1.TituloCol2 = "Cargo"
                        PL1.TituloCol3 = "Denominação do Cargo"
                        PL1.Campo1 = "CodEmpresa"
                        PL1.Campo2 = "CodCargo"
                        PL1.Campo3 = "Denominacao"
                        PL1.Sql = "CES_CARGO"
                        PL1.SqlOrdAlfa = "ORDER BY CodEmpresa ASC, Denominacao ASC"
                        PL1.SqlOrdCod = "ORDER BY CodEmpresa ASC, CodCargo ASC"
                        ' Same rule for CES_CARGO, gated by P_EmpCargo.
                        If CR77Lib.P_EmpCargo <> "000" Then

                            With oPesqAdm
                                .TpPesq = 1
                                .Campo = 0
                                .MontaSet(crEnumModoBusca.cr1ModoExclusivo)
                                Select Case .Condicao1
                                    'Todos
                                    Case 0
                                        Str1 = "CES_CARGO"
                                        'Igual a
                                    Case 1
                                        Str1 = "CES_CARGO WHERE CodEmpresa = '" & Replace(.Opcao1, "'", "''") & "'"
                                        'Maior que
                                    Case 2
                                        Str1 = "CES_CARGO WHERE CodEmpresa > '" & Replace(.Opcao1, "'", "''") & "'"
                                        'Menor  que
                                    Case 3
                                        Str1 = "CES_CARGO WHERE CodEmpresa < '" & Replace(.Opcao1, "'", "''") & "'"
                                        'Maior ou igual a
                                    Case 4
                                        Str1 = "CES_CARGO WHERE CodEmpresa >= '" & Replace(.Opcao1, "'", "''") & "'"
                                        'Menor ou igual a
                                    Case 5
                                        Str1 = "CES_CARGO WHERE CodEmpresa <= '" & Replace(.Opcao1, "'", "''") & "'"
                                        ',Diferente
                                    Case 6
                                        Str1 = "CES_CARGO WHERE CodEmpresa <> '" & Replace(.Opcao1, "'", "''") & "'"
                                End Select
                                Select Case .Condicao2
                                    Case 2
                                        Str1 = Str1 & " AND CodEmpresa < '" & Replace(.Opcao2, "'", "''") & "'"
                                    Case 4
                                        Str1 = Str1 & " AND CodEmpresa <= '" & Replace(.Opcao2, "'", "''") & "'"
                                End Select
                                PL1.Sql = Str1
                            End With
                        End If
                    ' Fields 4 and 9 to 12 open fixed lookup tables. Fields with no case here,
                    ' such as dates, CPF or name, leave Titulo and Sql unchanged.
                    Case 4
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Tipo Pessoa"
                        PL1.Sql = "TIPO_PESSOA"
                    Case 9
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Grau de Instrução"
                        PL1.Sql = "GRAUINST"
                    Case 10
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Estado Civil"
                        PL1.Sql = "ESTCIVIL"
                    Case 11
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Tipo Contrato"
                        PL1.Sql = "TIPCONTR"
                    Case 12
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Lotes de Informação"
                        PL1.Campo1 = "liaCodLote"
                        PL1.Campo2 = "liaDenomLote"
                        PL1.Sql = "LOTE_INFO_ADM"
                        PL1.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
                        PL1.SqlOrdCod = "ORDER BY liaCodLote ASC"
                    ' Parecer Médico values come from PARECMED, optionally limited by a comma list
                    ' returned from CR_fGetOpcaoModulo. For example, "A,B," loses its trailing
                    ' comma and becomes "'A','B'", giving "PARECMED  WHERE cadCodDetAssunto in
                    ' ('A','B' )". An empty list leaves the full table. The chosen value later
                    ' becomes lsCodOrd, where only "1" means "Apto".
                    Case 15
                        PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                        PL1.Titulo = "Parecer Médico"
                        Str1 = "PARECMED "
                        PL1.Sql = Str1
                        lsPr = ""
                        CR77Lib.oFAD.CR_fGetOpcaoModulo(7, 6, lsPr)
                        If lsPr <> "" Then
                            If Strings.Right(lsPr, 1) = "," Then lsPr = Mid(lsPr, 1, VB6Methods.Len6(lsPr) - 1)
                            lsFind = ","
                            lsReplace = "','"
                            lsPr = Replace(lsPr, lsFind, lsReplace)
                            lsPr = "'" & lsPr & "'"
                            Str1 = Str1 & " WHERE cadCodDetAssunto in ("
                            PL1.Sql = Str1 & lsPr & " )"
                        End If
                End Select
            ' Index 2 ignores iCampo and always lists LOTE_INFO_ADM.
            Case 2
                PL1.Tipo = CRPLst80.crEnumTipoPickList.cr0PickList_Lista
                PL1.Titulo = "Lote de Informações"
                PL1.Sql = "LOTE_INFO_ADM"

        End Select

        ' Ativa runs only after every property for the chosen case has been set.
        PL1.Ativa()

        ' Resets the hourglass cursor set at the start.
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

    End Sub
End Class
