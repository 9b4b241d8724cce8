' Handles the toolbar of a selection-process registration form: exit, include, delete, save,
' cancel and print, all dispatched from one click handler on the button key. INCLUI clears the
' screen and sets iModoEdicao to 1. When codes are numeric, it proposes the next code from a scan
' of oProcSel, and under CST0049 it saves a blank record at once. SALVA validates the fields in
' order, copies them into oProcSel and calls Salva. The save and delete branches then click Cancel
' through CR_ClicaBotao, so CANCELA is the common reset path: it clears the form, restores the
' toolbar and reloads the list. sLimpaTela sets lfLoading while it clears, so txRequisitos_Change
' leaves the toolbar alone.
Imports VB = Microsoft.VisualBasic
Imports VBLibrary

Partial Friend Class f76ProcSelCadastroNew
    Inherits VBLibrary.VB6Form

#Region " Code Amarração "
    ' Tela de Cadastramento/Edição de Processos Seletivos
    '----- Perfil de Usuario

    ' 1 - Incluir
    ' 2 - Editar

#End Region

    ''' <summary>
    ''' Each branch either exits early after a failed check or falls through to L8, which restores
    ''' the mouse pointer. Any runtime error jumps to L9, which shows the error and resumes at L8,
    ''' so the pointer is reset even when printing fails.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L9

        ' sDataFim carries the end date into the record and stays empty when the end field is
        ' blank; sFiltro holds the report selection formula.
        Dim sDataFim, sFiltro As String
        ' Inclusive length in days of the start-to-end period, used only to bound txDiasLimite.
        Dim iDifDataFim As Integer

        sDataFim = ""
        sFiltro = ""
        ' DESVIO DE ACORDO COM O BOTÃO PRESSIONADO 
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, PRIV_INCLUSAO, 0) Then
                    Exit Sub
                End If
                ' The screen must be cleared first, because sLimpaTela sets both combos to -1; the
                ' default selections on the next lines would otherwise be erased.
                sLimpaTela()

                cbSituacao.ListIndex = 0
                cbTipoProcSeletivo.ListIndex = 0

                frEdicao.Enabled = True
                frEdicao.Caption = "Inclusão"
                ' iModoEdicao = 1 marks an insertion. Salva receives it, the audit text uses it to
                ' pick "Inclui", and CANCELA uses it to decide whether to delete the placeholder
                ' record.
                iModoEdicao = 1
                CRTBAR1.CR_SetBarra("2022102")


                If CodProcSeletivoNumerico Then
                    Dim MaiorProcSelecionado As Integer

                    MaiorProcSelecionado = 0

                    ' Opens the full set with an empty company and filial 0, then reads until
                    ' Retorno is nonzero, keeping the code of the last record read. If the last
                    ' code read is 17, the field gets 18; with no records the proposal is 1.
                    ' DoEvents6 keeps the form responsive during the scan.
                    With oProcSel
                        .CodEmpresa = ""
                        .ProcSeletivoNumerico = 1
                        .TotalSet = True
                        .Status = 0
                        .NroFilial = 0
                        .MontaSet()
                        While .Retorno = 0
                            MaiorProcSelecionado = CInt(.CodProcSeletivo)
                            .LeProximo()
                            VB6Methods.DoEvents6()
                        End While
                    End With

                    txCdProcesso.Text = CStr(MaiorProcSelecionado + 1)

                    ' Under CST0049 a blank record with the proposed code is written immediately
                    ' with Salva(1), reserving the code. SALVA later updates it with Salva(2), and
                    ' CANCELA deletes it if the user gives up.
                    If HSIS.CustomID = "CST0049" Then
                        With oProcSel
                            .CodEmpresa = lsCodEmpresa
                            .CodProcSeletivo = txCdProcesso.Text
                            .Denominacao = ""
                            .DataInicio = ""
                            .DataEncerramento = ""
                            .TipoProcSeletivo = 0
                            .DiasLimite = 0
                            .NroFilial = 0
                            .CodLotacao = ""
                            .CodCargo = ""
                            .Status = 0
                            .Observacao1 = ""
                            .Observacao2 = ""
                            .Observacao3 = ""
                            .Observacao4 = ""
                            .Observacao5 = ""
                            .Observacao6 = ""
                            .Observacao7 = ""
                            .Observacao8 = ""
                            .Observacao9 = ""
                            .Observacao10 = ""
                            .CodRequisitante = 0
                            .Periodo = 0
                            .TipoSalario = ""
                            .Salario = 0
                            .CodHorario = ""
                            .VagasAdmitidas = 0
                            .CandProcesso = 0
                            .QtdeDisponivel = 0
                            .CandPreAdm = 0
                            .VagasDispCPreAdm = 0
                            .Requisitos = ""
                            .Salva(1)
                            ' A nonzero Retorno means the placeholder was not written. Codes above
                            ' 2 are shown through oErr, while 1 and 2 pass silently.
                            If .Retorno <> 0 Then
                                If .Retorno > 2 Then
                                    Call oErr.CR_Msg(.Retorno, MsgBoxStyle.Critical, "Inclusão")
                                End If
                                ' Zeroed before clicking Cancel so the CANCELA branch does not
                                ' call Exclui for a record that was never created.
                                iModoEdicao = 0
                                CRTBAR1.CR_ClicaBotao(crTBCancela)
                                Exit Sub
                            End If
                        End With
                    End If

                    ' Under CST0049 the reserved code is fixed; otherwise the user may overwrite
                    ' the proposal.
                    If HSIS.CustomID = "CST0049" Then
                        txCdProcesso.Enabled = False
                    Else
                        txCdProcesso.Enabled = True
                        txCdProcesso.SetFocus()
                    End If

                    ' The company, filial and situation selectors stay locked while a numeric-code
                    ' inclusion is open; CANCELA re-enables them.
                    CREMP1.CR_Habilitado = False
                    cbSelFilial.Enabled = False
                    cbSelSituacao.Enabled = False
                Else
                    txCdProcesso.Enabled = True
                    txCdProcesso.SetFocus()
                End If

            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, PRIV_EXCLUSAO, 0) Then
                    Exit Sub
                End If
                ' Any answer other than Yes leaves the record untouched and resets the form
                ' through Cancel.
                If oErr.CR_Msg(12, 292, "Confirmação") <> vbYes Then
                    CRTBAR1.CR_ClicaBotao(crTBCancela)
                    Exit Sub
                End If
                With oProcSel
                    .CodEmpresa = lsCodEmpresa
                    .CodProcSeletivo = txCdProcesso.Text
                    .Exclui()
                    ' Only a successful delete is audited and clears the form; on failure the form
                    ' stays as it is.
                    If .Retorno = 0 Then
                        oAudit.CR_Registra("Processos Seletivos/Exclui/Processo: " & txCdProcesso.Text)
                        CRTBAR1.CR_ClicaBotao(crTBCancela)
                    End If
                End With

            ' Validation stops at the first failing field and focuses it. Blank numeric fields are
            ' written back as 0 so that the CShort and CDbl conversions below always receive a
            ' number.
            Case "SALVA"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, PRIV_INCLUSAO, 0) Then
                    Exit Sub
                End If
                '---- Verifica os Campos Obrigatórios
                If txCdProcesso.Text = "" Then
                    Call oErr.CR_Msg(13, MsgBoxStyle.Critical, "Crítica")
                    txCdProcesso.SetFocus()
                    Exit Sub
                End If

                If txNomeProcesso.Text = "" Then
                    Call oErr.CR_Msg(14, MsgBoxStyle.Critical, "Crítica")
                    txNomeProcesso.SetFocus()
                    Exit Sub
                End If

                If Not VB6Methods.IsDate6(txeDataInicio.FormattedText) Then
                    Call oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                    txeDataInicio.SetFocus()
                    Exit Sub
                End If

                If Trim(txDiasLimite.Text) = "" Then
                    ' Assigning 0 to Text stores the string "0".
                    txDiasLimite.Text = 0
                End If

                If Not VB6Methods.IsNumeric6(txDiasLimite.Text) Then
                    Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                    txDiasLimite.SetFocus()
                    Exit Sub
                End If

                ' Only a masked field with content is checked; a blank limit date is allowed and
                ' is saved as an empty DataLimite.
                If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataLimite)) <> "" Then
                    If Not VB6Methods.IsDate6(txeDataLimite.FormattedText) Then
                        Call oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                        txeDataLimite.SetFocus()
                        Exit Sub
                    End If
                End If

                If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataFim)) <> "" Then
                    If Not VB6Methods.IsDate6(txeDataFim.FormattedText) Then
                        Call oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                        txeDataFim.SetFocus()
                        Exit Sub
                    End If
                    sDataFim = txeDataFim.FormattedText
                Else
                    sDataFim = ""
                End If

                ' DateDiff in days from start to end is negative when the end is earlier. For
                ' example, start 10/03 and end 05/03 give -5, which is rejected.
                If VB6Methods.IsDate6(txeDataFim.FormattedText) Then
                    If VB6VariantMethods.DateDiff6("d", txeDataInicio.FormattedText, txeDataFim.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                        VB6Methods.MsgBox6("A data de início é superior à data de término!", MsgBoxStyle.Critical, "Crítica")
                        txDiasLimite.SetFocus()
                        Exit Sub
                    End If
                End If

                If VB6Methods.IsDate6(txeDataLimite.FormattedText) Then
                    If VB6VariantMethods.DateDiff6("d", txeDataInicio.FormattedText, txeDataLimite.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                        VB6Methods.MsgBox6("A data limite é inferior à data de início!", MsgBoxStyle.Critical, "Crítica")
                        txDiasLimite.SetFocus()
                        Exit Sub
                    End If
                End If
                ' With both dates present, the limit may not fall after the end. With only an end
                ' date and a nonzero day limit, the limit may not exceed the inclusive period. For
                ' example, start 01/03 and end 10/03 give 9 + 1 = 10 days, so 12 is rejected and
                ' 10 is accepted.
                If VB6Methods.IsDate6(txeDataFim.FormattedText) And VB6Methods.IsDate6(txeDataLimite.FormattedText) Then
                    If VB6VariantMethods.DateDiff6("d", txeDataLimite.FormattedText, txeDataFim.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                        VB6Methods.MsgBox6("A data limite é superior à data de início!", MsgBoxStyle.Critical, "Crítica")
                        txDiasLimite.SetFocus()
                        Exit Sub
                    End If
                ElseIf VB6Methods.IsDate6(txeDataFim.FormattedText) And Val(txDiasLimite.Text) <> 0 Then
                    iDifDataFim = VB6VariantMethods.DateDiff6("d", txeDataInicio.FormattedText, txeDataFim.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
                    If Val(txDiasLimite.Text) > iDifDataFim Then
                        VB6Methods.MsgBox6("Nro. de Dias Limite para Inscrição está incompatível com o período do processo seletivo (" & iDifDataFim & ").", MsgBoxStyle.Critical, "Crítica")
                        txDiasLimite.SetFocus()
                        Exit Sub
                    End If
                End If

                If Trim(txTotalVagas.Text) = "" Then
                    txTotalVagas.Text = 0
                End If

                If Not VB6Methods.IsNumeric6(txTotalVagas.Text) Then
                    Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                    txTotalVagas.SetFocus()
                    Exit Sub
                End If

                ' CST0049 additionally requires filial, lotação and cargo. Focus goes to picker
                ' buttons cmdPlst(0) and cmdPlst(3), where those codes are chosen.
                If HSIS.CustomID = "CST0049" Then
                    If cbFilial.Text = "" Then
                        Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                        cbFilial.SetFocus()
                        Exit Sub
                    End If

                    If Trim(txCodLotacao.Text) = "" Then
                        Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                        cmdPlst(0).SetFocus()
                        Exit Sub
                    End If

                    If Trim(txCodCargo.Text) = "" Then
                        Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                        cmdPlst(3).SetFocus()
                        Exit Sub
                    End If
                End If

                ' One of the two period options is mandatory; sLimpaTela clears both, so the user
                ' must pick one. The form switches to tab 1 so the options are visible.
                If opPerVaga(0).Value = False And opPerVaga(1).Value = False Then
                    VB6Methods.MsgBox6("Informe o período da vaga!", MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 1
                    Exit Sub
                End If

                ' An empty salary becomes 0 so that CDbl below succeeds.
                If txSalario.Text <> "" Then
                    If Not VB6Methods.IsNumeric6(txSalario.Text) Then
                        Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                        SSTab1.Tab = 1
                        txSalario.SetFocus()
                        Exit Sub
                    End If
                Else
                    txSalario.Text = 0
                End If

                ' These counters live on tab 2, which is shown before focusing the failing box.
                If Trim(txVagasAdmitidas.Text) = "" Then
                    txVagasAdmitidas.Text = 0
                End If

                If Not VB6Methods.IsNumeric6(txVagasAdmitidas.Text) Then
                    Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 2
                    txVagasAdmitidas.SetFocus()
                    Exit Sub
                End If

                If Trim(txCandProcesso.Text) = "" Then
                    txCandProcesso.Text = 0
                End If

                If Not VB6Methods.IsNumeric6(txCandProcesso.Text) Then
                    Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 2
                    txCandProcesso.SetFocus()
                    Exit Sub
                End If

                If Trim(txQtdeDisponivel.Text) = "" Then
                    txQtdeDisponivel.Text = 0
                End If

                If Not VB6Methods.IsNumeric6(txQtdeDisponivel.Text) Then
                    Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 2
                    txQtdeDisponivel.SetFocus()
                    Exit Sub
                End If

                If Trim(txCandPreAdm.Text) = "" Then
                    txCandPreAdm.Text = 0
                End If

                If Not VB6Methods.IsNumeric6(txCandPreAdm.Text) Then
                    Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 2
                    txCandPreAdm.SetFocus()
                    Exit Sub
                End If

                If Trim(txVagasDispCPreAdm.Text) = "" Then
                    txVagasDispCPreAdm.Text = 0
                End If

                If Not VB6Methods.IsNumeric6(txVagasDispCPreAdm.Text) Then
                    Call oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 2
                    txVagasDispCPreAdm.SetFocus()
                    Exit Sub
                End If

                With oProcSel
                    .CodEmpresa = lsCodEmpresa
                    .CodProcSeletivo = txCdProcesso.Text
                    .Denominacao = txNomeProcesso.Text
                    .DataInicio = txeDataInicio.FormattedText
                    .DataEncerramento = sDataFim
                    .TipoProcSeletivo = cbTipoProcSeletivo.ListIndex

                    ' CShort rounds a fractional value and raises an overflow outside
                    ' -32768..32767; the overflow lands in the L9 handler.
                    .DiasLimite = CShort(txDiasLimite.Text)
                    .TotalVagas = CShort(txTotalVagas.Text)
                    ' The filial number comes from the ItemData of the selected item; a blank
                    ' combo stores 0.
                    If cbFilial.Text <> "" Then
                        .NroFilial = Me.cbFilial.ItemData(Me.cbFilial.ListIndex)
                    Else
                        .NroFilial = 0
                    End If

                    .CodLotacao = txCodLotacao.Text
                    .CodCargo = txCodCargo.Text
                    ' Status and type are stored as list indices, so the order of the combo items
                    ' must match the stored codes.
                    .Status = cbSituacao.ListIndex

                    ' The observation is split into ten 250-character pieces starting at 1, 251,
                    ' …, 2251. Mid past the end returns "", so a 600-character text fills pieces
                    ' 1-3 with 250, 250 and 100 characters and leaves the rest empty; text beyond
                    ' 2500 characters is not stored.
                    .Observacao1 = VB.Left(txObservacao.Text, 250)
                    .Observacao2 = Mid(txObservacao.Text, 251, 250)
                    .Observacao3 = Mid(txObservacao.Text, 501, 250)
                    .Observacao4 = Mid(txObservacao.Text, 751, 250)
                    .Observacao5 = Mid(txObservacao.Text, 1001, 250)
                    .Observacao6 = Mid(txObservacao.Text, 1251, 250)
                    .Observacao7 = Mid(txObservacao.Text, 1501, 250)
                    .Observacao8 = Mid(txObservacao.Text, 1751, 250)
                    .Observacao9 = Mid(txObservacao.Text, 2001, 250)
                    .Observacao10 = Mid(txObservacao.Text, 2251, 250)

                    If VB6Methods.IsDate6(txeDataLimite.FormattedText) Then
                        .DataLimite = txeDataLimite.FormattedText
                    Else
                        .DataLimite = ""
                    End If

                    ' lCodPessoa is the selected requester; sLimpaTela resets it to 0.
                    .CodRequisitante = lCodPessoa
                    ' Option 0 maps to period 1 and option 1 to period 2; 0 cannot occur after the
                    ' check above.
                    If opPerVaga(0).Value Then
                        .Periodo = 1
                    ElseIf opPerVaga(1).Value Then
                        .Periodo = 2
                    Else
                        .Periodo = 0
                    End If

                    .TipoSalario = txTipoSalario.Text
                    .Salario = CDbl(txSalario.Text)
                    .CodHorario = txCodHorario.Text
                    .VagasAdmitidas = CShort(txVagasAdmitidas.Text)
                    .CandProcesso = CShort(txCandProcesso.Text)

                    .QtdeDisponivel = CShort(txQtdeDisponivel.Text)
                    .CandPreAdm = CShort(txCandPreAdm.Text)
                    .VagasDispCPreAdm = CShort(txVagasDispCPreAdm.Text)
                    .CodPessoaConsResp = Me.lCodPessoaConsResp
                    .Requisitos = ""
                    ' Requisitos is filled only when the pslRequisitos column exists in
                    ' RES_PROC_SELETIVO; If(..., "") turns a Nothing text into an empty string.
                    If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then
                        .Requisitos = If(txRequisitos.Text, "")
                    End If
                    ' With numeric codes under CST0049 the record already exists from INCLUI, so
                    ' it is always saved with mode 2, while the audit still reads iModoEdicao.
                    If CodProcSeletivoNumerico And HSIS.CustomID = "CST0049" Then
                        .Salva(2)
                    Else
                        .Salva(iModoEdicao)
                    End If
                    If .Retorno = 0 Then
                        ' The audited code is read from S_ZenbeTra.P_pslCodProcesso, not from the
                        ' text box.
                        oAudit.CR_Registra("Processos Seletivos/" & If(iModoEdicao = 1, "Inclui", "Edita") & "/Processo: " & S_ZenbeTra.P_pslCodProcesso)

                        ' Must be zeroed before clicking Cancel; otherwise the CANCELA branch
                        ' would delete the record just saved under CST0049.
                        iModoEdicao = 0

                        CRTBAR1.CR_ClicaBotao(crTBCancela)

                    ' Return codes 1 and 2 are not shown, and the form stays in edit mode for
                    ' correction.
                    ElseIf .Retorno > 2 Then
                        Call oErr.CR_Msg(.Retorno, MsgBoxStyle.Critical, "Inclusão")
                    End If
                End With
            ' Besides the user's click, SALVA, EXCLUI, a failed placeholder and a declined delete
            ' also reach this branch through CR_ClicaBotao.
            Case "CANCELA"
                If HSIS.CustomID = "CST0049" Then
                    If CodProcSeletivoNumerico Then
                        'Exclusão do vazio caso tenha sido criado
                        If iModoEdicao = 1 Then
                            With oProcSel
                                .CodEmpresa = lsCodEmpresa
                                .CodProcSeletivo = txCdProcesso.Text
                                .Exclui()
                            End With
                        End If
                    End If
                End If

                ' Resets the form to browse mode: the toolbar layout depends on CustomID, editing
                ' is disabled, the list is reloaded by sCarregaProcessos and the selectors are
                ' re-enabled.
                sLimpaTela()
                If HSIS.CustomID = "CST0049" Then
                    CRTBAR1.CR_SetBarra("2022202")
                Else
                    CRTBAR1.CR_SetBarra("2022201")
                End If
                frEdicao.Enabled = False
                frEdicao.Caption = "<>"
                sCarregaProcessos()
                iModoEdicao = 0
                CREMP1.CR_Habilitado = True
                cbSelFilial.Enabled = True
                cbSelSituacao.Enabled = True

            Case "IMPRIME"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, PRIV_IMPRESSAO, 0) Then
                    Exit Sub
                End If
                ' Other installations open the f77ProcSeletivoImp form non-modally. Under CST0049
                ' the report is printed directly, filtered to the current company and code; the
                ' hourglass set here is reset at L8.
                If HSIS.CustomID <> "CST0049" Then
                    f77ProcSeletivoImp.Show(0, Nothing)
                Else
                    MousePointer = VBRUN.MousePointerConstants.vbHourglass

                    Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

                    ' Single quotes are doubled so that a value such as O'Brien becomes 'O''Brien'
                    ' and does not end the formula literal early.
                    sFiltro = "{RES_PROC_SELETIVO.pslCodEmpresa} = '" & Replace(lsCodEmpresa, "'", "''") & "' and {RES_PROC_SELETIVO.pslCodProcSeletivo} = '" & Replace(txCdProcesso.Text, "'", "''") & "'"
                    Report1.SelectionFormula = sFiltro

                    Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsprsl", False, 0)

                    ' A False result shows the report's own error code and message.
                    If Report1.Action(1) = False Then
                        Call CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                    End If

                End If

        End Select

' Normal exit path, also reached after an error via Resume L8, so the pointer never stays as an
' hourglass.
L8:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L9:
        ' Shows the runtime error number and description, then resumes at L8.
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
        Resume L8
        Resume

    End Sub


    ''' <summary>
    ''' Editing the requirements switches the toolbar to the layout "2221102". lfLoading suppresses
    ''' this while sLimpaTela clears the box.
    ''' </summary>
    Private Sub txRequisitos_Change() Handles txRequisitos.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If
    End Sub


    ''' <summary>
    ''' Sets lfLoading for the whole reset so change handlers ignore the programmatic edits, and
    ''' leaves the code box disabled; INCLUI re-enables it when the code may be typed.
    ''' </summary>
    Private Sub sLimpaTela()
        lfLoading = True
        txCdProcesso.Enabled = False
        txCdProcesso.Text = ""
        txNomeProcesso.Text = ""
        txeDataInicio.Text = ""
        txeDataFim.Text = ""
        cbSituacao.ListIndex = -1
        cbTipoProcSeletivo.ListIndex = -1

        ' The first limit option is restored as the default.
        opLimite(0).Value = True
        txDiasLimite.Text = ""
        txTotalVagas.Text = ""
        txeDataLimite.Text = ""
        cbFilial.ListIndex = -1
        txCodLotacao.Text = ""
        lblNomeLotacao.Caption = ""
        txCodCargo.Text = ""
        lblNomeCargo.Caption = ""
        txObservacao.Text = ""
        txMatrRequisitante.Text = ""
        lblNomeRequisitante.Caption = ""
        lCodPessoa = 0

        ' Both period options are cleared, so SALVA refuses to save until the user picks one.
        opPerVaga(0).Value = False
        opPerVaga(1).Value = False
        txTipoSalario.Text = ""
        lblTipoSalario.Caption = ""
        txSalario.Text = ""
        txCodHorario.Text = ""
        lblNomeHorario.Caption = ""
        txVagasAdmitidas.Text = ""
        txCandProcesso.Text = ""
        txQtdeDisponivel.Text = ""
        txCandPreAdm.Text = ""
        txVagasDispCPreAdm.Text = ""
        txtConsultorResponsavel.Text = ""
        lblConsultorResponsavel.Caption = ""
        txRequisitos.Text = ""
        lfLoading = False
    End Sub

End Class
