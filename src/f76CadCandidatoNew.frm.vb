Partial Class f76CadCandidatoNew
    Inherits VBLibrary.VB6Form

#Region "opTransfCidade_Click"
    Private Sub opTransfCidade_Click(ByRef Index As Short)

        ' Controls filled by code while lfLoading is True must not count as user edits. Save and
        ' delete are enabled only outside loading, and every Change handler below follows the same
        ' rule.
        If lfLoading = True Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
    End Sub
#End Region

#Region "opTransfEstado_Click"
    Private Sub opTransfEstado_Click(ByRef Index As Short)

        If lfLoading = True Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
    End Sub
#End Region

#Region "opTransfPais_Click"
    Private Sub opTransfPais_Click(ByRef Index As Short)

        If lfLoading = True Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
    End Sub
#End Region

#Region "PL1_Change"
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        'Montando Descricao

        If Status = False Then

            ' Status False means no value came back from the picklist, so the code and its
            ' description are cleared. Index 6 has no case here or below, so it changes no field.
            ' Clearing index 3 leaves the vacancy, branch, pay and count labels from the last
            ' process as they were.
            Select Case Indice
                Case 0
                    Me.txCodCargoPretend.Text = ""
                    lblCargo.Caption = ""
                Case 1
                    Me.txCodCargoAltern.Text = ""
                    lblCargoAlt.Caption = ""
                Case 2
                    Me.txFonteRecrutamento.Text = ""
                    lblFonteRecrutamento.Caption = ""
                Case 3
                    Me.txCdProcesso.Text = ""
                    Me.lblProcesso.Caption = ""
                Case 4
                    Me.txTipoSalario.Text = ""
                    Me.lblTipoSalario.Caption = ""
                Case 5
                    Me.txCodHorario.Text = ""
                    Me.lblNomeHorario.Caption = ""
                Case 7
                    Me.txCodAlojamento.Text = ""
                    Me.lblNomeAlojamento.Caption = ""
                Case 8
                    Me.txCodClinica.Text = ""
                    Me.lblNomeClinica.Caption = ""
                Case 9
                    Me.txCodBanco.Text = ""
                    Me.lblBanco.Caption = ""
                    Me.txeContaCorrente.Enabled = False
                    Me.txeContaCorrente.BackColor = System.Drawing.Color.Silver
                    Me.txeContaCorrente.Mask = ""
                    Me.txeContaCorrente.Text = ""
                Case 10
                    Me.txCodTrein.Text = ""
                    Me.lblNomeTreinamento.Caption = ""
            End Select

            ' The cursor is reset whether or not a value came back, so a picklist that returns
            ' nothing does not leave the hourglass on.
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Else

            ' Each index copies Retorno1 to the code box and Retorno2 to its description. Index 3
            ' also reads the process record and overwrites role, pay type, salary and schedule
            ' with its values.
            Select Case Indice
                Case 0
                    Me.txCodCargoPretend.Text = PL1.Retorno1
                    lblCargo.Caption = PL1.Retorno2
                Case 1
                    Me.txCodCargoAltern.Text = PL1.Retorno1
                    lblCargoAlt.Caption = PL1.Retorno2
                Case 2
                    Me.txFonteRecrutamento.Text = PL1.Retorno1
                    lblFonteRecrutamento.Caption = PL1.Retorno2
                Case 3
                    Me.txCdProcesso.Text = PL1.Retorno1
                    Me.lblProcesso.Caption = PL1.Retorno2

                    'Le os dados do processo Seletivo

                    With oProcSel

                        .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                        .CodProcSeletivo = Me.txCdProcesso.Text
                        .TotalSet = False

                        .MontaSet()

                        ' A nonzero Retorno means the process was not read, and the labels and
                        ' fields keep their previous values.
                        If .Retorno = 0 Then

                            If .Retorno = 0 Then

                                Me.txCdProcesso.Text = .CodProcSeletivo
                                Me.lblProcesso.Caption = .Denominacao

                                ' Periodo 1 shows a day vacancy and 2 a night vacancy. Any other
                                ' value leaves the label empty.
                                If .Periodo = 1 Then
                                    lblVaga.Caption = "Vaga: Diurna"
                                ElseIf .Periodo = 2 Then
                                    lblVaga.Caption = "Vaga: Noturno"
                                Else
                                    lblVaga.Caption = ""
                                End If

                                lblCargoVaga.Caption = "Cargo: " & .CodCargo
                                lblCargoVaga.Caption = lblCargoVaga.Caption & " - " & oModObj.CR_f76GetNomeCargo(P_EmpCargo, .CodCargo)

                                ' sCodCargoProc keeps the process's role code apart from
                                ' txCodCargoPretend, which the user may change later.
                                sCodCargoProc = .CodCargo

                                'Para nao verificar a compatibilidade com o cargo

                                lfLoading = True
                                ' lfLoading is raised only around this assignment, so
                                ' txCodCargoPretend_Change returns early while the role is copied
                                ' from the process. It is then set to False rather than to its
                                ' earlier value, so a load that was in progress when this ran is
                                ' no longer flagged.
                                Me.txCodCargoPretend.Text = .CodCargo
                                lblCargo.Caption = oModObj.CR_f76GetNomeCargo(P_EmpCargo, .CodCargo)
                                lfLoading = False

                                lblFilial.Caption = "Filial: " & .NroFilial & " - " & oModObj.CR_fGetNomeFilial(.NroFilial)

                                lblLotacao.Caption = "Lotação: " & .CodLotacao & " - " & oModObj.CR_fGetNomeLotacao(P_EmpLotac, .CodLotacao)
                                ' A requester code of zero or less clears both lCodPessoaReq and
                                ' the label, so no requester from an earlier process remains.
                                If .CodRequisitante > 0 Then
                                    ' This call must come first. CR_retMatricula and
                                    ' CR_retNomePessoa are read back from oModObj afterwards, so
                                    ' they hold the requester just looked up.
                                    oModObj.CR_fGetNomePessoa(.CodRequisitante)
                                    Me.lCodPessoaReq = .CodRequisitante
                                    lblRequisitante.Caption = "Requisitante: " & oModObj.CR_retMatricula & " - " & oModObj.CR_retNomePessoa
                                Else
                                    Me.lCodPessoaReq = 0
                                    lblRequisitante.Caption = ""
                                End If

                                lblNroQtdeVagas.Caption = .TotalVagas
                                lblNroQtdeVagasAdm.Caption = .VagasAdmitidas
                                lblNroVagasDisp.Caption = .QtdeDisponivel
                                lblNroCandProcesso.Caption = .CandProcesso
                                lblNroQtdeCandPreAdm.Caption = .CandPreAdm
                                lblNroQtdeDispCPreAdm.Caption = .VagasDispCPreAdm
                                Me.txTipoSalario.Text = .TipoSalario
                                Me.lblTipoSalario.Caption = oModObj.CR_fGetDescrCarac("TIPOSAL", .TipoSalario)
                                ' The salary shows two decimals with grouped thousands. For
                                ' example, 1234.5 becomes "1,234.50", using the current culture's
                                ' separators.
                                Me.txSalario.Text = VBLibrary.VB6Methods.Format6(.Salario, "#,##0.00", 0, 0)
                                Me.txCodHorario.Text = .CodHorario
                                ' The schedule description is looked up from the box text set on
                                ' the line above, so these two lines must stay in this order.
                                Me.lblNomeHorario.Caption = oModObj.CR_f76GetDescHorario(P_EmpHorar, Me.txCodHorario.Text)
                            End If

                        End If

                    End With

                    'Fim da parte de alteracao automatica dos dados do Candidato

                Case 4
                    Me.txTipoSalario.Text = PL1.Retorno1
                    Me.lblTipoSalario.Caption = PL1.Retorno2
                Case 5
                    Me.txCodHorario.Text = PL1.Retorno1
                    Me.lblNomeHorario.Caption = PL1.Retorno2
                Case 7
                    Me.txCodAlojamento.Text = PL1.Retorno1
                    Me.lblNomeAlojamento.Caption = PL1.Retorno2
                Case 8
                    Me.txCodClinica.Text = PL1.Retorno1
                    Me.lblNomeClinica.Caption = PL1.Retorno2
                Case 9
                    Me.txCodBanco.Text = PL1.Retorno1
                    Me.lblBanco.Caption = PL1.Retorno2

                    ' An empty bank code leaves the account field as it was.
                    If Me.txCodBanco.Text <> "" Then

                        ' Only bank type 1 takes an account number. Its edit mask is looked up for
                        ' this bank first and then for "global". A nonzero return from both
                        ' lookups shows message 28.
                        If oModObj.CR_f76GetTipoBanco(txCodBanco.Text) = 1 Then
                            Me.txeContaCorrente.Enabled = True
                            If oModObj.CR_fGetMascEdicao(3, Me.txCodBanco.Text, CtaCorrmask, sFormat) <> 0 Then
                                If oModObj.CR_fGetMascEdicao(3, "global", CtaCorrmask, sFormat) <> 0 Then

                                    oErr.CR_Msg(28, 64, "Crítica")

                                End If
                            End If
                        End If

                        ' The mask, white background and focus are applied only for type 1. Any
                        ' other type disables the account field and empties its mask and text.
                        If oModObj.CR_f76GetTipoBanco(txCodBanco.Text) = 1 Then
                            Me.txeContaCorrente.Enabled = True
                            Me.txeContaCorrente.Mask = CtaCorrmask
                            Me.txeContaCorrente.BackColor = System.Drawing.Color.White
                            Me.txeContaCorrente.SetFocus()
                        Else
                            Me.txeContaCorrente.Enabled = False
                            Me.txeContaCorrente.BackColor = System.Drawing.Color.Silver
                            Me.txeContaCorrente.Mask = ""
                            Me.txeContaCorrente.Text = ""
                        End If

                    End If

                Case 10
                    Me.txCodTrein.Text = PL1.Retorno1
                    Me.lblNomeTreinamento.Caption = PL1.Retorno2


            End Select

            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        End If

    End Sub

    ''' <summary>
    ''' Picklist errors are reported and the cursor is reset, so an hourglass set before the
    ''' picklist opened does not stay on.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
#End Region

#Region "SSTab1_Click"
    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click

        ' Tab 7 holds the process tree, and the tree is built only when that tab is clicked.
        If SSTab1.Tab = 7 Then
            sMostraProcSel()
        End If

    End Sub

    Private Sub sMostraProcSel()
        On Error GoTo Trata_erro

        Dim s As String
        Dim sChave As String
        Dim sStatus As String

        s = ""
        sChave = ""
        sStatus = ""

        With Me.TVProcSel
            ' The tree is rebuilt from the data on every visit to the tab. Clearing it first keeps
            ' the re-added keys from clashing with the previous build.
            .Nodes.Clear()
            .Indentation = 2
            .Style = VBLibrary.MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
            .ImageList = CR77LibView.FMDI.ImageList1
            .LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual

            'Adiciona o Root

            Dim nd As VBLibrary.VB6Node

            ' The key "Root" is the parent named by every process node added below.
            nd = .Nodes.Add(Nothing, VBLibrary.MSComctlLib.TreeRelationshipConstants.tvwNext, "Root", "Processos Seletivos do Candidato", 0, 0)
            nd.Expanded = True
            nd.Image = 7

        End With


        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With oCandProc

            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CodPessoa = mCodPessoa
            .BuscaProcSel()
            ' BuscaProcSel and LeProximo set Retorno, and any nonzero value ends the loop. A
            ' candidate with no processes gets only the Root node.
            Do While .Retorno = 0
                ' Process nodes use "P" plus the process code as key, for example "P12". Phase
                ' nodes are added under this key, so it must match the parent named in their Add.
                sChave = "P" & .CodProcesso

                'Verifica Status

                Select Case .Status

                    Case 0
                        sStatus = "Em Seleção"
                    Case 1
                        sStatus = "Selecionado"
                    Case 2
                        sStatus = "Dispensado"

                End Select

                Dim ndTV As VBLibrary.VB6Node

                ndTV = TVProcSel.Nodes.Add("Root", VBLibrary.MSComctlLib.TreeRelationshipConstants.tvwChild, sChave, .CodProcesso & " - " & .Denominacao & " (" & sStatus & ")", 0, 0)
                ndTV.Tag = .CodProcesso
                ndTV.Expanded = True
                ndTV.Image = 11

                With oFases

                    .CodPessoa = mCodPessoa
                    .CodProcSeletivo = oCandProc.CodProcesso
                    .TotalSet = True
                    .MontaSet()

                    ' Phases for each process are read into oFases. This loop likewise stops on
                    ' the first nonzero Retorno, so a process with no phases shows no children.
                    Do While .Retorno = 0


                        ' Phase keys join the process key, the process code again and the phase
                        ' code, separated by "-". For example, process 12 with phase 3 gives
                        ' "P12-12-3". Every key in Nodes must be unique, or Add fails and control
                        ' goes to Trata_erro.
                        s = sChave & "-" & oCandProc.CodProcesso & "-" & .CodFase

                        Dim ndTV2 As VBLibrary.VB6Node

                        ndTV2 = TVProcSel.Nodes.Add(sChave, VBLibrary.MSComctlLib.TreeRelationshipConstants.tvwChild, s, .CodFase & " - " & .Denominacao & " (" & oModObj.CR_fGetDescrCarac("PARECMED", .Status) & ")", 0, 0)
                        ndTV2.Tag = .CodFase
                        ndTV2.Expanded = True
                        ndTV2.Image = 9

                        .LeProximo()
                    Loop
                End With
                .LeProximo(1)
            Loop

        End With

        ' Node indexes start at 1 and Root is node 1, so node 2 is the first process added. With
        ' only Root in the tree, nothing is selected.
        If Me.TVProcSel.Nodes.Count > 1 Then 'Marcar o Primeiro Registro
            Me.TVProcSel.SelectedItem = Me.TVProcSel.Nodes.Item(2)
        End If

        Me.TVProcSel.SetFocus()

' Both the normal path and Trata_erro end here, so the hourglass set before the lookups is always
' reset.
Saida:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_erro:
        Dim iRetorno As Short
        iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Montagem da Lista", 0)
        ' Resume Saida clears the error and returns to the cursor reset. The tree keeps whatever
        ' nodes were added before the failure.
        Resume Saida
    End Sub
#End Region

    Private Sub txCdProcesso_Change() Handles txCdProcesso.Change
        'Descricao : .Acende o botao gravar para salvar alteracao
        '            .Habilita botao gravar
        '            .Habilita botao excluir
        'Parametros: -
        'Retorno   : -

        'Valida Change, Retorno c/ Foco

        If lfLoading = True Then : Exit Sub : End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

    End Sub

    Private Sub txCodBanco_Change() Handles txCodBanco.Change
        'Descricao : .Acende o botao gravar para salvar alteracao
        '            .Habilita botao gravar
        '            .Habilita botao excluir
        'Parametros: -
        'Retorno   : -

        'Valida Change, Retorno c/ Foco

        If lfLoading = True Then : Exit Sub : End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

    End Sub

    Private Sub txCodCargoAltern_Change() Handles txCodCargoAltern.Change
        'Descricao : .Acende o botao gravar para salvar alteracao
        '            .Habilita botao gravar
        '            .Habilita botao excluir
        'Parametros: -
        'Retorno   : -

        'Valida Change, Retorno c/ Foco

        If lfLoading = True Then : Exit Sub : End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

    End Sub

    Private Sub txCodCargoPretend_Change() Handles txCodCargoPretend.Change
        'Descricao : .Acende o botao gravar para salvar alteracao
        '            .Habilita botao gravar
        '            .Habilita botao excluir
        'Parametros: -
        'Retorno   : -

        'Valida Change, Retorno c/ Foco

        If lfLoading = True Then : Exit Sub : End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

    End Sub

    Private Sub txCodClinica_Change() Handles txCodClinica.Change
        'Descricao : .Acende o botao gravar para salvar alteracao
        '            .Habilita botao gravar
        '            .Habilita botao excluir
        'Parametros: -
        'Retorno   : -

        'Valida Change, Retorno c/ Foco

        If lfLoading = True Then : Exit Sub : End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

    End Sub

    Private Sub txCodHorario_Change() Handles txCodHorario.Change
        'Descricao : .Acende o botao gravar para salvar alteracao
        '            .Habilita botao gravar
        '            .Habilita botao excluir
        'Parametros: -
        'Retorno   : -

        'Valida Change, Retorno c/ Foco

        If lfLoading = True Then : Exit Sub : End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

    End Sub

    Private Sub txCodAlojamento_Change() Handles txCodAlojamento.Change
        'Descricao : .Acende o botao gravar para salvar alteracao
        '            .Habilita botao gravar
        '            .Habilita botao excluir
        'Parametros: -
        'Retorno   : -

        'Valida Change, Retorno c/ Foco

        If lfLoading = True Then : Exit Sub : End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

    End Sub

    Private Sub txeContaCorrente_Change() Handles txeContaCorrente.Change
        'Descricao : .Acende o botao gravar para salvar alteracao
        '            .Habilita botao gravar
        '            .Habilita botao excluir
        'Parametros: -
        'Retorno   : -

        'Valida Change, Retorno c/ Foco

        If lfLoading = True Then : Exit Sub : End If

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

    End Sub

    Private Sub txeDataAdmAprov_Change() Handles txeDataAdmAprov.Change
        'Descricao : Acende o botao gravar para salvar alteracao
        '            Habilita botao gravar
        '            Habilita botao excluir
        'Retorno   : -

        If lfLoading Then
            Exit Sub
        End If

        'Valida Change, Retorno c/ Foco
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

        'Se o campo estiver vazio limpa a label correspondente

        If oModObj.GetTextBoxValue(txeDataAdmAprov) = "" Then
            ' An emptied date also clears its weekday label. This happens only outside loading,
            ' since the guard above returns first.
            Me.lblDataAdmAprov.Caption = ""
        End If
    End Sub

    Private Sub txeDataAdmAprov_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataAdmAprov.KeyDown
        'Descricao : Pede ao controle de Data para escolher uma data

        Dim d As Object = Nothing
        ' Key code 113 is F2. Text that is not a valid date is sent to the picker as an empty
        ' string, and the picked value replaces the field text.
        If KeyCode = 113 Then 'Aciona a Rotina para selecao de data
            If VBLibrary.VB6Methods.IsDate6(txeDataAdmAprov.FormattedText) = False Then
                d = ""
            Else
                d = txeDataAdmAprov.FormattedText
            End If
            txeDataAdmAprov.Text = oCalend.CR_GetData(d)
        End If
    End Sub

    Private Sub txeDataAdmAprov_KeyPress(ByRef KeyAscii As Short) Handles txeDataAdmAprov.KeyPress
        'Descricao : Verifica se o keyascii foi 13 (Enter).
        '            Verifica se data e' valida
        'Parametros: VK_RETURN - Valor a ser comparado e que equivale a tecla ENTER
        '            txeDataAdmAprov - Data a ser verificada se e' validada
        '            lblDataAdmAprov.Caption - label onde e' mostrado o dia da semana

        If KeyAscii = System.Windows.Forms.Keys.Return Then
            ' The weekday label is refreshed only on Enter with a valid date. An invalid date
            ' keeps the old label.
            If VBLibrary.VB6Methods.IsDate6(txeDataAdmAprov.FormattedText) = True Then
                lblDataAdmAprov.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataAdmAprov.FormattedText, 0)
            End If
        End If
    End Sub

    Private Sub txeDataAltSit_Change() Handles txeDataAltSit.Change
        'Descricao : Acende o botao gravar para salvar alteracao
        '            Habilita botao gravar
        '            Habilita botao excluir
        'Retorno   : -

        If lfLoading = False Then 'Valida Change, Retorno c/ Foco

            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

            ' iAltSitProc = 1 marks that the user edited the situation date. Loading the date does
            ' not set it, because of the guard above.
            iAltSitProc = 1

        End If
    End Sub

    Private Sub txeDataAltSit_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataAltSit.KeyDown
        'Descricao : Pede ao controle de Data para escolher uma data

        Dim d As Object = Nothing
        If KeyCode = 113 Then       'Aciona a Rotina para selecao de data
            If VBLibrary.VB6Methods.IsDate6(txeDataAltSit.FormattedText) = False Then
                d = ""
            Else
                d = txeDataAltSit.FormattedText
            End If
            txeDataAltSit.Text = oCalend.CR_GetData(d)
        End If
    End Sub

    Private Sub txeDataAssinContr_Change() Handles txeDataAssinContr.Change
        'Descricao : Acende o botao gravar para salvar alteracao
        '            Habilita botao gravar
        '            Habilita botao excluir
        'Retorno   : -

        If lfLoading = False Then 'Valida Change, Retorno c/ Foco

            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

            'Se o campo estiver vazio limpa a label correspondente

            If oModObj.GetTextBoxValue(txeDataAssinContr) = "" Then
                Me.lblDataAssinContr.Caption = ""
            End If
        End If
    End Sub

    Private Sub txeDataAssinContr_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataAssinContr.KeyDown
        'Descricao : Pede ao controle de Data para escolher uma data

        Dim d As Object = Nothing
        If KeyCode = 113 Then       'Aciona a Rotina para selecao de data
            If VBLibrary.VB6Methods.IsDate6(txeDataAssinContr.FormattedText) = False Then
                d = ""
            Else
                d = txeDataAssinContr.FormattedText
            End If
            txeDataAssinContr.Text = oCalend.CR_GetData(d)
        End If
    End Sub

    Private Sub txeDataAssinContr_KeyPress(ByRef KeyAscii As Short) Handles txeDataAssinContr.KeyPress
        'Descricao : Verifica se o keyascii foi 13 (Enter).
        'Parametros: VK_RETURN - Valor a ser comparado e que equivale a tecla ENTER

        If KeyAscii = System.Windows.Forms.Keys.Return Then
            If VBLibrary.VB6Methods.IsDate6(txeDataAssinContr.FormattedText) = True Then
                lblDataAssinContr.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataAssinContr.FormattedText, 0)
            End If
        End If
    End Sub

    Private Sub txeDataChegPrevista_Change() Handles txeDataChegPrevista.Change
        'Descricao : Acende o botao gravar para salvar alteracao
        '            Habilita botao gravar
        '            Habilita botao excluir
        'Retorno   : -

        If lfLoading = False Then 'Valida Change, Retorno c/ Foco

            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

            'Se o campo estiver vazio limpa a label correspondente

            If oModObj.GetTextBoxValue(txeDataChegPrevista) = "" Then
                Me.lblDataChegPrevista.Caption = ""
            End If
        End If
    End Sub

    Private Sub txeDataChegPrevista_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataChegPrevista.KeyDown
        'Descricao : Pede ao controle de Data para escolher uma data

        Dim d As Object = Nothing
        If KeyCode = 113 Then       'Aciona a Rotina para selecao de data
            If VBLibrary.VB6Methods.IsDate6(txeDataChegPrevista.FormattedText) = False Then
                d = ""
            Else
                d = txeDataChegPrevista.FormattedText
            End If
            txeDataChegPrevista.Text = oCalend.CR_GetData(d)
        End If
    End Sub

    Private Sub txeDataChegPrevista_KeyPress(ByRef KeyAscii As Short) Handles txeDataChegPrevista.KeyPress
        'Descricao : Verifica se o keyascii foi 13 (Enter).
        '            Verifica se data e' valida
        'Parametros: VK_RETURN - Valor a ser comparado e que equivale a tecla ENTER
        '            txeDataChegPrevista - Data a ser verificada se e' validada
        '            lblDataChegPrevista.Caption - label onde e' mostrado o dia da semana

        If KeyAscii = System.Windows.Forms.Keys.Return Then
            If VBLibrary.VB6Methods.IsDate6(txeDataChegPrevista.FormattedText) = True Then
                lblDataChegPrevista.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataChegPrevista.FormattedText, 0)
            End If
        End If
    End Sub

    Private Sub txeDataEncamExames_Change() Handles txeDataEncamExames.Change
        'Descricao : Acende o botao gravar para salvar alteracao
        '            Habilita botao gravar
        '            Habilita botao excluir
        'Retorno   : -

        If lfLoading = False Then 'Valida Change, Retorno c/ Foco

            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)

            'Se o campo estiver vazio limpa a label correspondente

            If oModObj.GetTextBoxValue(txeDataEncamExames) = "" Then
                Me.lblDataEncamExames.Caption = ""
            End If
        End If
    End Sub

    Private Sub txeDataEncamExames_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataEncamExames.KeyDown
        'Descricao : Pede ao controle de Data para escolher uma data

        Dim d As Object = Nothing
        If KeyCode = 113 Then       'Aciona a Rotina para selecao de data
            If VBLibrary.VB6Methods.IsDate6(txeDataEncamExames.FormattedText) = False Then
                d = ""
            Else
                d = txeDataEncamExames.FormattedText
            End If
            txeDataEncamExames.Text = oCalend.CR_GetData(d)
        End If
    End Sub

    Private Sub txeDataEncamExames_KeyPress(ByRef KeyAscii As Short) Handles txeDataEncamExames.KeyPress
        'Descricao : Verifica se o keyascii foi 13 (Enter).
        '            Verifica se data e' valida
        'Parametros: VK_RETURN - Valor a ser comparado e que equivale a tecla ENTER
        '            txeDataEncamExames - Data a ser verificada se e' validada
        '            lblDataEncamExames.Caption - label onde e' mostrado o dia da semana

        If KeyAscii = System.Windows.Forms.Keys.Return Then
            If VBLibrary.VB6Methods.IsDate6(txeDataEncamExames.FormattedText) = True Then
                lblDataEncamExames.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataEncamExames.FormattedText, 0)
            End If
        End If
    End Sub
End Class
