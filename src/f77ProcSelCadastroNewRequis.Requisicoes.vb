' Maintains selection processes for a company in a single form: listing them, creating, editing,
' deleting and printing them through toolbar buttons, and linking staff requisitions to the
' process being edited. The company picker CREMP1 drives the process list, and the toolbar handler
' reads the edit fields into oProcSel and saves or deletes through it. The requisitions grid is
' rebuilt by sCarregaGrade from oCadRequis and oCadVaga after every link change. The flag
' lfLoading is raised while the form loads or is cleared, so the company picker does not reload
' processes in the middle. PL1 is one shared lookup control that cmdPLst_Click reconfigures for
' each lookup button before activating it.
Partial Friend Class f77ProcSelCadastroNewRequis
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Removes the link between the current process and the requisition numbered lNroRequisicao,
    ''' after a delete-privilege check and a confirmation prompt. The grid is then rebuilt and the
    ''' action is written to the audit log.
    ''' </summary>
    Private Sub cmdExclui_Click() Handles cmdExclui.Click
        On Error GoTo ErrorHandler

        ' A missing privilege ends the click quietly, with no error shown.
        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, ENUM_US_DELETA, 0) Then Exit Sub

        ' The delete goes ahead only when the answer is vbYes.
        If oErr.CR_Msg(12, 292, "Confirmação") <> vbYes Then
            Exit Sub
        End If

        ' Company, process and requisition number together form the key of the link to delete, so
        ' all three must be set before Exclui.
        With oProcSelReqVaga
            .CodEmpresa = HSIS.CodEmpresa
            .CodProcSeletivo = txCdProcesso.Text
            .NroRequisicao = lNroRequisicao
            .Exclui()
        End With

        ' Rebuilding the grid also recounts the linked vacancies, which can enable the include
        ' button again once the count drops below the total.
        Call sCarregaGrade()

        ' No grid row stays selected after the reload, so the delete button waits for a new
        ' selection.
        cmdExclui.Enabled = False

        Call oAudit.CR_Registra("Requisição Vinculada/Exclui/Processo: " & txCdProcesso.Text & "/Requisição: " & CStr(lNroRequisicao))

Finaliza:
        MousePointer = vbDefault
        Exit Sub

ErrorHandler:
        ' Any runtime error in the steps above lands here, shows a message and leaves through
        ' Finaliza so the mouse pointer is always restored.
        CR_s77ExibeMsg(Err, "Operação")
        Resume Finaliza
    End Sub


    Private Function fVerificaLimiteVagas()

    End Function

    ''' <summary>
    ''' Opens the requisition picker in a fresh instance; the chosen requisition comes back through
    ''' the fCadRV.Selecao event handled below, not through a return value.
    ''' </summary>
    Private Sub cmdInclui_Click() Handles cmdInclui.Click

        fCadRV = New f77CadRequisVaga
        VBLibrary.VB6Methods.Load6(fCadRV)
        fCadRV.Exibe(True, 0)

    End Sub

    ''' <summary>
    ''' Links the requisition chosen in the picker to the current process, then refreshes the grid
    ''' and writes an audit entry.
    ''' </summary>
    Private Sub fCadRV_Selecao(ByVal RequiVaga As ZenbeTra.o77RequisVaga) Handles fCadRV.Selecao
        On Error GoTo ErrorHandler

        ' This checks the include/edit privilege, unlike the delete path, which checks the delete
        ' privilege.
        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, ENUM_US_INCLUI_ALTERA, 0) Then Exit Sub

        With oProcSelReqVaga
            .CodEmpresa = HSIS.CodEmpresa
            .CodProcSeletivo = txCdProcesso.Text
            .NroRequisicao = RequiVaga.NroRequisicao

            ' BuscaChave looks up the key set just above; only a link that does not exist yet is
            ' saved, so picking an already linked requisition adds no duplicate. The audit entry
            ' is still written in that case.
            If Not oProcSelReqVaga.BuscaChave Then

                ' Mode 1 is the same code the toolbar save uses for a new record.
                oProcSelReqVaga.Salva(1)
            End If

        End With

        Call sCarregaGrade()

        ' Runs after the grid reload, so an error while reloading skips the audit entry.
        Call oAudit.CR_Registra("oCadRequisVaga/Inclui/Processo: " & txCdProcesso.Text & "/Requis.: " & CStr(RequiVaga.NroRequisicao))

Finaliza:
        MousePointer = vbDefault
        Exit Sub

ErrorHandler:
        CR_s77ExibeMsg(Err, "Operação")
        Resume Finaliza

    End Sub

    Private Sub cmdPerfilCargo_Click() Handles cmdPerfilCargo.Click


        ' The cargo profile needs a cargo code. Without one, focus moves to cmdPlst(3), the button
        ' whose lookup case below lists cargos.
        If Trim(txCodCargo.Text) = "" Then
            oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
            cmdPlst(3).SetFocus()
            Exit Sub
        End If

        ' The form is shown first and then filled; CR_Exibe is called last, once the cargo code
        ' and read-only mode are set.
        f76CargoDescricaoNovo.Show(0, Nothing)
        With f76CargoDescricaoNovo

            .CR_CodCargo = txCodCargo.Text

            .CR_ModoConsulta = True
            .CR_Exibe()

        End With

    End Sub

    ''' <summary>
    ''' Sets up the shared lookup PL1 for the button at Index and opens it. Each case sets the list
    ''' type and title, the columns, a table-plus-WHERE fragment in Sql without SELECT or ORDER BY,
    ''' and the ordering clauses for code order and alphabetical order. An Index outside 0 to 5
    ''' opens PL1 with only the connection and index set.
    ''' </summary>
    Private Sub cmdPLst_Click(ByRef Index As Short)
        Dim sSql As String = ""
        Dim sSqlAux As String = ""

        MousePointer = vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        SetaConexao(PL1.DBConexao)
        ' PL1 carries the index back with its result, so the receiving code can tell which field
        ' the lookup was for.
        PL1.Indice = Index

        Select Case Index
            Case 0
                ' For the two customization IDs named here, lotações come from the dedicated
                ' lotação list type, which filters by company, branch, user restriction, group and
                ' user. Other customizations use a plain query on LOTACAO.
                If HSIS.CustomID <> "CST0226" AndAlso HSIS.CustomID <> "DMS0000" Then
                    PL1.Tipo = crPLTException
                    PL1.Titulo = "Lotação"
                    PL1.Campo1 = "lotCodLotacao"
                    PL1.Campo2 = "lotDenominacao"
                    ' Single quotes in the company code are doubled so the code stays one SQL
                    ' string literal; for example O'B becomes 'O''B'.
                    PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
                    PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                    PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
                Else
                    PL1.Tipo = crPLTLotacao
                    PL1.Titulo = "Lotação"
                    PL1.CodEmpresa = HSIS.CodEmpresa
                    PL1.NroFilial = lNroFilial
                    PL1.Restricao = oModObj.CR_TipoRestricao
                    PL1.UserGrupo = HSIS.UsrNivel
                    PL1.UserID = HSIS.UsrNome
                End If

            Case 1
                PL1.Tipo = crPLTException
                PL1.Titulo = "Matrículas Requisitores"
                PL1.TituloCol1 = "Filial"
                PL1.TituloCol2 = "Tipo Pessoa"
                PL1.TituloCol3 = "Matrícula"
                PL1.TituloCol4 = "Nome Colaborador"
                PL1.Campo1 = "mteNroFilial"
                PL1.Campo2 = "pesTipoPessoa"
                PL1.Campo3 = "mteNroMatrExterno"
                PL1.Campo4 = "mteNomeExtenso"

                ' Requisitors are employees joined across three tables who are not candidates,
                ' whose last situation is not '3', and who are flagged with pfuRequisVaga = 1.
                sSql = "MATRICULA_EXTERNA, PESSOA_FUNC, PESSOA_PESS "
                sSql = sSql & " WHERE mteCodPessoa = pfuCodPessoa"
                sSql = sSql & " AND mteCodPessoa = pesCodPessoa"
                sSql = sSql & " AND mteCandidato =0"
                sSql = sSql & " AND  mteUltSituacao<>'3'"
                sSql = sSql & " AND pfuRequisVaga = 1"

                ' Only one customization appends an access-restriction clause by branch and
                ' lotação. In every other case sSqlAux stays empty and the query is used
                ' unchanged.
                Select Case HSIS.CustomID
                    Case "CST0085"
                        sSqlAux = CR_GetSqlAplRestricao(HSIS.CodEmpresa, "MATRICULA_EXTERNA.mteNroFilial", "PESSOA_FUNC.pfuCodLotacao", oModObj.CR_TipoRestricao)
                End Select

                sSql = sSql & sSqlAux
                PL1.Sql = sSql

                PL1.SqlOrdAlfa = "ORDER BY mteNroFilial,pesTipoPessoa,mteNomeExtenso ASC"
                PL1.SqlOrdCod = "ORDER BY mteNroFilial,pesTipoPessoa,mteNroMatrExterno ASC"

            Case 2
                PL1.Tipo = crPLTCaracteristica
                PL1.Titulo = "Tipos de Salário"
                ' The characteristic list type needs only the characteristic group name in Sql.
                PL1.Sql = "TIPOSAL"

            Case 3
                PL1.Tipo = crPLTException
                PL1.Titulo = "Cargos"
                PL1.Campo1 = "CodCargo"
                PL1.Campo2 = "Denominacao"
                PL1.Sql = "CES_CARGO WHERE CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "' AND Habilitado=0"
                ' When cargo codes are numeric, ordering by text would put "10" before "2". The
                ' code is cast to a number with the function of each database class, and TO_NUMBER
                ' is the fallback for any class not listed.
                If oModObj.CR_f76CodCargoNumerico Then
                    If HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLCE Then
                        PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
                    ElseIf HSIS.BDClasse = crEnumBDClasse.crBDClasseOracle Then
                        PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                    ElseIf HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2G Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K5 Then
                        PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
                    Else
                        PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                    End If

                Else
                    PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
                End If

                PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"

            Case 4

                PL1.Tipo = crPLTException
                PL1.Titulo = "Horários"
                PL1.Campo1 = "CodHorario"
                PL1.Campo2 = "Descricao"
                ' A NULL Habilitado counts as enabled here, unlike the lotação and cargo queries,
                ' which require the value 0.
                PL1.Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(P_EmpHorar, "'", "''") & "' AND (Habilitado = 0 OR Habilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY  CodHorario ASC"
            Case 5
                PL1.Tipo = crPLTException
                PL1.Titulo = "Matrícula"
                ' Only the third column title is set in this case; the titles of the first two
                ' columns are not changed here.
                PL1.TituloCol3 = "Cód. Interno"
                PL1.Campo1 = "mteNroMatrExterno"
                PL1.Campo2 = "mteNomeExtenso"
                PL1.Campo3 = "mteCodPessoa"

                ' Same filter as the requisitor lookup in case 1, but without the pfuRequisVaga
                ' condition, so any active employee can be picked here.
                sSql = "MATRICULA_EXTERNA, PESSOA_FUNC, PESSOA_PESS "
                sSql = sSql & " WHERE mteCodPessoa = pfuCodPessoa"
                sSql = sSql & " AND mteCodPessoa = pesCodPessoa"
                sSql = sSql & " AND mteCandidato = 0"
                sSql = sSql & " AND  mteUltSituacao <> '3'"

                Select Case HSIS.CustomID
                    Case "CST0085"
                        sSqlAux = CR_GetSqlAplRestricao(HSIS.CodEmpresa, "MATRICULA_EXTERNA.mteNroFilial", "PESSOA_FUNC.pfuCodLotacao", oModObj.CR_TipoRestricao)
                End Select

                sSql = sSql & sSqlAux
                PL1.Sql = sSql

                PL1.SqlOrdCod = "ORDER BY mteNroMatrExterno ASC"
                PL1.SqlOrdAlfa = "ORDER BY mteNomeExtenso ASC"
        End Select

        PL1.Ativa()

    End Sub

    ''' <summary>
    ''' Component errors from the company picker are shown through the common error display as
    ''' critical errors.
    ''' </summary>
    Private Sub CREMP1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CREMP1.Erro

        oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, OndeOcorreu, Tipo)

    End Sub

    Private Sub CREMP1_GotFocus() Handles CREMP1.GotFocus

        ' Moving to the company picker clears the tree of processes, because the list belongs to
        ' the company about to be chosen.
        TWProcSel.Nodes.Clear()

        If HSIS.CustomID = "CST0049" Then
            ' The toolbar layout string depends on the customization ID; the same pair of strings
            ' is chosen in Form_Load and on Cancel.
            CRTBAR1.CR_SetBarra("2022202")
        Else
            CRTBAR1.CR_SetBarra("2022201")
        End If


    End Sub

    ''' <summary>
    ''' pModo is True when a company was confirmed. The process list is reloaded only outside
    ''' loading or clearing, which keep lfLoading True.
    ''' </summary>
    Private Sub CREMP1_Resposta(ByVal pModo As Boolean) Handles CREMP1.Resposta

        If pModo Then
            lsCodEmpresa = CREMP1.CR_CodEmpresa

            If Not lfLoading Then

                sCarregaProcessos()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Dispatches the toolbar buttons by their Key. Include and Save check the include/edit
    ''' privilege and Delete checks the delete privilege. A successful delete or save ends by
    ''' clicking Cancel in code, which clears the screen and reloads the process list.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo ErrorHandler
        Dim lObs As String

        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, ENUM_US_INCLUI_ALTERA, 0) Then Exit Sub
                sLimpaTela()
                ' sLimpaTela leaves both combos at -1, so a new process starts on the first
                ' situation and the first type.
                cbSituacao.ListIndex = 0
                cbTipoProcSeletivo.ListIndex = 0
                frEdicao.Enabled = True
                frEdicao.Caption = "Inclusão"
                ' Mode 1 marks an insert. Save reads this mode to choose insert or edit, and to
                ' label the audit entry.
                iModoEdicao = 1
                CRTBAR1.CR_SetBarra("2022102")
                txCdProcesso.Enabled = True
                txCdProcesso.SetFocus()
            Case "EXCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, ENUM_US_DELETA, 0) Then Exit Sub
                If oErr.CR_Msg(12, 292, "Confirmação") <> vbYes Then Exit Sub
                With oProcSel
                    .CodEmpresa = lsCodEmpresa
                    .CodProcSeletivo = txCdProcesso.Text
                    .Exclui()
                    ' Retorno 0 means success. Any other value leaves the screen as it is, with no
                    ' audit entry.
                    If .Retorno = 0 Then
                        oAudit.CR_Registra("Processos Seletivos/Exclui/Processo: " & txCdProcesso.Text)
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                    End If
                End With
            Case "SALVA"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, ENUM_US_INCLUI_ALTERA, 0) Then Exit Sub
                ' Checks run in this order: code, name, a valid start date, and then the vacancy
                ' period, which is required only while tab 1 is visible. The first failure shows
                ' its message and stops the save.
                If txCdProcesso.Text = "" Then
                    oErr.CR_Msg(13, MsgBoxStyle.Critical, "Crítica")
                    Exit Sub
                End If
                If txNomeProcesso.Text = "" Then
                    oErr.CR_Msg(14, MsgBoxStyle.Critical, "Crítica")
                    Exit Sub
                End If
                If Not VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) Then
                    oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                    Exit Sub
                End If
                If SSTab1.get_TabVisible(1) And opPerVaga(0).Value = False And opPerVaga(1).Value = False Then
                    VBLibrary.VB6Methods.MsgBox6("Informe o período da vaga!", MsgBoxStyle.Critical, "Crítica")
                    ' Switches to the tab holding the period options so the user sees what is
                    ' missing.
                    SSTab1.Tab = 1
                    Exit Sub
                End If
                lObs = txObservacao.Text
                With oProcSel
                    .CodEmpresa = lsCodEmpresa
                    .CodProcSeletivo = txCdProcesso.Text
                    .Denominacao = txNomeProcesso.Text
                    .DataInicio = txeDataInicio.FormattedText
                    ' Optional dates that are not valid are stored as empty strings instead of
                    ' failing the save.
                    .DataEncerramento = IIf(VBLibrary.VB6Methods.IsDate6(txeDataFim.FormattedText), txeDataFim.FormattedText, "")
                    .DataLimite = IIf(VBLibrary.VB6Methods.IsDate6(txeDataLimite.FormattedText), txeDataLimite.FormattedText, "")
                    .TipoProcSeletivo = cbTipoProcSeletivo.ListIndex
                    ' Val reads the leading number and gives 0 for empty text. CShort raises an
                    ' error above 32767, which the handler reports and the save is not done.
                    .DiasLimite = CShort(Val(txDiasLimite.Text))
                    .TotalVagas = CShort(Val(txTotalVagas.Text))
                    ' With no branch selected, ListIndex is -1 and branch 0 is stored.
                    If cbFilial.ListIndex >= 0 Then
                        .NroFilial = cbFilial.ItemData(cbFilial.ListIndex)
                    Else
                        .NroFilial = 0
                    End If
                    .CodLotacao = txCodLotacao.Text
                    .CodCargo = txCodCargo.Text
                    .Status = cbSituacao.ListIndex
                    ' The observation text is split into ten slices of 250 characters, up to 2500
                    ' in all. For example, 600 characters fill slice 1 with characters 1–250,
                    ' slice 2 with 251–500 and slice 3 with 501–600. Mid returns empty text past
                    ' the end, so slices 4 to 10 are empty.
                    .Observacao1 = Microsoft.VisualBasic.Left(lObs, 250)
                    .Observacao2 = Mid(lObs, 251, 250)
                    .Observacao3 = Mid(lObs, 501, 250)
                    .Observacao4 = Mid(lObs, 751, 250)
                    .Observacao5 = Mid(lObs, 1001, 250)
                    .Observacao6 = Mid(lObs, 1251, 250)
                    .Observacao7 = Mid(lObs, 1501, 250)
                    .Observacao8 = Mid(lObs, 1751, 250)
                    .Observacao9 = Mid(lObs, 2001, 250)
                    .Observacao10 = Mid(lObs, 2251, 250)
                    .CodRequisitante = lCodPessoa
                    ' If period option 0 is not set, the period is stored as 2. This includes the
                    ' case where tab 1 is hidden and neither option was chosen.
                    .Periodo = IIf(opPerVaga(0).Value, 1, 2)
                    .TipoSalario = txTipoSalario.Text
                    ' Prefixing "0" turns empty text into 0 instead of a conversion error; for
                    ' example "1500" becomes "01500", which is 1500.
                    .Salario = CDbl("0" & Trim(txSalario.Text))
                    .CodHorario = txCodHorario.Text
                    .VagasAdmitidas = CShort(Val(txVagasAdmitidas.Text))
                    .CandProcesso = CShort(Val(txCandProcesso.Text))
                    .QtdeDisponivel = CShort(Val(txQtdeDisponivel.Text))
                    .CandPreAdm = CShort(Val(txCandPreAdm.Text))
                    .VagasDispCPreAdm = CShort(Val(txVagasDispCPreAdm.Text))
                    .VincRequisVaga = chkVincRequisVaga.Value
                    .CodPessoaConsResp = lCodPessoaConsResp
                    ' The requirements text is sent only when the requirements column exists,
                    ' which Form_Load checks.
                    .Requisitos = IIf(mExisteRequisitos, txRequisitos.Text, "")
                    .Salva(IIf(iModoEdicao = 1, 1, 2))
                    If .Retorno = 0 Then
                        oAudit.CR_Registra("Processos Seletivos/" & IIf(iModoEdicao = 1, "Inclui", "Edita") & "/Processo: " & txCdProcesso.Text)
                        iModoEdicao = 0
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                    ' Retorno values 1 and 2 end without any message here; higher values are shown
                    ' as the message with that number.
                    ElseIf .Retorno > 2 Then
                        oErr.CR_Msg(.Retorno, MsgBoxStyle.Critical, "Inclusão")
                    End If
                End With
            Case "CANCELA"
                sLimpaTela()
                If HSIS.CustomID = "CST0049" Then
                    CRTBAR1.CR_SetBarra("2022202")
                Else
                    CRTBAR1.CR_SetBarra("2022201")
                End If
                frEdicao.Enabled = False
                frEdicao.Caption = "<>"
                ' Reloading after clearing makes the tree show any change just saved or deleted.
                sCarregaProcessos()
                iModoEdicao = 0
            Case "IMPRIME"
                f77ProcSeletivoImp.Show(0, Nothing)
        End Select

Finaliza:
        MousePointer = vbDefault
        Exit Sub

ErrorHandler:
        CR_s77ExibeMsg(Err, "Operação")
        Resume Finaliza
    End Sub

    ''' <summary>
    ''' Clears every edit field and the grid and locks the edit frame. lfLoading stays True during
    ''' the clearing so that control events it triggers do not reload processes.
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

        ' The checkbox is first set to the opposite of its target, so the final assignment is
        ' always a change of value. When I_UtilObrigReqPessoal is 1 it always ends checked;
        ' otherwise it keeps its current state.
        If I_UtilObrigReqPessoal = 1 Then
            chkVincRequisVaga.Value = 0
            chkVincRequisVaga.Value = 1


        Else

            If chkVincRequisVaga.Value = 1 Then
                chkVincRequisVaga.Value = 0
                chkVincRequisVaga.Value = 1


            Else
                chkVincRequisVaga.Value = 1
                chkVincRequisVaga.Value = 0


            End If

        End If

        txtConsultorResponsavel.Text = ""
        lblConsultorResponsavel.Caption = ""
        txRequisitos.Text = ""


        grGrid.Clear()


        frEdicao.Enabled = False
        frEdicao.Caption = "<>"

        lfLoading = False

    End Sub


    ''' <summary>
    ''' Rebuilds the requisitions grid for the current process: one row per linked requisition,
    ''' filled from the requisition and from its vacancy loaded through oCadVaga. The rows loaded
    ''' are counted in mNroVagasVinc, which decides whether more requisitions may be linked.
    ''' </summary>
    Private Sub sCarregaGrade()
        'Carrega grade requisições
        Dim lLinha As Short

        On Error GoTo ErrorHandler

        MousePointer = vbHourglass

        ' No row is selected after a rebuild, so deleting stays off until the user picks a row.
        cmdExclui.Enabled = False


        With grGrid
            ' Setting Rows to 1 first drops all data rows; the grid is then sized to Height/230
            ' rows, for example 10 rows for a height of 2300. Row 0 holds the header written by
            ' sCabec.
            .Rows = 1
            .Rows = CInt(.Height / 230)

            Call sCabec()

            lLinha = 0
            mNroVagasVinc = 0
            With oCadRequis
                .CarregaRequiVinc(HSIS.CodEmpresa, txCdProcesso.Text)
                For Each oRequis In .RequisVagas

                    lLinha = lLinha + 1

                    With oCadVaga
                        .CodEmpresa = HSIS.CodEmpresa
                        ' The vacancy is looked up by company and vacancy number only. If that
                        ' lookup fails, the fill stops at Finaliza and the include button keeps
                        ' its previous state.
                        .TotalSet = False
                        .NroVaga = oRequis.NroVaga
                        .MontaSet()

                        If .Retorno <> 0 Then

                            GoTo Finaliza
                        End If
                        mNroVagasVinc = lLinha


                        With grGrid
                            ' Rows are added only when the requisitions outnumber the pre-sized
                            ' rows; for example, an 11th requisition in a 10-row grid raises Rows
                            ' to 12.
                            If lLinha > .Rows - 1 Then
                                .Rows = lLinha + 1
                            End If

                            .Row = lLinha

                            .Col = 0
                            .CellAlignment = 4
                            ' Column order from 0: number, inclusion date, type, substitution
                            ' kind, situation, linked, vacancy, origin, requisitor, branch,
                            ' lotação, cargo, shift, salary type, salary, schedule, approver,
                            ' approval date, and the number again in column 18.
                            .Text = oRequis.NroRequisicao


                            .Col = 1
                            .CellAlignment = 4
                            .Text = VBLibrary.VB6Methods.Format6(oRequis.DataInclusao, "dd/mm/yyyy", 0, 0)

                            .Col = 2
                            .CellAlignment = 4
                            If oRequis.TipoRequisicao = ENUM_REQREQ_SUBSTITUICAO Then
                                .Text = "Substituição"
                            Else
                                .Text = "Aumento Quadro"
                            End If

                            .Col = 3
                            .CellAlignment = 4
                            If oRequis.TipoRequisicao = ENUM_REQREQ_SUBSTITUICAO Then
                                If oRequis.TipoSubstituicao = ENUM_SUBSTITUICAO_DESLIGAMENTO Then
                                    .Text = "Desligamento"
                                Else
                                    .Text = "Mov. Interna"
                                End If
                            Else
                                .Text = ""
                            End If

                            .Col = 4
                            .CellAlignment = 4
                            Select Case oRequis.Situacao

                                Case ENUM_REQSIT_ABERTA
                                    .Text = "Aberta"

                                Case ENUM_REQSIT_APROVADA
                                    .Text = "Aprovada"

                                Case ENUM_REQSIT_EM_SELECAO
                                    .Text = "Em Seleção"

                                Case ENUM_REQSIT_PREENCHIDA
                                    .Text = "Preenchida"

                                Case ENUM_REQSIT_NAO_APROVADA
                                    .Text = "Não Aprovada"

                                Case ENUM_REQSIT_CANCELADA
                                    .Text = "Cancelada"

                                Case Else
                                    .Text = ""
                            End Select

                            .Col = 5
                            .CellAlignment = 4
                            .Text = "Sim"

                            .Col = 6
                            .CellAlignment = 4
                            .Text = oRequis.NroVaga

                            .Col = 7
                            .CellAlignment = 4
                            If oRequis.OrigemRequisicao = ENUM_REQORIGEM_RH Then
                                .Text = "RH"
                            Else
                                .Text = "Gestor"
                            End If

                            .Col = 8
                            .CellAlignment = 2
                            ' CR_fGetNomePessoa leaves its result in CR_retNomePessoa and
                            ' CR_retMatricula. An empty name leaves the cell empty instead of
                            ' showing a dangling "matrícula-".
                            oModObj.CR_fGetNomePessoa(oRequis.CodRequisitante)
                            If Trim(oModObj.CR_retNomePessoa) <> "" Then
                                .Text = oModObj.CR_retMatricula & "-" & oModObj.CR_retNomePessoa
                            Else
                                .Text = ""
                            End If

                            .Col = 9
                            .CellAlignment = 2
                            .Text = oCadVaga.NroFilial & "-" & oCadVaga.DenomFilial


                            .Col = 10
                            .CellAlignment = 2
                            .Text = oCadVaga.CodLotacao & "-" & oCadVaga.DenomLotacao

                            .Col = 11
                            .CellAlignment = 2
                            .Text = oCadVaga.CodCargo & "-" & oCadVaga.DenomCargo

                            .Col = 12
                            .CellAlignment = 4
                            If oRequis.Turno = 1 Then
                                .Text = "Diurno"
                            ElseIf oRequis.Turno = 2 Then
                                .Text = "Noturno"
                            Else
                                .Text = ""
                            End If

                            .Col = 13
                            .CellAlignment = 4
                            If oRequis.TipoSalario <> "" Then
                                .Text = oRequis.TipoSalario & "-" & oModObj.CR_fGetDescrCarac("TIPOSAL", VBLibrary.VB6SpecialMethods.ByVal6(oRequis.TipoSalario))
                            Else
                                .Text = ""
                            End If

                            .Col = 14
                            .CellAlignment = 7
                            .Text = VBLibrary.VB6Methods.Format6(oRequis.Salario, "#,##0.00", 0, 0)

                            .Col = 15
                            .CellAlignment = 2
                            If oRequis.CodHorario <> "" Then
                                .Text = oRequis.CodHorario & "-" & oModObj.CR_f76GetDescHorario(P_EmpHorar, oRequis.CodHorario)
                            Else
                                .Text = ""
                            End If

                            .Col = 16
                            .CellAlignment = 2
                            oModObj.CR_fGetNomePessoa(oRequis.CodAprovador)
                            If Trim(oModObj.CR_retNomePessoa) <> "" Then
                                .Text = oModObj.CR_retMatricula & "-" & oModObj.CR_retNomePessoa
                            Else
                                .Text = ""
                            End If

                            .Col = 17
                            .CellAlignment = 4

                            .Text = VBLibrary.VB6Methods.Format6(oRequis.DataAprovacao, "dd/mm/yyyy", 0, 0)

                            .Col = 18
                            .Text = oRequis.NroRequisicao
                        End With

                        ' Lets the form repaint while many rows are loading.
                        Call VBLibrary.VB6Methods.DoEvents6()
                    End With
                Next
            End With

            'Necessário validar pelo Número de Vagas Requisitadas da tabela PROC_SELET_VAGA e não pelo campo da tabela PROC_SELETIVO
            If mNroVagasVinc >= Val(txTotalVagas.Text) Then
                cmdInclui.Enabled = False
            Else
                cmdInclui.Enabled = True
            End If
        End With

Finaliza:
        MousePointer = vbDefault
        Exit Sub

ErrorHandler:
        CR_s77ExibeMsg(Err, "Carga Requisições")
        Resume Finaliza
    End Sub

    ''' <summary>
    ''' Sets up the form according to the database class and customization ID: it connects the data
    ''' objects, shows the form, loads the company picker and fills the combos. lfLoading stays True
    ''' until the last line, so company events raised while loading do not load the process list
    ''' early.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        lsUsrPrivInd = S_ZenbeTra.S_Priv.ProcSelet
        Top = 45
        Left = 45

        fCadRV = New f77CadRequisVaga
        lfLoading = True
        mNroVagasVinc = 0

        If HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLCE Then
            ' On this database class the observation text is limited to 1900 characters.
            txObservacao.MaxLength = 1900
        End If

        If HSIS.CustomID = "CST0083" Or HSIS.CustomID = "CST0203" Then
            lblNomeRequisitante.Width = 2100
            Label17.Visible = True
            txtConsultorResponsavel.Visible = True
            lblConsultorResponsavel.Visible = True
            lblConsultorResponsavel.Caption = ""
            cmdPlst(5).Visible = True

        End If

        SSTab1.TabVisible(2) = False

        chkVincRequisVaga.Visible = True
        ' Defaults set here can be overridden by the customization cases below and by the
        ' I_UtilObrigReqPessoal check that follows them.
        chkVincRequisVaga.Value = 0

        'Criamos um novo regramento dessa tela para o cliente
        Select Case HSIS.CustomID

            Case "CST0027"

                SSTab1.TabVisible(2) = True
                SSTab1.TabVisible(3) = False
                chkVincRequisVaga.Value = 0
                chkVincRequisVaga.Visible = False

            Case "CST0085"

                chkVincRequisVaga.Value = 1
                chkVincRequisVaga.Visible = False

                ' For this customization, a user without access restriction cannot include or
                ' delete requisition links.
                If oModObj.CR_TipoRestricao = crTRSem_Restricao Then
                    cmdInclui.Visible = False
                    cmdExclui.Visible = False
                End If

        End Select

        ' Each data object gets the database class and a connection before the grid or links are
        ' used.
        With oCadRequis
            .BDClasse = HSIS.BDClasse
            SetaConexao(.BDConexao)
        End With

        With oProcSelReqVaga
            .BDClasse = HSIS.BDClasse
            SetaConexao(.BDConexao)
        End With

        With oCadVaga
            .BDClasse = HSIS.BDClasse
            SetaConexao(.BDConexao)
        End With

        ' When I_UtilObrigReqPessoal is 0, the linking checkbox and tab 2 are hidden for every
        ' customization except CST0027. This also unchecks the box that CST0085 checked above.
        If (I_UtilObrigReqPessoal = 0) And (HSIS.CustomID <> "CST0027") Then

            chkVincRequisVaga.Value = 0
            chkVincRequisVaga.Visible = False
            SSTab1.TabVisible(2) = False
        End If

        If HSIS.CustomID = "CST0049" Then
            CRTBAR1.CR_SetBarra("2022202")
        Else
            CRTBAR1.CR_SetBarra("2022201")
        End If


        mExisteRequisitos = True

        ' The requirements tab and field are used only if the pslRequisitos column exists in
        ' RES_PROC_SELETIVO.
        If Not f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then
            SSTab1.TabVisible(5) = False
            mExisteRequisitos = False
        End If

        lblNomeLotacao.Caption = ""
        lblNomeCargo.Caption = ""
        lblNomeRequisitante.Caption = ""
        lblTipoSalario.Caption = ""
        lblNomeHorario.Caption = ""

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios

        Call CR_s77SetRPreviewDim(Report1, Caption)

        CodProcSeletivoNumerico = False

        With oProcSel
            SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse


        End With

        With grGrid
            .Rows = 1
            .Rows = CInt(.Height / 230)
            Call sCabec()
        End With


        ' The form is shown and repainted before the company picker loads, which may raise its own
        ' events.
        Me.Show(0, Nothing)
        Dim sRestr As crEnumTipoRestricao

        sRestr = oModObj.CR_TipoRestricao
        Call VBLibrary.VB6Methods.DoEvents6()

        With CREMP1
            .CR_DBClasse = HSIS.BDClasse
            SetaConexao(.CR_DBConexao)
            .CR_UserID = HSIS.UsrNome
            .CR_UserNivel = HSIS.UsrNivel
            .CR_CodEmpresa = HSIS.CodEmpresa

            ' Carrega controle de empresas proces. converte restrição TipoRestricao
            ' p/TipoEmpProcessada
            .CR_Carrega(CRSelEmp80.crEnumModoCargaDeEmpresa.crEMPCargaNormal)

        End With


        cbSituacao.AddItem("Em aberto", -1)
        cbSituacao.AddItem("Encerrado", -1)
        cbSituacao.AddItem("Suspenso", -1)
        cbSituacao.AddItem("Cancelado", -1)

        cbSelSituacao.AddItem("Todos", -1)
        cbSelSituacao.AddItem("Em aberto", -1)
        cbSelSituacao.AddItem("Encerrado", -1)
        cbSelSituacao.AddItem("Suspenso", -1)
        cbSelSituacao.AddItem("Cancelado", -1)
        cbSelSituacao.ListIndex = 1

        lfLoading = True

        cbTipoProcSeletivo.AddItem("Interno", -1)
        cbTipoProcSeletivo.AddItem("Externo", -1)
        cbTipoProcSeletivo.AddItem("Interno/Externo", -1)


        Dim obj As Object


        If HSIS.CustomID = "CST0049" Then

            Call oModObj.CR_sCarregaFiliaisVincEsp(cbFilial, 2)
            lfLoading = True

            Call oModObj.CR_sCarregaFiliaisVincEsp(cbSelFilial, 3)
            lfLoading = True

        Else
            ' The branch combos go through an Object variable and are assigned back after the
            ' call.
            obj = cbFilial
            Call oModObj.CR_sCarregaFiliais(obj, 2)
            cbFilial = obj


            lfLoading = True

            obj = cbSelFilial
            Call oModObj.CR_sCarregaFiliais(obj, 3)
            cbSelFilial = obj


            lfLoading = True
        End If

        ' No branch starts selected in the edit area; lfLoading is cleared only after this, as the
        ' last step of loading.
        cbFilial.ListIndex = -1
        lfLoading = False

    End Sub

    ''' <summary>
    ''' Runs when the form is about to close. If the Cancel button is active, the user is asked
    ''' first. On a yes answer, Cancel = True keeps the form open and the Cancel button is clicked
    ''' in code, clearing the screen. Errors here are ignored because of On Error Resume Next.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload
        On Error Resume Next


        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.CANCELA) Then

            If oErr.CR_Msg(1, 36, "Saída") = vbYes Then

                Cancel = True
                CRTBAR1.CR_ClicaBotao((CRToolBar80.crEnumTBBotoes.CANCELA))
            End If

        End If

    End Sub

End Class
