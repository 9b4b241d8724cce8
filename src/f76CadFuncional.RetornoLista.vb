' Copies the values returned by PL1 into this form's code fields and description captions, and
' Indice selects which pair of field and caption is written. When Status is False, most indices
' clear their field, caption or check box. Some indices instead copy the returned code without the
' checks that the normal path runs. When Status is True, some indices also run checks or cascade
' into other fields: lotação access, a required sindicato, a benefit check tied to the cargo, a
' re-check of mão de obra, cross-filling of the admission type codes, cargo and level data, and
' account masks that depend on the bank. Several indices open a modal dialog that asks for the
' effective date of a change, storing it in the shared P_colDtAlt* variables, and every exit path
' puts the mouse pointer back to default.
Imports VBLibrary

Partial Class f76CadFuncional
    Inherits VB6Form

    ''' <summary>
    ''' Retorno1 usually holds the code written into a txCampo element and Retorno2 the text for the
    ''' matching caption. Retorno3 and Retorno4 are read only by specific indices. An index with no
    ''' Case, such as 38 on the Status True path, changes nothing.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Dim iFilLotac As Short
        Dim sCodTpAdm1 As String = ""
        Dim sCodTpAdm2 As String = ""
        Dim sCodLegalAdm As String = ""
        Dim nSalario As Double
        ' oMO and oConexao are used only when HSIS.CustomID is "CST0083", to re-check mão de obra
        ' after the lotação or the sindicato changes.
        Dim oMO As o77LotacaoxSindicatoxMO
        Dim oConexao As ADODB.Connection
        Dim lbl As VB6Label

        ' When Status is False, the handler does not run the validation path below and always
        ' returns right after this Select.
        If Status = False Then
            Select Case Indice
                ' Index 6 clears mão de obra only for "CST0083"; under any other CustomID, a False
                ' status for index 6 leaves the field untouched.
                Case 6
                    Select Case HSIS.CustomID
                        Case "CST0083"
                            txCampo(Indice).Text = ""
                            lblMaoObra.Caption = ""
                    End Select
                Case 11
                    txCampo(11).Text = ""
                ' Unlike the clearing cases, indices 22 to 26 still copy Retorno1 and Retorno2
                ' when Status is False, just as they do on the True path.
                Case 22
                    txCampo(32).Text = PL1.Retorno1
                    lblMotSai.Caption = PL1.Retorno2
                Case 23
                    txCampo(33).Text = PL1.Retorno1
                    lblCausaResc.Caption = PL1.Retorno2
                Case 24
                    txCampo(34).Text = PL1.Retorno1
                    lblCausaRAIS.Caption = PL1.Retorno2
                Case 25
                    txCampo(35).Text = PL1.Retorno1
                    lblCausaCAGED.Caption = PL1.Retorno2
                Case 26
                    txCampo(36).Text = PL1.Retorno1
                    lblCausaFGTS.Caption = PL1.Retorno2
                ' Indices 28 and 29 copy the untrimmed code here, and they skip the caption and
                ' the GFIP date prompt that the True path runs.
                Case 28
                    txCampo(38).Text = PL1.Retorno1
                Case 29
                    txCampo(40).Text = PL1.Retorno1
                Case 31
                    txCampo(19).Text = ""
                    lblNomeAlojamento.Caption = ""
                Case 32
                    txCampo(20).Text = ""
                    lblNomeSubContratado.Caption = ""
                Case 39
                    txCampo(48).Text = ""
                    lblESCodCateg.Caption = ""
                Case 40
                    txCampo(49).Text = ""
                    lblESGrauExp.Caption = ""
                Case 41
                    txCampo(54).Text = ""
                    lblMSCategOrigem.Caption = ""
                Case 42
                    txCampo(58).Text = ""
                    lblESInstEnsino.Caption = ""
                Case 43
                    txCampo(59).Text = ""
                    lblESAgIntegracao.Caption = ""
                Case 51
                    txCampo(72).Text = ""

                Case 52
                    txCampo(50).Text = ""

                ' Indices 53, 54 and 56 to 61 undo what the True path does: they empty the field
                ' and untick the paired chkOpc. For example, 53 clears txCampo(63) and unticks
                ' chkOpc(8).
                Case 53
                    txCampo(63).Text = ""
                    chkOpc(8).Value = VBRUN.CheckBoxConstants.vbUnchecked

                Case 54
                    txCampo(64).Text = ""
                    chkOpc(9).Value = VBRUN.CheckBoxConstants.vbUnchecked

                Case 55
                    txCampo(61).Text = ""

                Case 56
                    txCampo(79).Text = ""
                    chkOpc(12).Value = VBRUN.CheckBoxConstants.vbUnchecked

                Case 57
                    txCampo(80).Text = ""
                    chkOpc(13).Value = VBRUN.CheckBoxConstants.vbUnchecked

                Case 58
                    txCampo(81).Text = ""
                    chkOpc(15).Value = VBRUN.CheckBoxConstants.vbUnchecked

                Case 59
                    txCampo(82).Text = ""
                    chkOpc(16).Value = VBRUN.CheckBoxConstants.vbUnchecked

                Case 60
                    txCampo(83).Text = ""
                    chkOpc(17).Value = VBRUN.CheckBoxConstants.vbUnchecked

                Case 61
                    txCampo(84).Text = ""
                    chkOpc(18).Value = VBRUN.CheckBoxConstants.vbUnchecked

                Case 62
                    txCampo(85).Text = ""
                    txCampo(86).Text = ""
            End Select
            ' The pointer is reset here because the Exit Sub below skips the reset at the end of
            ' the method.
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 0
                ' The access check uses the selected filial during recruitment admission
                ' (I_AdmRecr) and otherwise uses the form's own filial number.
                If I_AdmRecr = True Then
                    iFilLotac = I_FilSelec
                Else
                    iFilLotac = mNroFilial
                End If
                '/*----------------------------------------------------------*
                If CR_GetAcessoLotacao(HSIS.CodEmpresa, iFilLotac, PL1.Retorno1, oModObj.CR_TipoRestricao) = False Then
                    ' Denied access leaves txCampo(0), lsCodLotac and lblLotac as they were, so
                    ' the previous lotação stays in effect.
                    Call oErr.CR_Msg(559, MsgBoxStyle.Critical, "Crítica")
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                End If
                '/*----------------------------------------------------------*
                lsCodLotac = PL1.Retorno1
                txCampo(0).Text = lsCodLotac
                lblLotac.Caption = PL1.Retorno2
                Select Case HSIS.CustomID
                    Case "CST0083"
                        oMO = New o77LotacaoxSindicatoxMO
                        With oMO
                            ' The connection is read from the new object, prepared by
                            ' CR77LibLogin.SetaConexao and assigned back. This gives MontaSet a
                            ' prepared connection before it runs.
                            oConexao = .BDConexao
                            CR77LibLogin.SetaConexao(oConexao)
                            .BDConexao = oConexao
                        End With
                        oMO.BDClasse = CR77LibLogin.HSIS.BDClasse
                        ' The lookup is keyed by company, lotação (txCampo(0)) and sindicato
                        ' (txCampo(10)). A current mão de obra survives only if it equals the
                        ' CodMO found for that pair, and a failed lookup always clears it.
                        oMO.MontaSet(P_EmpLotac_T, (txCampo(0).Text), (txCampo(10).Text), "")
                        If oMO.Retorno = 0 Then ' achou
                            If oMO.CodMO <> txCampo(6).Text Then
                                txCampo(6).Text = ""
                                lblMaoObra.Caption = ""
                            End If
                        Else
                            txCampo(6).Text = ""
                            lblMaoObra.Caption = ""
                        End If
                        oMO = Nothing
                End Select

            Case 1
                txCampo(1).Text = PL1.Retorno1
                lblTpContr.Caption = PL1.Retorno2
            Case 2
                txCampo(2).Text = PL1.Retorno1
                lblMotivo.Caption = PL1.Retorno2
            Case 3
                txCampo(3).Text = PL1.Retorno1
                lblTpSal.Caption = PL1.Retorno2
            Case 4
                txCampo(4).Text = PL1.Retorno1
                lblCdReceb.Caption = PL1.Retorno2
            Case 5
                txCampo(5).Text = PL1.Retorno1
                lblCdGrps.Caption = PL1.Retorno2
                ' The GFIP date prompt runs only when P_iTelaHstGfipCarregada is 0 and
                ' P_colDtAltGfip does not yet hold a valid date. Once a date is stored, later GFIP
                ' changes set the field without asking again. Indices 28, 29, 39 and 40 repeat
                ' this block.
                If P_iTelaHstGfipCarregada = 0 Then
                    If Not VB6Methods.IsDate6(P_colDtAltGfip) Then
                        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                        ' In edit mode (iModoEdicao = 1), the prompt is seeded with the date in
                        ' txeCampo(0). In any other mode it starts empty.
                        If iModoEdicao = 1 Then
                            P_colDtAltGfip = txeCampo(0).FormattedText
                        Else
                            P_colDtAltGfip = ""
                        End If
                        ' Style 1 shows fDtAltGfip modally, so the lines below run only after the
                        ' dialog closes.
                        fDtAltGfip.Show(1, Nothing)
                        ' bAltInfPrev is reset after the dialog closes. DoEvents and Refresh then
                        ' repaint this form before the pointer returns to default.
                        bAltInfPrev = False
                        VB6Methods.DoEvents6()
                        Me.Refresh()
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    End If
                End If
            Case 6
                txCampo(6).Text = PL1.Retorno1
                lblMaoObra.Caption = PL1.Retorno2
            Case 7
                txCampo(7).Text = PL1.Retorno1
                ' The caption is built in steps. For example, bank number "123", name "Name",
                ' agency "45" and digit "6" give "Banco: 123-Name" followed by a tab and "Ag.:
                ' 45-6". An empty bank number gives "Banco: Name".
                lblBanco.Caption = "Banco: " & oModObj.CR_f76GetNroBanco(txCampo(7).Text)
                ' Comparing the caption with the bare prefix detects an empty bank number, so the
                ' "-" separator is added only when a number exists.
                If lblBanco.Caption <> "Banco: " Then lblBanco.Caption = lblBanco.Caption & "-"
                lblBanco.Caption = lblBanco.Caption & PL1.Retorno2
                If PL1.Retorno3 <> "" Then
                    lblBanco.Caption = lblBanco.Caption & vbTab & "Ag.: " & PL1.Retorno3 & "-" & PL1.Retorno4
                End If
                ' Only when the bank type is 1 is the account field enabled, given a mask and
                ' focused. SetFocus comes after Enabled = True because the control must be enabled
                ' before it can take focus.
                If oModObj.CR_f76GetTipoBancoAtivo(txCampo(7).Text) = 1 Then
                    txeCampo(2).Enabled = True
                    Dim sMascara As String
                    sMascara = CtaCorrmask
                    ' In the converted mask, D, N, L, A, E and F become C and # becomes 9. For
                    ' example, "####-D" becomes "9999-C".
                    sMascara = sMascara.Replace("D", "C").Replace("N", "C").Replace("L", "C").Replace("A", "C").Replace("E", "C").Replace("F", "C").Replace("#", "9")
                    txeCampo(2).Mask = sMascara
                    txeCampo(2).BackColor = System.Drawing.Color.White
                    txeCampo(2).SetFocus()
                Else
                    ' For any other bank type, the account is disabled, grayed and emptied. The
                    ' mask is removed before the text is cleared.
                    txeCampo(2).Enabled = False
                    txeCampo(2).BackColor = System.Drawing.Color.Silver
                    txeCampo(2).Mask = ""
                    txeCampo(2).Text = ""
                End If

            Case 8
                txCampo(42).Text = PL1.Retorno1
                lblRacaCor.Caption = PL1.Retorno2
            Case 9
                txCampo(15).Text = PL1.Retorno1
                lblCCusto.Caption = PL1.Retorno2
            Case 10
                txCampo(10).Text = PL1.Retorno1
                lblSind.Caption = PL1.Retorno2
                ' The same mão de obra re-check as for lotação, keyed by the new sindicato, so a
                ' change to either key re-validates txCampo(6).
                Select Case HSIS.CustomID
                    Case "CST0083"
                        oMO = New o77LotacaoxSindicatoxMO
                        With oMO
                            oConexao = .BDConexao
                            CR77LibLogin.SetaConexao(oConexao)
                            .BDConexao = oConexao
                        End With
                        oMO.BDClasse = CR77LibLogin.HSIS.BDClasse
                        oMO.MontaSet(P_EmpLotac_T, (txCampo(0).Text), (txCampo(10).Text), "")
                        If oMO.Retorno = 0 Then ' achou
                            If oMO.CodMO <> txCampo(6).Text Then
                                txCampo(6).Text = ""
                                lblMaoObra.Caption = ""
                            End If
                        Else
                            txCampo(6).Text = ""
                            lblMaoObra.Caption = ""
                        End If
                        oMO = Nothing
                End Select
                ' Unlike the GFIP prompt, the sindicato date dialog does not test whether
                ' P_colDtAltSind already holds a date. It opens on every sindicato pick while
                ' P_iTelaHstSindCarregada is 0.
                If P_iTelaHstSindCarregada = 0 Then
                    If iModoEdicao = 1 Then
                        P_colDtAltSind = txeCampo(0).FormattedText
                    Else
                        P_colDtAltSind = ""
                    End If
                    fDtAltSind.Show(1, Nothing)
                    bAltInfSind = False
                    VB6Methods.DoEvents6()
                    Me.Refresh()
                End If
            Case 11
                ' For CustomID "CST0076", the horário code, caption, group and weekly grid are
                ' updated only when ExibeHorario is True. The date prompt below runs either way.
                If HSIS.CustomID <> "CST0076" Or ExibeHorario = True Then
                    txCampo(11).Text = PL1.Retorno1
                    lblHorar.Caption = PL1.Retorno2
                    'Exibe grupo de horário
                    sCodGrupoHor = oModObj.CR_f76GetCodGrupoHorario(P_EmpHorar, txCampo(11).Text)
                    ' The group code is stored in sCodGrupoHor before the group name is looked up
                    ' with it and before sMostraGridCHSem is called.
                    lblGrupoHorar.Caption = "*** Grupo de Horário: " & sCodGrupoHor & " - " & oModObj.CR_f76GetNomeGrupoHorario(P_EmpHorar, sCodGrupoHor)
                    sMostraGridCHSem()
                End If
                ' Same pattern as the sindicato prompt, with no check of P_colDtAltHor, gated only
                ' by P_iTelaHstHorCarregada.
                If P_iTelaHstHorCarregada = 0 Then
                    If iModoEdicao = 1 Then
                        P_colDtAltHor = txeCampo(0).FormattedText
                    Else
                        P_colDtAltHor = ""
                    End If
                    fDtAltHor.Show(1, Nothing)
                    bAltInfHor = False
                    VB6Methods.DoEvents6()
                    Me.Refresh()
                End If
            Case 12
                txCampo(9).Text = PL1.Retorno1
                lblTpBenef.Caption = PL1.Retorno2
            Case 13
                txCampo(17).Text = PL1.Retorno1
                lblDenomTime.Caption = PL1.Retorno2
            Case 14
                ' A new cargo is refused while the sindicato is empty, but only in normal
                ' registration with P_tbsParGbl4 = 1. The refusal comes before any cargo field
                ' changes.
                If mCadastroNormal Then
                    If P_tbsParGbl4 = 1 Then ' Obrigatoriedade Sindicato
                        If Trim(txCampo(10).Text) = "" Then
                            Call oErr.CR_Msg(346, MsgBoxStyle.Critical, "Código do Sindicato")
                            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                            Exit Sub
                        End If
                    End If
                End If
                ' For CustomID "CST0003", a failed benefit check for this cargo and mCodPessoa
                ' rejects the pick with message 571, and the cargo field keeps its previous value.
                If HSIS.CustomID = "CST0003" Then
                    If oModObj.CR_f76GetBenefGeralVincCargo(P_EmpBenef, P_EmpCargo, PL1.Retorno1, mCodPessoa) = False Then
                        Call oErr.CR_Msg(571, MsgBoxStyle.Critical, "Crítica")
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        Exit Sub
                    End If
                End If
                txCampo(16).Text = PL1.Retorno1
                sCodCargo = txCampo(16).Text
                ' The level number is reset whenever a new cargo is picked.
                iNroNivel = 0
                ' lfVerificaSalNovo is False when the module option returns "" or "0", and True
                ' for any other value such as "1".
                Call oFAD.CR_fGetOpcaoModulo(3, 4, I_sArgRet)
                If I_sArgRet = "" Or I_sArgRet = "0" Then
                    lfVerificaSalNovo = False
                Else
                    lfVerificaSalNovo = True
                End If
                ' Only when sVincMultplGRupoCargo, trimmed, equals "1" does the group code come
                ' from Retorno3. Otherwise an empty group is passed to sBuscaDadosCargo.
                If Trim(sVincMultplGRupoCargo) <> "1" Then
                    sCodGrupoCad = ""
                    sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
                Else
                    sCodGrupoCad = PL1.Retorno3
                    sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
                End If
                lblCargo.Caption = PL1.Retorno2
                S_ZenbeTra.P_crgDenominacao = lblCargo.Caption
                ' The level combo is emptied and locked for a new record (iModoEdicao = 0), unless
                ' I_AprovAdmissao is not 0 and CR_EEMCandidatoEspecif is 2 or 3.
                If I_AprovAdmissao = 0 Or (oCadPes.CR_EEMCandidatoEspecif <> 2 And oCadPes.CR_EEMCandidatoEspecif <> 3) Then
                    If iModoEdicao = 0 Then
                        cbNiveis.ListIndex = -1
                        cbNiveis.Enabled = False
                    End If
                End If
                lblCBO.Caption = oModObj.CR_f76GetCodCBO(HSIS.CodEmpresa, txCampo(16).Text, 1)
                ' The current salary text is converted to a number and used to fit a level, but
                ' only when cbNiveis has at least one entry.
                nSalario = IsDBNullToDouble(txSalario.Text)
                If cbNiveis.ListCount > 0 Then
                    sEnquadraNivel(nSalario)
                End If
            Case 15
                txCampo(22).Text = PL1.Retorno1
                lblHistAdm.Caption = PL1.Retorno2
            Case 16
                txCampo(26).Text = PL1.Retorno1
                lblTpAdmRAIS.Caption = PL1.Retorno2
                ' The selector 3, 2 or 1 in Cases 16, 19 and 21 says which field was picked: RAIS,
                ' FGTS or CAGED. The call fills sCodTpAdm1, sCodTpAdm2 and sCodLegalAdm.
                oModObj.CR_fGetCodLegalAdm(3, txCampo(26).Text, sCodTpAdm1, sCodTpAdm2, sCodLegalAdm)
                ' The derived codes fill only fields that are still empty: FGTS (29) from
                ' sCodTpAdm1, RAIS (26) from sCodTpAdm2 and CAGED (31) from sCodLegalAdm. Values
                ' the user already chose are never overwritten, and the field just picked is
                ' refilled only if Retorno1 was empty.
                If txCampo(29).Text = "" Then
                    txCampo(29).Text = sCodTpAdm1
                    lblTpAdmFGTS.Caption = oModObj.CR_fGetDescrCarac("TPADFGTS", txCampo(29).Text)
                End If
                If txCampo(26).Text = "" Then
                    txCampo(26).Text = sCodTpAdm2
                    lblTpAdmRAIS.Caption = oModObj.CR_fGetDescrCarac("TPADRAIS", txCampo(26).Text)
                End If
                If txCampo(31).Text = "" Then
                    txCampo(31).Text = sCodLegalAdm
                    lblTpAdmCAGED.Caption = oModObj.CR_fGetDescrCarac("TPADCAGE", txCampo(31).Text)
                End If
            Case 17
                txCampo(27).Text = PL1.Retorno1
                lblTpSalRAIS.Caption = PL1.Retorno2
            Case 18
                txCampo(28).Text = PL1.Retorno1
                lblVinculo.Caption = PL1.Retorno2
            Case 19
                txCampo(29).Text = PL1.Retorno1
                lblTpAdmFGTS.Caption = PL1.Retorno2
                oModObj.CR_fGetCodLegalAdm(2, txCampo(29).Text, sCodTpAdm1, sCodTpAdm2, sCodLegalAdm)
                If txCampo(29).Text = "" Then
                    txCampo(29).Text = sCodTpAdm1
                    lblTpAdmFGTS.Caption = oModObj.CR_fGetDescrCarac("TPADFGTS", txCampo(29).Text)
                End If
                If txCampo(26).Text = "" Then
                    txCampo(26).Text = sCodTpAdm2
                    lblTpAdmRAIS.Caption = oModObj.CR_fGetDescrCarac("TPADRAIS", txCampo(26).Text)
                End If
                If txCampo(31).Text = "" Then
                    txCampo(31).Text = sCodLegalAdm
                    lblTpAdmCAGED.Caption = oModObj.CR_fGetDescrCarac("TPADCAGE", txCampo(31).Text)
                End If
            Case 20
                txCampo(30).Text = PL1.Retorno1
                lblBancoFGTS.Caption = "Banco: " & oModObj.CR_f76GetNroBanco(txCampo(30).Text)
                If lblBancoFGTS.Caption <> "Banco: " Then lblBancoFGTS.Caption = lblBancoFGTS.Caption & "-"
                lblBancoFGTS.Caption = lblBancoFGTS.Caption & PL1.Retorno2
                If PL1.Retorno3 <> "" Then
                    lblBancoFGTS.Caption = lblBancoFGTS.Caption & vbTab & "Ag.: " & PL1.Retorno3 & "-" & PL1.Retorno4
                End If
                ' Estes parâmetros tem um code contagem que não confere
                txeCampo(6).Mask = CtaFGTSmask
                ' The FGTS account takes CtaFGTSmask unchanged and is enabled whatever the bank
                ' type, unlike Cases 7 and 46.
                txeCampo(6).Enabled = True
                txeCampo(6).SetFocus()
            Case 21
                txCampo(31).Text = PL1.Retorno1
                lblTpAdmCAGED.Caption = PL1.Retorno2
                oModObj.CR_fGetCodLegalAdm(1, txCampo(31).Text, sCodTpAdm1, sCodTpAdm2, sCodLegalAdm)
                If txCampo(29).Text = "" Then
                    txCampo(29).Text = sCodTpAdm1
                    lblTpAdmFGTS.Caption = oModObj.CR_fGetDescrCarac("TPADFGTS", txCampo(29).Text)
                End If
                If txCampo(26).Text = "" Then
                    txCampo(26).Text = sCodTpAdm2
                    lblTpAdmRAIS.Caption = oModObj.CR_fGetDescrCarac("TPADRAIS", txCampo(26).Text)
                End If
                If txCampo(31).Text = "" Then
                    txCampo(31).Text = sCodLegalAdm
                    lblTpAdmCAGED.Caption = oModObj.CR_fGetDescrCarac("TPADCAGE", txCampo(31).Text)
                End If
                ' Retorno1 is compared as a number, so code "12" shows the warning and "05" does
                ' not.
                If PL1.Retorno1 > 10 Then
                    VB6Methods.MsgBox6("Verifique a condição do colaborador em relação ao seguro desemprego e se for o caso assinale a opção geração do CAGED!", MsgBoxStyle.Critical, "Crítica")
                End If
            Case 22
                txCampo(32).Text = PL1.Retorno1
                lblMotSai.Caption = PL1.Retorno2
            Case 23
                txCampo(33).Text = PL1.Retorno1
                lblCausaResc.Caption = PL1.Retorno2
            Case 24
                txCampo(34).Text = PL1.Retorno1
                lblCausaRAIS.Caption = PL1.Retorno2
            Case 25
                txCampo(35).Text = PL1.Retorno1
                lblCausaCAGED.Caption = PL1.Retorno2
            Case 26
                txCampo(36).Text = PL1.Retorno1
                lblCausaFGTS.Caption = PL1.Retorno2
            Case 27
                ' Only Retorno3 is used here, and no caption is updated.
                txCampo(12).Text = PL1.Retorno3
            Case 28
                ' Trim removes padding from the returned code and description before they are
                ' stored. The False path for 28 and 29 does not trim.
                txCampo(38).Text = Trim(PL1.Retorno1)
                lblCategTrab.Caption = Trim(PL1.Retorno2)
                If P_iTelaHstGfipCarregada = 0 Then
                    If Not VB6Methods.IsDate6(P_colDtAltGfip) Then
                        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                        If iModoEdicao = 1 Then
                            P_colDtAltGfip = txeCampo(0).FormattedText
                        Else
                            P_colDtAltGfip = ""
                        End If
                        fDtAltGfip.Show(1, Nothing)
                        bAltInfPrev = False
                        VB6Methods.DoEvents6()
                        Me.Refresh()
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    End If
                End If
            Case 29
                'Caso Id Dado a função de calculo na Digita o codigo é colocado em branco
                'para as verificocoes acima. Acima pede uma alteração de data, porem o campo é alimentado
                ' antes da resposta.
                txCampo(40).Text = Trim(PL1.Retorno1)
                lblOcorrencia.Caption = Trim(PL1.Retorno2)
                If P_iTelaHstGfipCarregada = 0 Then
                    If Not VB6Methods.IsDate6(P_colDtAltGfip) Then
                        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                        If iModoEdicao = 1 Then
                            P_colDtAltGfip = txeCampo(0).FormattedText
                        Else
                            P_colDtAltGfip = ""
                        End If
                        fDtAltGfip.Show(1, Nothing)
                        bAltInfPrev = False
                        VB6Methods.DoEvents6()
                        Me.Refresh()
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    End If
                End If
            Case 30
                txCodLoteInfor.Text = PL1.Retorno1
                lblLoteInfor.Caption = PL1.Retorno2
                ' After the lote code is set, sBuscaLoteInformacao is called with that same code.
                sBuscaLoteInformacao(txCodLoteInfor.Text)
            Case 31
                txCampo(19).Text = PL1.Retorno1
                lblNomeAlojamento.Caption = PL1.Retorno2
            Case 32
                txCampo(20).Text = PL1.Retorno1
                lblNomeSubContratado.Caption = PL1.Retorno2
            Case 33
                txCampo(43).Text = PL1.Retorno1
                lblCPMDesc(0).Caption = PL1.Retorno2
            Case 34
                txCampo(44).Text = PL1.Retorno1
                ' The description is cut to 30 characters before " - Resp.:" and Retorno3 are
                ' added. A 40-character text keeps only its first 30.
                lblCPMDesc(1).Caption = Strings.Left(PL1.Retorno2, 30) & " - Resp.:" & PL1.Retorno3
            Case 35
                txCampo(45).Text = PL1.Retorno1
                lblCPMDesc(2).Caption = PL1.Retorno2
            Case 36
                txCampo(46).Text = PL1.Retorno1
                lblCPMDesc(3).Caption = PL1.Retorno2
            Case 37
                txCampo(47).Text = PL1.Retorno1
                lblCPMDesc(4).Caption = PL1.Retorno2
            Case 39
                txCampo(48).Text = Trim(PL1.Retorno1)
                lblESCodCateg.Caption = Trim(PL1.Retorno2)
                If P_iTelaHstGfipCarregada = 0 Then
                    If Not VB6Methods.IsDate6(P_colDtAltGfip) Then
                        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                        If iModoEdicao = 1 Then
                            P_colDtAltGfip = txeCampo(0).FormattedText
                        Else
                            P_colDtAltGfip = ""
                        End If
                        fDtAltGfip.Show(1, Nothing)
                        bAltInfPrev = False
                        VB6Methods.DoEvents6()
                        Me.Refresh()
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    End If
                End If
            Case 40
                txCampo(49).Text = Trim(PL1.Retorno1)
                lblESGrauExp.Caption = Trim(PL1.Retorno2)
                If P_iTelaHstGfipCarregada = 0 Then
                    If Not VB6Methods.IsDate6(P_colDtAltGfip) Then
                        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                        If iModoEdicao = 1 Then
                            P_colDtAltGfip = txeCampo(0).FormattedText
                        Else
                            P_colDtAltGfip = ""
                        End If
                        fDtAltGfip.Show(1, Nothing)
                        bAltInfPrev = False
                        VB6Methods.DoEvents6()
                        Me.Refresh()
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    End If
                End If
            Case 41
                txCampo(54).Text = PL1.Retorno1
                lblMSCategOrigem.Caption = PL1.Retorno2
            Case 42
                txCampo(58).Text = PL1.Retorno1
                lblESInstEnsino.Caption = PL1.Retorno2
            Case 43
                txCampo(59).Text = PL1.Retorno1
                lblESAgIntegracao.Caption = PL1.Retorno2
            Case 44
                ' Indices 44, 52 and 53 to 61 write Retorno2 into the field rather than Retorno1.
                txCampo(56).Text = PL1.Retorno2
            Case 45
                txCampo(21).Text = PL1.Retorno1
                lblTpSalVar.Caption = PL1.Retorno2
            Case 46
                txCampo(66).Text = PL1.Retorno1
                lblBancoExp.Caption = "Banco: " & oModObj.CR_f76GetNroBanco(txCampo(66).Text)
                If lblBancoExp.Caption <> "Banco: " Then lblBancoExp.Caption = lblBancoExp.Caption & "-"
                lblBancoExp.Caption = lblBancoExp.Caption & PL1.Retorno2
                If PL1.Retorno3 <> "" Then
                    lblBancoExp.Caption = lblBancoExp.Caption & vbTab & "Ag.: " & PL1.Retorno3 & "-" & PL1.Retorno4
                End If
                'Caixa ponto de relogio
                If oModObj.CR_f76GetTipoBancoAtivo(txCampo(66).Text) = 1 Then
                    ' Same bank-type rule and mask conversion as Case 7, applied to txCampo(66)
                    ' and account field txeCampo(23).
                    txeCampo(23).Enabled = True
                    Dim sMascara As String
                    sMascara = CtaCorrmask
                    sMascara = sMascara.Replace("D", "C").Replace("N", "C").Replace("L", "C").Replace("A", "C").Replace("E", "C").Replace("F", "C").Replace("#", "9")
                    txeCampo(23).Mask = sMascara
                    txeCampo(23).BackColor = System.Drawing.Color.White
                    txeCampo(23).SetFocus()
                Else
                    txeCampo(23).Enabled = False
                    txeCampo(23).BackColor = System.Drawing.Color.Silver
                    txeCampo(23).Mask = ""
                    txeCampo(23).Text = ""
                End If

            Case 47
                txCampo(67).Text = PL1.Retorno1
                lblNomeBranch.Caption = PL1.Retorno2
            Case 48
                ' Retorno3 is kept as the person code in lCodSecr1 (lCodSecr2 in Case 49).
                ' CR_fGetNomePessoa then loads that person into oModObj.
                lCodSecr1 = PL1.Retorno3
                oModObj.CR_fGetNomePessoa(lCodSecr1)
                ' The field shows matrícula and name joined by "-". Both are read from oModObj
                ' right after the lookup.
                txCampo(68).Text = oModObj.CR_retMatricula & "-" & oModObj.CR_retNomePessoa
            Case 49
                lCodSecr2 = PL1.Retorno3
                oModObj.CR_fGetNomePessoa(lCodSecr2)
                txCampo(69).Text = oModObj.CR_retMatricula & "-" & oModObj.CR_retNomePessoa
            Case 50
                txCampo(70).Text = PL1.Retorno1
                lblNomeContrato.Caption = PL1.Retorno2
            Case 51
                txCampo(72).Text = PL1.Retorno1
            Case 52
                txCampo(50).Text = PL1.Retorno2
            Case 53
                txCampo(63).Text = PL1.Retorno2
                ' Each of these indices ticks the chkOpc paired with its field, and the Status
                ' False branch unticks the same box.
                chkOpc(8).Value = VBRUN.CheckBoxConstants.vbChecked
            Case 54
                txCampo(64).Text = PL1.Retorno2
                chkOpc(9).Value = VBRUN.CheckBoxConstants.vbChecked
            Case 55
                txCampo(61).Text = PL1.Retorno2
            Case 56
                txCampo(79).Text = PL1.Retorno2
                chkOpc(12).Value = VBRUN.CheckBoxConstants.vbChecked
            Case 57
                txCampo(80).Text = PL1.Retorno2
                chkOpc(13).Value = VBRUN.CheckBoxConstants.vbChecked
            Case 58
                txCampo(81).Text = PL1.Retorno2
                chkOpc(15).Value = VBRUN.CheckBoxConstants.vbChecked
            Case 59
                txCampo(82).Text = PL1.Retorno2
                chkOpc(16).Value = VBRUN.CheckBoxConstants.vbChecked
            Case 60
                txCampo(83).Text = PL1.Retorno2
                chkOpc(17).Value = VBRUN.CheckBoxConstants.vbChecked
            Case 61
                txCampo(84).Text = PL1.Retorno2
                chkOpc(18).Value = VBRUN.CheckBoxConstants.vbChecked
            Case 62
                ' Index 62 is the only one that writes two fields, Retorno1 to txCampo(85) and
                ' Retorno2 to txCampo(86).
                txCampo(85).Text = PL1.Retorno1
                txCampo(86).Text = PL1.Retorno2
        End Select
        ' Restores the default pointer on the normal exit, including after a GFIP dialog or a bank
        ' focus change above.
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

End Class
