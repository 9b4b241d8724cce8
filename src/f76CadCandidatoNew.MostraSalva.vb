' Loads one candidate into a tabbed edit form, writes the form back, and keeps track of whether
' anything has changed since the last load. sMostraTela reads the record through
' oCandidato.MontaSet and uses its Retorno to pick insertion, error or edit mode. In edit mode it
' fills the controls from the candidate and from its selection process in oProcSel. The toolbar
' routes Cancel to a reload, and routes Save to fSalvaTela followed by a reload only when the save
' succeeds. cmdSalvaInicProcAtual chains a save, a copy into the process history (oHstPSel), a
' reset of the process fields and a second save. Shared form state ties these together: lfLoading
' silences the click handlers while loading, iAltSitProc marks a situation change that needs a
' history row, and lfModoEdicao selects the mode handed to Salva.
#Region "Imports"

Imports CR77LibLogin.HSIS
Imports CRToolBar80.crEnumTBBotoes
Imports CRToolBar80.crEnumTBBotaoStatus
Imports VB = Microsoft.VisualBasic

#End Region

Partial Friend Class f76CadCandidatoNew
    Inherits VBLibrary.VB6Form


    ''' <summary>
    ''' Reloads the candidate identified by mCodPessoa and resets the screen from storage, so
    ''' calling it drops any unsaved edits. It runs after Cancel, after a successful save and after
    ''' the save-and-start action.
    ''' </summary>
    Private Sub sMostraTela()
        On Error GoTo GenericError

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Clears the pending situation-change flag, so a reload never carries an unsaved situation
        ' change into the next save.
        iAltSitProc = 0

        With oCandidato
            .CodPessoa = mCodPessoa
            .TotalSet = False

            .MontaSet(0)

            ' MontaSet's Retorno picks the branch: 1 means insertion, 2 means error, and any other
            ' value means edit.
            If .Retorno = 1 Then ' Insercao

                stBar.Panels(1).Text = "Inclusão"

                ' This value is passed to Salva by fSalvaTela. It is 1 in this branch and 0 in the
                ' edit branch.
                lfModoEdicao = 1

                'ESCONDE AS ABAS ABAIXO PQ SO PODE SER INCLUIDO EMPREGADOS
                SSTab1.TabEnabled(3) = False


                ' The history buttons and save-and-start stay disabled in insertion mode. The edit
                ' branch enables them again.
                cmdHistSitProc.Enabled = False
                cmdHistProcSelet.Enabled = False
                cmdSalvaInicProcAtual.Enabled = False


                ' Cleared here. In the edit branch it holds the approved admission date as it was
                ' loaded.
                dtDataAdmAprov = ""

                ' A new candidate's recruitment date defaults to the current day.
                txeDataRecrutamento.Text = Today

            ElseIf .Retorno = 2 Then 'ERRO

                'FAZER DISABLE(FALSE) PARA QUE
                'USUÁRIO NÃO POSSA ENTRAR COM ABAS
                'FAZ ENTRADA ERRAR POR ABAS FALTANTES
                SSTab1.Enabled = False
                CRTBAR1.CR_SetBarra("000220")

            Else ' Alteracao

                ' Holds the count returned by CR_f77CandPreAdmProcSeletivo. It is shown as the
                ' pre-admitted candidates and subtracted from the free vacancies.
                Dim lNroVagasAdmitidas As Integer

                ' While lfLoading is True, every click handler on this form returns at once.
                ' Filling the controls below therefore does not enable Save or Refresh or mark the
                ' situation as changed. It is set back to False at the end of this branch, or
                ' before leaving it when no account mask is found.
                lfLoading = True

                stBar.Panels(1).Text = "Edição"

                lfModoEdicao = 0

                SSTab1.TabEnabled(3) = True
                cmdHistSitProc.Enabled = True
                cmdHistProcSelet.Enabled = True
                cmdSalvaInicProcAtual.Enabled = True

                ' This cargo can be replaced further down by the selection process's cargo when
                ' that process is found.
                txCodCargoPretend.Text = .CodCargoPretend
                lblCargo.Caption = oModObj.CR_f76GetNomeCargo(P_EmpCargo, txCodCargoPretend.Text)

                txCodCargoAltern.Text = .CodCargoAltern
                lblCargoAlt.Caption = oModObj.CR_f76GetNomeCargo(P_EmpCargo, txCodCargoAltern.Text)

                ' Format6 with "#,##0.00" turns 1234.5 into "1,234.50" under comma-thousands,
                ' dot-decimal settings. fSalvaTela parses it back with CDbl.
                txRemMinPretend.Text = VBLibrary.VB6Methods.Format6(.RemMinPretend, "#,##0.00", 0, 0)
                txRemMaxPretend.Text = VBLibrary.VB6Methods.Format6(.RemMaxPretend, "#,##0.00", 0, 0)

                ' Any nonzero stored value shows as checked (1). Zero shows as unchecked.
                If .DispViagem = 0 Then
                    chkDispViagem.Value = 0
                Else
                    chkDispViagem.Value = 1
                End If

                If .VeiculoProprio = 0 Then
                    chkVeiculoProprio.Value = 0
                Else
                    chkVeiculoProprio.Value = 1
                End If

                ' Each stored value is used as the index into its option-button array. fSalvaTela
                ' writes back 1 when element 1 is selected and 0 otherwise.
                opTransfCidade(.TransfCidade).Value = True
                opTransfEstado(.TransfEstado).Value = True
                opTransfPais(.TransfPais).Value = True
                opSitAtual(.Empregado).Value = True

                txeDtRegistro.Text = .DtRegistro
                txRecomend.Text = .RecomendPor
                txNroVaga.Text = .NroVaga
                ' The four stored parts are joined into one text. fSalvaTela cuts the text back
                ' into 250-character pieces.
                txObservacao.Text = .Observacao & .Observacao1 & .Observacao2 & .Observacao3
                chkManter.Value = CInt(.ManterNoCadastro)
                txFonteRecrutamento.Text = .FonteRecrutamento
                lblFonteRecrutamento.Caption = oModObj.CR_fGetDescrCarac("FONTEREC", VBLibrary.VB6SpecialMethods.ByVal6(Of String)(.FonteRecrutamento))

                txNotaConcurso.Text = VBLibrary.VB6Methods.Format6(.NotaConcurso, "#,##0.00", 0, 0)

                ' The process is looked up by the logged-in company and the candidate's process
                ' code. Its labels are filled only when Retorno is 0; otherwise they are left as
                ' they were.
                With oProcSel
                    .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    .CodProcSeletivo = oCandidato.CodProcSeletivo
                    .TotalSet = False

                    .MontaSet()

                    If .Retorno = 0 Then

                        txCdProcesso.Text = .CodProcSeletivo
                        lblProcesso.Caption = .Denominacao

                        ' Periodo 1 shows a day vacancy and 2 a night vacancy. Any other value
                        ' leaves the label empty.
                        If .Periodo = 1 Then
                            lblVaga.Caption = "Vaga: Diurna"
                        ElseIf .Periodo = 2 Then
                            lblVaga.Caption = "Vaga: Noturno"
                        Else
                            lblVaga.Caption = ""
                        End If

                        lblCargoVaga.Caption = "Cargo: " & .CodCargo
                        lblCargoVaga.Caption = lblCargoVaga.Caption & " - " & oModObj.CR_f76GetNomeCargo(P_EmpCargo, .CodCargo)
                        ' The process cargo is also kept in the form-level sCodCargoProc.
                        sCodCargoProc = .CodCargo

                        ' Replaces the candidate's own pretended cargo on screen with the process
                        ' cargo, so the next save stores the process cargo as CodCargoPretend.
                        txCodCargoPretend.Text = .CodCargo
                        lblCargo.Caption = oModObj.CR_f76GetNomeCargo(P_EmpCargo, .CodCargo)


                        lblFilial.Caption = "Filial: " & .NroFilial & " - " & oModObj.CR_fGetNomeFilial(.NroFilial)
                        lblLotacao.Caption = "Lotação: " & .CodLotacao & " - " & oModObj.CR_fGetNomeLotacao(P_EmpLotac, .CodLotacao)


                        ' CR_fGetNomePessoa is called for its effect only. The registration number
                        ' and name are then read back through the CR77Lib.oModObj properties.
                        If .CodRequisitante > 0 Then

                            oModObj.CR_fGetNomePessoa(.CodRequisitante)
                            lCodPessoaReq = .CodRequisitante

                            lblRequisitante.Caption = "Requisitante: " & CR77Lib.oModObj.CR_retMatricula & " - " & CR77Lib.oModObj.CR_retNomePessoa

                        Else
                            lCodPessoaReq = 0
                            lblRequisitante.Caption = ""
                        End If

                        lblNroQtdeVagas.Caption = .TotalVagas
                        lblNroQtdeVagasAdm.Caption = .VagasAdmitidas
                        ' Free vacancies are total minus admitted. For example, 10 total and 4
                        ' admitted show 6.
                        lblNroVagasDisp.Caption = .TotalVagas - .VagasAdmitidas

                        lblNroCandProcesso.Caption = oModObj.CR_f77CandProcSeletivo(.CodProcSeletivo)

                        lNroVagasAdmitidas = oModObj.CR_f77CandPreAdmProcSeletivo(.CodProcSeletivo)

                        lblNroQtdeCandPreAdm.Caption = lNroVagasAdmitidas
                        ' Also subtracts the pre-admitted count. Continuing the example with 3
                        ' pre-admitted gives 10 - (4 + 3) = 3.
                        lblNroQtdeDispCPreAdm.Caption = .TotalVagas - (.VagasAdmitidas + lNroVagasAdmitidas)

                    End If

                End With

                txTipoSalario.Text = .TipoSalario
                lblTipoSalario.Caption = oModObj.CR_fGetDescrCarac("TIPOSAL", VBLibrary.VB6SpecialMethods.ByVal6(Of String)(.TipoSalario))

                txSalario.Text = VBLibrary.VB6Methods.Format6(.Salario, "#,##0.00", 0, 0)

                txCodHorario.Text = .CodHorario
                lblNomeHorario.Caption = oModObj.CR_f76GetDescHorario(P_EmpHorar, txCodHorario.Text)


                txeDataRecrutamento.Text = .DataRecrutamento

                chkDireitoBaixada.Value = .DireitoBaixada
                chkRequisVaga.Value = .RequisVaga
                chkAlojar.Value = .Alojar

                ' The lodging code is looked up by company and person, not read from the
                ' candidate. fSalvaTela does not write it to the candidate; the save-and-start
                ' action copies it into the process history.
                txCodAlojamento.Text = oModObj.CR_f77GetCodAlojamento(CR77LibLogin.HSIS.CodEmpresa, mCodPessoa)
                lblNomeAlojamento.Caption = oModObj.CR_f77GetNomeAlojamento(CR77LibLogin.HSIS.CodEmpresa, txCodAlojamento.Text)

                ' The situation is stored as the list position, so the order of cbSituacao's items
                ' must match the stored codes. fSalvaTela writes ListIndex back.
                cbSituacao.ListIndex = .Situacao

                ' Ten stored parts are joined. fSalvaTela splits the text into ten 250-character
                ' pieces, so at most 2500 characters are kept.
                txObservacaoVaga.Text = .ObservacaoVaga1 & .ObservacaoVaga2 & .ObservacaoVaga3 & .ObservacaoVaga4 & .ObservacaoVaga5
                txObservacaoVaga.AppendText(.ObservacaoVaga6 & .ObservacaoVaga7 & .ObservacaoVaga8 & .ObservacaoVaga9)
                txObservacaoVaga.AppendText(.ObservacaoVaga10)

                txeDataSolicitacao.Text = .DataSolicDoc
                ' Each date label shows the weekday computed by CR_f76GetDiaSemana from the
                ' control's FormattedText.
                lblDataSolicDoc.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataSolicitacao.FormattedText, 0)

                txeDataRetDocum.Text = .DataRetDoc
                lblDataRetDoc.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataRetDocum.FormattedText, 0)

                txeDataEncamExames.Text = .DataEncamExames
                lblDataEncamExames.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataEncamExames.FormattedText, 0)

                txCodClinica.Text = .CodClinica
                lblNomeClinica.Caption = oModObj.CR_fGetNomeFornecedor(P_EmpPrest, .CodClinica)

                txeDataChegPrevista.Text = .DataChegadaPrevista
                lblDataChegPrevista.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataChegPrevista.FormattedText, 0)

                txeDataRecASO.Text = .DataRecAso
                lblDataRecASO.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataRecASO.FormattedText, 0)

                txeDataRecASOArea.Text = .DataRecAsoArea
                lblDataRecASOArea.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataRecASOArea.FormattedText, 0)

                txeDataAdmAprov.Text = .DataAdmAprovada
                lblDataAdmAprov.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataAdmAprov.FormattedText, 0)
                ' Keeps the approved admission date exactly as loaded, in its formatted form.
                dtDataAdmAprov = txeDataAdmAprov.FormattedText

                txCodBanco.Text = .CodBancoPgto
                lblBanco.Caption = oModObj.CR_fGetNomeBanco(VBLibrary.VB6SpecialMethods.ByVal6(Of String)(.CodBancoPgto))

                ' With no bank code, nothing below runs, so the account field keeps whatever state
                ' it already had.
                If .CodBancoPgto <> "" Then
                    If oModObj.CR_f76GetTipoBanco(.CodBancoPgto) = 1 Then
                        txeContaCorrente.Enabled = True

                        ' A True return from CR_fGetMascEdicao is treated as failure. When the
                        ' bank has no mask of its own, the "global" mask is tried. If that also
                        ' fails, message 28 is shown, lfLoading is reset and control jumps to
                        ' ErrorHandler, so every field below and the training list are skipped.
                        If oModObj.CR_fGetMascEdicao(3, .CodBancoPgto, CtaCorrmask, sFormat) Then

                            If oModObj.CR_fGetMascEdicao(3, "global", CtaCorrmask, sFormat) Then

                                oErr.CR_Msg(28, 64, "Crítica")

                                lfLoading = False
                                GoTo ErrorHandler

                            End If

                        End If

                    End If

                    ' The bank type is checked again. Only type 1 gets the mask and the stored
                    ' account digits. The mask is assigned before the text, so the digits are
                    ' placed into the new mask. Any other type empties and greys the field.
                    If oModObj.CR_f76GetTipoBanco(.CodBancoPgto) = 1 Then
                        txeContaCorrente.Enabled = True
                        txeContaCorrente.Mask = CtaCorrmask
                        txeContaCorrente.Text = .NroDigCCorrente
                        txeContaCorrente.BackColor = System.Drawing.Color.White
                    Else
                        txeContaCorrente.Enabled = False
                        txeContaCorrente.BackColor = System.Drawing.Color.Silver
                        txeContaCorrente.Text = ""
                    End If

                End If

                ' Joined from ten parts, as with the vacancy observation. The save splits it the
                ' same way.
                txObservacaoFase.Text = .ObservacaoFase1 & .ObservacaoFase2 & .ObservacaoFase3 & .ObservacaoFase4 & .ObservacaoFase5
                txObservacaoFase.AppendText(.ObservacaoFase6 & .ObservacaoFase7 & .ObservacaoFase8 & .ObservacaoFase9)
                txObservacaoFase.AppendText(.ObservacaoFase10)

                txNumeroIF.Text = .NumeroIF

                txeDataSolicCracha.Text = .DataSolicCracha
                lblDataSolicCracha.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataSolicCracha.FormattedText, 0)

                chkCracha.Value = .Cracha

                chkAutorizDirigir.Value = .AutorizDirigir

                txeDataLibCracha.Text = .DataLibCracha
                lblDataLibCracha.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataLibCracha.FormattedText, 0)

                txeDataEntrFuncArea.Text = .DataEntrFuncArea
                lblDataEntrFuncArea.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataEntrFuncArea.FormattedText, 0)

                txeDataProtIF.Text = .DataProtocoloIF
                lblDataProtIF.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataProtIF.FormattedText, 0)

                txeDataAssinContr.Text = .DataAssinContr
                lblDataAssinContr.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataAssinContr.FormattedText, 0)

                txObservacaoSolicIF.Text = ""

                txObservacaoSolicIF.Text = .ObservacaoSolic1 & .ObservacaoSolic2 & .ObservacaoSolic3 & .ObservacaoSolic4 & .ObservacaoSolic5
                txObservacaoSolicIF.AppendText(.ObservacaoSolic6 & .ObservacaoSolic7 & .ObservacaoSolic8 & .ObservacaoSolic9)

                txObservacaoSolicIF.AppendText(.ObservacaoSolic10)

                chkPossuiCarro.Value = .PossuiCarro
                chkPossuiMoto.Value = .PossuiMoto
                chkExerceAtivCarro.Value = .ExerceAtivCarro
                chkExerceAtivMoto.Value = .ExerceAtivMoto
                chkHabRegulCarro.Value = .HabRegulCarro
                chkHabRegulMoto.Value = .HabRegulMoto
                chkPossuiTelefone.Value = .PossuiTelefone
                chkPossuiComputador.Value = .PossuiComputador
                chkPossuiOutros.Value = .PossuiOutro
                ' A Nothing value is shown as an empty text instead.
                txPossuiOutros.Text = If(.TxPossuiOutro IsNot Nothing, .TxPossuiOutro, "")

                ' The free-text field for other possessions is editable only when PossuiOutro is
                ' exactly 1.
                If .PossuiOutro = 1 Then
                    txPossuiOutros.Enabled = True
                Else
                    txPossuiOutros.Enabled = False
                End If
                txObjetivos.Text = If(.Objetivos IsNot Nothing, .Objetivos, "")

                ' Reloads the training list for this candidate, then empties the training edit
                ' fields.
                sCarregaTreinamentos()
                sLimpaTelaTrein()

                SSTab1.TabEnabled(3) = True

                lfLoading = False
                ' Shown as stored (after opening, Salvar or Cancelar), nothing is left to save.
                CRTBAR1.CR_SetBarra("000220")

            End If

        End With

' Reached on normal completion and from the mask failure above. Both paths restore the mouse
' pointer.
ErrorHandler:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

GenericError:
        ' Any runtime error is shown under the caption for screen display, and control then
        ' resumes at ErrorHandler so the pointer is restored.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)

        Resume ErrorHandler
        Resume

    End Sub

    ''' <summary>
    ''' SAI unloads the form. CANCELA reloads from storage. SALVA reloads only when fSalvaTela
    ''' returns True, so after a failed save the user's edits stay on screen.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
            Case "CANCELA"
                sMostraTela()
            Case "SALVA"
                If fSalvaTela() Then sMostraTela()
        End Select
    End Sub

    ''' <summary>
    ''' Writes the screen back into PESSOA_CANDIDATO, field for field as sMostraTela reads it, and
    ''' records the situation in the situation history when it was changed.
    ''' </summary>
    Private Function fSalvaTela() As Boolean
        ' The function result stays False unless the end is reached. Any runtime error or a
        ' nonzero Retorno from Salva therefore returns False.
        On Error GoTo GenericError
        Dim sObs As String

        With oCandidato
            .CodPessoa = mCodPessoa
            ' BuscaChave runs after the key is set and before any field is assigned. Every
            ' assignment that follows overrides it, and that is what Salva receives.
            .BuscaChave()
            .CodCargoPretend = txCodCargoPretend.Text
            .CodCargoAltern = txCodCargoAltern.Text
            ' Prefixing "0" makes an empty box parse as 0. For example, "1,234.50" becomes
            ' "01,234.50" and then 1234.5 under comma-thousands, dot-decimal settings.
            .RemMinPretend = CDbl("0" & Trim(txRemMinPretend.Text))
            .RemMaxPretend = CDbl("0" & Trim(txRemMaxPretend.Text))
            .DispViagem = chkDispViagem.Value
            .VeiculoProprio = chkVeiculoProprio.Value
            ' Only element 1 of each option array counts. When element 0 is selected, the value
            ' stored is 0.
            .TransfCidade = IIf(opTransfCidade(1).Value, 1, 0)
            .TransfEstado = IIf(opTransfEstado(1).Value, 1, 0)
            .TransfPais = IIf(opTransfPais(1).Value, 1, 0)
            .Empregado = IIf(opSitAtual(1).Value, 1, 0)
            .DtRegistro = txeDtRegistro.FormattedText
            .RecomendPor = txRecomend.Text
            .NroVaga = txNroVaga.Text
            sObs = txObservacao.Text
            ' The text is cut into 250-character pieces. A 600-character note gives characters
            ' 1–250, 251–500 and 501–600, plus an empty fourth part, because Mid returns "" past
            ' the end. Anything beyond 1000 characters is not stored.
            .Observacao = VB.Left(sObs, 250)
            .Observacao1 = Mid(sObs, 251, 250)
            .Observacao2 = Mid(sObs, 501, 250)
            .Observacao3 = Mid(sObs, 751, 250)
            .ManterNoCadastro = chkManter.Value
            .FonteRecrutamento = txFonteRecrutamento.Text
            .NotaConcurso = CDbl("0" & Trim(txNotaConcurso.Text))
            ' After save-and-start has emptied this box, the candidate is stored with an empty
            ' process code.
            .CodProcSeletivo = txCdProcesso.Text
            .TipoSalario = txTipoSalario.Text
            .Salario = CDbl("0" & Trim(txSalario.Text))
            .CodHorario = txCodHorario.Text
            .DataRecrutamento = txeDataRecrutamento.FormattedText
            .DireitoBaixada = chkDireitoBaixada.Value
            .RequisVaga = chkRequisVaga.Value
            .Alojar = chkAlojar.Value
            .Situacao = cbSituacao.ListIndex
            sObs = txObservacaoVaga.Text
            ' Ten pieces of 250 characters each. For example, characters 2251–2500 go to part 10,
            ' and any text after that is dropped.
            .ObservacaoVaga1 = VB.Left(sObs, 250) : .ObservacaoVaga2 = Mid(sObs, 251, 250)
            .ObservacaoVaga3 = Mid(sObs, 501, 250) : .ObservacaoVaga4 = Mid(sObs, 751, 250)
            .ObservacaoVaga5 = Mid(sObs, 1001, 250) : .ObservacaoVaga6 = Mid(sObs, 1251, 250)
            .ObservacaoVaga7 = Mid(sObs, 1501, 250) : .ObservacaoVaga8 = Mid(sObs, 1751, 250)
            .ObservacaoVaga9 = Mid(sObs, 2001, 250) : .ObservacaoVaga10 = Mid(sObs, 2251, 250)
            .DataSolicDoc = txeDataSolicitacao.Text
            .DataRetDoc = txeDataRetDocum.Text
            .DataEncamExames = txeDataEncamExames.Text
            .CodClinica = txCodClinica.Text
            .DataChegadaPrevista = txeDataChegPrevista.Text
            .DataRecAso = txeDataRecASO.Text
            .DataRecAsoArea = txeDataRecASOArea.Text
            .DataAdmAprovada = txeDataAdmAprov.Text
            .CodBancoPgto = txCodBanco.Text
            .NroDigCCorrente = txeContaCorrente.Text
            sObs = txObservacaoFase.Text
            .ObservacaoFase1 = VB.Left(sObs, 250) : .ObservacaoFase2 = Mid(sObs, 251, 250)
            .ObservacaoFase3 = Mid(sObs, 501, 250) : .ObservacaoFase4 = Mid(sObs, 751, 250)
            .ObservacaoFase5 = Mid(sObs, 1001, 250) : .ObservacaoFase6 = Mid(sObs, 1251, 250)
            .ObservacaoFase7 = Mid(sObs, 1501, 250) : .ObservacaoFase8 = Mid(sObs, 1751, 250)
            .ObservacaoFase9 = Mid(sObs, 2001, 250) : .ObservacaoFase10 = Mid(sObs, 2251, 250)
            .NumeroIF = txNumeroIF.Text
            .DataSolicCracha = txeDataSolicCracha.FormattedText
            .Cracha = chkCracha.Value
            .AutorizDirigir = chkAutorizDirigir.Value
            .DataLibCracha = txeDataLibCracha.FormattedText
            .DataEntrFuncArea = txeDataEntrFuncArea.FormattedText
            .DataProtocoloIF = txeDataProtIF.FormattedText
            .DataAssinContr = txeDataAssinContr.FormattedText
            sObs = txObservacaoSolicIF.Text
            .ObservacaoSolic1 = VB.Left(sObs, 250) : .ObservacaoSolic2 = Mid(sObs, 251, 250)
            .ObservacaoSolic3 = Mid(sObs, 501, 250) : .ObservacaoSolic4 = Mid(sObs, 751, 250)
            .ObservacaoSolic5 = Mid(sObs, 1001, 250) : .ObservacaoSolic6 = Mid(sObs, 1251, 250)
            .ObservacaoSolic7 = Mid(sObs, 1501, 250) : .ObservacaoSolic8 = Mid(sObs, 1751, 250)
            .ObservacaoSolic9 = Mid(sObs, 2001, 250) : .ObservacaoSolic10 = Mid(sObs, 2251, 250)
            .PossuiCarro = chkPossuiCarro.Value
            .PossuiMoto = chkPossuiMoto.Value
            .ExerceAtivCarro = chkExerceAtivCarro.Value
            .ExerceAtivMoto = chkExerceAtivMoto.Value
            .HabRegulCarro = chkHabRegulCarro.Value
            .HabRegulMoto = chkHabRegulMoto.Value
            .PossuiTelefone = chkPossuiTelefone.Value
            .PossuiComputador = chkPossuiComputador.Value
            .PossuiOutro = chkPossuiOutros.Value
            .TxPossuiOutro = txPossuiOutros.Text
            .Objetivos = txObjetivos.Text
            ' A nonzero Retorno skips the history write and leaves iAltSitProc at 1, so the next
            ' successful save still records the situation.
            .Salva(lfModoEdicao)
            If .Retorno <> 0 Then GoTo ErrorHandler
        End With

        ' When the situation was changed by the user, a history row is added for this person and
        ' process, dated today as dd/mm/yyyy and holding the new list position. The flag is then
        ' cleared.
        If iAltSitProc = 1 Then
            With oHstPSitSel
                .CodPessoa = mCodPessoa
                .CodProcSeletivo = txCdProcesso.Text
                .DataSituacao = VB6Methods.Format6(Now, "dd/mm/yyyy", 0, 0)
                .Situacao = cbSituacao.ListIndex
                .BuscaChave()
                .Salva(1)
            End With
            iAltSitProc = 0
        End If
        ' Reached only after the candidate's Salva returned 0 and the history step ran without
        ' raising an error.
        fSalvaTela = True

