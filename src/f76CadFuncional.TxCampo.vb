' Handles the keyboard, focus and change events of the registration form's text-box arrays txCampo
' and txeCampo and of txSalario. When Enter is pressed in a txCampo whose Tag is set, the Tag
' names a lookup table: the typed code is checked through oModObj, and its description goes to a
' label chosen by the control index. Untagged boxes run their own lookups by index, for GPS,
' union, schedule, team, banks and branch, and may unlock dependent masked fields. LostFocus opens
' modal date-of-change dialogs once a bAltInf flag is set. The change handlers skip all work while
' lfLoading is true; otherwise they enable Cancel and Save, and an admission-date edit
' recalculates related dates and checks age.
Imports VBLibrary
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6ArrayMethods
Imports VBLibrary.VB6VariantMethods
Imports VBLibrary.VB6SpecialMethods

Partial Friend Class f76CadFuncional
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Only KeyAscii 13 (Enter) is handled; every other key passes through unchanged. A non-empty
    ''' Tag marks a box whose code comes from the characteristic table named by that Tag; untagged
    ''' boxes are handled by index in the Else branch.
    ''' </summary>
    Private Sub txCampo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)

        Dim sDescricao As String
        Dim sTpAdmFGTS As String = ""
        Dim sTpAdmRais As String = ""
        Dim sTpAdmCaged As String = ""

        sDescricao = ""

        Select Case KeyAscii
            Case 13
                If txCampo(Index).Tag <> "" Then

                    If Trim(txCampo(Index).Text) <> "" Then

                        ' The uppercased text is written back before the lookup, so the stored
                        ' code and the looked-up code are the same whatever case was typed.
                        txCampo(Index).Text = UCase(txCampo(Index).Text)

                        sDescricao = oModObj.CR_fGetDescrCarac(ByVal6(txCampo(Index).Tag), txCampo(Index).Text)

                        ' An empty description means the code was not found. Message 24 is shown,
                        ' focus stays in the box and the method returns before any label is
                        ' touched, so the label keeps its previous caption and the admission-type
                        ' defaults below are not applied.
                        If sDescricao = "" Then
                            oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                            txCampo(Index).SetFocus()
                            Return
                        End If

                        'Atribuição das descrições dos campos
                        Select Case Index
                            Case 1 ' tipo contrato
                                lblTpContr.Caption = sDescricao
                            Case 2 ' motivo remanejamento
                                lblMotivo.Caption = sDescricao
                            Case 3 ' tipo salario
                                lblTpSal.Caption = sDescricao
                            Case 4 ' cod recebimento
                                lblCdReceb.Caption = sDescricao
                            Case 6 'Mão de Obra/time/centro de despesa.
                                ' For labour (index 6) the code is also checked against the
                                ' current lotação, but only when bVincLotacMDO is on and
                                ' lsCodLotac is not blank. Otherwise the description alone accepts
                                ' it.
                                If bVincLotacMDO = True And Trim(lsCodLotac) <> "" Then

                                    If Not oModObj.CR_fGetMDOValida(P_EmpLotac_T, lsCodLotac, txCampo(Index).Text) Then

                                        MsgBox6("Mão de Obra não vinculada à lotação!", MsgBoxStyle.Critical, "Crítica")
                                        lblMaoObra.Caption = ""
                                        txCampo(Index).SetFocus()
                                        Return

                                    Else
                                        lblMaoObra.Caption = sDescricao
                                    End If

                                Else
                                    lblMaoObra.Caption = sDescricao
                                End If
                            Case 9 ' tipo benef. insalubridade
                                lblTpBenef.Caption = sDescricao
                            Case 20 ' cod. subcontratado
                                lblNomeSubContratado.Caption = sDescricao
                            Case 21 ' tipo salario variavel
                                lblTpSalVar.Caption = sDescricao
                            Case 26 ' tipo adimissao Rais
                                lblTpAdmRAIS.Caption = sDescricao
                            Case 27 ' tipo salario Rais
                                lblTpSalRAIS.Caption = sDescricao
                            Case 28
                                lblVinculo.Caption = sDescricao
                            Case 42 ' raça/cor
                                lblRacaCor.Caption = sDescricao
                            Case 29 ' tipo admissao FGTS
                                lblTpAdmFGTS.Caption = sDescricao
                            Case 31 ' tipo admissao Caged
                                lblTpAdmCAGED.Caption = sDescricao
                            Case 32 ' motivo saida
                                lblMotSai.Caption = sDescricao
                            Case 33 ' motivo resc.
                                lblCausaResc.Caption = sDescricao
                            Case 34 ' causa afastamento Rais
                                lblCausaRAIS.Caption = sDescricao
                            Case 35 ' causa afastamento Caged
                                lblCausaCAGED.Caption = sDescricao
                            Case 36 ' causa afastamento FGTS
                                lblCausaFGTS.Caption = sDescricao
                            Case 38
                                lblCategTrab.Caption = sDescricao
                            Case 40 ' ocorrencia SEFIP
                                lblOcorrencia.Caption = sDescricao
                            Case 48 'esocial
                                lblESCodCateg.Caption = sDescricao
                            Case 49
                                lblESGrauExp.Caption = sDescricao
                            Case 54
                                lblMSCategOrigem.Caption = sDescricao
                            ' Index 85 is the one case whose description goes into another text
                            ' box, txCampo(86), instead of a label.
                            Case 85
                                txCampo(86).Text = sDescricao


                        End Select

                        ' For the three admission-type fields, CR_fGetCodLegalAdm gets selector 3,
                        ' 2 or 1 and the typed code. Whatever it leaves in the three sTpAdm
                        ' variables, which start empty, is used as the default for the other two
                        ' fields.
                        Select Case Index
                            Case 26 ' tipo adimissao Rais
                                'Chamar cada uma das verificações separadamente, exceto para o motivo fgts
                                oModObj.CR_fGetCodLegalAdm(3, txCampo(26).Text, sTpAdmFGTS, sTpAdmRais, sTpAdmCaged)
                            Case 29 ' tipo admissao FGTS
                                oModObj.CR_fGetCodLegalAdm(2, txCampo(29).Text, sTpAdmFGTS, sTpAdmRais, sTpAdmCaged)
                            Case 31 ' tipo admissao Caged
                                oModObj.CR_fGetCodLegalAdm(1, txCampo(31).Text, sTpAdmFGTS, sTpAdmRais, sTpAdmCaged)
                        End Select

                        ' Only a blank field among 26, 29 and 31 is filled, so a code the user
                        ' already typed is never overwritten. Each filled field gets its label
                        ' refreshed from its fixed table name. Example: typing a RAIS type in 26
                        ' with 29 and 31 empty fills 29 and 31 and their labels and leaves 26 as
                        ' typed.
                        If Index = 26 Or Index = 29 Or Index = 31 Then
                            If txCampo(29).Text = "" Then
                                txCampo(29).Text = sTpAdmFGTS
                                lblTpAdmFGTS.Caption = oModObj.CR_fGetDescrCarac("TPADFGTS", txCampo(29).Text)
                            End If
                            If txCampo(26).Text = "" Then
                                txCampo(26).Text = sTpAdmRais
                                lblTpAdmRAIS.Caption = oModObj.CR_fGetDescrCarac("TPADRAIS", txCampo(26).Text)
                            End If
                            If txCampo(31).Text = "" Then
                                txCampo(31).Text = sTpAdmCaged
                                lblTpAdmCAGED.Caption = oModObj.CR_fGetDescrCarac("TPADCAGE", txCampo(31).Text)
                            End If
                        End If


                    End If

                Else
                    'Botão ao lado de cod. lotacao ou codigo time responsável
                    If Index = 14 Or Index = 41 Then ' cod. lotacao
                        ' For indexes 14 and 41, Enter is swallowed by zeroing KeyAscii, and
                        ' nothing is looked up.
                        KeyAscii = 0
                        Exit Sub
                    End If

                    'Válida o código da GPS, caso tenha vinculo com lotação
                    If Index = 5 Then ' GPS
                        If Trim(txCampo(Index).Text) <> "" Then

                            ' The GPS code is checked against the lotação only when bVincLotacGps
                            ' is on and lsCodLotac is not blank. In both branches I_AdmRecr picks
                            ' the company and branch used: I_EmprSelec and I_FilSelec when true,
                            ' HSIS.CodEmpresa and mNroFilial otherwise.
                            If bVincLotacGps = True And Trim(lsCodLotac) <> "" Then

                                If I_AdmRecr = True Then

                                    'VERIFICAR SE A GPS ESTA VINCULADA A LOTACAO
                                    If Not oModObj.CR_fGetGPSValida(I_EmprSelec, I_FilSelec, lsCodLotac, txCampo(Index).Text) Then
                                        MsgBox6("GPS não vinculada à lotação!", MsgBoxStyle.Critical, "Crítica")
                                        lblCdGrps.Caption = ""
                                        txCampo(Index).SetFocus()
                                        Exit Sub
                                    Else
                                        'PRENCHER DADOS NO LABEL DA GPS
                                        lblCdGrps.Caption = oModObj.CR_fGetNomeGPS(I_EmprSelec, txCampo(Index).Text)
                                    End If
                                Else

                                    'VERIFICAR SE A GPS ESTA VINCULADA A LOTACAO
                                    If Not oModObj.CR_fGetGPSValida(HSIS.CodEmpresa, mNroFilial, lsCodLotac, txCampo(Index).Text) Then
                                        MsgBox6("GPS não vinculada à lotação!", MsgBoxStyle.Critical, "Crítica")
                                        lblCdGrps.Caption = ""
                                        txCampo(Index).SetFocus()
                                        Exit Sub
                                    Else
                                        'PRENCHER DADOS NO LABEL DA GPS
                                        lblCdGrps.Caption = oModObj.CR_fGetNomeGPS(HSIS.CodEmpresa, txCampo(Index).Text)
                                    End If
                                End If

                            Else

                                If I_AdmRecr = True Then
                                    lblCdGrps.Caption = oModObj.CR_fGetNomeGPS(I_EmprSelec, txCampo(Index).Text)
                                Else
                                    lblCdGrps.Caption = oModObj.CR_fGetNomeGPS(HSIS.CodEmpresa, txCampo(Index).Text)
                                End If

                            End If

                            ' This is reached only after the GPS was accepted, because a rejection
                            ' exits above. If the GFIP history screen isn't loaded and
                            ' P_colDtAltGfip isn't yet a date, it is preset to the admission date
                            ' in iModoEdicao 1 or left empty otherwise. Then fDtAltGfip is shown
                            ' modally and bAltInfPrev is cleared, so LostFocus won't open the same
                            ' dialog again.
                            If P_iTelaHstGfipCarregada = 0 Then 'Verificar a preferência de atualizar as informações previdenciarias.
                                If IsDate6(P_colDtAltGfip) = False Then
                                    MousePointer = VBRUN.MousePointerConstants.vbHourglass
                                    If iModoEdicao = 1 Then
                                        P_colDtAltGfip = txeCampo(0).FormattedText
                                    Else
                                        P_colDtAltGfip = ""
                                    End If
                                    fDtAltGfip.Show(1, Nothing)
                                    bAltInfPrev = False
                                    DoEvents6()
                                    Refresh()
                                    MousePointer = VBRUN.MousePointerConstants.vbDefault
                                End If
                            End If

                        End If
                    ElseIf Index = 10 Then 'Válida o sindicato
                        If Trim(txCampo(Index).Text) <> "" Then
                            lblSind.Caption = oModObj.CR_fGetNomeSind(ByVal6(txCampo(Index).Text))
                        End If
                    ElseIf Index = 11 Then  'Válida o codigo do horário
                        If Trim(txCampo(Index).Text) <> "" Then
                            lblHorar.Caption = oModObj.CR_f76GetDescHorario(P_EmpHorar_T, txCampo(Index).Text)

                            ' The group code is read with P_EmpHorar, while the description above
                            ' used P_EmpHorar_T. The code is kept in sCodGrupoHor and shown in the
                            ' label as "code - name".
                            sCodGrupoHor = oModObj.CR_f76GetCodGrupoHorario(P_EmpHorar, txCampo(11).Text)

                            lblGrupoHorar.Caption = "*** Grupo de Horário: " & sCodGrupoHor & " - " & _
                            oModObj.CR_f76GetNomeGrupoHorario(P_EmpHorar, sCodGrupoHor)

                            ' The weekly-hours grid is refreshed only when the schedule code
                            ' produced a description.
                            If lblHorar.Caption <> "" Then
                                sMostraGridCHSem()
                            End If
                        End If

                        'Válida o time responsável
                    ElseIf Index = 17 Then

                        If Trim(txCampo(Index).Text) <> "" Then

                            ' The team code follows the same lotação rule as labour, controlled by
                            ' bVincLotacTime. On rejection the team label is cleared and the
                            ' method returns with focus kept in the box.
                            If bVincLotacTime = True And Trim(lsCodLotac) <> "" Then

                                If Not oModObj.CR_fGetTimeValida(P_EmpLotac_T, lsCodLotac, txCampo(Index).Text) Then

                                    MsgBox6("Time não vinculada à lotação!", MsgBoxStyle.Critical, "Crítica")
                                    lblDenomTime.Caption = ""
                                    txCampo(Index).SetFocus()
                                    Return

                                Else
                                    lblDenomTime.Caption = oModObj.CR_fGetNomeProjetoTime(txCampo(Index).Text)
                                End If

                            Else
                                lblDenomTime.Caption = oModObj.CR_fGetNomeProjetoTime(txCampo(Index).Text)
                            End If

                        End If

                    ElseIf Index = 7 Then

                        If Trim(txCampo(Index).Text) <> "" Then

                            lblBanco.Caption = oModObj.CR_fGetNomeBancoAtivo(txCampo(Index).Text)

                            ' The account field txeCampo(2) is unlocked only when the bank name
                            ' was found and CR_f76GetTipoBancoAtivo returns 1. In both failure
                            ' paths the account box is disabled, greyed, unmasked and emptied, and
                            ' the bank code is cleared and refocused.
                            If Trim(lblBanco.Caption) <> "" Then
                                'Verifica se permite alteração na conta
                                If oModObj.CR_f76GetTipoBancoAtivo(txCampo(7).Text) = 1 Then
                                    txeCampo(2).Enabled = True
                                    ' Each D, N, L, A, E or F in CtaCorrmask becomes C and each #
                                    ' becomes 9. Example: "####-D" becomes "9999-C".
                                    Dim lsMascCta As String = CtaCorrmask.Replace("D", "C").Replace("N", "C").Replace("L", "C").Replace("A", "C").Replace("E", "C").Replace("F", "C").Replace("#", "9")

                                    txeCampo(2).Mask = lsMascCta

                                    txeCampo(2).BackColor = System.Drawing.Color.White
                                    txeCampo(2).SetFocus()
                                Else
                                    MsgBox6("Banco/Agencia não encontrado ou desativado!", MsgBoxStyle.Critical, "Aviso")
                                    txeCampo(2).Enabled = False
                                    txeCampo(2).BackColor = System.Drawing.Color.Silver
                                    txeCampo(2).Mask = ("")

                                    txeCampo(2).Text = ""
                                    txCampo(Index).Text = ""
                                    txCampo(Index).SetFocus()
                                End If

                            Else
                                MsgBox6("Banco/Agencia não encontrado ou desativado!", MsgBoxStyle.Critical, "Aviso")
                                txeCampo(2).Enabled = False
                                txeCampo(2).BackColor = System.Drawing.Color.Silver
                                txeCampo(2).Mask = ("")

                                txeCampo(2).Text = ""
                                txCampo(Index).Text = ""
                                txCampo(Index).SetFocus()
                            End If

                        End If

                    ElseIf Index = 30 Then

                        If Trim(txCampo(Index).Text) <> "" Then

                            lblBancoFGTS.Caption = oModObj.CR_fGetNomeBancoAtivo(txCampo(Index).Text)

                            ' Unlike the salary bank, the FGTS bank has no type check and is not
                            ' cleared on failure. In both cases focus moves to txeCampo(6), but
                            ' only success sets its mask to CtaFGTSmask and enables it.
                            If Trim(lblBancoFGTS.Caption) <> "" Then
                                txeCampo(6).Mask = CtaFGTSmask
                                txeCampo(6).Enabled = True
                                txeCampo(6).SetFocus()
                            Else
                                MsgBox6("Banco/Agencia FGTS não encontrado ou desativado!", MsgBoxStyle.Critical, "Aviso")
                                txeCampo(6).SetFocus()
                            End If

                        End If
                    ElseIf Index = 66 Then

                        If Trim(txCampo(Index).Text) <> "" Then

                            lblBancoExp.Caption = oModObj.CR_fGetNomeBancoAtivo(txCampo(Index).Text)

                            If Trim(lblBancoExp.Caption) <> "" Then

                                ' Index 66 repeats the rules of index 7, with txeCampo(23) as the
                                ' account field.
                                If oModObj.CR_f76GetTipoBancoAtivo(txCampo(66).Text) = 1 Then
                                    txeCampo(23).Enabled = True
                                    Dim lsMascCta As String = CtaCorrmask.Replace("D", "C").Replace("N", "C").Replace("L", "C").Replace("A", "C").Replace("E", "C").Replace("F", "C").Replace("#", "9")

                                    txeCampo(23).Mask = lsMascCta


                                    txeCampo(23).BackColor = System.Drawing.Color.White

                                    txeCampo(23).SetFocus()
                                Else
                                    MsgBox6("Banco/Agencia não encontrado ou desativado!", MsgBoxStyle.Critical, "Aviso")
                                    txeCampo(23).Enabled = False
                                    txeCampo(23).BackColor = System.Drawing.Color.Silver

                                    txeCampo(23).Mask = ("")
                                    txeCampo(23).Text = ""
                                    txCampo(Index).Text = ""
                                    txCampo(Index).SetFocus()
                                End If

                            Else
                                MsgBox6("Banco/Agencia não encontrado ou desativado!", MsgBoxStyle.Critical, "Aviso")
                                txeCampo(23).Enabled = False
                                txeCampo(23).BackColor = System.Drawing.Color.Silver

                                txeCampo(23).Mask = ("")
                                txeCampo(23).Text = ""
                                txCampo(Index).Text = ""
                                txCampo(Index).SetFocus()
                            End If

                        End If
                    ElseIf Index = 67 Then
                        If Trim(txCampo(Index).Text) <> "" Then
                            ' The branch name is always read for HSIS.CodEmpresa, whatever
                            ' I_AdmRecr holds.
                            lblNomeBranch.Caption = oModObj.CR_f77GetNomeBranch(HSIS.CodEmpresa, txCampo(Index).Text)
                        End If

                    End If
                End If
        End Select

    End Sub


    ''' <summary>
    ''' Each block opens its date-of-change dialog only when the matching history screen isn't
    ''' loaded and its bAltInf flag is true. Each clears that flag, so the dialog opens at most once
    ''' until the flag is set again.
    ''' </summary>
    Private Sub txCampo_LostFocus(ByRef Index As Short)

        ' The pension-data dialog applies to fields 38, 39, 40, 48 and 49. As on the GPS Enter
        ' path, it is skipped when P_colDtAltGfip already holds a date.
        If P_iTelaHstGfipCarregada = 0 And bAltInfPrev = True AndAlso (Index = 38 Or Index = 39 Or Index = 40 Or Index = 48 Or Index = 49) Then 'Verificar a preferência de atualizar as informações previdenciarias.
            If IsDate6(P_colDtAltGfip) = False Then
                MousePointer = VBRUN.MousePointerConstants.vbHourglass
                If iModoEdicao = 1 Then
                    P_colDtAltGfip = txeCampo(0).FormattedText
                Else
                    P_colDtAltGfip = ""
                End If
                fDtAltGfip.Show(1, Nothing)
                bAltInfPrev = False
                DoEvents6()
                Refresh()
                MousePointer = VBRUN.MousePointerConstants.vbDefault
            End If
        End If

        ' The schedule dialog has no date check: leaving field 11 with bAltInfHor set always
        ' presets P_colDtAltHor and opens fDtAltHor.
        If P_iTelaHstHorCarregada = 0 And bAltInfHor = True AndAlso Index = 11 Then
            MousePointer = VBRUN.MousePointerConstants.vbHourglass
            If iModoEdicao = 1 Then
                P_colDtAltHor = txeCampo(0).FormattedText
            Else
                P_colDtAltHor = ""
            End If
            fDtAltHor.Show(1, Nothing)
            bAltInfHor = False
            DoEvents6()
            Refresh()
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If

        If P_iTelaHstSindCarregada = 0 And bAltInfSind = True AndAlso Index = 10 Then
            MousePointer = VBRUN.MousePointerConstants.vbHourglass
            If iModoEdicao = 1 Then
                P_colDtAltSind = txeCampo(0).FormattedText
            Else
                P_colDtAltSind = ""
            End If
            ' Here the flag is cleared before the modal dialog opens, while the other two blocks
            ' clear it after the dialog closes.
            bAltInfSind = False
            fDtAltSind.Show(1, Nothing)
            DoEvents6()
            Refresh()
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

    Private Sub txeCampo_Change(ByRef Index As Short)

        Dim ii As Short
        Dim lsDif As String
        Dim lsQtdDiasMin As String = ""
        Dim lsQtdDiasMax As String = ""

        Dim lvDtNasc As Object
        Dim lvDtConf As Object

        ' While lfLoading is true, changes made by code neither enable the toolbar buttons nor run
        ' the admission-date checks below.
        If lfLoading = True Then
            Exit Sub
        End If
        'Habilitar os botões de controle do registro na Barra de Ferramentas.
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbCancelar, CRToolBar80.crEnumTBBotaoStatus.fEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbGravar, CRToolBar80.crEnumTBBotaoStatus.fEnabled)

        If Index = 0 Then
            'Quando alterar a data de admissão,
            'recalcular as datas-limite dos contratos temporário e experiência 1.

            If IsDate6(txeCampo(0).FormattedText) And Len6(oModObj.GetTextBoxValue(txeCampo(0))) = 8 Then

                For ii = 1 To UBound6(vetPrazoCnt, 1)

                    ' Each vetPrazoCnt entry, from index 1, holds a contract code before the first
                    ' hyphen, then 3 characters of first-period days and 3 characters of extra
                    ' days. Example "05-045045": lsDif "05", minimum 45-1=44, maximum 44+45=89.
                    lsDif = Mid(vetPrazoCnt(ii), 1, InStr(vetPrazoCnt(ii), "-") - 1)

                    lsQtdDiasMin = CShort(Mid(vetPrazoCnt(ii), InStr(vetPrazoCnt(ii), "-") + 1, 3)) - 1

                    lsQtdDiasMax = CDbl(lsQtdDiasMin) + CShort(Mid(vetPrazoCnt(ii), InStr(vetPrazoCnt(ii), "-") + 4, 3))

                    ' Only the entry whose code equals the contract type in txCampo(1) applies.
                    ' Each limit date is set only when it is positive or longer than the first
                    ' period, and only when its box is still empty. In the example, txeCampo(1)
                    ' becomes admission+44 days and txeCampo(9) becomes admission+89 days.
                    If lsDif = txCampo(1).Text Then
                        If CShort(lsQtdDiasMin) > 0 AndAlso oModObj.GetTextBoxValue(txeCampo(1)) = "" Then
                            txeCampo(1).Text = CStr(DateAdd6("d", Val(lsQtdDiasMin), txeCampo(0).FormattedText))
                        End If

                        If CShort(lsQtdDiasMax) > CDbl(lsQtdDiasMin) AndAlso oModObj.GetTextBoxValue(txeCampo(9)) = "" Then
                            txeCampo(9).Text = CStr(DateAdd6("d", Val(lsQtdDiasMax), txeCampo(0).FormattedText))
                        End If
                    End If
                Next

            End If

            ' The age check compares the admission date with the birth date plus 14, 16 and 18
            ' years. A negative DateDiff means admission comes before that birthday. Only the
            ' first failing limit is reported, so someone under 14 sees just the 14-year message.
            ' These are warnings only, and the date is kept.
            lvDtNasc = oModObj.CR_fGetDtNascim(mCodPessoa)

            If IsDate6(lvDtNasc) And Len6(oModObj.GetTextBoxValue(txeCampo(0))) = 8 Then

                lvDtConf = DateAdd6("yyyy", 14.0#, lvDtNasc)

                ' An admission date rejected by oLib.CR_fIsDate is cleared and refocused, and the
                ' method exits before the period-date prompt.
                If Not oLib.CR_fIsDate(txeCampo(0).FormattedText) Then
                    MsgBox6("Data Inválida!", MsgBoxStyle.Critical, "Crítica")
                    txeCampo(0).Text = ""
                    txeCampo(0).SetFocus()
                    Exit Sub
                End If

                If DateDiff6("d", lvDtConf, txeCampo(0).FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                    MsgBox6("Idade do colaborador é inferior a 14 anos!", MsgBoxStyle.Critical, "Crítica")
                Else
                    lvDtConf = DateAdd6("yyyy", 16.0#, lvDtNasc)

                    If DateDiff6("d", lvDtConf, txeCampo(0).FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                        MsgBox6("Idade do colaborador é inferior a 16 anos!", MsgBoxStyle.Critical, "Crítica")
                    Else
                        lvDtConf = DateAdd6("yyyy", 18.0#, lvDtNasc)

                        If DateDiff6("d", lvDtConf, txeCampo(0).FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                            MsgBox6("Idade do colaborador é inferior a 18 anos!", MsgBoxStyle.Critical, "Crítica")
                        End If
                    End If
                End If

            End If

            'ALTERAR A DATA DO INICIO DO PERIODO AQUISITIVO SEMPRE QUE FIZER ALTERAÇÃO NA DATA DA ADMISSÃO

            'Somente executar este trecho de código para cadastro normal
            If IsDate6(txeCampo(0).FormattedText) And Len6(oModObj.GetTextBoxValue(txeCampo(0))) = 8 And iModoEdicao <> 1 And mCadastroNormal = True Then
                If MsgBox6("Altera também o início do período aquisitivo de férias e data do ATS e data de opção FGTS? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmação") = MsgBoxResult.Yes Then

                    'MOSTRAR A MENSAGEM SOMENTE SE O USUARIO DESEJAR

                    txeCampo(3).Text = txeCampo(0).FormattedText

                    'VERIFICAR AS DATAS DA ALTERACAO SALARIAL E CODNIVEL TABELA E PREENCHER A DATA SE NECESSARIO.

                    If IsDate6(txeCampo(4).FormattedText) And Len6(oModObj.GetTextBoxValue(txeCampo(4))) = 8 Then
                        txeCampo(4).Text = txeCampo(0).FormattedText
                    End If
                    'ALTERAR A DATA DO ATS
                    txeCampo(5).Text = txeCampo(0).FormattedText
                    'EXIBIR UMA MENSAGEM DE INFORMAÇÃO
                    MsgBox6("Verifique os históricos de lotação, salarial e GFIP para verificar" & _
                             " a compatibilidade das datas dos históricos com a nova data de admissão!", MsgBoxStyle.Critical, "Crítica")

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' On Error Resume Next makes any error here skip to the next statement instead of being
    ''' raised.
    ''' </summary>
    Private Sub txeCampo_KeyDown(ByRef Index As Short, ByRef KeyCode As Short, ByRef Shift As Short)
        On Error Resume Next

        Dim lsCPF As String = ""

        If KeyCode = 13 Then
            Select Case Index
                Case 17
                    lsCPF = oModObj.GetTextBoxValue(txeCampo(Index))
                    ' The CPF check digits are tested only when exactly 11 characters were read. A
                    ' failure shows message 275 and returns focus, but the value stays in the box.
                    If Len6(lsCPF) = 11 Then
                        If Not oLib.CR_fCalcDgCPF(lsCPF) Then
                            oErr.CR_Msg(275, MsgBoxStyle.Information, "Crítica")
                            txeCampo(Index).SetFocus()
                        End If
                    End If
            End Select
        End If

    End Sub

    Private Sub txSalario_Change() Handles txSalario.Change
        'Habilitar os botões de controle do registro na Barra de Ferramentas.
        If lfLoading = True Then
            Exit Sub
        End If
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbCancelar, CRToolBar80.crEnumTBBotaoStatus.fEnabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbGravar, CRToolBar80.crEnumTBBotaoStatus.fEnabled)
        ' bAltInfSal records that the salary was edited after loading.
        bAltInfSal = True
    End Sub

End Class
