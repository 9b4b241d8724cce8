Option Strict Off
Option Explicit On

Imports VBLibrary
Imports CRToolBar80

Partial Friend Class f76CadFuncional
    Inherits VB6Form

    ' Mensagem 28: nem a máscara de conta corrente do banco nem a global foram encontradas
    Private Const mCdMsg0028 As Short = 28

    ' Botões da barra que os eventos dos combos do eSocial e da bolsa nomeiam: Consistir é o
    ' Salvar e Finalizar o Cancelar desta barra, como nos eventos das opções do eSocial.
    Private Const cbTBConsistir As crEnumTBBotoes = crEnumTBBotoes.crtbOK
    Private Const cbTBFinalizar As crEnumTBBotoes = crEnumTBBotoes.crtbCANCELA
    Private Const cbTBStatHabilitado As crEnumTBBotaoStatus = crEnumTBBotaoStatus.berEnabled
    Private Const CRTB_Restaurar As crEnumTBBotoes = crEnumTBBotoes.crTBRestaura
    Private Const CRTB_Ativo As crEnumTBBotaoStatus = crEnumTBBotaoStatus.berEnabled

    ''' <summary>
    ''' Preenche a tela com os dados funcionais de mCodPessoa lidos do cadastro de pessoal. Sem
    ''' dados funcionais a tela fica em inclusão (iModoEdicao 1); com eles, em alteração (0).
    ''' </summary>
    Private Sub sMostraTela()
        ' Any error jumps to L2, which reports it through oErr.CR_ExibeErros and resumes at L1.
        ' That way lfLoading is cleared and the cursor reset on both the normal and the error
        ' path.
        On Error GoTo L2

        sLimpaTela()
        ' lfLoading is set after sLimpaTela has run and stays True while the fields are filled. It
        ' is cleared only at L1.
        lfLoading = True

        With oCadPes
            .CR_iPessoaFisica = mPessoaFisica
            .CR_EEMCodPessoa = mCodPessoa
            ' In admission/recruitment mode the company comes from the selection, as in the
            ' history writers. Otherwise it comes from the login company.
            If I_AdmRecr Then
                .CR_EEMCodEmpresa = I_EmprSelec
            Else
                .CR_EEMCodEmpresa = HSIS.CodEmpresa
            End If
            .CR_BuscaDadosFuncionais()
            ' A return of 1 leaves the screen as sLimpaTela cleared it and jumps straight to L1.
            ' It also skips the final CR_SetBarra call below.
            If .CR_oRetorno = 1 Then
                stBar.Panels(1).Text = "Inclusão"
                iModoEdicao = 1
                GoTo L1
            ' A return of 2 disables the tab control and passes its own string to CR_SetBarra.
            ' iModoEdicao is left unchanged.
            ElseIf .CR_oRetorno = 2 Then
                CRTBAR1.CR_SetBarra("0002202")
                SSTab1.Enabled = False
                GoTo L1
            End If
            ' Any other return value is taken as found data, so the screen goes into alteration
            ' mode.
            stBar.Panels(1).Text = "Alteração"
            iModoEdicao = 0

            ' The lotação code is also kept in lsCodLotac. fSalvaDadosFuncionais writes lsCodLotac
            ' back, not txCampo(0).
            lsCodLotac = .CR_PFUCodLotacao
            txCampo(0).Text = lsCodLotac
            lblLotac.Caption = .CR_PFUDenomLotacao
            txCampo(15).Text = .CR_PFUCodCentroCusto
            ' Some captions are lookups by code through oModObj, while others take the
            ' denominations already loaded in oCadPes.
            lblCCusto.Caption = oModObj.CR_fGetNomeCCusto(P_EmpCCusto, txCampo(15).Text)
            txCampo(17).Text = .CR_PFUCodTime
            lblDenomTime.Caption = oModObj.CR_fGetNomeProjetoTime(txCampo(17).Text)
            txCampo(6).Text = .CR_PFUCodMaoObra
            lblMaoObra.Caption = .CR_PFUDenomMaoObra
            txCampo(1).Text = .CR_PFUTipoContrato
            lblTpContr.Caption = .CR_PFUDenomTipoContr
            txCampo(2).Text = .CR_PFUMotivoContrato
            lblMotivo.Caption = .CR_PFUDenomMotivoContr
            txCampo(3).Text = .CR_PFUTipoSalario
            lblTpSal.Caption = .CR_PFUDenomTipoSalario
            txCampo(4).Text = .CR_PFUCodRecebimento
            lblCdReceb.Caption = .CR_PFUDenomCodRecebimento
            txCampo(5).Text = .CR_PFUCodGRPS
            lblCdGrps.Caption = oModObj.CR_fGetNomeGRPS(txCampo(5).Text)
            ' fDataTela returns an empty string for a value that is not a date, so a missing
            ' contract start leaves the masked field blank.
            txeCampo(0).Text = fDataTela(.CR_PFUDtInicioContrato)

            txCampo(7).Text = .CR_PFUCodBancoPgto
            ' The account field is configured only when a payment bank code is present. With no
            ' code, txeCampo(2) stays as sLimpaTela left it.
            If txCampo(7).Text <> "" Then
                lblBanco.Caption = oModObj.CR_fGetNomeBanco(txCampo(7).Text) & " - " & oModObj.CR_fGetNomeAgencia(txCampo(7).Text)
                If oModObj.CR_f76GetTipoBanco(txCampo(7).Text) = 1 Then
                    ' The bank's own mask (kind 3) is tried first, then the "global" one. Message
                    ' 28 is shown only when both lookups return non-zero. After that the code
                    ' still goes on with CtaCorrmask as it stands.
                    If oModObj.CR_fGetMascEdicao(3, txCampo(7).Text, CtaCorrmask, sFormat) <> 0 Then
                        If oModObj.CR_fGetMascEdicao(3, "global", CtaCorrmask, sFormat) <> 0 Then oErr.CR_Msg(mCdMsg0028, vbInformation + vbOKOnly, "Crítica")
                    End If
                    ' Every letter placeholder D, N, L, A, E and F becomes C and # becomes 9. For
                    ' example "####-D" turns into "9999-C".
                    Dim sMascara As String = CtaCorrmask.Replace("D", "C").Replace("N", "C").Replace("L", "C").Replace("A", "C").Replace("E", "C").Replace("F", "C").Replace("#", "9")
                    txeCampo(2).Enabled = True
                    txeCampo(2).Mask = sMascara
                    ' The format string is the mask with C and 9 turned into @. For example
                    ' "9999-C" gives "@@@@-@", and a stored value "12345" is shown as "1234-5".
                    txeCampo(2).Text = VB6Methods.Format6(.CR_PFUNroDigCCorrente, sMascara.Replace("C", "@").Replace("9", "@"), 0, 0)
                    txeCampo(2).BackColor = System.Drawing.Color.White
                Else
                    ' Banks whose type is not 1 get a disabled grey account field.
                    ' fSalvaDadosFuncionais still reads txeCampo(2) on save.
                    txeCampo(2).Enabled = False
                    txeCampo(2).BackColor = System.Drawing.Color.Silver
                End If
            End If

            txCampo(38).Text = .CR_PFUCategTrab
            txCampo(39).Text = .CR_PFUClasseContrib
            txCampo(40).Text = .CR_PFUOcorrencia
            txCampo(37).Text = .CR_PFUObservacao
            lblCategTrab.Caption = oModObj.CR_fGetDescrCarac("CATEGTRA", txCampo(38).Text)
            lblOcorrencia.Caption = oModObj.CR_fGetDescrCarac("TABOCOR", txCampo(40).Text)
            ' Como em sLimpaTela, um combo sem a posição gravada fica como está.
            On Error Resume Next
            ' Stored indexes outside 0 to 3 leave the combo as cleared. Any error raised while
            ' setting ListIndex is ignored until the handler goes back to L2.
            If .CR_PFUESIndMV >= 0 And .CR_PFUESIndMV <= 3 Then cbESIndMV.ListIndex = .CR_PFUESIndMV
            If .CR_PFUESIndSimples >= 0 And .CR_PFUESIndSimples <= 3 Then cbESIndSimples.ListIndex = .CR_PFUESIndSimples
            On Error GoTo L2
            txCampo(48).Text = .CR_PFUESCodCateg
            ' A degree of 0 is shown as blank. On save Val("") gives 0 again, so the value
            ' survives the round trip, while "3" saves as 3.
            txCampo(49).Text = CStr(If(.CR_PFUESGrauExp = 0, "", .CR_PFUESGrauExp))
            lblESCodCateg.Caption = oModObj.CR_fGetDescrCarac("CATTRAES", txCampo(48).Text)
            lblESGrauExp.Caption = oModObj.CR_fGetDescrCarac("TABOCESO", txCampo(49).Text)
            txCampo(85).Text = .CR_PFUESCodMotCtrPrazo
            txCampo(86).Text = .CR_PFUESDesMotCtrPrazo
            ' The meaning of txCampo(20) depends on CustomID. Under CST0027 it holds the
            ' subcontractor code, under CST0047 the employee ID. fSalvaDadosFuncionais uses the
            ' same mapping and must stay in step with this one.
            Select Case HSIS.CustomID
                Case "CST0027"
                    txCampo(18).Text = .CR_PFUIDFuncionario
                    txeCampo(10).Text = fDataTela(.CR_PFUIDFuncionarioData)
                    txCampo(20).Text = .CR_PFUCodSubcontratado
                Case "CST0047"
                    txCampo(20).Text = .CR_PFUIDFuncionario
            End Select

            ' The fields below exist only for a pessoa física. For other people they stay cleared,
            ' and fSalvaDadosFuncionais does not write them.
            If mPessoaFisica Then
                txCampo(8).Text = .CR_PFFNroRegistro
                txeCampo(3).Text = fDataTela(.CR_PFFPerAquisitivo)
                txeCampo(4).Text = fDataTela(.CR_PFFDataInicioATS)
                txeCampo(7).Text = fDataTela(.CR_PFFDtRescisao)
                txCampo(32).Text = .CR_PFFCodMotivoSaida
                lblMotSai.Caption = oModObj.CR_fGetDescrCarac("MOTVOSAI", txCampo(32).Text)
                txCampo(33).Text = .CR_PFFCausaRescisao
                lblCausaResc.Caption = oModObj.CR_fGetDescrCarac("CAUSARES", txCampo(33).Text)

                txCampo(16).Text = .CR_PFFCodCargo
                sCodCargo = txCampo(16).Text
                lblCargo.Caption = oModObj.CR_f76GetNomeCargo(P_EmpCargo_T, txCampo(16).Text)
                ' The CBO lookup uses the login company even in admission/recruitment mode.
                lblCBO.Caption = oModObj.CR_f76GetCodCBO(HSIS.CodEmpresa, txCampo(16).Text, 1)
                P_crgDenominacao = lblCargo.Caption
                ' sCodGrupoCad is cleared unless sVincMultplGRupoCargo is "1", so only in that
                ' case does a group code reach sBuscaDadosCargo.
                If Trim(sVincMultplGRupoCargo) <> "1" Then sCodGrupoCad = ""
                ' iNroNivel is set before sBuscaDadosCargo runs, and lblNivel is written after it.
                ' The label therefore shows iNroNivel as the call left it.
                iNroNivel = .CR_PFFNivelSalarial
                If Trim(sCodCargo) <> "" Then sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
                ' lfLoading is set True again after sBuscaDadosCargo, so the remaining fields are
                ' filled with it True whatever state the call left behind.
                lfLoading = True
                lblNivel.Caption = CStr(iNroNivel)
                ' A salary of 0 or less leaves the field as cleared. Otherwise it is shown with
                ' grouping and two decimals, for example 1234.5 as "1,234.50" under a culture with
                ' those separators.
                If .CR_PFFValorSalario > 0 Then txSalario.Text = VB6Methods.Format6(.CR_PFFValorSalario, "#,##0.00", 0, 0)

                On Error Resume Next
                If .CR_PFFESTpAdmissao >= 0 And .CR_PFFESTpAdmissao <= 6 Then cbESTpAdmissao.ListIndex = .CR_PFFESTpAdmissao
                If .CR_PFFESIndAdmissao >= 0 And .CR_PFFESIndAdmissao <= 3 Then cbESIndAdmissao.ListIndex = .CR_PFFESIndAdmissao
                If .CR_PFFESTpRegimePrev >= 0 And .CR_PFFESTpRegimePrev <= 3 Then cbESTpRegimePrev.ListIndex = .CR_PFFESTpRegimePrev
                ' A stored provimento of 99 maps to list position 10, and 0 to 9 map directly. Any
                ' other value leaves the combo untouched. The save reverses this, turning position
                ' 10 back into 99.
                If .CR_PFFESTpProvim = 99 Then
                    cbESTpProvimento.ListIndex = 10
                ElseIf .CR_PFFESTpProvim >= 0 And .CR_PFFESTpProvim <= 9 Then
                    cbESTpProvimento.ListIndex = .CR_PFFESTpProvim
                End If
                On Error GoTo L2
                chkOpc(7).Value = .CR_PFFESIndPrimeiroEmprego
                chkOpc(10).Value = .CR_PFFEStrabAposentado
                ' Regime code 1 selects option 0 and code 2 selects option 1. Any other code
                ' selects neither.
                opESTpRegimeTrab(0).Value = (.CR_PFFESTpRegimeTrab = 1)
                opESTpRegimeTrab(1).Value = (.CR_PFFESTpRegimeTrab = 2)
                For wi As Short = 0 To 3
                    ' Jornada code wi+1 selects option wi, so code 3 selects opEStpRegimeJor(2). A
                    ' code of 0 or above 4 selects none, and saving with none selected writes 0.
                    opEStpRegimeJor(wi).Value = (.CR_PFFESTpRegimeJor = wi + 1)
                Next
                opESNatAtividade(0).Value = (.CR_PFFESNatAtividade = 1)
                opESNatAtividade(1).Value = (.CR_PFFESNatAtividade = 2)
                txeCampo(32).Text = fDataTela(.CR_PFFESDtExercicio)
                chkOpc(20).Value = If(.CR_PFFESIdAbPerman = 1, VBRUN.CheckBoxConstants.vbChecked, VBRUN.CheckBoxConstants.vbUnchecked)
                ' The permanence-bonus date is shown only when the flag is 1. Any other flag shows
                ' it blank.
                txeCampo(36).Text = If(.CR_PFFESIdAbPerman = 1, fDataTela(.CR_PFFESDtAbPerman), "")
                chkOpc(19).Value = .CR_PFFESIdTetoRegGeral
                txCampo(21).Text = .CR_PFFESUnidSalVariavel
                lblTpSalVar.Caption = oModObj.CR_fGetDescrCarac("TIPOSAL", txCampo(21).Text)

                txCampo(9).Text = .CR_PFFTipoBeneficiario
                lblTpBenef.Caption = .CR_PFFDenomTipoBenefic
                txCampo(10).Text = .CR_PFFCodSindicato
                lblSind.Caption = oModObj.CR_fGetNomeSind(VB6SpecialMethods.ByVal6(txCampo(10).Text))
                txCampo(11).Text = .CR_PFFCodHorario
                lblHorar.Caption = oModObj.CR_f76GetDescHorario(P_EmpHorar_T, txCampo(11).Text)
                sCodGrupoHor = oModObj.CR_f76GetCodGrupoHorario(P_EmpHorar, txCampo(11).Text)
                lblGrupoHorar.Caption = "*** Grupo de Horário: " & sCodGrupoHor & " - " & oModObj.CR_f76GetNomeGrupoHorario(P_EmpHorar, sCodGrupoHor)
                sMostraGridCHSem()
                ' lfLoading is re-asserted after sMostraGridCHSem for the same reason as after
                ' sBuscaDadosCargo.
                lfLoading = True

                chkOpc(3).Value = If(.CR_PFFRAISPartcipa = 1, VBRUN.CheckBoxConstants.vbChecked, VBRUN.CheckBoxConstants.vbUnchecked)
                ' Commission code 1 selects opOpc(2) and 2 selects opOpc(3). Every other value,
                ' including 0, selects opOpc(4). On save opOpc(4) writes 3, so a stored 0 becomes
                ' 3 after a save.
                If .CR_PFFRAISComissao = 1 Then
                    opOpc(2).Value = True
                ElseIf .CR_PFFRAISComissao = 2 Then
                    opOpc(3).Value = True
                Else
                    opOpc(4).Value = True
                End If
                txCampo(26).Text = .CR_PFFRAISTpAdmissao
                lblTpAdmRAIS.Caption = .CR_PFFDenomRAISTpAdmissao
                txCampo(27).Text = .CR_PFFRAISTpSalario
                lblTpSalRAIS.Caption = .CR_PFFDenomRAISTpSalario
                txCampo(28).Text = .CR_PFFRAISTpVinculo
                lblVinculo.Caption = .CR_PFFDenomVinculoRAIS
                txCampo(42).Text = .CR_PFFRacaCor
                lblRacaCor.Caption = .CR_PFFDenomRacaCor
                txCampo(29).Text = .CR_PFFFGTSTpAdmissao
                lblTpAdmFGTS.Caption = .CR_PFFDenomFGTSTpAdmissao
                txCampo(31).Text = .CR_PFFCAGEDTpAdmissao
                lblTpAdmCAGED.Caption = .CR_PFFDenomCAGEDTpAdmissao

                ' The eSocial registration is read by its own routine, not from oCadPes, and 0 is
                ' shown as blank. On save a blank field goes to fMatrEsocialSalva as Val("") = 0.
                If idESMatrESocial4 Then
                    Dim lMatrESocial As Integer = fMatrESocialBusca(mCodPessoa)
                    txCampo(74).Text = If(lMatrESocial = 0, "", CStr(lMatrESocial))
                End If
            End If
        End With

        If bDadosCadTrilha Then sSalvaCamposCtrlTrilha()
        ' This toolbar state is set only on the alteration path. The insert path and the return-2
        ' path reach L1 without it.
        CRTBAR1.CR_SetBarra("00022")

