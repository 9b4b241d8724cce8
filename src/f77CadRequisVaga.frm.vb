' Maintains vacancy requisitions from a toolbar-driven form, dispatching each clicked button key
' to exit, select, edit, include, delete, save, cancel or print. Editing calls sCarregaObjeto,
' which loads the record through oCadRequis and copies its first item into the shared oRequis and
' the screen controls. Saving validates the controls, writes them back into that same oRequis, and
' calls Inclui or Edita depending on the shared fInclusao flag. It then links or unlinks the
' selection process by comparing the code against mCodProcesso, which was remembered at load. Save
' and delete finish by clicking the toolbar's desist button.
Imports CRToolBar80.CRTBAR
Imports CRErro80.CRGerenciadorDeErros
Imports VB = Microsoft.VisualBasic

Imports CRCadPes80.CRCadPessoal

Imports CRSelMat80.CRMATR
Imports CRSelMat80.CRMATR.crEnumFiltroTamImgExpress

Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6ArrayMethods
Imports VBLibrary.VB6SpecialMethods


Partial Class f77CadRequisVaga
    Inherits VBLibrary.VB6Form

    'CADASTRO DE FAIXA/NÍVEIS DA TABELA SALARIAL:

    'OS 825-828 === INÍCIO ===
    'OS 825-828 === FIM ===

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        ' Any runtime error, such as CInt on a non-numeric code, jumps to LbTrataErro, which shows
        ' the message and resumes at LbFimSub so the mouse pointer is restored.
        On Error GoTo LbTrataErro

        Select Case Button.Key
            Case "SAI"
                Unload6(Me)
                Exit Sub
            Case "SELECT"
                ' In selection mode the caller receives oRequis through the Selecao event carrying
                ' only the typed number, and the form then closes.
                oRequis.NroRequisicao = CInt(txCodRequisicao.Text)
                RaiseEvent Selecao(oRequis)
                Unload6(Me)
                Exit Sub
                'OS 825-828 === FIM ===

            Case "EDITA"
                ' Edit is gated by the include privilege, as INCLUI and SALVA are, and is ignored
                ' while fModoSelecao is set.
                If Not CR_f76ChecaUsrPriv(sUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivIncluir, 0) Then Exit Sub
                'OS 825-828 === INÍCIO ===
                If fModoSelecao Then Exit Sub
                'OS 825-828 === FIM ===

                fInclusao = False

                ' The second tab is enabled and shown before loading, so the loaded values appear
                ' on it directly.
                SSTab1.Tab() = 1
                SSTab1.set_TabCaption(1, "Edição")
                SSTab1.set_TabEnabled(1, True)

                sCarregaObjeto()
                ' Each mode sets its own toolbar button pattern string; CANCELA restores the
                ' list-mode pattern.
                CRTBAR1.CR_SetBarra("2212111")

            Case "INCLUI"
                If Not CR_f76ChecaUsrPriv(sUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivIncluir, 0) Then Exit Sub

                sLimpaTela()

                fInclusao = True

                ' The proposed code comes from oCadRequis.Proximo for the logged-in company.
                txCodRequisicao.Text = oCadRequis.Proximo(CR77LibLogin.HSIS.Codempresa)

                CRTBAR1.CR_SetBarra("2222122")

                SSTab1.Enabled = True
                'Tab
                SSTab1.Tab() = 1
                SSTab1.set_TabEnabled(1, True)
                'TabCaption
                SSTab1.set_TabCaption(1, "Inclusão")


            Case "EXCLUI"
                If Not CR_f76ChecaUsrPriv(sUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExcluir, 0) Then Exit Sub


                ' Deletion is refused with message 309 when NaoPodeExcluir reports the requisition
                ' cannot be removed.
                If oCadRequis.NaoPodeExcluir(CR77LibLogin.HSIS.Codempresa, CInt(txCodRequisicao.Text)) Then
                    Call CR77Lib.oErr.CR_Msg(309, vbCritical, "Processo Seletivo")
                    Exit Sub
                Else
                    'SE O REGISTRO NÃO ESTIVER VINCULADO A NENHUMA VAGA ENTÃO..
                    Select Case CR77Lib.oErr.CR_Msg(12, vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação")
                        ' Any answer other than Yes aborts the delete; vbDefaultButton2 makes No
                        ' the default answer.
                        Case Is <> MsgBoxResult.Yes
                            Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotaoDesiste)
                            Exit Sub
                    End Select

                    ' Only the company and number are set on oRequis before Exclui; its other
                    ' properties keep whatever they held.
                    oRequis.CodEmpresa = CR77LibLogin.HSIS.Codempresa
                    oRequis.NroRequisicao = CInt(txCodRequisicao.Text)

                    oCadRequis.Exclui(oRequis)

                    CR77Lib.oAudit.CR_Registra("Cad. Requisição de Vagas/Exclui/Código: " & txCodRequisicao.Text)

                    Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotaoDesiste)

                End If
            Case "SALVA"
                If Not CR_f76ChecaUsrPriv(sUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivIncluir, 0) Then Exit Sub
                'Consistencia dos Dados
                If txCodRequisicao.Text = "" Then
                    Call CR77Lib.oErr.CR_Msg(13, vbCritical, "Crítica")
                    txCodRequisicao.SetFocus()
                    Exit Sub
                End If

                If Not IsDate6(txeDataInclusao.FormattedText) Then
                    Call CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
                    txeDataInclusao.SetFocus()
                    Exit Sub
                End If
                ' A zero vacancy number is blanked so the next check rejects it: "0" becomes "",
                ' which is not numeric, so the vacancy-required message is shown.
                If IsNumeric6(txNroVaga.Text) Then
                    If Val(txNroVaga.Text) = 0 Then
                        txNroVaga.Text = ""
                    End If
                End If


                If Not IsNumeric6(txNroVaga.Text) Then
                    MsgBox6("A vinculação de uma Vaga é obrigatória!", vbCritical, "Crítica")
                    cmdPlst.Item(0).SetFocus()
                    Exit Sub
                End If
                ' A substitution requisition must have one of the two substitution options
                ' checked.
                If opTipoRequisicao(0).Value Then
                    If Not opTipoSubstituicao(0).Value And Not opTipoSubstituicao(1).Value Then
                        MsgBox6("Informe o Tipo de Substituição", vbCritical, "Crítica")
                        Exit Sub
                    End If
                End If
                ' An empty salary is stored as 0 so the later CDbl conversion succeeds.
                If txSalario.Text <> "" Then
                    If Not IsNumeric6(txSalario.Text) Then
                        Call CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
                        SSTab2.Tab = 0
                        txSalario.SetFocus()
                        Exit Sub
                    End If
                Else
                    txSalario.Text = 0
                End If
                ' The approver date is optional and is validated only when the box holds text.
                If Trim(CR77Lib.oModObj.GetTextBoxValue(txeDataAcaoAprovador)) <> "" Then
                    If Not IsDate6(txeDataAcaoAprovador.FormattedText) Then
                        Call CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
                        SSTab2.Tab = 0
                        txeDataAcaoAprovador.SetFocus()
                        Exit Sub
                    End If
                End If

                'VALIDAÇÃO DO SALÁRIO DA REQUISIÇÃO x FAIXA SALARIAL
                If cbNiveis.Enabled = False Then
                    If txSalario.Text.Trim <> "" Then
                        If iNroNiveisRef > 0 Then
                            If UBound6(vFaixa, 1) = iNroNiveisRef Then
                                If CDbl(txSalario.Text) < vFaixa(1) Or CDbl(txSalario.Text) > vFaixa(iNroNiveisRef) Then
                                    'OS 1721===
                                    MessageBox.Show("O valor do salário está fora das faixas de referência!" & vbCrLf & "Mínimo: " & Format6(vFaixa(1), "#,##0.00", 0, 0) & vbCrLf & "Máximo: " & Format6(vFaixa(iNroNiveisRef), "#,##0.00", 0, 0), "Crítica", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If

                'VALIDAÇÃO DO SALÁRIO DA REQUISIÇÃO x (SE) Há NÍVEIS SALARIAIS DO CARGO NA TABELA SALARIAL
                If cbNiveis.Enabled = True And bStepVariavel = True Then
                    If cbNiveis.ListIndex = 0 Then
                        MessageBox.Show("O valor do salário está fora dos níveis salariais existentes da tabela Salarial!", "Crítica", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

                ' The hourglass is reset to default at LbFimSub, including after an error.
                Me.MousePointer = 11 'HourGlass

                With oRequis
                    .CodEmpresa = CR77LibLogin.HSIS.Codempresa
                    .NroRequisicao = CInt(txCodRequisicao.Text)
                    If IsDate6(txeDataInclusao.FormattedText) Then
                        .DataInclusao = txeDataInclusao.FormattedText
                    Else
                        .DataInclusao = ""
                    End If
                    If opTipoRequisicao(0).Value Then
                        .TipoRequisicao = crTipoRequisicao.crSubstituicao
                    Else
                        .TipoRequisicao = crTipoRequisicao.crAumentoQuadro
                    End If
                    ' For a headcount-increase requisition both substitution options are
                    ' unchecked, so TipoSubstituicao falls through to crMovimentoInterno.
                    If opTipoSubstituicao(0).Value Then
                        .TipoSubstituicao = crTipoSubstituicao.crDesligamento
                    Else
                        .TipoSubstituicao = crTipoSubstituicao.crMovimentoInterno
                    End If
                    .CodPessoaSubstituido = lCodPessoaSubstituido
                    ' Long text is split into four 250-character slices covering characters 1-250,
                    ' 251-500, 501-750 and 751-1000, and anything beyond 1000 is dropped; a
                    ' 600-character text gives 250, 250, 100 and an empty slice.
                    .Justificativa1 = Strings.Left(txJustificativa1.Text, 250)
                    .Justificativa2 = Mid(txJustificativa1.Text, 251, 250)
                    .Justificativa3 = Mid(txJustificativa1.Text, 501, 250)
                    .Justificativa4 = Mid(txJustificativa1.Text, 751, 250)
                    .NroVaga = CInt(txNroVaga.Text)

                    ' Select Case True takes the first checked origin option; if none is checked,
                    ' OrigemRequisicao keeps its previous value.
                    Select Case True
                        Case opOrigem(0).Value
                            .OrigemRequisicao = crOrigemRequisicao.crDeptoRecursosHumanos
                        Case opOrigem(1).Value
                            .OrigemRequisicao = crOrigemRequisicao.crGestorViaPortal
                        Case opOrigem(2).Value
                            .OrigemRequisicao = crOrigemRequisicao.crSubordViaPortal
                    End Select

                    .CodRequisitante = lCodPessoaRequisitante
                    If opPerVaga(0).Value Then .Turno = crEnumPeriodo.crDiurno Else .Turno = crEnumPeriodo.crNoturno
                    .TipoSalario = txTipoSalario.Text
                    .Salario = CDbl(txSalario.Text)
                    .CodHorario = txCodHorario.Text
                    .ObservacaoRequis1 = Strings.Left(txObservacaoRequis1.Text, 250)
                    .ObservacaoRequis2 = Mid(txObservacaoRequis1.Text, 251, 250)
                    .ObservacaoRequis3 = Mid(txObservacaoRequis1.Text, 501, 250)
                    .ObservacaoRequis4 = Mid(txObservacaoRequis1.Text, 751, 250)
                    .CodAprovador = lCodPessoaAprovador
                    If IsDate6(txeDataAcaoAprovador.FormattedText) Then
                        .DataAprovacao = txeDataAcaoAprovador.FormattedText
                    Else
                        .DataAprovacao = ""
                    End If
                    .ObservacaoAprov1 = Strings.Left(txObservacaoAprov1.Text, 250)
                    .ObservacaoAprov2 = Mid(txObservacaoAprov1.Text, 251, 250)
                    .ObservacaoAprov3 = Mid(txObservacaoAprov1.Text, 501, 250)
                    .ObservacaoAprov4 = Mid(txObservacaoAprov1.Text, 751, 250)
                    .CodEmpProcSeletivo = CR77LibLogin.HSIS.Codempresa
                    .CodProcSeletivo = txCodProcSeletivo.Text
                    ' Situacao stores the combo's ListIndex directly, and sCarregaObjeto assigns
                    ' it back the same way.
                    .Situacao = cbSituacao.ListIndex
                    ' Prefixing "0" lets an unset code convert cleanly: an empty value gives "0",
                    ' which is 0, while 123 gives "0123", which is 123.
                    .CodRequisitado = CInt(CStr(0) & CStr(lCodPessoaRequisitado))
                    ' If(..., "") replaces a Nothing text with an empty string.
                    .TipoContrato = If(txTpContr.Text, "")
                    .MotivoContrato = If(txMotivoContr.Text, "")
                    .CodRecebimento = If(txCdReceb.Text, "")
                    .CodBancoPagamento = If(txBancoPagto.Text, "")
                    ' The admission date stays empty unless the box has a value that is also a
                    ' valid date.
                    .DataAdmissao = ""
                    If CR77Lib.oModObj.GetTextBoxValue(txeDataAdmissao) <> "" And IsDate(txeDataAdmissao.FormattedText) = True Then
                        .DataAdmissao = If(txeDataAdmissao.FormattedText, "")
                    End If
                End With

                ' fInclusao, set by INCLUI and cleared by EDITA and CANCELA, decides between
                ' insert and update.
                If fInclusao Then
                    oCadRequis.Inclui(oRequis)
                    'Vincula Requisicao ao Processo Seletivo
                    If txCodProcSeletivo.Text.Trim <> "" Then
                        sVincProcSel(oRequis)
                    End If
                Else
                    oCadRequis.Edita(oRequis)
                    'Vincula/Desvincula Requisicao ao Processo Seletivo
                    If mCodProcesso <> txCodProcSeletivo.Text Then
                        If mCodProcesso.Trim = "" Then
                            sVincProcSel(oRequis)
                        Else
                            If txCodProcSeletivo.Text.Trim = "" Then
                                sRemoveProcSel()
                            Else
                                sRemoveProcSel()
                                sVincProcSel(oRequis)
                            End If
                        End If
                    End If
                End If

                CR77Lib.oAudit.CR_Registra("oCadRequis/" & If(fInclusao, "Inclui/", "Edita/") & "Código: " & txCodRequisicao.Text)

                ' Clicking the desist button ends the operation through the toolbar's own
                ' handling.
                Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotaoDesiste)

            ' Returns to list mode by disabling the edit tab, clearing the controls and reloading
            ' the grid.
            Case "CANCELA"
                CRTBAR1.CR_SetBarra("1222221")

                SSTab1.Tab() = 0
                SSTab1.set_TabCaption(1, "...")
                SSTab1.set_TabEnabled(1, False)

                fInclusao = False
                sLimpaTela()
                sCarregaGrade()

            Case "IMPRIME"
                If Not CR_f76ChecaUsrPriv(sUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivImprimir, 0) Then Exit Sub

                ' The print form is opened modeless, and DoEvents6 then lets it paint.
                My.Forms.f77RequisVagaImp.Show(0, Nothing)

                DoEvents6()

        End Select

LbFimSub:
        Me.MousePointer = 0 'Default

        Exit Sub

LbTrataErro:

        CR_s77ExibeMsg(Err, "Operação")

        Resume LbFimSub

    End Sub

    ''' <summary>
    ''' iTab follows the SSTab2 page being filled (0, 1, 2, then 1 and 0), so if an error interrupts
    ''' loading, LbFimSub shows the page where it stopped; a full load ends on page 0.
    ''' </summary>
    Private Sub sCarregaObjeto()
        Dim iTab As Short

        On Error GoTo LbTrataErro

        iTab = 0

        'Cursor
        Me.MousePointer = 11 'HourGlass

        fLoading = True

        ' With no code typed, nothing is loaded, but LbFimSub still clears fLoading and the
        ' cursor.
        If txCodRequisicao.Text = "" Then GoTo LbFimSub

        With oCadRequis
            ' The data class and connection are set before Carrega queries the record.
            .BDClasse = CR77LibLogin.HSIS.BDClasse
            CR77LibLogin.SetaConexao(.BDConexao)

            .Carrega(CR77LibLogin.HSIS.Codempresa, CInt(txCodRequisicao.Text))

            If Not .RequisVagas Is Nothing Then

                ' The first loaded item becomes the shared oRequis that SALVA later overwrites.
                oRequis = .Item(1)
                With oRequis
                    iTab = 0
                    txCodRequisicao.Text = .NroRequisicao
                    txeDataInclusao.Text = .DataInclusao
                    If .TipoRequisicao = crTipoRequisicao.crSubstituicao Then
                        opTipoRequisicao(0).Value = True
                    Else
                        opTipoRequisicao(1).Value = True
                    End If
                    ' The substitution options are enabled only for substitution requisitions;
                    ' otherwise they are cleared and disabled.
                    If opTipoRequisicao(0).Value Then
                        opTipoSubstituicao(0).Enabled = True
                        opTipoSubstituicao(1).Enabled = True
                        If .TipoSubstituicao = crTipoSubstituicao.crDesligamento Then
                            opTipoSubstituicao(0).Value = True
                        Else
                            opTipoSubstituicao(1).Value = True
                        End If
                    Else
                        opTipoSubstituicao(0).Value = False
                        opTipoSubstituicao(1).Value = False
                        opTipoSubstituicao(0).Enabled = False
                        opTipoSubstituicao(1).Enabled = False
                    End If
                    ' Any origin other than the human resources or subordinate values is shown as
                    ' the manager option.
                    If .OrigemRequisicao = crOrigemRequisicao.crDeptoRecursosHumanos Then
                        opOrigem(0).Value = True
                    ElseIf .OrigemRequisicao = crOrigemRequisicao.crSubordViaPortal Then
                        opOrigem(2).Value = True
                    Else
                        opOrigem(1).Value = True
                    End If
                    cbSituacao.ListIndex = .Situacao
                    txTipoSalario.Text = .TipoSalario
                    lblTipoSalario.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TIPOSAL", ByVal6(.TipoSalario))
                    txSalario.Text = Format6(.Salario, "#,##0.00", 0, 0)
                    txCodHorario.Text = .CodHorario
                    lblNomeHorario.Caption = CR77Lib.oModObj.CR_f76GetDescHorario(CR77Lib.P_EmpHorar, txCodHorario.Text)
                    If .Turno = crEnumPeriodo.crNoturno Then
                        opPerVaga(0).Value = False
                        opPerVaga(1).Value = True
                    Else
                        opPerVaga(0).Value = True
                        opPerVaga(1).Value = False
                    End If
                    txNroVaga.Text = .NroVaga
                    BuscaVaga()
                    ' mCodProcesso is reset here and then set to the stored process code, which
                    ' SALVA compares against to decide on linking.
                    mCodProcesso = ""
                    If .CodProcSeletivo <> "" Then
                        mCodProcesso = If(.CodProcSeletivo, "")
                        txCodProcSeletivo.Text = .CodProcSeletivo
                        lblProcessoSeletivo.Caption = CR77Lib.oModObj.CR_f77GetNomeProcSeletivo(oRequis.CodEmpProcSeletivo, oRequis.CodProcSeletivo)
                    Else
                        txCodProcSeletivo.Text = ""
                        lblProcessoSeletivo.Caption = ""
                    End If

                    iTab = 1
                    lCodPessoaRequisitante = .CodRequisitante
                    CRMATR1.CR_SetPessoa(lCodPessoaRequisitante)

                    lCodPessoaSubstituido = .CodPessoaSubstituido
                    CRMATR2.CR_SetPessoa(lCodPessoaSubstituido)

                    ' The four stored slices are concatenated back into one text box, the reverse
                    ' of the split done on save.
                    txJustificativa1.Text = .Justificativa1 & .Justificativa2 & .Justificativa3 & .Justificativa4
                    txObservacaoRequis1.Text = .ObservacaoRequis1 & .ObservacaoRequis2 & .ObservacaoRequis3 & .ObservacaoRequis4

                    iTab = 2
                    lCodPessoaAprovador = .CodAprovador
                    CRMATR3.CR_SetPessoa(lCodPessoaAprovador)

                    txeDataAcaoAprovador.Text = .DataAprovacao
                    txObservacaoAprov1.Text = .ObservacaoAprov1 & .ObservacaoAprov2 & .ObservacaoAprov3 & .ObservacaoAprov4

                    iTab = 1
                    lCodPessoaRequisitado = .CodRequisitado
                    CRMATR4.CR_SetPessoa(lCodPessoaRequisitado)

                    iTab = 0

                    ' The contract fields are cleared first and filled only when the TipoContrato
                    ' column exists in CES_QL_REQUISICAO_PESSOAL; & "" turns Nothing into an empty
                    ' string.
                    txTpContr.Text = ""
                    txMotivoContr.Text = ""
                    txCdReceb.Text = ""
                    txBancoPagto.Text = ""
                    txeDataAdmissao.Text = ""

                    If CR77Lib.f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "TipoContrato") Then
                        Dim oBanco As TD_Banco
                        oBanco = Nothing

                        txTpContr.Text = .TipoContrato & ""
                        lblTpContr.Text = CR77Lib.oModObj.CR_fGetDescrCarac("TIPCONTR", ByVal6(.TipoContrato)) & ""
                        txMotivoContr.Text = .MotivoContrato & ""
                        lblMotivoContr.Text = CR77Lib.oModObj.CR_fGetDescrCarac("MOTCONTR", ByVal6(.MotivoContrato)) & ""
                        txCdReceb.Text = .CodRecebimento & ""
                        lblCdReceb.Text = CR77Lib.oModObj.CR_fGetDescrCarac("CODRECEB", ByVal6(.CodRecebimento)) & ""

                        txBancoPagto.Text = .CodBancoPagamento & ""
                        lblBanco.Text = ""
                        ' The bank label is "Banco: " plus Retorno1, a hyphen only when Retorno1
                        ' is not empty, then Retorno2, plus an agency part when Retorno3 is set;
                        ' Retorno1 "001" and Retorno2 "X" give "Banco: 001-X".
                        If txBancoPagto.Text.Trim = "" Then
                        Else
                            oBanco = oCadRequis.GetInfoBanco(txBancoPagto.Text)
                            lblBanco.Text = "Banco: " & oBanco.Retorno1
                            If lblBanco.Text <> "Banco: " Then lblBanco.Text = lblBanco.Text & "-"
                            lblBanco.Text = lblBanco.Text & oBanco.Retorno2
                            If oBanco.Retorno3 <> "" Then
                                lblBanco.Text = lblBanco.Text & vbTab & "Ag.: " & oBanco.Retorno3 & "-" & oBanco.Retorno4
                            End If
                        End If

                        txeDataAdmissao.Text = .DataAdmissao & ""
                    End If

                End With
            End If
        End With
' Reached on success, early exit and error alike, so fLoading is always cleared here.
LbFimSub:
        fLoading = False

        'Cursor
        Me.SSTab2.Tab() = iTab
        Me.MousePointer = 0 'Default

        Exit Sub

LbTrataErro:

        CR_s77ExibeMsg(Err, "Busca Dados")

        Resume LbFimSub

    End Sub
End Class