ErrorHandler:
        Exit Function
GenericError:
        ' The error is shown under the caption for saving. Control then resumes at the exit with
        ' the result still False.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Gravação", 0)
        Resume ErrorHandler
    End Function

    ''' <summary>
    ''' Saves the candidate, moves the current selection process into the process history and
    ''' clears it from the candidate, so that a new process can be started.
    ''' </summary>
    Private Sub cmdSalvaInicProcAtual_Click() Handles cmdSalvaInicProcAtual.Click
        ' Runs the full save-and-start sequence: save the screen, copy the vacancy data into the
        ' process history, clear the process fields on screen, and save and reload again.
        On Error GoTo GenericError
        ' A failed first save stops everything, so no history row is written for unsaved data.
        If Not fSalvaTela() Then Exit Sub
        With oHstPSel
            .CodPessoa = mCodPessoa
            .CodProcSeletivo = txCdProcesso.Text
            .BuscaChave()
            ' These values come from oCandidato, which fSalvaTela has just filled from the screen,
            ' so the history receives what was saved.
            .DataRecrutamento = oCandidato.DataRecrutamento
            .TipoSalario = oCandidato.TipoSalario
            .CodHorario = oCandidato.CodHorario
            .Salario = oCandidato.Salario
            .DireitoBaixada = oCandidato.DireitoBaixada
            .RequisVaga = oCandidato.RequisVaga
            .Alojar = oCandidato.Alojar
            ' Lodging is taken from the screen because fSalvaTela does not store it on the
            ' candidate.
            .CodAlojamento = txCodAlojamento.Text
            .Situacao = oCandidato.Situacao
            .ObservacaoVaga1 = oCandidato.ObservacaoVaga1 : .ObservacaoVaga2 = oCandidato.ObservacaoVaga2
            .ObservacaoVaga3 = oCandidato.ObservacaoVaga3 : .ObservacaoVaga4 = oCandidato.ObservacaoVaga4
            .ObservacaoVaga5 = oCandidato.ObservacaoVaga5 : .ObservacaoVaga6 = oCandidato.ObservacaoVaga6
            .ObservacaoVaga7 = oCandidato.ObservacaoVaga7 : .ObservacaoVaga8 = oCandidato.ObservacaoVaga8
            .ObservacaoVaga9 = oCandidato.ObservacaoVaga9 : .ObservacaoVaga10 = oCandidato.ObservacaoVaga10
            .Salva(1)
            ' If the history save fails, the process fields are not cleared and the screen stays
            ' as it was.
            If .Retorno <> 0 Then Exit Sub
        End With
        oAudit.CR_Registra("Candidato/Salva e Inicializa Processo/Pessoa: " & mCodPessoa & "/Processo: " & txCdProcesso.Text)
        ' Clears the process and vacancy fields. The second save then stores the candidate without
        ' a current process, and the reload shows that state.
        txCdProcesso.Text = ""
        txTipoSalario.Text = ""
        txSalario.Text = ""
        txCodHorario.Text = ""
        chkDireitoBaixada.Value = 0
        chkRequisVaga.Value = 0
        chkAlojar.Value = 0
        cbSituacao.ListIndex = 0
        txObservacaoVaga.Text = ""
        If fSalvaTela() Then sMostraTela()
        Exit Sub
