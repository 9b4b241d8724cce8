' Handles the batch form's field events: picklist returns, edits to the txCampo array, Enter-key
' validation, tab switches and lookup of the lot code. The shared flags lfLoading and lfTbVz must
' both be zero for a change to count as a user edit, so code that fills controls sets them first.
' A user edit sets S_Filhacad(1).Modo to 2 unless it is already 1, enables save and cancel, and
' disables restore and delete. Picklist results and typed codes both end up as a code in a txCampo
' element plus its description in a matching label. A change to field 5 loads the person type into
' the global P_col variables and switches tabs on or off from it.
Imports VBLibrary
Imports VBLibrary.VB6Methods

Partial Class f77LoteInfoAdmESocial
    Inherits VBLibrary.VB6Form

#Region "SListBoxHNV"

    ''' <summary>
    ''' Marks the record as edited when the user picks an option, unless the form is loading. Index
    ''' is not used.
    ''' </summary>
    Private Sub opESTpRegimeTrab_Click(ByRef Index As Short)

        ' Both flags are checked because code that writes controls sets one of them to a nonzero
        ' value, as PL1_Change does with lfLoading = -1 before filling the lot fields.
        If lfLoading = 0 And lfTbVz = 0 Then
            ' In mode 1 the toolbar is left as it is and Modo stays 1; only other modes are
            ' switched to 2.
            If S_Filhacad(1).Modo = 1 Then
                Exit Sub
            End If
            S_Filhacad(1).Modo = 2
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBSalva, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoNormal)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBRestaura, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDesabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBApaga, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDesabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBCancela, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoNormal)
        End If

    End Sub

    ''' <summary>
    ''' Unlike opESTpRegimeTrab_Click, only lfLoading is tested here, not lfTbVz.
    ''' </summary>
    Private Sub opOpc_Click(ByRef Index As Short)

        If lfLoading = 0 Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBRestaura, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDesabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBApaga, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDesabilitado)
            ' Restore and delete are disabled and Status is set to -1 before the mode test, so
            ' this happens in mode 1 as well.
            S_Filhacad(1).Status = -1
            If S_Filhacad(1).Modo = 1 Then
                Exit Sub
            Else
                S_Filhacad(1).Modo = 2
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBSalva, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoNormal)
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBRestaura, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDesabilitado)
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBCancela, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoNormal)
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBApaga, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDesabilitado)
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Indice identifies which picklist returned, and each case has its own target field and label.
    ''' When Status is False, the indices listed first still copy their values, 31 cancels the edit,
    ''' and 35 to 40 clear their code and label. Any other index just restores the pointer and
    ''' returns.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Status = False Then
            Select Case Indice
                Case 7, 8, 12, 20, 25, 26, 27, 34
                    ' For these lists a False status is not treated as "nothing chosen": control
                    ' jumps to the normal copy block.
                    GoTo SemCr1
                Case 31
                    ' A false return from the plan list abandons the whole edit through the cancel
                    ' handler.
                    cmdCancela_Click()
                Case 35
                    txCampo(30).Text = ""
                    lblNomeAlojamento.Caption = ""
                Case 36
                    txCampo(31).Text = ""
                    lblNomeSubContratado.Caption = ""
                Case 37
                    txCampo(72).Text = ""
                    lblTxCampo72.Caption = ""
                Case 39
                    txCampo(48).Text = ""
                    lblESCodCateg.Caption = ""
                Case 40
                    txCampo(49).Text = ""
                    lblESGrauExp.Caption = ""
            End Select
            MousePointer = 0
            Exit Sub
        End If

