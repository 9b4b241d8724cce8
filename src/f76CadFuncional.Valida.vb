' Validates the functional-data fields of the employee form before saving, and handles closing the
' form and the option buttons. fValidaDadosFuncionaisObr checks fields in a fixed order and
' returns False at the first failure. Along the way it fills description labels from oModObj
' lookups and rewrites some text fields in upper case. Form_QueryUnload can stop the close and
' click the toolbar OK button. Form_Unload raises Fechado and then clears the object references.
' The option-button handlers turn the OK and Cancel buttons on only when lfLoading is False.
Imports VBLibrary
Imports VBLibrary.VBRUN
Imports CRToolBar80

Partial Class f76CadFuncional
    Inherits VB6Form

    ''' <summary>
    ''' Returns True only if every rule below passes, but True also comes back at once when field 0
    ''' or 16 is blank, so then nothing else is checked. Lookup labels (lblCdGrps, lblSind,
    ''' lblHorar, lblBanco and others) are filled as a side effect, and text fields are rewritten
    ''' trimmed and upper-cased. The check whose HSIS.CustomID is "CST0064" with mTipoPessoa "TE"
    ''' recurs throughout and exempts that case. So does I_AdmRecr combined with I_AprovAdmissao =
    ''' 1.
    ''' </summary>
    Private Function fValidaDadosFuncionaisObr() As Boolean
        ' Starts False so that the Catch path falls through to Return bOK and reports failure.
        Dim bOK As Boolean = False

        Try
            If Trim(txCampo(0).Text) = "" Then Return True
            If Trim(txCampo(16).Text) = "" Then Return True
            If Not IsDate6(txeCampo(0).FormattedText) Then Return False
            If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                If Trim(txCampo(5).Text) = "" Then Return False
            End If
            ' Val turns non-numeric text into 0, so this limit only rejects numbers above 30000;
            ' for example "30001" fails and "abc" passes here.
            If Val(txCampo(5).Text) > 30000 Then Return False
            If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                If HSIS.CustomID <> "CST0042" Then
                    If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                        If Trim(txCampo(7).Text) = "" Then Return False
                    End If
                End If
            End If
            If S_ZenbeTra.A_TipoRateioProjeto Then
                If Trim(txCampo(17).Text) = "" Then Return False
            End If
            If mCadastroNormal Then
                If txCampo(3).Text = "1" Then
                    If Not IsNumeric6(txSalario.Text) Then Return False
                    ' Only runs when field 3 holds "1", after the salary is known to be numeric; a
                    ' salary above nLimValorHora is rejected.
                    If nLimValorHora < txSalario.Text Then Return False
                End If
            End If

            ' Only indices 5, 7, 10, 11, 17, 30 and 67 have a Case; every other index passes
            ' through untouched. Each Case looks up a description, shows it in a label, and fails
            ' on an empty description.
            For nCampo As Integer = 1 To 67
                Select Case nCampo
                    Case 5
                        ' When bVincLotacGps is set and lsCodLotac is filled, the code is first
                        ' checked against lsCodLotac with CR_fGetGPSValida. Field 5 is always sent
                        ' with a leading "0"; for example "115" is looked up as "0115".
                        If bVincLotacGps And Trim(lsCodLotac) <> "" Then
                            ' Admission-recruitment mode uses I_EmprSelec/I_FilSelec in place of
                            ' HSIS.CodEmpresa/mNroFilial. With I_AprovAdmissao other than 1,
                            ' lblCdGrps is not refreshed here, so the check below reads whatever
                            ' caption it already had.
                            If I_AdmRecr Then
                                If I_AprovAdmissao = 1 Then
                                    If Not oModObj.CR_fGetGPSValida(I_EmprSelec, I_FilSelec, lsCodLotac, "0" & txCampo(nCampo).Text) Then Return False
                                    lblCdGrps.Caption = oModObj.CR_fGetNomeGPS(I_EmprSelec, "0" & txCampo(nCampo).Text)
                                End If
                            Else
                                If Not oModObj.CR_fGetGPSValida(HSIS.CodEmpresa, mNroFilial, lsCodLotac, "0" & txCampo(nCampo).Text) Then Return False
                                lblCdGrps.Caption = oModObj.CR_fGetNomeGPS(HSIS.CodEmpresa, "0" & txCampo(nCampo).Text)
                            End If
                        Else
                            If I_AdmRecr Then
                                lblCdGrps.Caption = oModObj.CR_fGetNomeGPS(I_EmprSelec, "0" & txCampo(nCampo).Text)
                            Else
                                lblCdGrps.Caption = oModObj.CR_fGetNomeGPS(HSIS.CodEmpresa, "0" & txCampo(nCampo).Text)
                            End If
                        End If
                        If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                            If lblCdGrps.Caption = "" Then Return False
                        End If
                    Case 10
                        If Not mCadastroNormal Then
                            'Em cadastro eventual, nao valida
                        Else
                            If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                                If HSIS.CustomID <> "CST0042" Then
                                    If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                                        lblSind.Caption = oModObj.CR_fGetNomeSind(VB6SpecialMethods.ByVal6(txCampo(nCampo).Text))
                                        ' A union code with no name fails validation. Emptiness
                                        ' of field 10 is checked further down.
                                        If lblSind.Caption = "" Then Return False
                                    End If
                                End If
                            End If
                        End If
                    Case 11
                        If Not Me.mCadastroNormal Then
                            'Em cadastro eventual, nao valida
                        Else
                            If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                                If HSIS.CustomID <> "CST0042" Then
                                    If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                                        lblHorar.Caption = oModObj.CR_f76GetDescHorario(P_EmpHorar_T, txCampo(nCampo).Text)
                                        If lblHorar.Caption = "" Then Return False
                                        ' Runs only after the schedule description was found, so
                                        ' sMostraGridCHSem always gets a valid field 11.
                                        sMostraGridCHSem()
                                    End If
                                End If
                            End If
                        End If
                    Case 17 'A_TipoRateioProjeto
                        If S_ZenbeTra.A_TipoRateioProjeto Then
                            lblDenomTime.Caption = oModObj.CR_fGetNomeProjetoTime(txCampo(nCampo).Text)
                            If lblDenomTime.Caption = "" Then Return False
                        End If

                    Case 7
                        If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                            If HSIS.CustomID <> "CST0042" Then
                                If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                                    lblBanco.Caption = oModObj.CR_fGetNomeBancoAtivo(txCampo(nCampo).Text)
                                    If lblBanco.Caption = "" Then Return False
                                End If
                            End If
                        End If
                    Case 30
                        If Not mCadastroNormal Then
                            'Em cadstro eventual, nao valida
                        Else
                            If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                                If HSIS.CustomID <> "CST0042" Then
                                    If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                                        lblBancoFGTS.Caption = oModObj.CR_fGetNomeBancoAtivo(txCampo(nCampo).Text)
                                        If lblBancoFGTS.Caption = "" Then Return False
                                    End If
                                End If
                            End If
                        End If

                    Case 67
                        ' Only the "CST0003" customisation uses field 67, and a blank value is
                        ' accepted.
                        If HSIS.CustomID = "CST0003" Then
                            If txCampo(nCampo).Text <> "" Then
                                lblNomeBranch.Caption = oModObj.CR_f77GetNomeBranch(HSIS.CodEmpresa, txCampo(nCampo).Text)
                                If lblNomeBranch.Caption = "" Then Return False
                            End If
                        End If
                End Select
            Next nCampo

            ' When field 86 is blank and the contract-type lookup for field 1 gives 3, field 85
            ' must have a description. Field 85's Tag is used as the characteristic code.
            If Trim(txCampo(86).Text) = "" And Val(oModObj.CR_fGetTipoContrESocial(txCampo(1).Text)) = 3 Then
                If oModObj.CR_fGetDescrCarac(VB6SpecialMethods.ByVal6(txCampo(85).Tag), txCampo(85).Text) = "" Then Return False
            End If

            '----------------------- Campos de codigo de caracteristica precisam ter uma descrição válida -----------------------
            '----------------------- para eles, caso contrário, ocorrerá consistência de valores inválidos --------------------
            For nCampo As Integer = 1 To 72
                ' For "CST0042" only index 1 goes through this loop.
                If HSIS.CustomID = "CST0042" Then
                    If nCampo > 1 Then Exit For
                End If

                ' These indices are never checked against characteristic descriptions, even if
                ' their Tag is set.
                If nCampo = 15 OrElse (nCampo >= 17 AndAlso nCampo <= 19) OrElse
                            nCampo = 62 OrElse nCampo = 73 Then Continue For

                ' A non-empty Tag marks the field as a characteristic-code field; the Tag is
                ' passed through ByVal6 as the characteristic code for CR_fGetDescrCarac.
                If txCampo(nCampo).Tag <> "" Then
                    ' Precedence groups this as (1 to 4) or 6. These fields are mandatory: the
                    ' lookup also runs when they are blank, so a blank value fails unless the
                    ' exemptions on the next line apply.
                    If nCampo >= 1 And nCampo <= 4 Or nCampo = 6 Then
                        txCampo(nCampo).Text = UCase(Trim(txCampo(nCampo).Text))
                        ' The exempt cases still get their text normalised before they are
                        ' skipped.
                        If (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") OrElse I_AdmRecr And I_AprovAdmissao = 1 Then Continue For
                        If oModObj.CR_fGetDescrCarac(VB6SpecialMethods.ByVal6(txCampo(nCampo).Tag), txCampo(nCampo).Text) = "" Then Return False
                    Else
                        ' Any other tagged field is checked only when filled. An unknown code
                        ' fails, except field 20 under "CST0047" and the admission-approval case.
                        If Trim(txCampo(nCampo).Text) <> "" Then
                            txCampo(nCampo).Text = UCase(Trim(txCampo(nCampo).Text))
                            If oModObj.CR_fGetDescrCarac(VB6SpecialMethods.ByVal6(txCampo(nCampo).Tag), txCampo(nCampo).Text) = "" Then
                                If HSIS.CustomID = "CST0047" And nCampo = 20 Then
                                    'Não faz nada
                                ElseIf I_AdmRecr And I_AprovAdmissao = 1 Then
                                    'Não faz nada
                                Else
                                    Return False
                                End If
                            End If
                        End If
                    End If
                End If
            Next nCampo

            ' For a natural person with chkOpc(0) ticked, field 12 must be a number above 0; an
            ' empty field gives Val 0 and fails.
            If mPessoaFisica AndAlso chkOpc(0).Value = 1 Then
                If Not IsNumeric6(txCampo(12).Text) Or Val(txCampo(12).Text) <= 0 Then
                    Return False
                End If
            End If
            ' The remaining required-field rules apply only to a normal registration; an
            ' occasional registration skips them.
            If mCadastroNormal Then
                If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                    If HSIS.CustomID <> "CST0042" Then
                        If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                            If Trim(txCampo(10).Text) = "" Then Return False
                        End If
                    End If
                End If
                If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                    If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                        If Trim(txCampo(11).Text) = "" Then Return False
                    End If
                End If
                If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                    If HSIS.CustomID <> "CST0042" Then
                        If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                            ' Field 8 must be numeric and non-zero before the registration-number
                            ' and date checks are reached.
                            If Not IsNumeric6(Trim(txCampo(8).Text)) Or Val(Trim(txCampo(8).Text)) = 0 Then
                                Return False
                            Else
                                ' When idESMatrESocial4 is set, I_TpMatrESocial = 1 sends field 74
                                ' through oLib.CR_fValidaMatricula; any other type only needs
                                ' field 74 to be non-blank.
                                If idESMatrESocial4 Then
                                    If I_TpMatrESocial = 1 Then
                                        If Not oLib.CR_fValidaMatricula(txCampo(74).Text) Then Return False
                                    Else
                                        If Trim(txCampo(74).Text) = "" Then Return False
                                    End If
                                End If
                                If Not IsDate6(txeCampo(3).FormattedText) Then Return False
                            End If
                        End If
                    End If
                End If
                If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                    If HSIS.CustomID <> "CST0042" Then
                        If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                            If Trim(txCampo(26).Text) = "" Then Return False
                            If Trim(txCampo(27).Text) = "" Then Return False
                            If Trim(txCampo(28).Text) = "" Then Return False
                            If Trim(txCampo(42).Text) = "" Then Return False
                            If Trim(txCampo(29).Text) = "" Then Return False
                            If Trim(txCampo(31).Text) = "" Then Return False
                        End If
                    End If
                End If
                If Not (HSIS.CustomID = "CST0064" And mTipoPessoa = "TE") Then
                    If HSIS.CustomID <> "CST0042" Then
                        If Not (I_AdmRecr And (I_AprovAdmissao = 1)) Then
                            ' With a salary table shown, a level must be chosen. Without one,
                            ' iNroNivel and lblClasse are reset, so validation also clears stale
                            ' level data.
                            If lblTabSal.Caption <> "" Then         'Ha tabela de salarios
                                If Trim(lblNivel.Caption) = "" Then Return False
                            Else
                                iNroNivel = 0
                                lblClasse.Caption = ""
                            End If
                            If Not IsNumeric6(txSalario.Text) Then Return False
                            ' Field 22 is required only while frHistSal is enabled.
                            If frHistSal.Enabled And Trim(txCampo(22).Text) = "" Then Return False
                            If Trim(txCampo(30).Text) = "" Then Return False
                        End If
                    End If
                End If
            End If

            bOK = True
        Catch ex As Exception
            ' Any runtime error is reported with the function's name and leaves bOK False, so the
            ' caller sees a failed validation rather than an exception.
            oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fValidaDadosFuncionaisObr")
        End Try

        Return bOK
    End Function

    ''' <summary>
    ''' Errors are ignored throughout. With iModoEdicao = 1 the close is always refused after
    ''' message 745. Otherwise, if OK is still enabled and the user answers Yes, the close is
    ''' cancelled and OK is clicked. Any other answer lets the form close without saving.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload

        On Error Resume Next

        If iModoEdicao = 1 Then

            With oErr
                Call .CR_Msg(745, 16, "Crítica")
                Cancel = True
            End With

        Else
            With Me.CRTBAR1
                If .CR_BotaoAtivo(crEnumTBBotoes.crtbOK) Then

                    If oErr.CR_Msg(1, 36, "Saída") = vbYes Then
                        Cancel = True
                        Call .CR_ClicaBotao(crEnumTBBotoes.crtbOK)
                    End If

                End If

                ' Raised whenever mAprovaAdmissaoAuto is set, whether or not the close was
                ' cancelled above.
                If mAprovaAdmissaoAuto Then
                    RaiseEvent AprovaAdmissao(True)
                End If

            End With
        End If
    End Sub

    ''' <summary>
    ''' Fechado is raised before the references are cleared, so its handlers run while those objects
    ''' are still set.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload

        On Error Resume Next

        MousePointer = MousePointerConstants.vbHourglass

        RaiseEvent Fechado()

        oHistSal = Nothing
        oHstBnf = Nothing
        oPlanoValor = Nothing
        oBnfOpPes = Nothing
        oBnfOpAdm = Nothing
        oCmpUsuAdm = Nothing
        oEstrCmpUsr = Nothing
        oGratPess = Nothing
        oGratIndiv = Nothing
        oGratValores = Nothing
        oHistGrat = Nothing

        ' Resets I_AdmRecr so that the admission-recruitment rules in the validation stop
        ' applying. I_fCadFuncOK is left True.
        I_AdmRecr = False
        I_fCadFuncOK = True

        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' A user choice marks the form as changed by enabling OK and Cancel. The lfLoading check keeps
    ''' values set while the form loads from doing the same; the other Click handlers below follow
    ''' this pattern.
    ''' </summary>
    Private Sub opESESNatEstagio_Click(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking works like a click but also clears the option, so the user can leave the
    ''' group with no choice; the other DblClick handlers below do the same.
    ''' </summary>
    Private Sub opESESNatEstagio_DblClick(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
            opESESNatEstagio.Item(Index).Value = False
        End If
    End Sub

    Private Sub opESESNivEstagio_Click(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
        End If
    End Sub

    Private Sub opESESNivEstagio_DblClick(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
            opESESNivEstagio.Item(Index).Value = False
        End If
    End Sub

    Private Sub opESInfoOnusCedente_Click(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
        End If
    End Sub

    Private Sub opESInfoOnusCedente_DblClick(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
            opESInfoOnusCedente.Item(Index).Value = False
        End If
    End Sub

    Private Sub opESNatAtividade_Click(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
        End If
    End Sub

    Private Sub opESNatAtividade_DblClick(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
            opESNatAtividade.Item(Index).Value = False
        End If
    End Sub

    Private Sub opEStpRegimeJor_Click(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
        End If
    End Sub

    Private Sub opEStpRegimeJor_DblClick(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
            opEStpRegimeJor.Item(Index).Value = False
        End If
    End Sub

    Private Sub opESTpRegimeTrab_Click(ByRef Index As Short)
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbOK, 1)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crtbCANCELA, 1)
        End If
    End Sub

End Class