L1:
        lfLoading = False
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L2:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição dos Dados Funcionais", 0)
        Resume L1
    End Sub

    ''' <summary>
    ''' Copia os campos da tela para os dados funcionais do cadastro de pessoal e os grava
    ''' (PESSOA_FUNC e, para pessoa física, PESSOA_FIS_FUNC). Devolve 0 gravado, 1 erro.
    ''' </summary>
    Private Function fSalvaDadosFuncionais() As Short
        On Error GoTo L2

        ' Reloading the record first means any property not assigned below goes to
        ' CR_EditaDadosFuncionais with the value the reload left in it.
        With oCadPes
            .CR_iPessoaFisica = mPessoaFisica
            .CR_EEMCodPessoa = mCodPessoa
            .CR_BuscaDadosFuncionais()

            ' Um combo sem escolha (lista vazia) mantém o valor gravado.
            .CR_PFUCodLotacao = lsCodLotac
            .CR_PFUCodCentroCusto = txCampo(15).Text
            .CR_PFUCodTime = txCampo(17).Text
            .CR_PFUCodMaoObra = txCampo(6).Text
            .CR_PFUTipoContrato = txCampo(1).Text
            .CR_PFUMotivoContrato = txCampo(2).Text
            .CR_PFUTipoSalario = txCampo(3).Text
            .CR_PFUCodRecebimento = txCampo(4).Text
            .CR_PFUCodGRPS = txCampo(5).Text
            .CR_PFUDtInicioContrato = fDataTela(txeCampo(0).FormattedText)
            .CR_PFUCodBancoPgto = txCampo(7).Text
            .CR_PFUNroDigCCorrente = oModObj.GetTextBoxValue(txeCampo(2))
            .CR_PFUCategTrab = txCampo(38).Text
            .CR_PFUClasseContrib = txCampo(39).Text
            .CR_PFUOcorrencia = txCampo(40).Text
            .CR_PFUObservacao = txCampo(37).Text
            ' A ListIndex of -1 means no selection, so the property keeps what the reload loaded.
            If cbESIndMV.ListIndex >= 0 Then .CR_PFUESIndMV = cbESIndMV.ListIndex
            If cbESIndSimples.ListIndex >= 0 Then .CR_PFUESIndSimples = cbESIndSimples.ListIndex
            .CR_PFUESCodCateg = txCampo(48).Text
            .CR_PFUESGrauExp = Val(txCampo(49).Text)
            .CR_PFUESCodMotCtrPrazo = txCampo(85).Text
            .CR_PFUESDesMotCtrPrazo = txCampo(86).Text
            Select Case HSIS.CustomID
                Case "CST0027"
                    .CR_PFUIDFuncionario = txCampo(18).Text
                    ' These assignments mirror the CustomID mapping in sMostraTela. Changing one
                    ' without the other moves data between fields.
                    .CR_PFUIDFuncionarioData = fDataTela(txeCampo(10).FormattedText)
                    .CR_PFUCodSubcontratado = txCampo(20).Text
                Case "CST0047"
                    .CR_PFUIDFuncionario = txCampo(20).Text
            End Select

            If mPessoaFisica Then
                .CR_PFFNroRegistro = txCampo(8).Text
                ' FormattedText of a partly typed mask is not a date, so fDataTela turns it into
                ' an empty string.
                .CR_PFFPerAquisitivo = fDataTela(txeCampo(3).FormattedText)
                .CR_PFFDataInicioATS = fDataTela(txeCampo(4).FormattedText)
                .CR_PFFDtRescisao = fDataTela(txeCampo(7).FormattedText)
                .CR_PFFCodMotivoSaida = txCampo(32).Text
                .CR_PFFCausaRescisao = txCampo(33).Text
                .CR_PFFCodCargo = txCampo(16).Text
                .CR_PFFCodClasse = sCodClasse
                .CR_PFFCodTabSalarial = lblTabSal.Caption
                ' The validity date is sent only when a salary table is shown. It is converted
                ' with CStr, so its text follows the current culture.
                .CR_PFFDtVigTabSal = If(lblTabSal.Caption = "", "", CStr(dDataVigencia))
                .CR_PFFNivelSalarial = iNroNivel
                .CR_PFFValorSalario = oLib.CR_fFormataValor(txSalario.Text)
                If cbESTpAdmissao.ListIndex >= 0 Then .CR_PFFESTpAdmissao = cbESTpAdmissao.ListIndex
                If cbESIndAdmissao.ListIndex >= 0 Then .CR_PFFESIndAdmissao = cbESIndAdmissao.ListIndex
                .CR_PFFESIndPrimeiroEmprego = chkOpc(7).Value
                .CR_PFFEStrabAposentado = chkOpc(10).Value
                ' The first option gives 1, the second gives 2, and neither gives 0. This is the
                ' reverse of the display mapping.
                .CR_PFFESTpRegimeTrab = If(opESTpRegimeTrab(0).Value, 1, If(opESTpRegimeTrab(1).Value, 2, 0))
                .CR_PFFESTpRegimeJor = 0
                For wi As Short = 0 To 3
                    If opEStpRegimeJor(wi).Value Then .CR_PFFESTpRegimeJor = wi + 1
                Next
                If cbESTpRegimePrev.ListIndex >= 0 Then .CR_PFFESTpRegimePrev = cbESTpRegimePrev.ListIndex
                .CR_PFFESNatAtividade = If(opESNatAtividade(0).Value, 1, If(opESNatAtividade(1).Value, 2, 0))
                If cbESTpProvimento.ListIndex >= 0 Then .CR_PFFESTpProvim = If(cbESTpProvimento.ListIndex = 10, 99, cbESTpProvimento.ListIndex)
                .CR_PFFESDtExercicio = fDataTela(txeCampo(32).FormattedText)
                .CR_PFFESIdAbPerman = If(chkOpc(20).Value = VBRUN.CheckBoxConstants.vbChecked, 1, 0)
                .CR_PFFESDtAbPerman = fDataTela(txeCampo(36).FormattedText)
                .CR_PFFESIdTetoRegGeral = chkOpc(19).Value
                .CR_PFFESUnidSalVariavel = txCampo(21).Text
                .CR_PFFTipoBeneficiario = txCampo(9).Text
                .CR_PFFCodSindicato = txCampo(10).Text
                .CR_PFFCodHorario = txCampo(11).Text
                .CR_PFFRAISPartcipa = If(chkOpc(3).Value = VBRUN.CheckBoxConstants.vbChecked, 1, 0)
                ' opOpc(2) gives 1, opOpc(3) gives 2, and anything else gives 3.
                .CR_PFFRAISComissao = If(opOpc(2).Value, 1, If(opOpc(3).Value, 2, 3))
                .CR_PFFRAISTpAdmissao = txCampo(26).Text
                .CR_PFFRAISTpSalario = txCampo(27).Text
                .CR_PFFRAISTpVinculo = txCampo(28).Text
                .CR_PFFRacaCor = txCampo(42).Text
                .CR_PFFFGTSTpAdmissao = txCampo(29).Text
                .CR_PFFCAGEDTpAdmissao = txCampo(31).Text
            End If

            .CR_EditaDadosFuncionais()
            ' A non-zero CR_oRetorno returns 1 without calling oErr. Any message has to come from
            ' the edit routine itself.
            If .CR_oRetorno <> 0 Then Return 1
        End With

        ' The registration is saved only after the functional data was written. If it fails, the
        ' functional data stays saved and 1 is returned.
        If mPessoaFisica And idESMatrESocial4 Then
            If Not fMatrEsocialSalva(mCodPessoa, Val(txCampo(74).Text)) Then Return 1
        End If
        Return 0