' Each case copies PL1.Retorno1 (the code) into its txCampo element and Retorno2 (the description)
' into the label beside it. Cases that Exit Sub restore the pointer themselves because they skip
' the reset at the end.
SemCr1:
        Select Case Indice
            Case 0
                ' The raw code is kept in lsCodLotac, and the text box gets it formatted with the
                ' Lotacformat mask.
                lsCodLotac = PL1.Retorno1
                txCampo(4).Text = Format6(lsCodLotac, "!" & Lotacformat, 0, 0)
                lblLotac.Caption = PL1.Retorno2
            Case 1 'Tipo de Contratação
                txCampo(15).Text = PL1.Retorno1
                lblTpContr.Caption = PL1.Retorno2
            Case 2 'Motivo
                txCampo(16).Text = PL1.Retorno1
                lblMotivo.Caption = PL1.Retorno2
            Case 3 'Tipo de Salário
                txCampo(17).Text = PL1.Retorno1
                lblTpSal.Caption = PL1.Retorno2
            Case 4 'Código da Receita no e-Social
                txCampo(18).Text = PL1.Retorno1
                lblCdReceb.Caption = PL1.Retorno2
            Case 5 'Código da Rendição - Configuração para SEFIP
                txCampo(19).Text = PL1.Retorno1
                lblCdGrps.Caption = PL1.Retorno2
            Case 6 'Código da Mão de Obra no e-Social
                txCampo(20).Text = PL1.Retorno1
                lblMaoObra.Caption = PL1.Retorno2
            Case 7 'Número do Banco para pagamento do salário
                txCampo(21).Text = PL1.Retorno1
                lblBanco.Caption = PL1.Retorno2
            Case 8 ' Raça e Cor
                txCampo(38).Text = PL1.Retorno1
                lblRacaCor.Caption = PL1.Retorno2
            Case 9 'Tipo de beneficiário
                txCampo(29).Text = PL1.Retorno1
                lblTpBenef.Caption = PL1.Retorno2
            Case 10 'Código do Sindicato
                txCampo(25).Text = PL1.Retorno1
                lblSind.Caption = PL1.Retorno2
            Case 11 'Código do Horário
                txCampo(26).Text = PL1.Retorno1
                lblHorar.Caption = PL1.Retorno2
            Case 12 'Exc Proporc
                txCampo(14).Text = PL1.Retorno1
            Case 13
                'Traz código e Descrição do Tipo de Autorização
                sCodLote = PL1.Retorno1
                ' lfLoading is raised while the lot code and description are written, so
                ' txCampo_Change does not mark the record as edited. An empty code shows screen 2
                ' and any other code shows screen 3.
                lfLoading = -1
                txCampo(0).Text = PL1.Retorno1
                txCampo(1).Text = PL1.Retorno2
                lfLoading = 0
                If sCodLote = "" Then
                    sMostraTela(2)
                Else
                    sMostraTela(3)
                End If
            Case 14
                ' When P_tbsParGbl4 is 1, a position cannot be chosen before the union code in
                ' txCampo(25). Error 346 is shown and the user is sent to tab 3.
                If P_tbsParGbl4 = 1 Then
                    If Trim(txCampo(25).Text) = "" Then
                        oErr.CR_Msg(346, vbCritical, "Código do Sindicato")
                        MousePointer = 0
                        SSTab1.Tab = 3
                        Exit Sub
                    End If
                End If
                txCampo(28).Text = PL1.Retorno1
                sCodCargo = txCampo(28).Text
                iNroNivel = 0

                ' With sVincMultplGRupoCargo set to "1", the group comes from the picklist's third
                ' return; otherwise an empty group is passed. Wrapping sCodCargo in parentheses
                ' passes a copy, so sBuscaDadosCargo cannot change it, while sCodGrupoCad is
                ' passed as the variable itself.
                If Trim(sVincMultplGRupoCargo) <> "1" Then
                    sCodGrupoCad = ""
                    sBuscaDadosCargo((sCodCargo), sCodGrupoCad)
                Else
                    sCodGrupoCad = PL1.Retorno3
                    sBuscaDadosCargo((sCodCargo), sCodGrupoCad)
                End If
                ' The position's description is also kept in the global P_crgDenominacao.
                lblCargo.Caption = PL1.Retorno2

                P_crgDenominacao = lblCargo.Caption

            Case 15 ' Histórico das Adimissões e Alterações
                txCampo(34).Text = PL1.Retorno1
                lblHistAdm.Caption = PL1.Retorno2
            Case 16 ' Tipo de Admissão no RAIS
                txCampo(35).Text = PL1.Retorno1
                lblTpAdmRAIS.Caption = PL1.Retorno2
            Case 17 ' Tipo de Salário no RAIS
                txCampo(36).Text = PL1.Retorno1
                lblTpSalRAIS.Caption = PL1.Retorno2
            Case 18 ' Tipo de Vínculo no RAIS
                txCampo(37).Text = PL1.Retorno1
                lblVinculo.Caption = PL1.Retorno2
            Case 19 ' Tipo de Vínculo no FGTS Digital
                txCampo(39).Text = PL1.Retorno1
                lblTpAdmFGTS.Caption = PL1.Retorno2
            Case 20 ' Código do Banco (Agente) no FGTS Digital
                txCampo(40).Text = PL1.Retorno1
                lblBancoFGTS.Caption = PL1.Retorno2
            Case 21 ' Tipo de Vínculo no Caged
                txCampo(41).Text = PL1.Retorno1
                lblTpAdmCAGED.Caption = PL1.Retorno2


            Case 22 'Empresa
                txCampo(2).Text = PL1.Retorno1
                lblEmpresa.Caption = PL1.Retorno2
            Case 23 'Filial
                txCampo(3).Text = PL1.Retorno1
                lblFilial.Caption = PL1.Retorno2
            Case 24 'Tipo Pessoa
                txCampo(5).Text = PL1.Retorno1
                If txCampo(5).Text = PL1.Retorno1 Then
                    lblTipoPessoa.Caption = PL1.Retorno2
                End If
            Case 25 'Grau de Instrução
                txCampo(8).Text = PL1.Retorno1
                lblGrauInstr.Caption = PL1.Retorno2
            Case 26 'Nacionalidade
                txCampo(7).Text = PL1.Retorno1
                lblNacion.Caption = PL1.Retorno2
            Case 27 'Estado Civil
                txCampo(6).Text = PL1.Retorno1
                lblEstCiv.Caption = PL1.Retorno2
            Case 28 'Base PIS
                txCampo(22).Text = PL1.Retorno1
            Case 29 'Base INSS
                txCampo(24).Text = PL1.Retorno1
            Case 30 'Cód do Benef
                txCodBenef.Text = PL1.Retorno1
                lblBenef.Caption = (PL1.Retorno2)
            Case 31 ' Cod Plano Padrão
                txCodPlano.Text = PL1.Retorno1
                lblPlano.Caption = (PL1.Retorno2)
                cbFaixa.Enabled = True
                cbFaixa.Clear()

                ' Loads the value bands of the chosen plan for the company, benefit, plan and
                ' beneficiary type. A Retorno of 1 from MontaSet aborts with message 540.
                ' Otherwise rows are read while Retorno is 0, and each becomes an entry such as
                ' "Faixa 2 - (Valor: 1,234.50000)" for band 2 with value 1234.5, with separators
                ' depending on the locale. The first entry is selected if there is one.
                With oPlanoValor
                    .CodEmpresa = P_EmpBenef
                    .CodBeneficio = txCodBenef.Text
                    .CodPlano = txCodPlano.Text
                    .TipoBeneficiario = txBeneficiario.Text
                    .MontaSet(1)
                    If .Retorno = 1 Then
                        oErr.CR_Msg(540, vbCritical, "Crítica")
                        ' lfLoading is set before the screen is cleared, so the cleared fields do
                        ' not register as user edits, and save stays disabled.
                        lfLoading = -1
                        sLimpaTela(False)
                        cmdSalva.Enabled = False
                        MousePointer = 0
                        Exit Sub
                    End If
                    While .Retorno = 0
                        cbFaixa.AddItem("Faixa " & .NroFaixa & " - (Valor: " & Format6(.Valor, "#,##0.00000", 0, 0) & ")")
                        .LeProximo()
                    End While
                    If cbFaixa.ListCount > 0 Then cbFaixa.ListIndex = 0
                End With

            Case 32
                ' The beneficiary type picked must equal the lot's type in txCampo(29), which is
                ' trimmed before comparing. If not, nothing is copied.
                If Trim(txCampo(29).Text) <> PL1.Retorno1 Then
                    MsgBox6("O tipo escolhido é diferente do tipo de beneficiário do lote!", 16, Nothing)
                    MousePointer = 0
                    Exit Sub
                End If
                txBeneficiario.Text = PL1.Retorno1
                lblBeneficiario.Caption = PL1.Retorno2
            Case 33 'Cod Repasse
                ' These two lists fill their text boxes from Retorno2 rather than Retorno1.
                txRepasse.Text = PL1.Retorno2
            Case 34
                txUnNeg.Text = PL1.Retorno2
            Case 35 'Cod Alojamento
                txCampo(30).Text = PL1.Retorno1
                lblNomeAlojamento.Caption = PL1.Retorno2
            Case 36 'Cod SubContrat
                txCampo(31).Text = PL1.Retorno1
                lblNomeSubContratado.Caption = PL1.Retorno2
            Case 37 'Cod Categoria CTPS
                txCampo(72).Text = PL1.Retorno1
                lblTxCampo72.Caption = PL1.Retorno2
            Case 39 'Código de Categoria
                ' Only these two cases trim the returned code and description.
                txCampo(48).Text = Trim(PL1.Retorno1)
                lblESCodCateg.Caption = Trim(PL1.Retorno2)
            Case 40
                txCampo(49).Text = Trim(PL1.Retorno1)
                lblESGrauExp.Caption = Trim(PL1.Retorno2)

        End Select
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub
    ''' <summary>
    ''' Passes picklist errors to the shared handler with kind 16 and source "Picklist", then
    ''' restores the pointer that the calling code may have left as an hourglass.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Tabs 5, 8 and 9 rebuild their grids each time they are selected, and other tabs need no
    ''' refresh.
    ''' </summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
        If SSTab1.Tab = 5 Then sMontaGrid()
        If SSTab1.Tab = 8 Then sMostraGrid()
        If SSTab1.Tab = 9 Then sMostraGridBenef()
    End Sub

    Private Sub txBeneficiario_Change() Handles txBeneficiario.Change
        ' lfLoading holds 0 or -1, so Not gives -1 or 0 bitwise. The picklist button 30 is enabled
        ' only while not loading and in edit mode 1.
        If Not lfLoading And lfModoEdicao = 1 Then
            cmdPlist(30).Enabled = True
        End If
    End Sub

#Region "Automáticos"
    ''' <summary>
    ''' Index 0, the lot code, is skipped here because txCampo_LostFocus and the picklist handle it.
    ''' For other fields, an edit made outside loading marks the record as edited in the same way as
    ''' the option handlers.
    ''' </summary>
    Private Sub txCampo_Change(ByRef Index As Short)
        Dim lsCpf As String = ""


        If Index <> 0 Then
            If lfLoading = 0 And lfTbVz = 0 Then
                If S_Filhacad(1).Modo <> 1 Then
                    S_Filhacad(1).Modo = 2
                    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBSalva, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoNormal)
                    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBRestaura, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDesabilitado)
                    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBCancela, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoNormal)
                    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBApaga, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDesabilitado)
                End If

                ' Emptying a coded field clears its description label. Indices 19, 32, 33, 34 and
                ' 40 are listed with no action, so their labels are left as they are.
                If Trim(txCampo(Index).Text) = "" Then
                    Select Case Index
                        Case 19, 32, 33, 34, 40
                        Case 15 'Tipo de Contratação
                            lblTpContr.Caption = ""
                        Case 16 'Motivo
                            lblMotivo.Caption = ""
                        Case 17 'Tipo de Salário
                            lblTpSal.Caption = ""
                        Case 18 'Código da Receita no e-Social
                            lblCdReceb.Caption = ""
                        Case 20 'Código da Mão de Obra no e-Social
                            lblMaoObra.Caption = ""
                        Case 30 'Código do Alojamento
                            lblNomeAlojamento.Caption = ""
                        Case 31 'Código do Subcontratado
                            lblNomeSubContratado.Caption = ""
                        Case 35 ' Tipo de Admissão no RAIS
                            lblTpAdmRAIS.Caption = ""
                        Case 36 ' Tipo de Salário no RAIS
                            lblTpSalRAIS.Caption = ""
                        Case 37 ' Tipo de Vínculo no RAIS
                            lblVinculo.Caption = ""
                        Case 39 ' Tipo de Vínculo no FGTS Digital
                            lblTpAdmFGTS.Caption = ""
                        Case 41 ' Tipo de Vínculo no Caged
                            lblTpAdmCAGED.Caption = ""
                        Case 38 ' Raça e Cor
                            lblRacaCor.Caption = ""
                        Case 72 'Categoria CTPS
                            lblTxCampo72.Caption = ""
                    End Select
                End If

                ' Field 5 holds the person-type code. The On Error jump set below covers the rest
                ' of this procedure, and the Exit Sub before the label keeps the success path out
                ' of the handler.
                If Index = 5 Then
                    lsCpf = txCampo(5).Text

                    'Populando CodAgrupMatr
                    On Error GoTo trataBusca
                    MousePointer = VBRUN.MousePointerConstants.vbHourglass
                    With oTpPess
                        .SetTotal = False
                        .CodTipoPessoa = lsCpf
                        .MontaSet()
                        ' Any nonzero Retorno means the type was not found: message 45 is shown
                        ' and no global is changed.
                        If .Retorno <> 0 Then
                            oErr.CR_Msg(45, vbCritical, "Tipo de Pessoa")
                            MousePointer = VBRUN.MousePointerConstants.vbDefault
                            Exit Sub
                        End If
                        P_colCodAgrupMatr = .CodAgrupMatr
                        P_colTipoPessoa = .CodTipoPessoa
                        P_colPesFisJur = .TipoFisJur

                        P_colPesFisCadastro = .PesFisCadastro
                        ' A legal-entity type (TipoFisJur 2) is always treated as registration
                        ' kind 2.
                        If P_colPesFisJur = 2 Then
                            P_colPesFisCadastro = 2
                        End If
                        ' For example, code "3" with denomination "Empregado" gives "3-Empregado".
                        P_colTpPesExt = .CodTipoPessoa & "-" & .Denominacao
                        MousePointer = VBRUN.MousePointerConstants.vbDefault

                        ' Legal entities are refused. lfLoading is reset to 0 before the toolbar's
                        ' delete button is triggered programmatically to discard the record.
                        If P_colPesFisJur = 2 Then
                            MsgBox6("Pessoa Juridica não é contemplada por esta rotina", vbInformation, "Admissão em Massa")
                            lfLoading = 0
                            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBApaga)
                            Exit Sub
                        End If
                        ' A registration kind of 2 disables tabs 3, 6 and 7, the employer frame,
                        ' the salary-table and salary-history frames, and txCampo(33). Any other
                        ' kind re-enables tabs 0 to 7 and those controls.
                        If P_colPesFisCadastro = 2 Then
                            If P_colPesFisJur = 2 Then
                                SSTab1.TabEnabled(2) = False
                            Else
                                SSTab1.TabEnabled(3) = False
                                frEmprGer.Enabled = False
                            End If
                            If P_colPesFisJur = 2 Then
                                SSTab1.TabEnabled(3) = False
                            Else
                                txCampo(33).Enabled = False
                                frTabSalarial.Enabled = False
                                frHistSal.Enabled = False
                            End If
                            SSTab1.TabEnabled(6) = False
                            SSTab1.TabEnabled(7) = False
                        Else
                            SSTab1.TabEnabled(0) = True
                            SSTab1.TabEnabled(1) = True
                            SSTab1.TabEnabled(2) = True
                            SSTab1.TabEnabled(3) = True
                            SSTab1.TabEnabled(4) = True
                            SSTab1.TabEnabled(5) = True
                            SSTab1.TabEnabled(6) = True
                            SSTab1.TabEnabled(7) = True
                            frEmprGer.Enabled = True
                            If P_colPesFisJur = 2 Then
                                SSTab1.TabEnabled(3) = True
                            Else
                                frTabSalarial.Enabled = True
                                txCampo(33).Enabled = True
                                frHistSal.Enabled = True
                            End If
                        End If
                        ' Pending window messages are processed before the person code is taken
                        ' from the global P_colCodPessoa.
                        VBLibrary.VB6Methods.DoEvents6()
                        lCodPessoa = P_colCodPessoa

                        Caption = "Lote de Informações "

                    End With
                    Exit Sub