GenericError:
        ' Any runtime error in the sequence is shown. Steps that had already finished, such as the
        ' first save, are not undone.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Salva e Inicializa Processo Atual", 0)
    End Sub

    ''' <summary>
    ''' Like the other click handlers, it ignores clicks during loading and otherwise enables Save
    ''' and Refresh. It also marks the situation as changed.
    ''' </summary>
    Private Sub cbSituacao_Click() Handles cbSituacao.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

        ' fSalvaTela reads this flag to add a situation-history row. sMostraTela clears it, and so
        ' does a completed history write.
        iAltSitProc = 1

    End Sub

    ''' <summary>
    ''' Check-box handlers like this one only enable Save and Refresh. They set no change flag, so
    ''' these boxes never cause a history row.
    ''' </summary>
    Private Sub chkAlojar_Click() Handles chkAlojar.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkAutorizDirigir_Click() Handles chkAutorizDirigir.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkCracha_Click() Handles chkCracha.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkDireitoBaixada_Click() Handles chkDireitoBaixada.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkDispViagem_Click() Handles chkDispViagem.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkExerceAtivCarro_Click() Handles chkExerceAtivCarro.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkExerceAtivMoto_Click() Handles chkExerceAtivMoto.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkHabRegulCarro_Click() Handles chkHabRegulCarro.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkHabRegulMoto_Click() Handles chkHabRegulMoto.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)


    End Sub

    Private Sub chkManter_Click() Handles chkManter.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkPossuiCarro_Click() Handles chkPossuiCarro.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkPossuiMoto_Click() Handles chkPossuiMoto.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkRequisVaga_Click() Handles chkRequisVaga.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    Private Sub chkVeiculoProprio_Click() Handles chkVeiculoProprio.Click

        If lfLoading Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBotao(cCRTBSalva, ccrEnabled)
        CRTBAR1.CR_SetBotao(cCRTBRefresh, ccrEnabled)

    End Sub

    ''' <summary>
    ''' Leaves training editing mode. It restores the caption and clears the fields, disables save
    ''' and cancel, enables include and delete, and locks the edit frame.
    ''' </summary>
    Private Sub cmdCancelaTrein_Click() Handles cmdCancelaTrein.Click

        frEdicaoTrein.Caption = "<>"

        Call sLimpaTelaTrein()

        cmdCancelaTrein.Enabled = False
        cmdSalvaTrein.Enabled = False
        cmdIncluiTrein.Enabled = True
        cmdExcluiTrein.Enabled = True
        frEdicaoTrein.Enabled = False
        txePrimDia.Enabled = True
        ' Shows again the date picker at index 10 of CRDater1.
        CRDater1.Item(10).Visible = True

        ' The training inclusion flag is reset to 0 together with the buttons.
        iInclTrein = 0

    End Sub

    ''' <summary>
    ''' Deletes one training of this candidate. The training is identified by person, process,
    ''' course company, course code and first training day.
    ''' </summary>
    Private Sub cmdExcluiTrein_Click() Handles cmdExcluiTrein.Click

        ' Any failure in the deletion or the audit call is shown to the user and ends the
        ' deletion.
        On Error GoTo ErroExclusao

        ' Deletion needs a current process, a course code and a valid first-day date, and the user
        ' must answer Yes. Otherwise it returns without a message.
        If txCdProcesso.Text = "" Then
            Exit Sub
        End If

        If txCodTrein.Text = "" Then
            Exit Sub
        End If

        If Not VBLibrary.VB6Methods.IsDate6(txePrimDia.FormattedText) Then
            Exit Sub
        End If

        If oErr.CR_Msg(12, 292, "Confirmação") <> vbYes Then
            Exit Sub
        End If

        With oPesCandTrn

            .CodPessoa = mCodPessoa
            .CodProcSeletivo = txCdProcesso.Text
            .CodEmpresaCurso = P_EmpCurso
            .CodCurso = txCodTrein.Text
            .DataPriDiaTrein = txePrimDia.FormattedText

            .Exclui()

            ' The audit entry is written only when the deletion returned 0.
            If .Retorno = 0 Then

                Call oAudit.CR_Registra("Treinamentos Candidato/Exclui/Matrícula: " & mMatricula & "/" & txCodTrein.Text)

            End If

        End With

        ' These two buttons are disabled here, but cmdCancelaTrein_Click, called next, enables
        ' both of them again.
        cmdIncluiTrein.Enabled = False
        cmdExcluiTrein.Enabled = False

        cmdCancelaTrein_Click()
        ' Reloads the list so the deleted training no longer appears.
        Call sCarregaTreinamentos()
        Exit Sub

' The error is shown under the caption for training deletion, and the handler ends without
' refreshing the list.
ErroExclusao:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exclusão de Treinamento", 0)

    End Sub

End Class
