' Checks the filters chosen on the form and turns them into a report selection formula. It then
' prints or exports the report picked by optRel. Date fields are checked first. Next, the selected
' items in each visible list tab are packed into comma-separated strings, and a Save dialog asks
' for a file name when needed. The formula, break type and option flags are sent to Report1. Each
' chosen optRel block then sets its title and report file and runs it, and option 5 also rewrites
' the exported text file. Every exit, including errors through Trata_Erro, passes through
' TrataFim, which closes files and restores the mouse pointer.
Imports VB = Microsoft.VisualBasic
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6FileMethods
Imports VBLibrary.VB6VariantMethods
Imports CRLib80.CRBiblioteca

Partial Class f77RelatProcSeletivo
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Steps run in a fixed order: validate the dates, collect the list selections, get a file
    ''' name, build sSelFrm, set the formulas, then run the report. Any validation failure jumps to
    ''' TrataFim before the pointer changes or the report is touched.
    ''' </summary>
    Private Sub sImprime()
        Dim RdoAux As ADODB.Recordset
        On Error GoTo Trata_Erro

        Dim iCont As Short
        Dim iLen As Short
        Dim iResult As Short
        Dim iPos As Short
        ' Each of these strings ends up as the contents of a report "IN [...]" clause. An empty
        ' string means that field is not filtered at all.
        Dim sEmpresas As String = ""
        Dim sFiliais As String = ""
        Dim sLotacoes As String = ""
        Dim sCargos As String = ""
        Dim sGrpCargos As String = ""
        Dim sRequisitantes As String = ""
        Dim sProcSeletivo As String = ""
        Dim sSitCandidato As String = ""
        Dim sTipoPessoa As String = ""
        Dim sGrpCurso As String = ""
        Dim sSelFrmAux As String = ""
        Dim sSelFrm As String = ""
        Dim sTitulo As String = ""
        Dim sNomeArqDst As String = ""
        ' File numbers stay 0 unless option 5 opens its files, so TrataFim can tell whether there
        ' is anything to close.
        Dim iArqOrigem As Short
        Dim iArqDestino As Short
        Dim sLinha As String = ""

        ' Index 0 of the date fields filters pslDataInicio and index 1 filters
        ' pslDataEncerramento. A blank field is allowed; only a filled field must parse as a date.
        ' On failure a critical message is shown, focus moves to the bad field and the routine
        ' ends.
        If GetTextBoxValue(mskDataIni(0)) <> "" Then
            If Not IsDate6(mskDataIni(0).FormattedText) Then
                iResult = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                mskDataIni(0).SetFocus()
                GoTo TrataFim
            End If
        End If

        If GetTextBoxValue(mskDataFim(0)) <> "" Then
            If Not IsDate6(mskDataFim(0).FormattedText) Then
                iResult = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                mskDataFim(0).SetFocus()
                GoTo TrataFim
            End If
        End If

        ' Checar se intervalo de datas possui criterio válido
        If GetTextBoxValue(mskDataIni(0)) <> "" And GetTextBoxValue(mskDataFim(0)) <> "" Then
            ' This rejects a range whose end falls before its start. It runs when both fields are
            ' filled.
            If DateDiff6("d", mskDataIni(0).FormattedText, mskDataFim(0).FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                iResult = CR77Lib.oErr.CR_Msg(238, MsgBoxStyle.Critical, "Crítica")
                mskDataIni(0).SetFocus()
                GoTo TrataFim
            End If
        End If

        If GetTextBoxValue(mskDataIni(1)) <> "" Then
            If Not IsDate6(mskDataIni(1).FormattedText) Then
                iResult = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                mskDataIni(1).SetFocus()
                GoTo TrataFim
            End If
        End If

        If GetTextBoxValue(mskDataFim(1)) <> "" Then
            If Not IsDate6(mskDataFim(1).FormattedText) Then
                iResult = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                mskDataFim(1).SetFocus()
                GoTo TrataFim
            End If
        End If

        ' Checar se intervalo de datas possui criterio válido
        If GetTextBoxValue(mskDataIni(1)) <> "" And GetTextBoxValue(mskDataFim(1)) <> "" Then
            ' Same order check for the second range. A start on day 10 and an end on day 5 of the
            ' same month gives -5 and is rejected. Equal dates give 0 and pass.
            If DateDiff6("d", mskDataIni(1).FormattedText, mskDataFim(1).FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                iResult = CR77Lib.oErr.CR_Msg(238, MsgBoxStyle.Critical, "Crítica")
                mskDataIni(1).SetFocus()
                GoTo TrataFim
            End If
        End If

        '*** CHECA EMPRESAS ****
        If lstDados(0).SelCount > 0 Then
            ' Each selected company contributes its first three characters, trimmed and
            ' single-quoted. For example, an item "AB1 Name" adds 'AB1', and the string grows as
            ' 'AB1','AB2',.
            For iCont = 0 To lstDados(0).ListCount - 1
                If lstDados(0).Selected(iCont) Then
                    sEmpresas = sEmpresas & "'" & Trim(VB.Left(lstDados(0).List(iCont), 3)) & "',"
                End If
            Next
            ' Drops the trailing comma. For example, "'AB1','AB2'," becomes "'AB1','AB2'". This is
            ' safe here because SelCount > 0 guarantees at least one entry.
            sEmpresas = VB.Left(sEmpresas, Len6(sEmpresas) - 1)
        Else
            ' A company is mandatory. With none selected, the first tab is brought forward and
            ' nothing is printed, so sSelFrm always starts with a company filter.
            MsgBox6("Selecione a Empresa!", MsgBoxStyle.Critical, "Crítica")
            SSTab1.Tab = 0
            lstDados(0).SetFocus()
            GoTo TrataFim
        End If

        If SSTab1.TabVisible(1) Then
            ' Filiais
            If lstDados(1).SelCount > 0 Then
                For iCont = 0 To lstDados(1).ListCount - 1
                    If lstDados(1).Selected(iCont) Then
                        ' The branch number is read after the first "-", trimmed, cut to four
                        ' characters and passed through Val. For example, "01 - 12 Name" gives "12
                        ' N", which yields 12. Branches go into the list unquoted. If an item has
                        ' no "-", InStr returns 0 and Mid starts at the first character.
                        sFiliais = sFiliais & Val(VB.Left(Trim(Mid(lstDados(1).List(iCont), InStr(1, lstDados(1).List(iCont), "-") + 1, Len6(lstDados(1).List(iCont)))), 4)) & ","
                    End If
                Next
                sFiliais = VB.Left(sFiliais, Len6(sFiliais) - 1)
            Else
                ' With no branch selected and a restriction type of 2 or more, every branch listed
                ' is included. The report is then limited to the branches the list holds instead
                ' of being left unfiltered by branch. An empty list leaves sFiliais empty, hence
                ' the guard before trimming.
                If CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                    For iCont = 0 To lstDados(1).ListCount - 1
                        sFiliais = sFiliais & Val(VB.Left(Trim(Mid(lstDados(1).List(iCont), InStr(1, lstDados(1).List(iCont), "-") + 1, Len6(lstDados(1).List(iCont)))), 4)) & ","
                    Next
                    If sFiliais <> "" Then sFiliais = VB.Left(sFiliais, Len6(sFiliais) - 1)
                End If
            End If
        End If

        '*** CHECA LOTACOES ***
        If SSTab1.TabVisible(2) Then
            If lstDados(2).SelCount > 0 Then
                For iCont = 0 To lstDados(2).ListCount - 1
                    If lstDados(2).Selected(iCont) Then
                        ' Lotação codes use the first 17 characters of the item, trimmed and
                        ' single-quoted.
                        sLotacoes = sLotacoes & "'" & Trim(VB.Left(lstDados(2).List(iCont), 17)) & "',"
                    End If
                Next
                sLotacoes = VB.Left(sLotacoes, Len6(sLotacoes) - 1)
            End If
        End If

        ' Grupo Cargo
        If SSTab1.TabVisible(4) Then
            If lstDados(4).SelCount > 0 Then
                For iCont = 0 To lstDados(4).ListCount - 1
                    If lstDados(4).Selected(iCont) Then
                        ' Group codes use the first two characters of the item. Cargo and curso
                        ' codes below use the first eight, and tipo pessoa the first two.
                        sGrpCargos = sGrpCargos & "'" & Trim(VB.Left(lstDados(4).List(iCont), 2)) & "',"
                    End If
                Next
                sGrpCargos = VB.Left(sGrpCargos, Len6(sGrpCargos) - 1)
            End If
        End If

        ' Cargos
        If SSTab1.TabVisible(5) Then
            If lstDados(5).SelCount > 0 Then
                For iCont = 0 To lstDados(5).ListCount - 1
                    If lstDados(5).Selected(iCont) Then
                        sCargos = sCargos & "'" & Trim(VB.Left(lstDados(5).List(iCont), 8)) & "',"
                    End If
                Next
                sCargos = VB.Left(sCargos, Len6(sCargos) - 1)
            End If
        End If

        If SSTab1.TabVisible(6) Then
            If lstDados(6).SelCount > 0 Then
                For iCont = 0 To lstDados(6).ListCount - 1
                    If lstDados(6).Selected(iCont) Then
                        ' Process numbers are parsed like branches but quoted. For example, "01 -
                        ' 12 Name" adds '12'.
                        sProcSeletivo = sProcSeletivo & "'" & Val(VB.Left(Trim(Mid(lstDados(6).List(iCont), InStr(1, lstDados(6).List(iCont), "-") + 1, Len6(lstDados(6).List(iCont)))), 4)) & "',"
                    End If
                Next
                sProcSeletivo = VB.Left(sProcSeletivo, Len6(sProcSeletivo) - 1)
            End If

            ' 04/08/2009
            If Trim(sProcSeletivo) = "" Then
                ' When the process tab is visible, at least one process must be selected.
                ' Otherwise that tab is shown and the routine stops.
                MsgBox6("Selecione ao menos um Processo Seletivo!", MsgBoxStyle.Critical, "Crítica")
                SSTab1.Tab = 6
                GoTo TrataFim
            End If
        End If

        ' Situação do Candidato
        If SSTab1.TabVisible(7) Then
            If lstDados(7).SelCount > 0 Then
                For iCont = 0 To lstDados(7).ListCount - 1
                    If lstDados(7).Selected(iCont) Then
                        ' The situation filter uses the list position, not the item text.
                        ' Selecting the first and third rows gives "0,2", so the list order must
                        ' match the PCASITUACAO codes.
                        sSitCandidato = sSitCandidato & CStr(iCont) & ","
                    End If
                Next
                sSitCandidato = VB.Left(sSitCandidato, Len6(sSitCandidato) - 1)
            End If
        End If

        ' Requisitantes
        If SSTab1.TabVisible(8) Then
            If lstDados(8).SelCount > 0 Then
                For iCont = 0 To lstDados(8).ListCount - 1
                    If lstDados(8).Selected(iCont) Then
                        ' The requisitante code is the text between the first "(" and the first
                        ' ")". For example, "Name (123)" gives iPos 6 and iLen 10, and Mid takes 3
                        ' characters from position 7, giving 123. Items without both brackets are
                        ' skipped.
                        iPos = InStr(lstDados(8).List(iCont), "(")
                        If iPos <> 0 Then
                            iLen = InStr(lstDados(8).List(iCont), ")")
                            If iLen <> 0 Then
                                sRequisitantes = sRequisitantes & Mid(lstDados(8).List(iCont), iPos + 1, iLen - (iPos + 1)) & ","
                            End If
                        End If
                    End If
                Next
                sRequisitantes = VB.Left(sRequisitantes, Len6(sRequisitantes) - 1)
            End If
        End If

        ' Tipo Pessoa
        If SSTab1.TabVisible(9) Then
            If lstDados(9).SelCount > 0 Then
                For iCont = 0 To lstDados(9).ListCount - 1
                    If lstDados(9).Selected(iCont) Then
                        sTipoPessoa = sTipoPessoa & "'" & Trim(VB.Left(lstDados(9).List(iCont), 2)) & "',"
                    End If
                Next
                sTipoPessoa = VB.Left(sTipoPessoa, Len6(sTipoPessoa) - 1)
            End If
        End If

        ' Curso
        If SSTab1.TabVisible(10) Then
            If lstDados(10).SelCount > 0 Then
                For iCont = 0 To lstDados(10).ListCount - 1
                    If lstDados(10).Selected(iCont) Then
                        sGrpCurso = sGrpCurso & "'" & Trim(VB.Left(lstDados(10).List(iCont), 8)) & "',"
                    End If
                Next
                sGrpCurso = VB.Left(sGrpCurso, Len6(sGrpCurso) - 1)
            End If
        End If

        ' The hourglass is set only after all checks pass, and TrataFim puts the default pointer
        ' back on every exit.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Report1 gets its preview settings from the form caption and logs on with the data source
        ' and credentials of the current connection before any formula is set.
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)
        Call Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        ' 13/03/2011 - Chamado: 1707
        If chkOpcaoRel(1).Value = 1 Or optRel(5).Value = True Then

            ' Only the text-export option and the candidate list ask for a file name. CancelError makes a Cancel in the
            ' dialog raise error 32755, which Trata_Erro sends to TrataFim, so nothing is printed
            ' or exported after a cancel. Action 2 opens the Save dialog.
            With CR77LibConfig.oCmdDialog
                ' The dialog starts in the temporary directory and only offers .txt files.
                .DialogTitle = "Salva como"
                .InitDir = CR77LibLogin.HSIS.DiretorioTemp
                .Filter = "(*.txt)|*.txt"

                ' The suggested file name follows the chosen report option, and the user may
                ' change it.
                If optRel(0).Value = True Then
                    .FileName = "CandRecr.txt"
                ElseIf optRel(1).Value = True Then
                    .FileName = "Vagas.txt"
                ElseIf optRel(2).Value = True Then
                    .FileName = "Reprov.txt"
                ElseIf optRel(3).Value = True Then
                    .FileName = "SolTrein.txt"
                ElseIf optRel(4).Value = True Then
                    .FileName = "SolTreinSoldaE.txt"
                ElseIf optRel(5).Value = True Then
                    .FileName = "RelCandColab.txt"
                End If

                .CancelError = True
                .Action = 2
                ' The chosen path is the export target for options 0 to 4 when exporting, and the
                ' final cleaned file for option 5.
                sNomeArqDst = .FileName
            End With
        End If

        '*** ENVIA FORMULAS PARA REPORT ***
        sSelFrm = "{RES_PROC_SELETIVO.PSLCODEMPRESA} IN [" & sEmpresas & "]"

        ' Each non-empty list is appended with AND. For example, one company and one branch give
        ' {RES_PROC_SELETIVO.PSLCODEMPRESA} IN ['AB1'] AND {RES_PROC_SELETIVO.PSLNROFILIAL} IN
        ' [12].
        If Trim(sFiliais) <> "" Then
            sSelFrm = sSelFrm & " AND "
            sSelFrm = sSelFrm & "{RES_PROC_SELETIVO.PSLNROFILIAL} IN [" & sFiliais & "]"
        End If

        If Trim(sLotacoes) <> "" Then
            sSelFrm = sSelFrm & " AND "
            sSelFrm = sSelFrm & "{RES_PROC_SELETIVO.PSLCODLOTACAO} IN [" & sLotacoes & "]"
        End If

        If Trim(sCargos) <> "" Then
            sSelFrm = sSelFrm & " AND "
            sSelFrm = sSelFrm & "{RES_PROC_SELETIVO.PSLCODCARGO} IN [" & sCargos & "]"
        End If

        If Trim(sGrpCargos) <> "" Then
            sSelFrm = sSelFrm & " AND "
            sSelFrm = sSelFrm & "{PESSOA_PESS.PESTIPOPESSOA} IN [" & sGrpCargos & "]"
        End If

        If Trim(sProcSeletivo) <> "" Then
            sSelFrm = sSelFrm & " AND "
            sSelFrm = sSelFrm & "{RES_PROC_SELETIVO.PSLCODPROCSELETIVO} IN [" & sProcSeletivo & "]"
        End If

        If Trim(sSitCandidato) <> "" Then
            sSelFrm = sSelFrm & " AND "
            sSelFrm = sSelFrm & "{PESSOA_CANDIDATO.PCASITUACAO} IN [" & sSitCandidato & "]"
        End If

        If Trim(sRequisitantes) <> "" Then
            sSelFrm = sSelFrm & " AND "
            sSelFrm = sSelFrm & "{RES_PROC_SELETIVO.PSLCODREQUISITANTE} IN [" & sRequisitantes & "]"
        End If

        If Trim(sGrpCurso) <> "" Then
            sSelFrm = sSelFrm & " AND "
            sSelFrm = sSelFrm & "{TRN_CURSO.CRSCODCURSO} IN [" & sGrpCurso & "]"
        End If

        ' Restricts to candidates whose approved admission date is filled, except on the vacancies
        ' report (optRel(1)), which skips this filter.
        If chkCandPreAdm.Value = 1 And optRel(1).Value = False Then
            sSelFrm = sSelFrm & " AND "
            sSelFrm = sSelFrm & "Not IsNull({PESSOA_CANDIDATO.pcaDataAdmAprovada})"
        End If

        ' Intervalos de Datas
        If IsDate6(mskDataIni(0).FormattedText) And IsDate6(mskDataFim(0).FormattedText) Then
            ' The date is passed to the report as Date(year, month, day) numbers, so the formula
            ' text does not depend on the date format. For example, 5 March 2011 becomes
            ' Date(2011,3,5). The range is added only when both fields hold a valid date.
            sSelFrm = sSelFrm & " and {RES_PROC_SELETIVO.pslDataInicio} In Date(" & Year(CDate(mskDataIni(0).FormattedText)) & "," & Month(CDate(mskDataIni(0).FormattedText)) & "," & Microsoft.VisualBasic.DateAndTime.Day(CDate(mskDataIni(0).FormattedText)) & ")"
            sSelFrm = sSelFrm & " To Date(" & Year(CDate(mskDataFim(0).FormattedText)) & "," & Month(CDate(mskDataFim(0).FormattedText)) & "," & Microsoft.VisualBasic.DateAndTime.Day(CDate(mskDataFim(0).FormattedText)) & ")"
        End If

        ' The closing-date range is added in the same Date(year,month,day) form as the start-date
        ' range above.
        If IsDate6(mskDataIni(1).FormattedText) And IsDate6(mskDataFim(1).FormattedText) Then
            ' This range is added only when both fields hold a valid date.
            sSelFrm = sSelFrm & " and {RES_PROC_SELETIVO.pslDataEncerramento} In Date(" & Year(CDate(mskDataIni(1).FormattedText)) & "," & Month(CDate(mskDataIni(1).FormattedText)) & "," & Microsoft.VisualBasic.DateAndTime.Day(CDate(mskDataIni(1).FormattedText)) & ")"
            sSelFrm = sSelFrm & " To Date(" & Year(CDate(mskDataFim(1).FormattedText)) & "," & Month(CDate(mskDataFim(1).FormattedText)) & "," & Microsoft.VisualBasic.DateAndTime.Day(CDate(mskDataFim(1).FormattedText)) & ")"
        End If

        ' Every report except vacancies (optRel(1)) and option 5 is limited to records flagged as
        ' candidates.
        If optRel(5).Value = False And optRel(1).Value = False Then
            sSelFrm = sSelFrm & " and {PESSOA_PESS.pesCandidato} = 1"
        End If

        ' The position of the chosen break option is passed as QbrTipo. For example, the third
        ' button gives "QbrTipo = 2". With no button set, the formula is not sent.
        For iCont = 0 To optQuebra.Count - 1
            If optQuebra(iCont).Value Then
                Call Report1.SetFormula("QbrTipo = " & CStr(iCont), 1)
            End If
        Next

        ' 13/03/2011 - Chamado: 1707
        Call Report1.SetFormula("OptExportar = " & CStr(chkOpcaoRel(1).Value), 2)
        ' The export and ordering checkboxes reach the report as their numeric values, so the
        ' report itself can react to them.
        Call Report1.SetFormula("OptOrdem = " & CStr(chkOpcaoRel(2).Value), 3)

        '*** IMPRIME RELATÓRIO ***
        If optRel(0).Value Then
            ' The recruited-candidates title shows the closing-date range (index 1) when either
            ' field has text. Otherwise the plain title is used.
            If mskDataIni(1).Text = "" And mskDataFim(1).Text = "" Then
                sTitulo = "Relatório de Candidatos Recrutados"
            Else
                sTitulo = "Relatório de Candidatos Recrutados " & mskDataIni(1).FormattedText & " a " & mskDataFim(1).FormattedText
            End If

            Call Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            ' The recruited report uses the shared formula unchanged.
            sSelFrmAux = sSelFrm
            Report1.SelectionFormula = sSelFrmAux
            ' 13/03/2011 - Chamado: 1707
            If chkOpcaoRel(1).Value = 1 Then
                ' When exporting, output goes to the chosen file as plain text instead of the
                ' printer or preview.
                Report1.Destination = CRRelMgr80.CrExpDestinationType.crETD_DiskFile
                Report1.PrintFileName = sNomeArqDst
                Report1.PrintFormatType = CRRelMgr80.CrExpFormatType.crETF_Text
            End If

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsrecr", False, 0) 'esta depois do SelFrm pra nao bugar na especif do arq p/ exportacao
            If chkOpcaoRel(1).Value = 1 Then
                ' Exporting calls Exporta and printing calls Action(1). A False return shows the
                ' report's own error code and message, and the routine then continues to TrataFim.
                If Not Report1.Exporta(False) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            End If
        End If

        If optRel(1).Value Then
            If mskDataIni(0).Text = "" And mskDataFim(0).Text = "" Then
                sTitulo = "Relatório de Processos Seletivos (Vagas)"
            Else
                ' The vacancies title uses the start-date range (index 0) instead.
                sTitulo = "Relatório de Processos Seletivos (Vagas) " & mskDataIni(0).FormattedText & " a " & mskDataFim(0).FormattedText
            End If
            Call Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            sSelFrmAux = sSelFrm
            Report1.SelectionFormula = sSelFrmAux
            ' 13/03/2011 - Chamado: 1707
            If chkOpcaoRel(1).Value = 1 Then
                Report1.Destination = CRRelMgr80.CrExpDestinationType.crETD_DiskFile
                Report1.PrintFileName = sNomeArqDst
                Report1.PrintFormatType = CRRelMgr80.CrExpFormatType.crETF_Text
            End If

            ' The vacancies report runs with the shared formula; the candidate-flag and
            ' pre-admission filters were left out for it above.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsrlva", False, 0) 'esta depois do SelFrm pra nao bugar na especif do arq p/ exportacao
            ' 13/03/2011 - Chamado: 1707
            If chkOpcaoRel(1).Value = 1 Then
                If Not Report1.Exporta(False) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            End If
        End If

        If optRel(2).Value Then
            sTitulo = "Relatório de Candidatos Reprovados no Período " & mskDataIni(2).FormattedText & " a " & mskDataFim(2).FormattedText
            Call Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            ' This report needs both rejection dates (index 2) and at least one candidate
            ' situation. Either one missing ends the routine before the report runs. A filled
            ' value that CDate cannot convert raises an error handled by Trata_Erro.
            If mskDataIni(2).Text = "" Or mskDataFim(2).Text = "" Then
                MsgBox6("Informe o Intervalo de Data de Reprovação", MsgBoxStyle.Information, "Aviso")
                GoTo TrataFim
            End If
            If Trim(sSitCandidato) = "" Then
                MsgBox6("Selecione ao menos uma Situação do Candidato!", MsgBoxStyle.Critical, "Crítica")
                SSTab1.Tab = 7
                GoTo TrataFim
            End If
            ' The rejection-date range on pchDataSituacao goes into sSelFrmAux only, so sSelFrm
            ' stays unchanged. This range is added for no other report.
            sSelFrmAux = sSelFrm & " AND "
            sSelFrmAux = sSelFrmAux & "{PESSOA_CANDIDATO_HIST_SIT.pchDataSituacao} In Date(" & Year(CDate(mskDataIni(2).FormattedText)) & "," & Month(CDate(mskDataIni(2).FormattedText)) & "," & Microsoft.VisualBasic.DateAndTime.Day(CDate(mskDataIni(2).FormattedText)) & ")"
            sSelFrmAux = sSelFrmAux & " To Date(" & Year(CDate(mskDataFim(2).FormattedText)) & "," & Month(CDate(mskDataFim(2).FormattedText)) & "," & Microsoft.VisualBasic.DateAndTime.Day(CDate(mskDataFim(2).FormattedText)) & ")"
            Report1.SelectionFormula = sSelFrmAux
            ' 13/03/2011 - Chamado: 1707
            If chkOpcaoRel(1).Value = 1 Then
                Report1.Destination = CRRelMgr80.CrExpDestinationType.crETD_DiskFile
                Report1.PrintFileName = sNomeArqDst
                Report1.PrintFormatType = CRRelMgr80.CrExpFormatType.crETF_Text
            End If
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsrepr", False, 0) 'esta depois do SelFrm pra nao bugar na especif do arq p/ exportacao
            ' 13/03/2011 - Chamado: 1707
            If chkOpcaoRel(1).Value = 1 Then
                If Not Report1.Exporta(False) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            End If
        End If

        If optRel(3).Value Then
            ' For this report and the next one, the index-2 dates only change the title; they are
            ' not added to the formula.
            If mskDataIni(2).Text = "" Or mskDataFim(2).Text = "" Then
                sTitulo = "Relatório de Solicitação de Treinamentos"
            Else
                sTitulo = "Relatório de Solicitação de Treinamentos no Período " & mskDataIni(2).FormattedText & " a " & mskDataFim(2).FormattedText
            End If
            Call Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            sSelFrmAux = sSelFrm
            Report1.SelectionFormula = sSelFrmAux
            ' 13/03/2011 - Chamado: 1707
            If chkOpcaoRel(1).Value = 1 Then
                Report1.Destination = CRRelMgr80.CrExpDestinationType.crETD_DiskFile
                Report1.PrintFileName = sNomeArqDst
                Report1.PrintFormatType = CRRelMgr80.CrExpFormatType.crETF_Text
            End If

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rssotr", False, 0) 'esta depois do SelFrm pra nao bugar na especif do arq p/ exportacao
            ' 13/03/2011 - Chamado: 1707
            If chkOpcaoRel(1).Value = 1 Then
                If Not Report1.Exporta(False) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            End If
        End If

        If optRel(4).Value Then
            If mskDataIni(2).Text = "" Or mskDataFim(2).Text = "" Then
                sTitulo = "Relatório de Solic. Treinamento Solda Elétrica"
            Else
                sTitulo = "Relatório de Solic. Treinamento Solda Elétrica no Período " & mskDataIni(2).FormattedText & " a " & mskDataFim(2).FormattedText
            End If
            Call Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            ' This report adds a fixed filter on crsTreinamento to the shared formula.
            sSelFrmAux = sSelFrm & " AND {TRN_CURSO.crsTreinamento} = 4"
            Report1.SelectionFormula = sSelFrmAux
            ' 13/03/2011 - Chamado: 1707
            If chkOpcaoRel(1).Value = 1 Then
                Report1.Destination = CRRelMgr80.CrExpDestinationType.crETD_DiskFile
                Report1.PrintFileName = sNomeArqDst
                Report1.PrintFormatType = CRRelMgr80.CrExpFormatType.crETF_Text
            End If

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsstre", False, 0) 'esta depois do SelFrm pra nao bugar na especif do arq p/ exportacao
            ' 13/03/2011 - Chamado: 1707
            If chkOpcaoRel(1).Value = 1 Then
                If Not Report1.Exporta(False) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                End If
            End If
        End If

        ' 14/03/2011 - Chamado 1707
        '   Relatório utilizado pelos colaboradores de Limeira para enviar para o
        '   portal DOC
        If optRel(5).Value = True Then

            ' Option 5 always exports; it never prints. It writes column-spaced text to a fixed
            ' temporary file first, and sNomeArqDst receives the cleaned copy.
            sSelFrmAux = sSelFrm
            Report1.SelectionFormula = sSelFrmAux
            Report1.Destination = CRRelMgr80.CrExpDestinationType.crETD_DiskFile
            Report1.PrintFormatType = CRRelMgr80.CrExpFormatType.crETF_ColumSpacedText

            ' Gerando arquivo temporário
            ' 15/03/2011
            Report1.PrintFileName = CR77LibLogin.HSIS.DiretorioTemp & "Tmp_rsplan_o.ttx"

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsplan", False, 0)
            ' If the export fails, the error is shown and the copy below is skipped, so no partial
            ' destination file is written.
            If Not Report1.Exporta(False) Then
                iResult = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                GoTo TrataFim
            End If

            '---------- Rotina para Limpar dados do texto  ------------
            ' 16/03/2011  - Chamado 1707 - Retirra aspas duplas da linha para que
            ' as linhas fiquem sem separador de coluna
            ' Processo de gravação de arquivos padrão RFC

            iArqOrigem = FreeFile6(0)
            ' The temporary export is read line by line. The destination is opened for Output,
            ' which creates the file or overwrites an existing one.
            FileOpen6(iArqOrigem, CR77LibLogin.HSIS.DiretorioTemp & "Tmp_rsplan_o.ttx", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

            iArqDestino = FreeFile6(0)
            FileOpen6(iArqDestino, sNomeArqDst, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)

            While Not EOF6(iArqOrigem)
                sLinha = FileLineInput6(iArqOrigem)
                ' Every double quote is removed. For example, a line "ABC"   "12" becomes ABC
                ' 12, leaving the columns separated by spaces only.
                sLinha = Replace(sLinha, Chr(34), "")
                FilePrintLine6(iArqDestino, sLinha)
            End While

            ' Both files are closed before Kill, so the temporary file is no longer held open when
            ' it is deleted.
            FileClose6(iArqDestino)
            FileClose6(iArqOrigem)

            Kill(CR77LibLogin.HSIS.DiretorioTemp & "Tmp_rsplan_o.ttx")
            '---------- FIM- Rotina para Limpar dados do texto  ------------

        End If

TrataFim:
        ' Reached by every exit, including errors, so a file left open by a failure in the copy
        ' loop is closed here.
        If iArqDestino <> 0 Then FileClose6(iArqDestino)
        If iArqOrigem <> 0 Then FileClose6(iArqOrigem)
        If Not RdoAux Is Nothing Then
            RdoAux.Close()
        End If
        RdoAux = Nothing
        ' Restores the default pointer set to hourglass earlier and repaints the form.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Me.Refresh()
        Exit Sub
Trata_Erro:
        If Err.Number = 32755 Then
            '** Retornou "Cancel" do CommonDialog **
            Resume TrataFim
        End If
        ' Any other error goes to CR_TrataErros with its number and text. A result of 5 resumes at
        ' the statement after the failing one; any other result ends at TrataFim.
        iResult = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Impressão")
        If iResult = 5 Then
            Resume Next
        End If
        Resume TrataFim
    End Sub
End Class