L2:
        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização dos Dados Funcionais")
        Return 1
    End Function

    ''' <summary>
    ''' Lê o lote de informações pCodLote (LOTE_INFO_ADM) e preenche com ele os dados da admissão,
    ''' como a Admissão Coletiva faz com o pré-cadastro.
    ''' </summary>
    Private Sub sBuscaLoteInformacao(ByVal pCodLote As String)
        ' oLote is created for this call only and released at L1 on every path.
        Dim oLote As New oLoteInfoAdm
        On Error GoTo L2

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With oLote
            ' The connection, the database type and the lot code must all be set before MontaSet
            ' reads the lot.
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
            .CodLote = pCodLote
            .MontaSet()
            ' A non-zero Retorno skips all filling, so the screen keeps its current contents and
            ' no message is shown.
            If .Retorno <> 0 Then GoTo L1

            txeCampo(0).Text = fDataTela(.DtInicioContrato)
            txeCampo(1).Text = fDataTela(.DtTerminoContrato)
            txeCampo(9).Text = fDataTela(.DtTermProrrogContr)
            lsCodLotac = .CodLotacao
            txCampo(0).Text = lsCodLotac
            ' The lot supplies only codes, so every caption here is looked up by code, unlike
            ' sMostraTela.
            lblLotac.Caption = oModObj.CR_fGetNomeLotacao(P_EmpLotac_T, txCampo(0).Text)
            txCampo(1).Text = .TipoContrato
            lblTpContr.Caption = oModObj.CR_fGetDescrCarac("TIPCONTR", txCampo(1).Text)
            txCampo(2).Text = .MotivoContrato
            lblMotivo.Caption = oModObj.CR_fGetDescrCarac("MOTCONTR", txCampo(2).Text)
            txCampo(3).Text = .TipoSalario
            lblTpSal.Caption = oModObj.CR_fGetDescrCarac("TIPOSAL", txCampo(3).Text)
            txCampo(4).Text = .CodRecebimento
            lblCdReceb.Caption = oModObj.CR_fGetDescrCarac("CODRECEB", txCampo(4).Text)
            txCampo(5).Text = .CodGRPS
            lblCdGrps.Caption = oModObj.CR_fGetNomeGRPS(txCampo(5).Text)
            txCampo(6).Text = .CodMaoObra
            lblMaoObra.Caption = oModObj.CR_fGetDescrCarac("MAOOBRA", txCampo(6).Text)
            txCampo(7).Text = .CodBancoPgto
            lblBanco.Caption = oModObj.CR_fGetNomeBanco(txCampo(7).Text) & " - " & oModObj.CR_fGetNomeAgencia(txCampo(7).Text)
            txCampo(38).Text = .CategTrab
            lblCategTrab.Caption = oModObj.CR_fGetDescrCarac("CATEGTRA", txCampo(38).Text)
            txCampo(39).Text = .ClasseContrib
            txCampo(40).Text = .Ocorrencia
            lblOcorrencia.Caption = oModObj.CR_fGetDescrCarac("TABOCOR", txCampo(40).Text)
            txCampo(9).Text = .TipoBeneficiario
            lblTpBenef.Caption = oModObj.CR_fGetDescrCarac("TIPBENEF", txCampo(9).Text)
            txCampo(10).Text = .CodSindicato
            lblSind.Caption = oModObj.CR_fGetNomeSind(VB6SpecialMethods.ByVal6(txCampo(10).Text))
            txCampo(11).Text = .CodHorario
            lblHorar.Caption = oModObj.CR_f76GetDescHorario(P_EmpHorar_T, txCampo(11).Text)
            sCodGrupoHor = oModObj.CR_f76GetCodGrupoHorario(P_EmpHorar, txCampo(11).Text)
            lblGrupoHorar.Caption = "*** Grupo de Horário: " & sCodGrupoHor & " - " & oModObj.CR_f76GetNomeGrupoHorario(P_EmpHorar, sCodGrupoHor)
            sMostraGridCHSem()

            txCampo(16).Text = .CodCargo
            sCodCargo = txCampo(16).Text
            lblCargo.Caption = oModObj.CR_f76GetNomeCargo(P_EmpCargo_T, txCampo(16).Text)
            lblCBO.Caption = oModObj.CR_f76GetCodCBO(HSIS.CodEmpresa, txCampo(16).Text, 1)
            P_crgDenominacao = lblCargo.Caption
            iNroNivel = .NivelSalarial
            ' The lot's salary table becomes the group code only when sVincMultplGRupoCargo is
            ' "1". Unlike sMostraTela, sBuscaDadosCargo is called even when the cargo code is
            ' empty.
            sCodGrupoCad = If(Trim(sVincMultplGRupoCargo) <> "1", "", .CodTabSalarial)
            sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
            ' Com tabela salarial o nível do lote escolhe o salário; sem ela vale o valor do lote.
            If txSalario.Enabled Then txSalario.Text = VB6Methods.Format6(oLib.CR_fFormataValor(.ValorSalario), "#,##0.00", 0, 0)
            txCampo(22).Text = .MotivoHistSalario
            lblHistAdm.Caption = oModObj.CR_fGetDescrCarac("HSTSALAR", txCampo(22).Text)

            chkOpc(3).Value = If(.RAISPartcipa = 1, VBRUN.CheckBoxConstants.vbChecked, VBRUN.CheckBoxConstants.vbUnchecked)
            ' A commission value outside 1 to 3 leaves the option buttons as they were.
            If .RAISComissao = 1 Then opOpc(2).Value = True
            If .RAISComissao = 2 Then opOpc(3).Value = True
            If .RAISComissao = 3 Then opOpc(4).Value = True
            txCampo(26).Text = .RAISTpAdmissao
            lblTpAdmRAIS.Caption = oModObj.CR_fGetDescrCarac("TPADRAIS", txCampo(26).Text)
            txCampo(27).Text = .RAISTpSalario
            lblTpSalRAIS.Caption = oModObj.CR_fGetDescrCarac("TPSLRAIS", txCampo(27).Text)
            txCampo(28).Text = .RAISTpVinculo
            lblVinculo.Caption = oModObj.CR_fGetDescrCarac("VINCRAIS", txCampo(28).Text)
            txCampo(42).Text = .RacaCor
            lblRacaCor.Caption = oModObj.CR_fGetDescrCarac("RACACOR", txCampo(42).Text)
            txCampo(29).Text = .FGTSTpAdmissao
            lblTpAdmFGTS.Caption = oModObj.CR_fGetDescrCarac("TPADFGTS", txCampo(29).Text)
            ' The FGTS date field also takes the contract start date of the lot.
            txeCampo(5).Text = fDataTela(.DtInicioContrato)
            txCampo(30).Text = .FGTSCodBanco
            lblBancoFGTS.Caption = oModObj.CR_fGetNomeBanco(txCampo(30).Text) & " - " & oModObj.CR_fGetNomeAgencia(txCampo(30).Text)
            txCampo(31).Text = .CAGEDTpAdmissao
            lblTpAdmCAGED.Caption = oModObj.CR_fGetDescrCarac("TPADCAGE", txCampo(31).Text)

            chkOpc(4).Value = If(.RequisVaga = 1, VBRUN.CheckBoxConstants.vbChecked, VBRUN.CheckBoxConstants.vbUnchecked)
            chkOpc(5).Value = If(.DireitoBaixada = 1, VBRUN.CheckBoxConstants.vbChecked, VBRUN.CheckBoxConstants.vbUnchecked)
            chkOpc(6).Value = If(.Alojar = 1, VBRUN.CheckBoxConstants.vbChecked, VBRUN.CheckBoxConstants.vbUnchecked)
            txCampo(19).Text = .CodAlojamento
            lblNomeAlojamento.Caption = oModObj.CR_f77GetNomeAlojamento(HSIS.CodEmpresa, txCampo(19).Text)
            txCampo(20).Text = .CodSubcontratado
            ' The supervisor is kept only in lCodPessoaSup and is not shown on the screen.
            lCodPessoaSup = .CodPessoaSuperv
        End With