trataBusca:
                    ' Reports the run-time error number with its text under the source "Busca".
                    oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Busca")
                    MousePointer = VBRUN.MousePointerConstants.vbDefault
                End If
            End If
        End If

    End Sub

#End Region


    ''' <summary>
    ''' Acts only on Enter (13). For a field with a Tag, the text is uppercased and validated
    ''' through CR_fGetDescrCarac, using the Tag as the lookup key. An unknown code shows error 24
    ''' and returns focus to the field.
    ''' </summary>
    Private Sub txCampo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)
        Dim lsMsg As String = ""

        If KeyAscii <> 13 Then Exit Sub
        If txCampo(Index).Tag <> "" Then
            If Trim(txCampo(Index).Text) <> "" Then
                txCampo(Index).Text = UCase(txCampo(Index).Text)
                lsMsg = oModObj.CR_fGetDescrCarac(VBLibrary.VB6SpecialMethods.ByVal6(txCampo(Index).Tag), txCampo(Index).Text)
                If lsMsg = "" Then
                    oErr.CR_Msg(24, vbCritical, "Crítica")
                    txCampo(Index).SetFocus()
                    Exit Sub
                End If
                Select Case Index
                    ' These fields are plain text and have no description label to fill.
                    Case 9, 10, 11, 12, 13, 14, 19, 32, 33, 40 ' só campos de texto
                    Case 6
                        lblEstCiv.Caption = lsMsg
                    Case 7
                        lblNacion.Caption = lsMsg
                    Case 8
                        lblGrauInstr.Caption = lsMsg
                    Case 15
                        lblTpContr.Caption = lsMsg
                    Case 16
                        lblMotivo.Caption = lsMsg
                    Case 17
                        lblTpSal.Caption = lsMsg
                    Case 18
                        lblCdReceb.Caption = lsMsg
                    Case 20
                        lblMaoObra.Caption = lsMsg
                    Case 30
                        lblNomeAlojamento.Caption = lsMsg
                    Case 31
                        lblNomeSubContratado.Caption = lsMsg
                    Case 34
                        lblHistAdm.Caption = lsMsg
                    Case 35
                        lblTpAdmRAIS.Caption = lsMsg
                    Case 36
                        lblTpSalRAIS.Caption = lsMsg
                    Case 37
                        lblVinculo.Caption = lsMsg
                    Case 38
                        lblRacaCor.Caption = lsMsg
                    Case 39
                        lblTpAdmFGTS.Caption = lsMsg
                    Case 41
                        lblTpAdmCAGED.Caption = lsMsg

                    Case 72
                        lblTxCampo72.Caption = lsMsg
                End Select
            End If

            Exit Sub
        Else
            ' For untagged fields 14, 21 and 41, the Enter key is swallowed by setting KeyAscii to
            ' 0.
            If Index = 14 Or Index = 21 Or Index = 41 Then
                KeyAscii = 0

            End If
        End If

    End Sub

    ''' <summary>
    ''' Leaving the lot-code field with a non-empty code checks whether the lot exists. A Retorno
    ''' above 0 shows message 15 and switches to screen 3, and an empty code does nothing.
    ''' </summary>
    Private Sub txCampo_LostFocus(ByRef Index As Short)

        If Index = 0 Then
            sCodLote = txCampo(0).Text
            If sCodLote <> "" Then
                With oLoteInfo
                    .CodLote = sCodLote
                    .BuscaChave()
                    If .Retorno > 0 Then
                        oErr.CR_Msg(15, vbCritical, "Salva")
                        sMostraTela(3)
                    End If
                End With
            End If
        End If

    End Sub


End Class
