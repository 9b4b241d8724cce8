' Looks up a position's group, class and salary table, moves focus to a field on the right tab,
' links the person to a vacancy and rebuilds their chain of supervisors. sBuscaDadosCargo fills
' labels and the level list and sets the shared fields sCodGrupo, sCodClasse, sCodTabela and
' sCodSindicato. sTratamentoVagas and fAjustaEstruChefia both read form fields such as mNroFilial,
' lsCodLotac, mTipoPessoa and txCampo(16) at call time, so those fields must already hold the
' final values. The toolbar click handlers skip their work while the shared lfLoading flag is set,
' and sBuscaDadosCargo raises that flag while it selects a level.
Option Explicit On

Imports VBLibrary.VB6Methods

Partial Friend Class f76CadFuncional
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Shows the group and in-force salary table for a position and decides whether the salary box
    ''' can be typed into. If LocalizaCargo sets Retorno to 0, the group and class are shown. If it
    ''' sets 2, the method jumps straight to cleanup and the cleared labels stay blank. Any other
    ''' value leaves sCodGrupo empty, so the code takes the branch that says the position has no
    ''' group.
    ''' </summary>
    Private Sub sBuscaDadosCargo(ByVal pCodcargo As String, ByVal pCodGrupo As String)
        On Error GoTo L2
        Dim oGrupo As New o76GrupoClasseCargo
        Dim oTabSal As New o76TabelaSalarial

        ' The hourglass is reset at L1, and the error path resumes at L1 too, so the cursor is
        ' restored on every exit.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Both lookup objects get the same database class and a connection before any query,
        ' because LocalizaCargo and MontaSet below run against them.
        oGrupo.TipoBanco = HSIS.BDClasse
        SetaConexao(oGrupo.BD)
        oTabSal.TipoBanco = HSIS.BDClasse
        SetaConexao(oTabSal.BD)
        ' Results from the previously shown position are cleared first, so a failed or partial
        ' lookup never leaves stale captions or stale sCodGrupo/sCodClasse behind.
        cbNiveis.Clear()
        Me.lblClasse.Caption = ""
        Me.lblGrupo.Caption = ""
        Me.lblTabSalVig.Caption = ""
        Me.lblTabSal.Caption = ""
        Me.lblTabSalNome.Caption = ""
        sCodGrupo = ""
        sCodClasse = ""
        ' A blank or all-space position code skips every lookup and leaves the form in the cleared
        ' state set above.
        If Trim(pCodcargo) = "" Then
        Else
            With oGrupo
                .CodEmpresa = P_EmpCargo_T
                .CodCargo = pCodcargo
                .CodGrupo = pCodGrupo
                .LocalizaCargo()
                If .Retorno = 0 Then
                    sCodGrupo = .CodGrupo
                    sCodClasse = .CodClasse
                    Me.lblClasse.Caption = sCodClasse
                    Me.lblGrupo.Caption = sCodGrupo + "-" + .Denominacao
                ElseIf .Retorno = 2 Then
                    GoTo L1
                End If
            End With
            ' The level list starts disabled and is enabled again only once CarregaNiveis has
            ' filled it.
            Me.cbNiveis.Enabled = False
            If sCodGrupo <> "" Then
                ' The code then reads sCodTabela and dDataVigencia and treats an empty sCodTabela
                ' as no table in force. If this call returns False, txSalario keeps whatever
                ' Enabled state it already had.
                If CR77Lib.oModObj.CR_fGetTabSalVigente(0, sCodGrupo, sCodTabela, dDataVigencia, P_tbsParGbl4, Me.txCampo(10).Text) = True Then
                    If sCodTabela = "" Then
                        Me.lblTabSalVig.Caption = "Não há Tabela Salarial vigente para este Grupo"
                        ' With no table in force, the salary can be typed by hand in two cases:
                        ' edit mode 1 with mCadastroNormal, or I_AprovAdmissao = 1 with the
                        ' candidate kind 2 or 3. The same rule is repeated below for a position
                        ' with no group.
                        If iModoEdicao = 1 And mCadastroNormal Then
                            txSalario.Enabled = True
                        ElseIf ((CR77Lib.I_AprovAdmissao = 1) And _
                                ((S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 2) Or _
                                 (S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 3))) Then
                            txSalario.Enabled = True
                        Else
                            txSalario.Enabled = False
                        End If
                    Else
                        Me.lblTabSalVig.Caption = "Vigência: " & dDataVigencia
                        With oTabSal
                            .CodEmpresa = P_EmpCargo_T
                            .CodGrupo = sCodGrupo
                            .CodTabela = sCodTabela
                            .DataVigencia = dDataVigencia
                            ' TotalSet is cleared before MontaSet, which is called in the
                            ' e0tbsSemDatas mode, and Retorno is checked right after.
                            .TotalSet = False
                            .MontaSet(crEnumTBSModoMontaSet.e0tbsSemDatas)
                            If .Retorno = 0 Then
                                Me.lblTabSal.Caption = sCodTabela
                                Me.lblTabSalNome.Caption = .Denominacao
                                sCodSindicato = .CodSindicato
                                ' CarregaNiveis fills cbNiveis with the levels of sCodClasse.
                                ' Retorno 1 shows message 253 and leaves the list disabled.
                                .CarregaNiveis(cbNiveis, sCodClasse)
                                If .Retorno = 1 Then
                                    CR77Lib.oErr.CR_ExibeErros(253, "", MsgBoxStyle.Critical, "Crítica", 1)
                                ElseIf .Retorno = 0 Then
                                    ' lfLoading is raised while ListIndex is set, so handlers that
                                    ' check it ignore this programmatic change. The salary box is
                                    ' disabled because the salary now comes from the table.
                                    lfLoading = True
                                    txSalario.Enabled = False
                                    Me.cbNiveis.Enabled = True
                                    ' The saved level is used only if it is strictly between 0 and
                                    ' ListCount. For example, with 5 levels, iNroNivel 3 selects
                                    ' index 3, while 0 or 5 falls back to index 0.
                                    If iNroNivel > 0 And iNroNivel < cbNiveis.ListCount Then
                                        Me.cbNiveis.ListIndex = iNroNivel
                                    Else
                                        Me.cbNiveis.ListIndex = 0
                                    End If
                                    lfLoading = False
                                End If
                            End If
                        End With
                    End If
                End If
            Else
                ' The lookup found no group, so the same manual-salary rule as above applies.
                If iModoEdicao = 1 And mCadastroNormal Then
                    txSalario.Enabled = True
                ElseIf ((CR77Lib.I_AprovAdmissao = 1) And _
                        ((S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 2) Or _
                         (S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 3))) Then
                    txSalario.Enabled = True
                Else
                    txSalario.Enabled = False
                End If
                Me.lblGrupo.Caption = "Este Cargo não está associado a um Grupo de Atividades"
            End If
        End If
' Single exit point: releases both lookup objects and restores the cursor.
L1:
        oGrupo = Nothing
        oTabSal = Nothing
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L2:
        ' Reports the error, then resumes at L1 so cleanup still runs.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Busca Dados do Cargo", 0)
        Resume L1
    End Sub
    ''' <summary>
    ''' Switches to the tab that holds a field, optionally shows message pNMsg first, and gives
    ''' focus to the field. On Error Resume Next means a SetFocus that fails is ignored and the
    ''' method ends quietly.
    ''' </summary>
    Private Sub sSetaFoco(ByVal pGrupo As Short, ByVal pCampo As Short, Optional ByVal pNMsg As Short = 0)
        On Error Resume Next

        If pNMsg > 0 Then CR77Lib.oErr.CR_Msg(pNMsg, MsgBoxStyle.Critical, "Crítica")
        ' The ElseIf order decides overlaps. Field 5 matches the tab-1 test before the "<= 7"
        ' test, and 15 matches the first test instead of the 16–20 range. Numbers matching no
        ' test, such as 23 or 37, go to tab 8.
        If pGrupo = 0 Then
            If pCampo = 0 Or pCampo = 15 Then
                Me.SSTab1.Tab = 1
            ElseIf pCampo = 5 Or pCampo = 6 Or pCampo = 17 Or pCampo = 67 Or pCampo = 12 Then
                Me.SSTab1.Tab = 1
            ElseIf pCampo = 9 Then
                Me.SSTab1.Tab = 1
            ElseIf pCampo <= 7 Or pCampo = 38 Or pCampo = 40 Or pCampo = 85 Then
                Me.SSTab1.Tab = 0
            ElseIf pCampo > 7 And pCampo <= 14 Then
                Me.SSTab1.Tab = 2
            ElseIf pCampo > 15 And pCampo < 21 Then
                Me.SSTab1.Tab = 3
            ElseIf pCampo = 21 Then
                Me.SSTab1.Tab = 5
            ElseIf pCampo = 22 Then
                Me.SSTab1.Tab = 3
            ElseIf pCampo > 23 And pCampo <= 28 Then
                Me.SSTab1.Tab = 4
            ElseIf pCampo >= 29 And pCampo <= 31 Then
                Me.SSTab1.Tab = 4
            ElseIf pCampo >= 32 And pCampo <= 36 Then
                Me.SSTab1.Tab = 6
            ElseIf pCampo = 42 Then
                Me.SSTab1.Tab = 4
            ElseIf pCampo = 48 Then
                Me.SSTab1.Tab = 0
            ElseIf pCampo = 49 Then
                Me.SSTab1.Tab = 0
            ElseIf pCampo = 54 Then
                Me.SSTab1.Tab = 5
                SSTab2.Tab = 1
            ElseIf pCampo = 72 Then
                Me.SSTab1.Tab = 5
                SSTab2.Tab = 0
            Else
                Me.SSTab1.Tab = 8
            End If
            ' If the text box is disabled, focus goes to its companion cmdPlist button. For
            ' example, field 3 goes to cmdPlist(3) and field 9 goes to cmdPlist(12). A field
            ' missing from the list, such as 13, gets no focus.
            If txCampo(pCampo).Enabled = True Then
                txCampo(pCampo).SetFocus()
            Else
                Select Case pCampo
                    Case Is < 8 'Empregador ou Admissao
                        Me.cmdPlist(pCampo).SetFocus()
                    Case 20
                        Me.cmdPlist(9).SetFocus()
                    Case 10
                        Me.cmdPlist(10).SetFocus()
                    Case 11
                        Me.cmdPlist(11).SetFocus()
                    Case 9
                        Me.cmdPlist(12).SetFocus()
                    Case 15
                        Me.cmdPlist(9).SetFocus()
                    Case 16
                        Me.cmdPlist(14).SetFocus()
                    Case 22 'Campo Turno de Trabalho
                        Me.cmdPlist(15).SetFocus()
                    Case 26
                        Me.cmdPlist(16).SetFocus()
                    Case 27
                        Me.cmdPlist(17).SetFocus()
                    Case 28
                        Me.cmdPlist(18).SetFocus()
                    Case 29
                        Me.cmdPlist(19).SetFocus()
                    Case 30
                        Me.cmdPlist(20).SetFocus()
                    Case 31
                        Me.cmdPlist(21).SetFocus()
                    Case 32
                        Me.cmdPlist(22).SetFocus()
                    Case 33
                        Me.cmdPlist(23).SetFocus()
                    Case 34
                        Me.cmdPlist(24).SetFocus()
                    Case 35
                        Me.cmdPlist(25).SetFocus()
                    Case 36
                        Me.cmdPlist(26).SetFocus()
                    Case 12
                        Me.cmdPlist(27).SetFocus()
                    Case 42
                        Me.cmdPlist(8).SetFocus()
                End Select
            End If
        Else
            ' Any group other than 0 works on the txeCampo array. "> 5 And <= 6" matches only 6,
            ' and 22 joins 5 on tab 4.
            If pCampo <= 2 Or pCampo = 9 Then
                SSTab1.Tab = 0
            ElseIf pCampo > 2 And pCampo <= 4 Then
                SSTab1.Tab = 2
            ElseIf pCampo = 5 Or pCampo = 22 Then
                SSTab1.Tab = 4
            ElseIf pCampo > 5 And pCampo <= 6 Then
                SSTab1.Tab = 5
            Else
                SSTab1.Tab = 6 'Info Estrangeiro
            End If
            Me.txeCampo(pCampo).SetFocus()
        End If

    End Sub
    ''' <summary>
    ''' Links the person to a vacancy when the module option allows it. In mode 1 a free vacancy is
    ''' taken, automatically or picked from a list. In other modes the vacancy the person already
    ''' holds is checked against the current branch, lotação, person type and position, and replaced
    ''' if it no longer matches.
    ''' </summary>
    Private Sub sTratamentoVagas()
        On Error GoTo L1
        Dim VagaQdroVagas As Integer
        Dim sRetVaga As String
        Dim iPresentVaga As Short
        Dim iCargoOcupado As Integer
        Dim VagaOcupada As Short
        sRetVaga = ""

        ' Under custom ID "CST0085", approval flag 1 together with candidate kind 2 skips all
        ' vacancy handling.
        If HSIS.CustomID = "CST0085" Then
            If (CR77Lib.I_AprovAdmissao = 1) And (S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 2) Then
                GoTo L0
            End If
        End If
        ' Both option reads return through the shared I_sArgRet, so option 6 must be copied into
        ' mMovPessVincQdrVagas before the option 7 call overwrites it.
        iPresentVaga = CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 6, CR77Lib.I_sArgRet)
        mMovPessVincQdrVagas = If(Trim(CR77Lib.I_sArgRet) = "1", 1, 0)
        CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 7, CR77Lib.I_sArgRet)
        VagaOcupada = If(Trim(CR77Lib.I_sArgRet) = "1", 1, 0)
        ' mMovPessVincQdrVagas is set before this exit, so the form keeps the option value even
        ' when vacancy handling is off.
        If mMovPessVincQdrVagas <> 1 Then Exit Sub

        If iModoEdicao = 1 Then
            ' For a recruitment admission with option 7 on, the requisition's own vacancy
            ' mReqNroVaga is marked occupied under the selected employer, with no availability
            ' check.
            If (CR77Lib.I_AdmRecr And (VagaOcupada = 1)) Then
                oModObj.CR_f77VagaQuadroVagasMarcaOcupada(CR77Lib.I_EmprSelec, mReqNroVaga)
                oModObj.CR_f77VagaQuadroVagasSetaOcupante(CR77Lib.I_EmprSelec, mReqNroVaga, mCodPessoa, txeCampo(0).FormattedText, mNroRequisicao)
            Else
                ' VerifVaga's result is read from VagaQdroVagas and iCargoOcupado. A False result
                ' stops here, and iCargoOcupado = 1 means the found vacancy is taken without
                ' asking.
                If (Not oModObj.CR_f77VagaQuadroVagasVerifVaga(HSIS.CodEmpresa, mNroFilial, lsCodLotac, mTipoPessoa, txCampo(16).Text, VagaQdroVagas, iCargoOcupado)) Then
                    MsgBox6("Não há vaga disponível no Quadro de Vagas (Empresa/Filial/Lotação/Cargo/TipoPessoa! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical, "Aviso")
                    Exit Sub
                Else
                    If (iCargoOcupado = 1) Then
                        MsgBox6("Há uma vaga disponível no Quadro de Vagas (Empresa/Filial/Lotação/Cargo/TipoPessoa! Colaborador ocupará a vaga disponível. Nro.: " & VagaQdroVagas, MsgBoxStyle.Critical, "Aviso")
                        oModObj.CR_f77VagaQuadroVagasMarcaOcupada(HSIS.CodEmpresa, VagaQdroVagas)
                        oModObj.CR_f77VagaQuadroVagasSetaOcupante(HSIS.CodEmpresa, VagaQdroVagas, mCodPessoa, txeCampo(0).FormattedText, mNroRequisicao)
                    Else
                        ' Otherwise the user picks from list 38 over CES_QL_VAGA, limited to
                        ' enabled, unoccupied vacancies for the same keys. Single quotes in values
                        ' are doubled so each stays inside its SQL string literal, and mNroFilial
                        ' is inserted as a bare number.
                        Me.PL1.DBClasse = HSIS.BDClasse
                        SetaConexao(Me.PL1.DBConexao)
                        Me.PL1.Indice = 38
                        Me.PL1.Tipo = 0
                        Me.PL1.Titulo = "Vagas"
                        Me.PL1.TituloCol1 = "Vaga"
                        Me.PL1.TituloCol2 = "Data Criação"
                        Me.PL1.Campo1 = "NroVaga"
                        Me.PL1.Campo2 = "DataCriacao"
                        sRetVaga = "CES_QL_VAGA"
                        sRetVaga = sRetVaga & " WHERE CodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND NroFilial=" & mNroFilial
                        sRetVaga = sRetVaga & " AND CodEmpLotacao='" & Replace(P_EmpLotac_T, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND CodLotacao='" & Replace(lsCodLotac, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND TipoPessoa='" & Replace(mTipoPessoa, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND CodEmpCargo='" & Replace(P_EmpCargo_T, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND CodCargo='" & Replace(txCampo(16).Text, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND Desabilitada = 0"
                        sRetVaga = sRetVaga & " AND Ocupada = 0"
                        Me.PL1.Sql = sRetVaga
                        Me.PL1.SqlOrdCod = "ORDER BY NroVaga ASC"
                        Me.PL1.SqlOrdAlfa = ""
                        Me.PL1.Ativa()
                        ' Val of the picker's first return gives 0 when nothing was chosen, which
                        ' leads to the "admitted without vacancy" warning.
                        VagaQdroVagas = Val(Me.PL1.Retorno1)
                        If (VagaQdroVagas > 0) Then
                            MsgBox6("Colaborador ocupará a vaga informada. Nro.: " & VagaQdroVagas, MsgBoxStyle.Critical, "Aviso")
                            oModObj.CR_f77VagaQuadroVagasMarcaOcupada(HSIS.CodEmpresa, VagaQdroVagas)
                            oModObj.CR_f77VagaQuadroVagasSetaOcupante(HSIS.CodEmpresa, VagaQdroVagas, mCodPessoa, txeCampo(0).FormattedText, mNroRequisicao)
                        Else
                            MsgBox6("Colaborador admitido sem atribuição de vaga! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical, "Aviso")
                        End If
                    End If
                End If
            End If
        Else
            ' Finds the vacancy the person now holds. A result of 0 means none, and the user is
            ' told to fix it in the vacancy table.
            iPresentVaga = oModObj.CR_f77VagaQuadroVagasBuscaVagaOcupante(HSIS.CodEmpresa, mCodPessoa, VagaQdroVagas, mNroRequisicao)
            If VagaQdroVagas = 0 Then
                MsgBox6("Colaborador sem atribuição de vaga! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical, "Aviso")
                Exit Sub
            End If
            ' If the held vacancy still matches the current keys, nothing changes.
            If (oModObj.CR_f77VagaQuadroVagasVerifVagaEspecifica(HSIS.CodEmpresa, mNroFilial, lsCodLotac, _
                                                                 mTipoPessoa, txCampo(16).Text, VagaQdroVagas)) Then
            Else
                ' The old vacancy is freed before a new one is searched for. If the search or the
                ' pick then fails, the person is left with no vacancy.
                oModObj.CR_f77VagaQuadroVagasMarcaDesocupada(HSIS.CodEmpresa, VagaQdroVagas)
                If Not oModObj.CR_f77VagaQuadroVagasVerifVaga(HSIS.CodEmpresa, mNroFilial, _
                                                              lsCodLotac, mTipoPessoa, txCampo(16).Text, _
                                                              VagaQdroVagas, iCargoOcupado) Then
                    MsgBox6("Não há vaga disponível no Quadro de Vagas (Empresa/Filial/Lotação/Cargo/TipoPessoa! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical, "Aviso")
                    Exit Sub
                Else
                    If (iCargoOcupado = 1) Then
                        MsgBox6("Há uma vaga disponível no Quadro de Vagas (Empresa/Filial/Lotação/Cargo/TipoPessoa! Colaborador ocupará a vaga disponível. Nro.: " & VagaQdroVagas, MsgBoxStyle.Critical, "Aviso")
                        oModObj.CR_f77VagaQuadroVagasMarcaOcupada(HSIS.CodEmpresa, VagaQdroVagas)
                        oModObj.CR_f77VagaQuadroVagasSetaOcupante(HSIS.CodEmpresa, VagaQdroVagas, mCodPessoa, S_ZenbeTra.P_colDtAltLot, mNroRequisicao)
                    Else
                        MsgBox6("Selecione a seguir a nova vaga.", MsgBoxStyle.Critical, "Aviso")
                        Me.PL1.DBClasse = HSIS.BDClasse
                        SetaConexao(Me.PL1.DBConexao)
                        Me.PL1.Indice = 38
                        Me.PL1.Tipo = 0
                        Me.PL1.Titulo = "Vagas"
                        Me.PL1.TituloCol1 = "Vaga"
                        Me.PL1.TituloCol2 = "Data Criação"
                        Me.PL1.Campo1 = "NroVaga"
                        Me.PL1.Campo2 = "DataCriacao"
                        sRetVaga = "CES_QL_VAGA"
                        sRetVaga = sRetVaga & " WHERE CodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND NroFilial=" & mNroFilial
                        sRetVaga = sRetVaga & " AND CodEmpLotacao='" & Replace(P_EmpLotac_T, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND CodLotacao='" & Replace(lsCodLotac, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND TipoPessoa='" & Replace(mTipoPessoa, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND CodEmpCargo='" & Replace(P_EmpCargo_T, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND CodCargo='" & Replace(txCampo(16).Text, "'", "''") & "'"
                        sRetVaga = sRetVaga & " AND Desabilitada = 0"
                        sRetVaga = sRetVaga & " AND Ocupada = 0"
                        Me.PL1.Sql = sRetVaga
                        Me.PL1.SqlOrdCod = "ORDER BY NroVaga ASC"
                        Me.PL1.SqlOrdAlfa = ""
                        Me.PL1.Ativa()
                        VagaQdroVagas = Val(Me.PL1.Retorno1)
                        If (VagaQdroVagas > 0) Then
                            MsgBox6("Colaborador ocupará a vaga informada. Nro.: " & VagaQdroVagas, MsgBoxStyle.Critical, "Aviso")
                            oModObj.CR_f77VagaQuadroVagasMarcaOcupada(HSIS.CodEmpresa, VagaQdroVagas)
                            oModObj.CR_f77VagaQuadroVagasSetaOcupante(HSIS.CodEmpresa, VagaQdroVagas, mCodPessoa, txeCampo(0).FormattedText, mNroRequisicao)
                        Else
                            MsgBox6("Colaborador admitido sem atribuição de vaga! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical, "Aviso")
                        End If
                    End If
                End If
            End If
        End If
L0:
        Exit Sub
' Errors are reported and the method ends, and occupancy changes already made stay in place.
L1:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "TratamentoVagas")
        Resume L0

    End Sub
    ''' <summary>
    ''' Writes a supervisor-history record dated today as dd/MM/yyyy, holding the supervisor's
    ''' branch and company, looked up by the supervisor's code.
    ''' </summary>
    Public Function fGravaHistChefias(ByVal pCodPessoa As Integer, ByVal pCodPessoaSuperv As Integer)
        On Error GoTo L1
        With oHistChefias
            .CodPessoa = pCodPessoa
            .CodPessoaSuperv = pCodPessoaSuperv
            .DataAlteracao = Format6(Today, "dd/MM/yyyy", 0, 0)
            .NroFilialSuperv = oModObj.CR_fGetFilialPessoa(pCodPessoaSuperv)
            .CodEmpresaSuperv = oModObj.CR_fGetEmpresaPessoa(pCodPessoaSuperv)
            .Inclui(oHistChefias)
        End With
L0:
        Exit Function
L1:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fGravaHistChefias")
        Resume L0
    End Function
    ''' <summary>
    ''' Rebuilds the person's supervisor chain. It deletes their rows, walks upward through
    ''' BuscaSupervisor until it gets 0, and stores two 240-character keys of twenty 12-digit slots.
    ''' Returns True on success and False after an error.
    ''' </summary>
    Public Function fAjustaEstruChefia(ByVal pCodPessoa As Integer) As Boolean
        Dim sEstruturaNav As String
        Dim sEstruturaEspc As String
        Dim wSupervisor As Integer
        Dim i As Short
        Dim iNivel As Short
        Dim iSupervisores() As Integer

        sEstruturaEspc = ""
        sEstruturaNav = ""
        On Error GoTo L1
        'Exclusao dos registros existentes na Estrutura de Chefias referentes a essa pessoa 
        With oEstrChefia
            .CodPessoa = pCodPessoa
            .ExcluiPessoa()
        End With
        ' iSupervisores starts at index 1, with the person at 1 and each higher supervisor after
        ' it, and index 0 is never used. For example, person 5 → 7 → 9 gives entries 5, 7, 9 and
        ' level 3.
        wSupervisor = pCodPessoa
        iNivel = 1
        sEstruturaEspc = Format6(wSupervisor, "000000000000", 0, 0)
        sEstruturaNav = ""
        ReDim iSupervisores(1)
        iSupervisores(1) = wSupervisor

        Do
            wSupervisor = oEstrChefia.BuscaSupervisor(wSupervisor)
            ' When the chain reaches 20 entries, the next supervisor is dropped and a warning
            ' shown, so at most 20 slots are filled and the zero padding never goes negative.
            If iNivel = 20 Then
                wSupervisor = 0
                MsgBox6("Níveis de hierarquia passou de 20! Revise a estrutura.", MsgBoxStyle.Critical, "Seleção")
            End If
            If wSupervisor = 0 Then Exit Do
            sEstruturaEspc = sEstruturaEspc & Format6(wSupervisor, "000000000000", 0, 0)
            iNivel = iNivel + 1
            ReDim Preserve iSupervisores(iNivel)
            iSupervisores(iNivel) = wSupervisor
        Loop
        ' EstrutEspecifica runs from the person upward. In the 5 → 7 → 9 example it is
        ' 000000000005, then 000000000007, then 000000000009, followed by 17 slots of twelve
        ' zeros.
        sEstruturaEspc = sEstruturaEspc & String6((20 - iNivel) * 12, "0")
        oEstrChefia.EstrutEspecifica = sEstruturaEspc

        ' EstrutNavegacao holds the same codes from the top down (9, 7, 5 in the example), padded
        ' to 20 slots. NivelChefia is set from the same upper bound.
        For i = UBound(iSupervisores) To 1 Step -1
            sEstruturaNav = sEstruturaNav & Format6(iSupervisores(i), "000000000000", 0, 0)
        Next i
        sEstruturaNav = sEstruturaNav & String6((20 - UBound(iSupervisores)) * 12, "0")
        oEstrChefia.EstrutNavegacao = sEstruturaNav
        With oEstrChefia
            .CodPessoa = pCodPessoa
            .CodGPS = oEstrChefia.VerifSupervisorGeral(pCodPessoa)
            .NivelChefia = CShort(UBound(iSupervisores))
            ' Under a recruitment admission, company and branch come from the selected employer.
            ' Otherwise they come from the logged company and the form's branch.
            .CodEmpresa = If(CR77Lib.I_AdmRecr, CR77Lib.I_EmprSelec, HSIS.CodEmpresa)
            .NroFilial = If(CR77Lib.I_AdmRecr, CR77Lib.I_FilSelec, mNroFilial)
            .CodEmpLotac = P_EmpLotac_T
            .CodLotacao = lsCodLotac
            .Salva()
        End With
        With oEstrChefia
            ' After saving, CodPessoa is switched to the direct supervisor and SetaGestor is
            ' called for that code with 1. With no supervisor, the value passed is 0, the value
            ' the loop above treats as the top.
            .CodPessoa = oEstrChefia.BuscaSupervisor(pCodPessoa)
            .SetaGestor(VBLibrary.VB6SpecialMethods.ByVal6(.CodPessoa), 1)
        End With
        Return True
L0:
        Exit Function
L1:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "AjustaEstruturaChefia")
        fAjustaEstruChefia = False
        Resume L0
    End Function

#Region "Manipulação de Campos Código/Denominação"
    ''' <summary>
    ''' Takes the company code from combo text shaped "code - name" by keeping everything up to two
    ''' characters before the first dash. For example, "0012 - X" has its dash at 6, which gives
    ''' "0012". With no dash, sCodEmp is cleared and CR_iCodEmpresa is left as it was.
    ''' </summary>
    Private Sub cbEmpresa_Click() Handles cbEmpresa.Click
        Dim lslicenciado As String
        Dim liTracoCGCAux As Short
        lslicenciado = cbEmpresa.Text
        liTracoCGCAux = InStr(lslicenciado, "-")
        If (liTracoCGCAux = 0) Then
            sCodEmp = ""
            Exit Sub
        End If
        sCodEmp = Strings.Left(lslicenciado, liTracoCGCAux - 2)
        CRMATR1.CR_iCodEmpresa = sCodEmp
    End Sub
#End Region
#Region "Manipulação na BARRA DE FERRAMENTAS"
    '20/01/2004
    Private Sub cbESIndAdmissao_Click() Handles cbESIndAdmissao.Click
        ' A user change to this selector enables the Consistir and Finalizar buttons. While
        ' lfLoading is set, as during programmatic filling, the toolbar is left alone.
        If Not lfLoading Then
            Me.CRTBAR1.CR_SetBotao(cbTBConsistir, cbTBStatHabilitado)
            Me.CRTBAR1.CR_SetBotao(cbTBFinalizar, cbTBStatHabilitado)
        End If
    End Sub
    Private Sub cbESIndMV_Click() Handles cbESIndMV.Click
        If Not lfLoading Then
            Me.CRTBAR1.CR_SetBotao(cbTBConsistir, cbTBStatHabilitado)
            Me.CRTBAR1.CR_SetBotao(cbTBFinalizar, cbTBStatHabilitado)
        End If
    End Sub
    ''' <summary>
    ''' Same enabling rule as the handler above. Any new selector in this group needs the same
    ''' lfLoading check, so that loading the form leaves the toolbar buttons as they were.
    ''' </summary>
    Private Sub cbESIndSimples_Click() Handles cbESIndSimples.Click
        If Not lfLoading Then
            Me.CRTBAR1.CR_SetBotao(cbTBConsistir, cbTBStatHabilitado)
            Me.CRTBAR1.CR_SetBotao(cbTBFinalizar, cbTBStatHabilitado)
        End If
    End Sub
    Private Sub cbESTpAdmissao_Click() Handles cbESTpAdmissao.Click
        If Not lfLoading Then
            Me.CRTBAR1.CR_SetBotao(cbTBConsistir, cbTBStatHabilitado)
            Me.CRTBAR1.CR_SetBotao(cbTBFinalizar, cbTBStatHabilitado)
        End If
    End Sub

    Private Sub cbESTpPlanSegrMassa_Click() Handles cbESTpPlanSegrMassa.Click
        If Not lfLoading Then
            Me.CRTBAR1.CR_SetBotao(cbTBConsistir, cbTBStatHabilitado)
            Me.CRTBAR1.CR_SetBotao(cbTBFinalizar, cbTBStatHabilitado)
        End If
    End Sub

    ''' <summary>
    ''' The last handler of the group follows the same rule: changing the provision type makes the
    ''' record need re-checking and allows it to be finished.
    ''' </summary>
    Private Sub cbESTpProvimento_Click() Handles cbESTpProvimento.Click
        If Not lfLoading Then
            Me.CRTBAR1.CR_SetBotao(cbTBConsistir, cbTBStatHabilitado)
            Me.CRTBAR1.CR_SetBotao(cbTBFinalizar, cbTBStatHabilitado)
        End If
    End Sub
#End Region


End Class