L1:
        oLote = Nothing
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L2:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Busca Lote de Informações", 0)
        Resume L1
    End Sub

    ''' <summary>
    ''' Prazos de contrato do parâmetro global 15 ("cód-ddd ddd;...") que a data de admissão usa
    ''' para sugerir os términos, e o parâmetro 4 (sindicato obrigatório), como no lote de
    ''' informações do eSocial.
    ''' </summary>
    Private Sub sCarregaPrazosContrato()
        Dim lsPrazo As String
        Dim liTamParam, liCount As Short

        ' An empty return gives 0, and a non-numeric one also gives 0 through Val.
        oFAD.CR_fGetParametrosSistema(CRLibFAD80.crEnumFAD_TipoGEF.gefTPFAD, "", 0, 4, I_sArgRet)
        If I_sArgRet <> "" Then
            P_tbsParGbl4 = Val(I_sArgRet)
        Else
            P_tbsParGbl4 = 0
        End If

        lsPrazo = oModObj.CR_fGetParamGlobal(15)
        ' The array is reset to a single slot 0 that is never filled. Entries start at index 1, so
        ' UBound gives the entry count.
        ReDim Preserve vetPrazoCnt(0)
        If lsPrazo <> "" Then
            liTamParam = 0
            ' Each piece that ends in ";" is stored, and a trailing piece without ";" is dropped.
            ' For example "A;B;" stores A and B in slots 1 and 2, while "A;B" stores only A.
            Do While VB6Methods.Len6(lsPrazo) > 0
                liCount = InStr(lsPrazo, ";")
                If liCount > 0 Then
                    liTamParam = liTamParam + 1
                    ReDim Preserve vetPrazoCnt(liTamParam)
                    vetPrazoCnt(liTamParam) = Mid(lsPrazo, 1, liCount - 1)
                    ' Mid with the whole length as count takes everything after the separator,
                    ' which is the remaining text.
                    lsPrazo = Mid(lsPrazo, liCount + 1, VB6Methods.Len6(lsPrazo))
                Else
                    lsPrazo = ""
                End If
            Loop
        End If
    End Sub

    ''' <summary>Data no formato da máscara ##/##/#### da tela; vazio quando não é data.</summary>
    Private Shared Function fDataTela(ByVal pData As String) As String
        ' Anything IsDate6 rejects, including an empty string, returns "", which leaves a masked
        ' date field blank.
        If Not VB6Methods.IsDate6(pData) Then Return ""
        ' CDate parses with the current culture. In the format string, "/" is the culture's date
        ' separator, so day 5 of month 3 gives "05/03/" followed by the four-digit year under a
        ' "/" culture.
        Return CDate(pData).ToString("dd/MM/yyyy")
    End Function

End Class
