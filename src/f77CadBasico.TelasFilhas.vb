' Handles the child forms opened from the basic registration screen and copies related records
' from one person to another. Each child form's Load handler sets its own open flag and locks the
' registration control CRMATR1. Its Unload handler clears the flag and unlocks only when the other
' flags it checks are all false. Button handlers check privileges, licence counts or schema
' columns before they create a child form, fill it from the current person's fields and call
' CR_Exibe. The copy routines read every row of the person in CR77Lib.I_fContinuaCadAntCdPes and
' save each row again under lCodPessoa, while the focus helpers map a field index to the tab that
' holds it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports VBLibrary.VBRUN
Partial Friend Class f77CadBasico
	Inherits VB6Form
    ''' <summary>
    ''' Fills lstApar with the current person's device types, one entry per row, written as the
    ''' code, a dash and the description stored under the TPAPRDEF characteristic. The loop runs
    ''' while Retorno is 0 after MontaSet and after each LeProximo.
    ''' </summary>
    Private Sub sExibeApar()

        Dim oObj As o76PessoaDefic

        lstApar.Clear()
        oObj = oPessoaDefic
        ' CodPessoa and TotalSet are set before MontaSet, which builds the row set that the loop
        ' walks.
        oObj.CodPessoa = lCodPessoa
        oObj.TotalSet = True
        oObj.MontaSet()

        Do While oObj.Retorno = 0
            lstApar.AddItem(oObj.TipoAparelhoDefic & " - " & CR77Lib.oModObj.CR_fGetDescrCarac("TPAPRDEF", VB6SpecialMethods.ByVal6(oObj.TipoAparelhoDefic)))
            oObj.LeProximo()
        Loop

        oObj = Nothing

    End Sub
    ''' <summary>
    ''' Copies the device rows of the person in CR77Lib.I_fContinuaCadAntCdPes to the current person
    ''' lCodPessoa and lists them in lstApar. Unlike the dependent copy, each row is saved only when
    ''' BuscaChave does not find a row with that key; rows it finds are skipped.
    ''' </summary>
    Private Sub sBuscaExibeApar()
        Dim oObj As o76PessoaDefic

        lstApar.Clear()
        oObj = oPessoaDefic

        oObj.CodPessoa = CR77Lib.I_fContinuaCadAntCdPes
        oObj.TotalSet = True
        oObj.MontaSet()

        While oObj.Retorno = 0
            ' The list entry is built before CodPessoa is switched, so it shows the source row's
            ' device type. That same type then stays in the key for the current person.
            lstApar.AddItem(oObj.TipoAparelhoDefic & " - " & CR77Lib.oModObj.CR_fGetDescrCarac("TPAPRDEF", VB6SpecialMethods.ByVal6(oObj.TipoAparelhoDefic)))
            oObj.CodPessoa = lCodPessoa
            oObj.TipoAparelhoDefic = oObj.TipoAparelhoDefic
            If oObj.BuscaChave() = False Then
                ' Salva(1) writes the row under the current person; every copy in this file saves
                ' with this same argument.
                oObj.Salva(1)
            End If
            oObj.LeProximo()
        End While

        oObj = Nothing
    End Sub
	
    ''' <summary>
    ''' Copies three kinds of rows from the previous person to the current one: dependents,
    ''' family-allowance situations and vaccination exams. Each object first gets the form's
    ''' connection and HSIS.BDClasse as its bank type. Each row read is then saved again with
    ''' CodPessoa set to lCodPessoa. Nothing is looked up with BuscaChave first, unlike
    ''' sBuscaExibeApar.
    ''' </summary>
    Private Sub sBuscaDependentes()
        Dim oObj As o76Dependente
        Dim oObjSF As o76DependSalFam
        Dim oObjVacin As o76DependVacina

        oObj = oDep
        SetaConexao(oObj.BD)
        oObj.TipoBanco = HSIS.BDClasse

        oObjSF = oDepSF
        SetaConexao(oObjSF.BD)
        oObjSF.TipoBanco = HSIS.BDClasse

        oObjVacin = oDepVacin
        SetaConexao(oObjVacin.BD)
        oObjVacin.TipoBanco = HSIS.BDClasse

        oObj = oDep
        oObj.CodPessoa = CR77Lib.I_fContinuaCadAntCdPes
        oObj.TotalSet = True
        oObj.MontaSet()
        Do While oObj.Retorno = 0

            ' CodPessoa is changed on the row just read, so Salva(1) writes that row's other
            ' values under the current person.
            oObj.CodPessoa = lCodPessoa
            oObj.Salva(1)

            oObj.LeProximo()
        Loop

        oObj = Nothing
        '-------------------- SITUACAO SALARIO FAMILIA ---------------------

        oObjSF = oDepSF
        oObjSF.CodPessoa = CR77Lib.I_fContinuaCadAntCdPes
        oObjSF.TotalSet = True
        oObjSF.MontaSet()
        Do While oObjSF.Retorno = 0

            oObjSF.CodPessoa = lCodPessoa
            oObjSF.Salva(1)

            oObjSF.LeProximo()
        Loop

        oObjSF = Nothing

        'FIM_SITUACAO_SALARIO_FAMILIA
        '-------------------- EXAMES VACINACAO ----------------------------

        oObjVacin = oDepVacin
        oObjVacin.CodPessoa = CR77Lib.I_fContinuaCadAntCdPes
        oObjVacin.TotalSet = True
        oObjVacin.MontaSet()
        Do While oObjVacin.Retorno = 0

            oObjVacin.CodPessoa = lCodPessoa
            oObjVacin.Salva(1)

            oObjVacin.LeProximo()
        Loop

        oObjVacin = Nothing

        'FIM_Exames

    End Sub
	
    ''' <summary>
    ''' Switches to tab 8 and focuses a login field. With optLogin(0) selected, pCampo 0, 1 and 2
    ''' pick user ID, password and password validity, and any other pCampo only sets the tab. With
    ''' the other option, the default-login box gets focus whatever pCampo is.
    ''' </summary>
    Private Sub sSetFocusIdent(ByVal pCampo As Short)

        ' On Error Resume Next keeps a failing SetFocus, such as one on a disabled box, from
        ' raising an error.
        On Error Resume Next
        SSTab1.Tab = 8
        If optLogin(0).Value = True Then
            Select Case pCampo
                Case 0
                    txUsrID.SetFocus()
                Case 1
                    txUsrPwd.SetFocus()
                Case 2
                    txPrazoValidadeSenha.SetFocus()
            End Select
        Else
            txLoginPadrao.SetFocus()
        End If

    End Sub
	
    ''' <summary>
    ''' Shows message pNMsg when it is above zero, then selects the tab that holds the field and
    ''' focuses it. pGrupo 0 addresses the txCampo array and any other value addresses the txeCampo
    ''' array, each with its own index-to-tab map.
    ''' </summary>
    Private Sub sSetaFoco(ByVal pGrupo As Short, ByVal pCampo As Short, ByVal pNMsg As Short)

        On Error Resume Next

        If pNMsg > 0 Then
            CR77Lib.oErr.CR_Msg(pNMsg, MsgBoxStyle.Critical, "Crítica")
        End If

        ' Branches are tested in order. So 43 to 47 reach tab 5 before the 30 to 42 test, 58 to 63
        ' go to tab 3, 90 goes to tab 5, and an unmatched index such as 55 falls to tab 6.
        ' Example: pCampo 45 gives tab 5 and pCampo 35 gives tab 4.
        If pGrupo = 0 Then
            If pCampo <= 7 Then
                SSTab1.Tab = 0
            ElseIf (pCampo > 7 And pCampo <= 11) Or (pCampo > 42 And pCampo <= 47) Then
                SSTab1.Tab = 5
            ElseIf pCampo > 11 And pCampo <= 15 Then
                SSTab1.Tab = 1
            ElseIf pCampo > 15 And pCampo <= 21 Then
                SSTab1.Tab = 2
            ElseIf pCampo > 21 And pCampo <= 29 Then
                SSTab1.Tab = 3
            ElseIf pCampo > 29 And pCampo <= 42 Then
                SSTab1.Tab = 4
            ElseIf pCampo > 47 And pCampo <= 50 Then
                SSTab1.Tab = 7
            ElseIf pCampo >= 58 And pCampo <= 63 Then
                SSTab1.Tab = 3
            ElseIf pCampo = 90 Then
                SSTab1.Tab = 5
            Else
                SSTab1.Tab = 6
            End If
            txCampo(pCampo).SetFocus()
        Else

            ' For txeCampo, 0 is tab 0 and 1 to 5 is tab 1, while 6 is tab 3. Then 7 to 11, 20, 24
            ' and 28 are tab 4, and 12 to 14, 26 and 27 are tab 5. Indexes 15 to 18, 25, 29 and 31
            ' to 34 are tab 7, and others, such as 19 or 30, are tab 6.
            If pCampo = 0 Then
                SSTab1.Tab = 0
            ElseIf pCampo > 0 And pCampo <= 5 Then
                SSTab1.Tab = 1
            ElseIf pCampo = 6 Then
                SSTab1.Tab = 3
            ElseIf pCampo > 6 And pCampo <= 11 Then
                SSTab1.Tab = 4
            ElseIf pCampo = 20 Then
                SSTab1.Tab = 4
            ElseIf pCampo > 11 And pCampo <= 14 Then
                SSTab1.Tab = 5
            ElseIf pCampo > 14 And pCampo <= 18 Then
                SSTab1.Tab = 7
            ElseIf pCampo = 24 Or pCampo = 28 Then
                SSTab1.Tab = 4
            ElseIf pCampo = 25 Or pCampo = 29 Then
                SSTab1.Tab = 7
            ElseIf pCampo = 26 Or pCampo = 27 Then
                SSTab1.Tab = 5
            ElseIf pCampo = 31 Or pCampo = 32 Or pCampo = 33 Or pCampo = 34 Then
                SSTab1.Tab = 7
            Else
                SSTab1.Tab = 6
            End If

            txeCampo(pCampo).SetFocus()
        End If

    End Sub
	
    ''' <summary>
    ''' Raised by the functional-data form. When it asks to save the approval and the approval frame
    ''' is hidden, this runs the handler for approval option 0 as if that option were clicked.
    ''' </summary>
    Private Sub AprovaAdmissao(ByVal SalvaAprovacao As System.Boolean) Handles CadFunc.AprovaAdmissao
        If SalvaAprovacao Then
            If (frAprovacao.Visible = False) Then
                opAprovacao_Click(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the admission form reports success, its requisition data is kept in form fields and the
    ''' functional-data form is opened. That form receives these values through its CR_Req
    ''' properties and CR_NroRequisicao.
    ''' </summary>
    Private Sub Admissao(ByVal Efetuada As System.Boolean, ByVal pUtilObrigReqPessoal As Short, ByVal sVagaCodLotacao As String, ByVal sVagaCodCargo As String, ByVal pNroVaga As Integer, ByVal pNvTipoPessoa As String, ByVal pNroRequisicao As Integer) Handles CadAdmis.Admissao
        If Efetuada = True Then
            mUtilObrigReqPessoal = pUtilObrigReqPessoal
            mReqVagaCodLotacao = sVagaCodLotacao
            mReqVagaCodCargo = sVagaCodCargo
            mReqNroVaga = pNroVaga
            mReqTipoPessoa = pNvTipoPessoa
            mNroRequisicao = pNroRequisicao
            cmdDadosFuncionais_Click()
        End If
    End Sub
    ''' <summary>
    ''' Each Load handler sets its form's open flag and locks CRMATR1 while the child form is open.
    ''' </summary>
    Private Sub CadAdmis1_Load() Handles CadAdmis1.Load
        fCadAdmisAberto = True
        CRMATR1.CR_iBloqueado = True
    End Sub

    ''' <summary>
    ''' The lock is released only if the external and document forms are also closed. Other open
    ''' child forms are not checked here.
    ''' </summary>
    Private Sub CadAdmis1_Unload(ByRef Cancel As Short) Handles CadAdmis1.Unload
        fCadAdmisAberto = False

        If fCadExtAberto = False And fCadDocAberto = False Then
            CRMATR1.CR_iBloqueado = False
        End If
    End Sub
    Private Sub CadCand_Load() Handles CadCand.Load
        fCadCandAberto = True
        CRMATR1.CR_iBloqueado = True
    End Sub

    Private Sub CadCand_Unload(ByRef Cancel As Short) Handles CadCand.Unload
        fCadCandAberto = False
        If fCadExtAberto = False And fCadDocAberto = False Then
            CRMATR1.CR_iBloqueado = False
        End If
    End Sub
    Private Sub CadDep_Load() Handles CadDep.Load
        fCadDependAberto = True
        CRMATR1.CR_iBloqueado = True
    End Sub

    Private Sub CadDep_Unload(ByRef Cancel As Short) Handles CadDep.Unload
        fCadDependAberto = False
        If fCadExtAberto = False And fCadDocAberto = False Then
            CRMATR1.CR_iBloqueado = False
        End If
    End Sub
    Private Sub CadFoto_Load() Handles CadFoto.Load
        fCadFoto = True
        CRMATR1.CR_iBloqueado = True
    End Sub

    ''' <summary>
    ''' Unlike the handlers above, this one checks the functional and candidate flags before
    ''' unlocking.
    ''' </summary>
    Private Sub CadFoto_Unload(ByRef Cancel As Short) Handles CadFoto.Unload
        fCadFoto = False
        If fCadFuncAberto = False And fCadCandAberto = False And fCadFoto = False Then
            CRMATR1.CR_iBloqueado = False
        End If
    End Sub
    Private Sub CadDoc_Load() Handles CadDoc.Load
        fCadDocAberto = True
        CRMATR1.CR_iBloqueado = True
    End Sub

    ''' <summary>
    ''' Closing the document form unlocks only when the functional and candidate forms are closed,
    ''' and the external form uses the same test.
    ''' </summary>
    Private Sub CadDoc_Unload(ByRef Cancel As Short) Handles CadDoc.Unload
        fCadDocAberto = False
        If fCadFuncAberto = False And fCadCandAberto = False And fCadDocAberto = False Then
            CRMATR1.CR_iBloqueado = False
        End If
    End Sub
    Private Sub CadExt_Load() Handles CadExt.Load
        fCadExtAberto = True
        CRMATR1.CR_iBloqueado = True
    End Sub

    Private Sub CadExt_Unload(ByRef Cancel As Short) Handles CadExt.Unload
        fCadExtAberto = False
        If fCadFuncAberto = False And fCadCandAberto = False And fCadDocAberto = False Then
            CRMATR1.CR_iBloqueado = False
        End If
    End Sub
    Private Sub CadFunc_Fechado() Handles CadFunc.Fechado
        ' fAdmissao is set by cmdAdmissao_Click, so CRMATR1 is reset only when the functional form
        ' closes at the end of an admission started here.
        If fAdmissao = True Then
            CRMATR1.CR_Reset()
            fAdmissao = False
        End If
    End Sub
    Private Sub CadFunc1_Load() Handles CadFunc1.Load

        fCadFuncAberto = True
        CRMATR1.CR_iBloqueado = True

    End Sub

    Private Sub CadFunc1_Unload(ByRef Cancel As Short) Handles CadFunc1.Unload

        fCadFuncAberto = False
        If fCadExtAberto = False And fCadDocAberto = False Then
            CRMATR1.CR_iBloqueado = False
        End If

        ' When admission approval applies and the person's status is 3, the status is set to 2 and
        ' CR_TrocaStatusAprov applies it. The status is then read back to tick the matching
        ' chkAcColab option: 0, 2 and 3 go to options 0, 1 and 2, the reverse of the map in
        ' chkAcColab_Click.
        If CR77Lib.I_AprovAdmissao = 1 Then
            If S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 3 Then
                S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 2
                S_ZenbeTra.oCadPes.CR_TrocaStatusAprov()
                CRMATR1.CR_iReserva = ""
                If S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 0 Then
                    chkAcColab(0).Value = True
                ElseIf S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 2 Then
                    chkAcColab(1).Value = True
                ElseIf S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 3 Then
                    chkAcColab(2).Value = True
                End If
            End If
            ' MATRIC.Candidato gets iCandidato whenever approval applies, even if the status was
            ' not 3.
            MATRIC.Candidato = iCandidato
        End If
    End Sub
    Private Sub CadPrefer_Load() Handles CadPrefer.Load

        fCadPreferAberto = True
        CRMATR1.CR_iBloqueado = True

    End Sub

    Private Sub CadPrefer_Unload(ByRef Cancel As Short) Handles CadPrefer.Unload

        fCadPreferAberto = False
        If fCadExtAberto = False And fCadDocAberto = False Then
            CRMATR1.CR_iBloqueado = False
        End If

    End Sub
    ''' <summary>
    ''' The lfLoading guard keeps values filled in while a record loads from enabling Clear and
    ''' Save. A user change enables both, which marks the record as changed; the other check boxes
    ''' below follow the same pattern.
    ''' </summary>
    Private Sub cbESClassTrabEstrangeiro_Click() Handles cbESClassTrabEstrangeiro.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If

    End Sub
    Private Sub cbFilial_Click() Handles cbFilial.Click

        ' iNroFilial holds the ItemData of the chosen branch and is passed as CR_NroFilial to the
        ' admission, functional and dependent forms.
        iNroFilial = cbFilial.ItemData(cbFilial.ListIndex)
    End Sub
    ''' <summary>
    ''' Maps the option index to the person's category: 0 gives iCandidato 0, 1 gives 2, and any
    ''' other index gives 3, so Index 2 gives 3. CRMATR1 is reset first, and the approval frame is
    ''' hidden after the choice.
    ''' </summary>
    Private Sub chkAcColab_Click(ByRef Index As Short)

        CRMATR1.CR_Reset()
        If Index = 0 Then
            iCandidato = 0
        ElseIf Index = 1 Then
            iCandidato = 2
        Else
            iCandidato = 3
        End If

        MATRIC.Candidato = iCandidato
        frAprovacao.Visible = False

    End Sub

    Private Sub chkAcessaPontoWeb_Click() Handles chkAcessaPontoWeb.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If

    End Sub

    Private Sub chkAcessaPortal_Click() Handles chkAcessaPortal.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If

    End Sub
    Private Sub chkAdminPortal_Click() Handles chkAdminPortal.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If
    End Sub

    Private Sub chkAdminTrabConosco_Click() Handles chkAdminTrabConosco.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If
    End Sub
    Private Sub chkAutomatica_Click() Handles chkAutomatica.Click

        ' With automatic numbering ticked (value 1) the registration number cannot be typed, and
        ' unticking enables the box again.
        If chkAutomatica.Value = 1 Then
            txMatric.Enabled = False
            lblMatric.Enabled = False
        Else
            txMatric.Enabled = True
            lblMatric.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Option 2 turns deficiency entry on or off, and option 4 gates option 5. Options 13 and 14
    ''' exclude each other and together gate txeCampo 31 and 32.
    ''' </summary>
    Private Sub chkOpc_Click(ByRef Index As Short)

        If Index = 2 Then
            If chkOpc(2).Value = 1 Then
                cmdPlist(CPLST.dmTpDeficiencia).Enabled = True
                txCampo(65).Enabled = True
                ' In edit mode 1 the support-device frame stays disabled even when the deficiency
                ' box is ticked.
                If iModoEdicao = 1 Then
                    frApoioDefic.Enabled = False
                Else
                    frApoioDefic.Enabled = True
                End If
            Else
                ' Unticking outside a load calls Exclui on oPessoaDefic for the current person
                ' with TotalSet on, then clears and disables the fields. During a load nothing is
                ' cleared or deleted.
                If lfLoading = False Then
                    txCampo(65).Text = ""
                    lblTipoDefic.Caption = ""
                    oPessoaDefic.CodPessoa = lCodPessoa
                    oPessoaDefic.TotalSet = True
                    oPessoaDefic.Exclui()
                    lstApar.Clear()
                    cmdPlist(CPLST.dmTpDeficiencia).Enabled = False
                    txCampo(65).Enabled = False
                    frApoioDefic.Enabled = False
                End If
            End If
        End If

        If Index = 4 Then
            If chkOpc(4).Value = 1 Then
                chkOpc(5).Enabled = True
            Else
                ' Option 5 is cleared as well as disabled, so no ticked value remains once option
                ' 4 is off.
                chkOpc(5).Value = 0
                chkOpc(5).Enabled = False
            End If
        End If

        If Index = 13 And chkOpc(13).Value = 1 Then
            chkOpc(14).Value = 0
        End If

        If Index = 14 And chkOpc(14).Value = 1 Then
            chkOpc(13).Value = 0
        End If

        ' This check runs on every click, whatever the index. With neither 13 nor 14 ticked, both
        ' boxes are emptied and disabled; otherwise they are enabled and, outside a load,
        ' txeCampo(31) gets focus.
        If chkOpc(13).Value = 0 And chkOpc(14).Value = 0 Then
            txeCampo(31).Text = ""
            txeCampo(31).Enabled = False
            txeCampo(32).Text = ""
            txeCampo(32).Enabled = False
        Else
            txeCampo(31).Enabled = True
            txeCampo(32).Enabled = True
            If lfLoading = False Then txeCampo(31).SetFocus()
        End If

        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If

    End Sub
    Private Sub chkOrdenador_Click() Handles chkOrdenador.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If

    End Sub
    Private Sub chkSolicitaRescisao_Click() Handles chkSolicitaRescisao.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If

    End Sub
    Private Sub chkTrocaProxAcesso_Click() Handles chkTrocaProxAcesso.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If

    End Sub
    Private Sub chkValidadeSenha_Click() Handles chkValidadeSenha.Click
        ' The deadline box is emptied in both branches. When validity is ticked (1), no deadline
        ' can be entered.
        If chkValidadeSenha.Value = 1 Then
            lblPrazo.Enabled = False
            txPrazoValidadeSenha.Text = ""
            txPrazoValidadeSenha.Enabled = False
        Else
            lblPrazo.Enabled = True
            txPrazoValidadeSenha.Text = ""
            txPrazoValidadeSenha.Enabled = True
        End If

        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRLimpar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRSalvar, CRToolBar80.crEnumTBBotaoStatus.CRHabilitado)
        End If
    End Sub

    Private Sub cmdAdmissao_Click() Handles cmdAdmissao.Click

        Dim lRet As Short

        ' Requires the insert privilege on candidate admission. For licence types 3 and 8 the
        ' registered count is refreshed and compared with the contracted count: with 50 contracted
        ' and 50 registered, 50 >= 50 stops the admission with a message.
        If CR77Lib.CR_f76ChecaUsrPriv(CR77Lib.I_PrivAdmCand, CRSegMgr80.crEnumPrivilegios.PWR_INCLUIR, 0) = True Then
            If HSIS.TipoLicenca = 3 Or HSIS.TipoLicenca = 8 Then
                HSIS.NroPessoasCadastradas = CR77Lib.CR_f77PessoasCadastradas()
                If HSIS.NroPessoasCadastradas >= HSIS.NroPessoasContratadas Then
                    VB6Methods.MsgBox6("Número de Colaboradores cadastrados esgotou o número licenciado! Contate seu Distribuidor.", MsgBoxStyle.Information, "AVISO")
                    Exit Sub
                End If
            End If

            ' Set before the form opens, so CadFunc_Fechado later resets CRMATR1.
            fAdmissao = True

            CadAdmis = New f76CadAdmissao
            ' CadAdmis1 refers to the same form so its Load and Unload handlers track the open
            ' flag, while CadAdmis raises Admissao.
            CadAdmis1 = CadAdmis
            VB6Methods.Load6(CadAdmis)

            ' Properties are set after Load6 and before CR_Exibe, carrying the current person's
            ' code, type, name, registration number and branch.
            With CadAdmis
                .CR_CadastroNormal = fCadastroNormal
                .CR_PessoaFisica = fPessoaFisica
                .CR_CodPessoa = lCodPessoa
                .CR_TipoPessoa = sTipoPessoa
                .CR_CodAgrupMatricula = sCodAgrupMatr
                .CR_NomePessoa = sNomePessoa
                .CR_Inscricao = lMatricula
                .CR_NroFilial = iNroFilial
                lRet = .CR_Exibe
            End With
        End If

    End Sub

    Private Sub cmdCurriculo_Click() Handles cmdCurriculo.Click

        Dim frmCurriculoNovo As f77CurriculoNovo
        frmCurriculoNovo = New f77CurriculoNovo

        I_CurriculoAberto = True
        ' Module 4 sets the curriculum form's candidate flag to 0 and any other module sets it to
        ' 1. The form then gets the person code from CRMATR1 and is shown with Show(0).
        If HSIS.NroModulo = 4 Then
            A_CCrl.CV_colCandidato = 0
        Else
            A_CCrl.CV_colCandidato = 1
        End If

        VB6Methods.Load6(frmCurriculoNovo)
        frmCurriculoNovo.CR_SetPessoa(CRMATR1.CR_oCodPessoa)
        frmCurriculoNovo.Show(0)

    End Sub

    Private Sub cmdDadosCandidato_Click() Handles cmdDadosCandidato.Click
        Dim lRet As Short


        ' The candidate form opens only if column pcaPossuiCarro exists in PESSOA_CANDIDATO;
        ' otherwise a message names the update to run.
        If CR77Lib.oModObj.CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaPossuiCarro") = False Then
            VB6Methods.MsgBox6("Para utilizar esta funcionalidade, por favor, execute o serviço de atualização 636", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If

        CadCand = f76CadCandidatoNew
        VB6Methods.Load6(CadCand)

        With CadCand
            .CR_CadastroNormal = fCadastroNormal
            .CR_PessoaFisica = fPessoaFisica
            .CR_CodPessoa = lCodPessoa
            .CR_NomePessoa = sNomePessoa
            .CR_Matricula = lMatricula
            lRet = .CR_Exibe
        End With

    End Sub

    Private Sub cmdDadosFuncionais_Click() Handles cmdDadosFuncionais.Click
        Dim lRet As Short

        ' The service check is made only for the custom ID listed. The control table must exist
        ' and service 620 must have run; otherwise a message names the services and the form is
        ' not opened.
        Select Case HSIS.CustomID
            Case "CST0083"
                If CR77Lib.oModObj.CR_f77ExisteColunaTabela("SIS_CONTROLE_SERVICO", "*") = True Then
                    If CR77Lib.oModObj.CR_f77ExecutouServico("7770", 620) = False Then
                        VB6Methods.MsgBox6("Para utilizar esta funcionalidade, por favor, rodar o serviço 620", MsgBoxStyle.Critical, "Crítica")
                        Exit Sub
                    End If
                Else
                    VB6Methods.MsgBox6("Para utilizar esta funcionalidade, por favor, rodar os serviços 608 e 620", MsgBoxStyle.Critical, "Crítica")
                    Exit Sub
                End If
        End Select

        CadFunc = New f76CadFuncional
        ' CadFunc1 refers to the same form so its Load and Unload handlers run, while CadFunc
        ' raises AprovaAdmissao and Fechado.
        CadFunc1 = CadFunc
        VB6Methods.Load6(CadFunc)

        With CadFunc
            .CR_CadastroNormal = fCadastroNormal
            .CR_PessoaFisica = fPessoaFisica
            .CR_CodPessoa = lCodPessoa
            .CR_TipoPessoa = sTipoPessoa
            .CR_CodAgrupMatricula = sCodAgrupMatr
            .CR_NomePessoa = sNomePessoa
            .CR_Matricula = lMatricula
            .CR_NroFilial = iNroFilial
            ' The requisition values are the ones the Admissao handler last stored, or their
            ' initial values if it has not run.
            .CR_UtilObrigReqPessoal = mUtilObrigReqPessoal
            .CR_ReqVagaCodLotacao = mReqVagaCodLotacao
            .CR_ReqVagaCodCargo = mReqVagaCodCargo
            .CR_ReqNroVaga = mReqNroVaga
            .CR_ReqTipoPessoa = mReqTipoPessoa
            .CR_NroRequisicao = mNroRequisicao
            .CR_AprovacaoFinal = False
            ' Final approval is requested only when the second category option, the one that sets
            ' iCandidato to 2, is checked.
            If chkAcColab(1).Checked = True Then .CR_AprovacaoFinal = True
            lRet = .CR_Exibe
        End With
    End Sub
    Private Sub cmdDependentes_Click() Handles cmdDependentes.Click
        Dim lRet As Short

        CadDep = New f76CadDependEdita
        ' Column depDtCasamento must exist in DEPENDENTE before the dependents form is loaded.
        If CR77Lib.oModObj.CR_f77ExisteColunaTabela("DEPENDENTE", "depDtCasamento") = False Then
            VB6Methods.MsgBox6("Execute o serviço de atualização 747!", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If
        VB6Methods.Load6(CadDep)
        With CadDep
            .CR_CodPessoa = lCodPessoa
            .CR_Matricula = lMatricula
            .CR_NomePessoa = sNomePessoa
            .CR_NroFilial = iNroFilial
            .CR_CodAgrupMatr = sCodAgrupMatr
            ' The dependents form is always opened in edit mode 1.
            .CR_ModoEdicao = 1
            lRet = .CR_Exibe
        End With
    End Sub

End Class
