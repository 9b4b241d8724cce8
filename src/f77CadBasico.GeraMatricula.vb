' Holds the click handlers for the registration form's matrícula step. cmdGera_Click checks the
' PIS and CPF and may block admissions near month end. It then runs a duplicate-person search and
' either validates the typed matrícula or generates one through S_ZenbeTra.oCadPes. Afterwards it
' fills the form-level fields (lCodPessoa, lMatricula, iNroFilial, sCodAgrupMatr, sTipoPessoa,
' fPessoaFisica, fCadastroNormal) and enables the tabs. The document, extension, photo and e-mail
' handlers read those fields, so they act on whatever person cmdGera last produced.
Imports CR77LibLogin
Imports System.Environment
Imports CR77Email
Imports CRErro80.CRGerenciadorDeErros
Imports System.Data.SqlClient
Imports VBLibrary
Imports VBLibrary.VB6Methods
Partial Friend Class f77CadBasico
	Inherits VBLibrary.VB6Form


	
	

    '--------------------
    Private Sub cmdDocumentos_Click() Handles cmdDocumentos.Click ' RotVincDocColab
        Dim Ind As Short

        ' CST0002 always gets the f77CadDocumentoNewC form, and every other installation gets it
        ' only when the RotVincDocColab option equals 1. Both forms are then driven through the
        ' same CR_ properties.
        If (HSIS.CustomID = "CST0002") Or (S_ZenbeTra.A_Opcoes.RotVincDocColab = 1) Then
            CadDoc = New f77CadDocumentoNewC
        Else
            CadDoc = New f77CadDocumento
        End If
        ' The form is loaded before the context properties are set, and CR_Exibe is called only
        ' after all of them are assigned.
        Load6(CadDoc)

        ' The properties are reached late-bound through CObj, so the two document form classes
        ' only need matching member names.
        With CObj(CadDoc)
            .CR_CadastroNormal = fCadastroNormal
        End With

        With CObj(CadDoc)
            .CR_PessoaFisica = fPessoaFisica
        End With

        With CObj(CadDoc)
            .CR_CodPessoa = lCodPessoa
        End With


        With CObj(CadDoc)
            .CR_TipoPessoa = sTipoPessoa
        End With

        With CObj(CadDoc)
            .CR_NomePessoa = sNomePessoa
        End With

        With CObj(CadDoc)
            .CR_Matricula = lMatricula
        End With

        With CObj(CadDoc)
            .CR_NroFilial = iNroFilial
        End With

        With CObj(CadDoc)
            .CR_CodAgrupMatr = sCodAgrupMatr
        End With


        Ind = CObj(CadDoc).CR_Exibe

    End Sub

    Private Sub cmdEnvia_Click() Handles cmdEnvia.Click
        Dim ErrEmail As Boolean
        Dim Mensagem As String = ""

        ' The record is fetched before the observation is changed, so the edit call starts from
        ' the person's stored functional data.
        S_ZenbeTra.oCadPes.CR_EEMCodPessoa = lCodPessoa
        S_ZenbeTra.oCadPes.CR_BuscaDadosFuncionais()
        S_ZenbeTra.oCadPes.CR_PFUObservacao = txtObsReprovacao.Text
        S_ZenbeTra.oCadPes.CR_EditaDadosFuncionais()

        ' The e-mail goes from the supervisor code to the person code. The error flag and message
        ' come back through ErrEmail and Mensagem.
        CR_s77EnviaEmail(Me, lCodPessoaSuperv, lCodPessoa, 1, ErrEmail, HSIS.CustomID, Mensagem)

        ' The reprovação frame is hidden whatever the e-mail outcome was.
        fraObsReprovacao.Visible = False

    End Sub

    Private Sub cmdExcApar_Click() Handles cmdExcApar.Click

        ' inicializacao

        cmdExcApar.Enabled = False

        ' Only a Yes answer to the confirmation continues to the deletion.
        If CR77Lib.oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub


        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        cmdExcApar.Enabled = False

        ' The device link is identified by the current person and the selected device type code
        ' sCodTipoApar.
        With oPessoaDefic
            .CodPessoa = lCodPessoa
            .TipoAparelhoDefic = sCodTipoApar
            oPessoaDefic.TotalSet = False
            .Exclui()
            ' Retorno 0 marks a successful deletion, and only then is the device list redrawn
            ' through sExibeApar.
            If .Retorno = 0 Then
                cmdExcApar.Enabled = False

                Call sExibeApar()
            End If

        End With

        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Opens the extension form with the same person context that cmdDocumentos_Click passes. Here
    ''' the properties are typed, so no late binding is used.
    ''' </summary>
    Private Sub cmdExtensao_Click() Handles cmdExtensao.Click
        Dim Ind As Short

        CadExt = New f76CadExtensao
        Load6(CadExt)

        With CadExt
            .CR_CadastroNormal = fCadastroNormal
        End With

        With CadExt
            .CR_PessoaFisica = fPessoaFisica
        End With

        With CadExt
            .CR_CodPessoa = lCodPessoa
        End With


        With CadExt
            .CR_TipoPessoa = sTipoPessoa
        End With

        With CadExt
            .CR_NomePessoa = sNomePessoa
        End With

        With CadExt
            .CR_Matricula = lMatricula
        End With

        With CadExt
            .CR_NroFilial = iNroFilial
        End With

        With CadExt
            .CR_CodAgrupMatr = sCodAgrupMatr
        End With

        Ind = CadExt.CR_Exibe

    End Sub

    Private Sub cmdGera_Click() Handles cmdGera.Click

        ' Any runtime error from here on jumps to Inclui_Erro. The error is shown and the method
        ' exits, and any state already set before the error is left as it was.
        On Error GoTo Inclui_Erro
        Dim Ind As Short

        Dim numdiasdocadmissao As String = ""
        Dim sDescrNacion As String = ""

        Dim sListaNegra As String = ""
        Dim dDataLimite As Date

        Dim oBrasilRiskHistorico As o77BrasilRiskHistorico

        ' For CST0095 with a CPF typed in, the history lookup is queried first. Retorno 0 with
        ' Apto 0 shows the stored matrícula, name and admission date, and a No answer stops the
        ' admission. Any other Retorno, or an empty CPF, continues without asking.
        If HSIS.CustomID = "CST0095" Then
            'Codigo API Brasil Risk 
            If Trim(CR77Lib.oModObj.GetTextBoxValue(txeCPF)) <> "" Then
                oBrasilRiskHistorico = New o77BrasilRiskHistorico
                With oBrasilRiskHistorico
                    .BDClasse = HSIS.BDClasse
                    CR77LibLogin.SetaConexao(.BDConexao)
                    .CPFNumeroDigito = CR77Lib.oModObj.GetTextBoxValue(txeCPF)
                    .TotalSet = True
                    .MontaSet()
                    If .Retorno = 0 Then 'OK
                        If .Apto = 0 Then
                            If MsgBox6("Matrícula: " & .NroMatrExterno & " - " & .NomeExtenso & " - Admissão: " & .DataAdmissao &
                                       vbNewLine & "Colaborador com problemas no retorno da Brasil Risk. " &
                                       "Deseja continuar a admissão mesmo assim?", MsgBoxStyle.YesNo, "Crítica") = MsgBoxResult.No Then
                                Exit Sub
                            End If
                        End If
                    End If
                End With
                oBrasilRiskHistorico = Nothing
            End If
            'Fim Codigo API Brasil Risk 
        End If

        ' The person-type control supplies the grouping, type and physical/normal flags used by
        ' the rest of this method and later by the child forms.
        iNroFilial = cbFilial.ItemData(cbFilial.ListIndex)
        sCodAgrupMatr = CRTPES1.CR_CodAgrupMatr
        sTipoPessoa = CRTPES1.CR_CodTipoPessoa
        fPessoaFisica = CRTPES1.CR_PessoaFisica
        fCadastroNormal = CRTPES1.CR_CadastroNormal

        If HSIS.CustomID = "CST0007" Then
            sCodEspAgrupMatr = CR77Lib.oModObj.CR_fGetAgrupEspMatr(sTipoPessoa)
        Else
            sCodEspAgrupMatr = ""
        End If
        ' PIS rules: an empty PIS passes. For CST0002 a non-empty PIS must be 11 characters and
        ' pass the check digit. Elsewhere an 11-character PIS with a bad digit only asks for
        ' confirmation, and any other length is rejected. For example, a 10-character PIS outside
        ' CST0002 reaches the last branch and is refused.
        If Trim(CR77Lib.oModObj.GetTextBoxValue(txePIS)) <> "" And HSIS.CustomID = "CST0002" Then
            If Len6(Trim(CR77Lib.oModObj.GetTextBoxValue(txePIS))) <> 11 Then
                Ind = CR77Lib.oErr.CR_Msg(277, MsgBoxStyle.Critical, "Crítica")
                txePIS.SetFocus()
                Exit Sub
            End If
            If Not CR77Lib.oLib.CR_fCalcDgPIS(CR77Lib.oModObj.GetTextBoxValue(txePIS)) Then
                Ind = CR77Lib.oErr.CR_Msg(277, MsgBoxStyle.Critical, "Crítica")
                txePIS.SetFocus()
                Exit Sub
            End If
        ElseIf Trim(CR77Lib.oModObj.GetTextBoxValue(txePIS)) <> "" And Len6(Trim(CR77Lib.oModObj.GetTextBoxValue(txePIS))) = 11 Then
            If Not CR77Lib.oLib.CR_fCalcDgPIS(CR77Lib.oModObj.GetTextBoxValue(txePIS)) Then
                If CR77Lib.oErr.CR_Msg(278, 292, "Confirmação") <> MsgBoxResult.Yes Then
                    txePIS.SetFocus()
                    Exit Sub
                End If
            End If
        ElseIf Trim(CR77Lib.oModObj.GetTextBoxValue(txePIS)) <> "" Then
            Ind = CR77Lib.oErr.CR_Msg(277, MsgBoxStyle.Critical, "Crítica")
            txePIS.SetFocus()
            Exit Sub
        End If
        ' CPF rules: CST0042, CST0004 and CST0002 stop on an empty CPF or a bad check digit. Other
        ' installations ask for confirmation in both cases, so the user can carry on without a
        ' valid CPF.
        If Trim(CR77Lib.oModObj.GetTextBoxValue(txeCPF)) <> "" Then
            If HSIS.CustomID = "CST0002" And fPisInvalido(Trim(CR77Lib.oModObj.GetTextBoxValue(txeCPF))) Then
                Ind = CR77Lib.oErr.CR_Msg(275, MsgBoxStyle.Critical, "Crítica")
                txeCPF.SetFocus()
                Exit Sub
            End If
            If Not CR77Lib.oLib.CR_fCalcDgCPF(CR77Lib.oModObj.GetTextBoxValue(txeCPF)) Then
                If HSIS.CustomID = "CST0042" Or HSIS.CustomID = "CST0004" Or HSIS.CustomID = "CST0002" Then
                    Ind = CR77Lib.oErr.CR_Msg(275, MsgBoxStyle.Critical, "Crítica")
                    txeCPF.SetFocus()
                    Exit Sub
                Else
                    If CR77Lib.oErr.CR_Msg(276, 292, "Confirmação") <> MsgBoxResult.Yes Then
                        txeCPF.SetFocus()
                        Exit Sub
                    End If
                End If
            End If
        Else
            If HSIS.CustomID = "CST0042" Or HSIS.CustomID = "CST0004" Or HSIS.CustomID = "CST0002" Then
                MsgBox6("Informe o CPF!", MsgBoxStyle.Critical, "Crítica")
                txeCPF.SetFocus()
                Exit Sub
            Else
                If CR77Lib.oErr.CR_Msg(276, 292, "Confirmação") <> MsgBoxResult.Yes Then
                    txeCPF.SetFocus()
                    Exit Sub
                End If
            End If
        End If
        ' Admission cut-off: the parameter gives a number of business days. The loop starts on the
        ' last day of the current month and walks backwards, counting only days that are not
        ' Sunday (1) or Saturday (7).
        If HSIS.CustomID = "CST0226" Or HSIS.CustomID = "DMS0000" Then

            Ind = CR77Lib.oFAD.CR_fGetParamGEF(0, "", 0, 1200, numdiasdocadmissao)

            If Val(numdiasdocadmissao) > 0 Then
                ' The date string is built day first, from the last day of the month plus the
                ' current month and year.
                dDataLimite = CDate(CR77Lib.oLib.CR_fUltimoDiaMes(Month(Today), Year(Today)) & "/" & Month(Today) & "/" & Year(Today))
                ' Worked case: with 2 days and a month ending on Wednesday the 31st, Wed counts (1
                ' left) and moves to Tue 30. Tue counts (0 left) and moves to Mon 29, where the
                ' loop stops. From Tuesday 30 onward, today is past the limit and the admission is
                ' blocked.
                Do While Val(numdiasdocadmissao) > 0
                    If VB6Support.Weekday6(CDate6(dDataLimite), 1) <> 1 And VB6Support.Weekday6(CDate6(dDataLimite), 1) <> 7 Then
                        numdiasdocadmissao = CStr(Val(numdiasdocadmissao) - 1)
                    End If
                    dDataLimite = VB6VariantMethods.DateAdd6("d", -1, dDataLimite)
                Loop
                If CDate6(dDataLimite) < Today Then
                    MsgBox6("Admissões bloqueadas até o final do mês.", MsgBoxStyle.Information, "AVISO")
                    Exit Sub
                End If
            End If

            ' The variable is cleared so it can be reused further down as an output buffer.
            numdiasdocadmissao = ""
        End If

        ' The registration-based duplicate search runs only outside candidate mode and outside
        ' admission from recruitment; otherwise the general one runs. Both read PIS, RG and CPF
        ' and report back through CR77Lib.I_fContinua.
        If Not HSIS.IndCandidato And Not CR77Lib.I_AdmRecr Then
            Load6(f76PesqPessoaDuplicadasRegPes)
            With f76PesqPessoaDuplicadasRegPes
                .CR_NroPIS = CR77Lib.oModObj.GetTextBoxValue(txePIS)
                .CR_NroRG = CR77Lib.oModObj.GetTextBoxValue(txeRG)
                .CR_NroCPF = CR77Lib.oModObj.GetTextBoxValue(txeCPF)
                .CR_Verifica()
            End With
            ' A refused continuation disables the matrícula frame and the Gera button, so this
            ' form cannot retry the inclusion.
            If Not CR77Lib.I_fContinua Then
                frMatricula.Enabled = False
                cmdGera.Enabled = False
                Exit Sub
            End If
        Else

            Load6(f76PesqPessoaDuplicadas)
            With f76PesqPessoaDuplicadas
                .CR_NroPIS = CR77Lib.oModObj.GetTextBoxValue(txePIS)
                .CR_NroRG = CR77Lib.oModObj.GetTextBoxValue(txeRG)
                .CR_NroCPF = CR77Lib.oModObj.GetTextBoxValue(txeCPF)
                .CR_Verifica()
            End With
            If Not CR77Lib.I_fContinua Then
                frMatricula.Enabled = False
                cmdGera.Enabled = False
                Exit Sub
            End If
        End If

        ' 06/01/1997
        'passei os objetos para o nível de Form

        CR77Lib.oModObj.CR_CustomID = HSIS.CustomID

        ' The person type is loaded here because DVAtivo is read both in the manual validation and
        ' in the generation branch below.
        oTpPess.CodTipoPessoa = sTipoPessoa
        oTpPess.SetTotal = False
        oTpPess.MontaSet()

        ' The checks in this block run only for a typed matrícula; automatic numbering skips them.
        If chkAutomatica.Value = 0 Then

            If Not CR77Lib.oLib.CR_fValidaMatricula(txMatric.Text) Then
                Ind = CR77Lib.oErr.CR_Msg(466, MsgBoxStyle.Critical, "Inclusão")
                txMatric.SetFocus()
                Exit Sub
            End If

            If HSIS.CustomID = "CST0139" Then
                If oTpPess.DVAtivo = 1 Then
                    If Not CR77GeraMatrDV.CR_fValidaMatriculaDV(txMatric.Text) Then
                        MsgBox6("Matrícula com dígito verificador inválido ou faltando.", MsgBoxStyle.Critical, "Aviso")
                        Exit Sub
                    End If
                End If
            End If

            CR77Lib.oModObj.CR_CustomID = HSIS.CustomID
            CR77Lib.oModObj.CR_Inclusao = 1

            ' The lookup uses filial 0 when P_InsNumMatr is 1, the same key rule as
            ' CR_EEMNroFilialChave below. Getting back the typed number means that matrícula
            ' already exists.
            If CR77Lib.oModObj.CR_fGetMatrOuPessoa(HSIS.CodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, cbFilial.ItemData(cbFilial.ListIndex)), sCodAgrupMatr, iCandidato, CLng(txMatric.Text), 5, 1) = txMatric.Text Then
                Ind = CR77Lib.oErr.CR_Msg(15, MsgBoxStyle.Critical, "Inclusão")
                txMatric.SetFocus()
                Exit Sub
            End If
        End If

        If Trim(txNome.Text) = "" Then
            Ind = CR77Lib.oErr.CR_Msg(14, MsgBoxStyle.Critical, "Crítica")
            txNome.SetFocus()
            Exit Sub
        End If

        fMatriculaGerada = False

        With S_ZenbeTra.oCadPes
            ' These lines are Boolean comparisons, not chained assignments. The flag becomes True
            ' only when P_InsControleMatricula equals 2, and the next one only when
            ' P_InsMatriculaPorAgrupamento is below 2.
            .CR_iMatriculasGlobais = CR77Lib.P_InsControleMatricula = 2
            .CR_iMatricPorAgrupamento = CR77Lib.P_InsMatriculaPorAgrupamento < 2 ' 10/10/2002 Efetuei mudança, só pretendendo funcionalidade de agrupamento
            .CR_EEMCodEmpresa = HSIS.CodEmpresa
            .CR_EEMCodAgrupMatr = sCodAgrupMatr
            .CR_EEMNroFilial = iNroFilial
            .CR_EEMNroFilialChave = If(CR77Lib.P_InsNumMatr = 1, 0, iNroFilial)
            .CR_EEMCandidato = iCandidato
            .CR_iPessoaFisica = fPessoaFisica
            .CR_EEMNomeExtenso = (txNome.Text)
            .CR_PESTipoPessoa = sTipoPessoa
            .CR_EEMCustomID = HSIS.CustomID
            ' Candidate mode is passed as 1 and any other mode as 2.
            If HSIS.IndCandidato Then
                .CR_EEMCandidatoEspecif = 1
            Else
                .CR_EEMCandidatoEspecif = 2
            End If

            If HSIS.CustomID = "CST0007" Then
                .CR_EEMCodEspAgrupMatr = sCodEspAgrupMatr
            Else
                .CR_EEMCodEspAgrupMatr = ""
            End If
            ' The digit-verifier generator is used only for CST0139 with DVAtivo = 1. All other
            ' cases use CR_GetProxMatricula. Both receive the automatic flag and the typed number,
            ' which Val turns into 0 when the text is empty.
            If HSIS.CustomID = "CST0139" Then ' Alterado 28/11/2017
                If oTpPess.DVAtivo = 1 Then
                    lMatricula = CR77GeraMatrDV.CR_GetSetProxMatriculaDV(fPessoaFisica, CR77Lib.I_AprovAdmissao, sCodEspAgrupMatr, CR77Lib.P_InsControleMatricula, CR77Lib.P_InsMatriculaPorAgrupamento, S_ZenbeTra.oCadPes, chkAutomatica.Value = 1, CType(Val(txMatric.Text), Integer))
                Else
                    lMatricula = S_ZenbeTra.oCadPes.CR_GetProxMatricula(chkAutomatica.Value = 1, CType(Val(txMatric.Text), Integer))
                End If
            Else
                lMatricula = S_ZenbeTra.oCadPes.CR_GetProxMatricula(chkAutomatica.Value = 1, CType(Val(txMatric.Text), Integer))
            End If

            ' A negative result means no matrícula was obtained. The toolbar exit button is
            ' clicked in code, which closes the step instead of leaving a half-filled person.
            If lMatricula < 0 Then
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSair)
                Exit Sub
            Else
                fMatriculaGerada = True

                ' The person code created by the generation is kept at form level. The document,
                ' extension, photo and e-mail handlers read it from here.
                lCodPessoa = .CR_EEMCodPessoa

                ' The functional data fetch is repeated six times, and DoEvents6 lets the form
                ' process messages between the calls.
                For Ind = 1 To 6
                    Call S_ZenbeTra.oCadPes.CR_BuscaDadosFuncionais()
                    DoEvents6()
                Next

                CRMATR1.CR_SetPessoa(lCodPessoa)

                sNomePessoa = (txNome.Text)
                ' Physical persons get the name and documents copied into the personal-data tab.
                ' Other persons only get the name, placed in a different field.
                If fPessoaFisica Then
                    txCampo(0).Text = sNomePessoa
                    txeCampo.Item(7).Text = CR77Lib.oModObj.GetTextBoxValue(txeRG)
                    txeCampo.Item(12).Text = CR77Lib.oModObj.GetTextBoxValue(txePIS)
                    txeCampo.Item(20).Text = CR77Lib.oModObj.GetTextBoxValue(txeCPF)
                    ' The day-count variable is reused here only as an output buffer: the default
                    ' nationality code it receives fills the nationality text fields, and sDescrNacion
                    ' receives the description for their labels.
                    CR77Lib.oModObj.CR_fGetDescrCaracPadrao("NACIONAL", "", numdiasdocadmissao, sDescrNacion)
                    txCampo.Item(5).Text = numdiasdocadmissao
                    lblNacion.Caption = sDescrNacion
                    txCampo.Item(18).Text = numdiasdocadmissao
                    lblNacMae.Caption = sDescrNacion
                    txCampo.Item(21).Text = numdiasdocadmissao
                    lblNacPai.Caption = sDescrNacion
                Else
                    txCampo.Item(12).Text = sNomePessoa
                End If
                SSTab1.Enabled = True
            End If
        End With
        ' The CST0002 block list comes from global parameter 1001. An empty parameter aborts and
        ' exits. Otherwise a comma list such as A,B is turned into the quoted list 'A','B' before
        ' the CPF and PIS are checked against it.
        If HSIS.CustomID = "CST0002" Then
            sListaNegra = ""
            sListaNegra = Trim(CR77Lib.oModObj.CR_fGetParamGlobal(1001))
            If sListaNegra = "" Then
                Ind = CR77Lib.oErr.CR_Msg(968, MsgBoxStyle.Critical, "Crítica")
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSair)
                Exit Sub
            Else
                sListaNegra = "'" & Replace(sListaNegra, ",", "','") & "'"
            End If
            ' A match cancels the admission even though the matrícula has already been generated
            ' above. The Gera button is disabled and the form exits.
            If CR77Lib.oModObj.CR_f77GetListaNegra(sListaNegra, CR77Lib.oModObj.GetTextBoxValue(txeCPF), CR77Lib.oModObj.GetTextBoxValue(txePIS)) Then
                MsgBox6("Conferir, Admissão Cancelada.", MsgBoxStyle.Information, "Crítica")
                cmdGera.Enabled = False
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSair)
                Exit Sub
            End If
        End If
        ' Earlier registration data is copied in only outside candidate mode and recruitment
        ' admission, and only when all three CR77Lib continuation flags are set.
        If Not HSIS.IndCandidato And Not CR77Lib.I_AdmRecr Then
            If CR77Lib.I_fContinuaCadAnt And CR77Lib.I_fContinuaCadAntDP And CR77Lib.I_fContinuaCadAntCdPes <> 0 Then
                Call sBuscaDadosPessoaisCadAnt()
            End If
        End If

        ' 06/01/1997
        Call Exibe()
        ' On success the inclusion frame is hidden after Exibe has refreshed the form for the new
        ' person.
        frInclusao.Visible = False
Inclui_Sai:
        Exit Sub
Inclui_Erro:
        Ind = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Inicialização de Inclusão", 0)
        Resume Inclui_Sai

    End Sub

    Private Sub cmdGeraFoto_Click() Handles cmdGeraFoto.Click
        CadFoto = New F77CadFoto
        ' All later steps require execute privilege on lsUsrPrivInd, and a selected person
        ' (lCodPessoa not 0) is checked before the photo form opens.
        If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExec, 0) Then

            If lCodPessoa = 0 Then
                MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.Critical, "Crítica")
                Exit Sub
            End If

            CadFoto.CR_iCodPessoa = lCodPessoa
            Load6(CadFoto)
            CadFoto.CR_Exibe()

            ' The photo control on this form is reloaded only when iNenhumColab is 0. The flag is
            ' then reset to 0 for the next call.
            If iNenhumColab = 0 Then
                With CRFoto1
                    .CR_iCodPessoa = lCodPessoa
                    .CR_BuscaFoto()
                End With
            End If
            iNenhumColab = 0
        End If


    End Sub


    Private Sub cmdIncApar_Click() Handles cmdIncApar.Click

        ' inicializacao
        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' 18/03/2002
        ' cria picklist para selecao de aparelhos

        With PL1
            ' The picklist takes its database class and connection from the session before its
            ' index, type, title and SQL key are set. Ativa is called last, after all of them.
            .DBClasse = HSIS.BDClasse
            CR77LibLogin.SetaConexao(.DBConexao)
            .Indice = CPLST.otTpAparelhoDefic
            .Tipo = CRPLst80.crEnumTipoPickList.crPLstSelecao
            .Titulo = "Aparelhos de Apoio à Deficiência"
            .Sql = "TPAPRDEF"
            .Ativa()
        End With

    End Sub
End Class
