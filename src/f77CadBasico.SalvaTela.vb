' Event handlers and the save routine of the basic personal register form. The toolbar drives it:
' "INCLUI" clears the screen and sets iModoEdicao to 1, "SALVA" runs fSalvaTela, and a successful
' save calls Exibe again. Selector controls report back through their Resposta and Erro events and
' fill shared fields such as sTipoPessoa, fPessoaFisica and lCodPesDemHist, which later steps
' read. On close, Form_QueryUnload asks each open child form to unload and cancels the close if
' any of them refuses. opAprovacao_Click approves or rejects a candidate, links the candidate to a
' requisition vacancy, and can block admissions near the end of the month.
Imports VB = Microsoft.VisualBasic

Partial Friend Class f77CadBasico
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Returns True only when every required contract field of the candidate's records is filled.
    ''' It also returns True when the query finds no row, because all the checks sit inside the Not
    ''' rs.EOF branch. Any exception leaves fRet at False.
    ''' </summary>
    Private Function fValidaDadosFuncionaisObr() As Boolean

        Dim sSQL As String = ""
        Dim rs As ADODB.Recordset = Nothing
        Dim fRet As Boolean = False

        Try

            ' Joins the registration, contract, individual and person tables for the current
            ' lCodPessoa, limited to rows whose mteCandidato is 2. Every field checked below comes
            ' from this one row.
            sSQL = String.Format(
                "SELECT * FROM ((((
                MATRICULA_EXTERNA INNER JOIN PESSOA_FUNC ON
                MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FUNC.pfuCodPessoa)
                INNER JOIN PESSOA_FISICA ON
                PESSOA_FISICA.pfiCodPessoa = PESSOA_FUNC.pfuCodPessoa)
                INNER JOIN PESSOA_FIS_FUNC ON
                PESSOA_FIS_FUNC.pffCodPessoa = PESSOA_FISICA.pfiCodPessoa)
                INNER JOIN PESSOA_PESS ON
                PESSOA_PESS.pesCodPessoa = pffCodPessoa)
                WHERE MATRICULA_EXTERNA.mteCandidato = 2
                AND MATRICULA_EXTERNA.mteCodPessoa = {0}", lCodPessoa)
            rs = HSIS.BDConexao.Execute(sSQL, , 0)

            If Not rs.EOF Then 'Se existir registro

                ' Concatenating with "" turns a DBNull value into an empty string, so Trim never
                ' receives a null. A field that holds only spaces also counts as missing.
                If Trim("" & rs.Fields("pfuCodLotacao").Value) = "" Then Return False
                If Trim("" & rs.Fields("pfuCodBancoPgto").Value) = "" Then Return False
                If Trim("" & rs.Fields("pfuTipoSalario").Value) = "" Then Return False
                If Trim("" & rs.Fields("pfuCodRecebimento").Value) = "" Then Return False
                If Trim("" & rs.Fields("pfuCodMaoObra").Value) = "" Then Return False
                If Trim("" & rs.Fields("pfuDtInicioContrato").Value) = "" Then Return False
                If Trim("" & rs.Fields("pfuTipoContrato").Value) = "" Then Return False
                If Trim("" & rs.Fields("pfuMotivoContrato").Value) = "" Then Return False
                ' Numeric fields must convert to a value above zero, so 0, blank and null all fail
                ' the check.
                If IsDBNullToDouble("" & rs.Fields("pfuCodGRPS").Value) <= 0 Then Return False
                If Trim("" & rs.Fields("pfuCodTime").Value) = "" Then Return False
                If Trim("" & rs.Fields("pffCodSindicato").Value) = "" Then Return False
                If Trim("" & rs.Fields("pffCodCargo").Value) = "" Then Return False
                If IsDBNullToDouble("" & rs.Fields("pffValorSalario").Value) <= 0 Then Return False
                If Trim("" & rs.Fields("pffCodHorario").Value) = "" Then Return False
                If IsDBNullToDouble("" & rs.Fields("pffNroRegistro").Value) <= 0 Then Return False
                If Trim("" & rs.Fields("pffPerAquisitivo").Value) = "" Then Return False
                ' The eSocial registration passes if either the text column or the numeric column
                ' is positive. The check fails only when both are zero or empty.
                If IsDBNullToDouble("" & rs.Fields("pffESMatrESocialTx").Value) <= 0 AndAlso
                    IsDBNullToDouble(rs.Fields("pffESMatrESocial").Value) <= 0 Then
                    Return False
                End If

            End If

            fRet = True

        Catch ex As Exception

            oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fValidaDadosFuncionaisObr")

        Finally

            ' The Finally block also runs on each early Return False, so the recordset is closed
            ' on every exit path.
            If rs IsNot Nothing AndAlso rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
            rs = Nothing

        End Try

        Return fRet

    End Function

    ''' <summary>
    ''' Runs before the CRMATR1 selector accepts a registration. Setting Cancela to True keeps the
    ''' selection from going ahead.
    ''' </summary>
    Private Sub CRMATR1_ValidaAntes(ByRef Cancela As Boolean) Handles CRMATR1.ValidaAntes

        ' The extension-field rule is skipped in inclusion mode (iModoEdicao = 1). It applies only
        ' to customization CST0064 with person type "TE".
        If iModoEdicao <> 1 Then
            If HSIS.CustomID = "CST0064" And sTipoPessoa = "TE" Then
                'Campo de extensão 10 obrigatorio na pessoa de get terceiro
                If Not oExtensao.BuscaValorCmpUsr(lCodPessoa, 10) Then
                    VBLibrary.VB6Methods.MsgBox6("Informe o Campo de extensão 10", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "AVISO")
                    Cancela = True
                    Exit Sub
                End If
            End If
        End If

        ' Every path that does not cancel ends here, so the selection goes ahead.
        Cancela = False

    End Sub

    Private Sub CRMATR2_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR2.Erro
        Dim iRC As Short
        ' Passes the selector's error to the shared error display with the Critical style, keeping
        ' the caller's location text and type.
        iRC = oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' A positive answer stores the chosen person code in lCodPesDemHist, and a negative answer
    ''' resets it to 0.
    ''' </summary>
    Private Sub CRMATR2_Resposta(ByVal Status As Boolean) Handles CRMATR2.Resposta
        If Status Then
            With CRMATR2
                lCodPesDemHist = .CR_oCodPessoa
            End With
        Else
            lCodPesDemHist = 0
        End If
        ' The buttons are set the same way on both outcomes: cmdSubst(0) is enabled and
        ' cmdSubst(1) is disabled.
        cmdSubst(0).Enabled = True
        cmdSubst(1).Enabled = False
    End Sub

    Private Sub CRTPES1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CRTPES1.Erro

        Dim iRC As Short

        iRC = oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, OndeOcorreu, Tipo)

    End Sub

    ''' <summary>
    ''' Copies the person-type selection into the form's shared fields, or clears them all when
    ''' pModo is False, and then sets the PIS and RG inputs to match.
    ''' </summary>
    Private Sub CRTPES1_Resposta(ByVal pModo As Boolean) Handles CRTPES1.Resposta

        On Error GoTo Trata_Erro

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        If pModo Then

            sCodAgrupMatr = CRTPES1.CR_CodAgrupMatr
            sTipoPessoa = CRTPES1.CR_CodTipoPessoa
            fPessoaFisica = CRTPES1.CR_PessoaFisica
            fCadastroNormal = CRTPES1.CR_CadastroNormal

        Else

            sCodAgrupMatr = ""
            sTipoPessoa = ""
            fPessoaFisica = False
            fCadastroNormal = False

        End If

        ' When the person is not an individual, or the selection was cancelled, PIS and RG are
        ' cleared and locked, so stale values cannot be saved.
        If Not fPessoaFisica Then
            txePIS.Enabled = False
            txeRG.Enabled = False
            txePIS.Text = ""
            txeRG.Text = ""
        Else
            txePIS.Enabled = True
            txeRG.Enabled = True
            txePIS.SetFocus()
        End If

Sair:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Any error shows a message and then resumes at Sair, so the hourglass pointer is always reset.
Trata_Erro:

        Dim iRC As Short

        iRC = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Seleção Tipo Pessoa", 0)

        Resume Sair

    End Sub

    ''' <summary>
    ''' Prepares the form before any registration is chosen. It loads the edit masks, sets the
    ''' toolbar, locks the tabs and fills the branch list.
    ''' </summary>
    Private Sub Form_Load() Handles Me.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Top = 45
        Me.Left = 45
        lsUsrPrivInd = S_ZenbeTra.P_colUsrPrivInd
        ' A positive return from CR_fGetMascEdicao is treated as a failure, and the numbered
        ' message for that mask is shown. Loading still carries on.
        If CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", CgcMask, sFormat) > 0 Then CR77Lib.oErr.CR_Msg(30, MsgBoxStyle.Critical, "Crítica")
        If CR77Lib.oModObj.CR_fGetMascEdicao(5, "global", CeiMask, sFormat) > 0 Then CR77Lib.oErr.CR_Msg(31, MsgBoxStyle.Critical, "Crítica")
        If CR77Lib.oModObj.CR_fGetMascEdicao(6, "global", CpfMask, sFormat) > 0 Then CR77Lib.oErr.CR_Msg(32, MsgBoxStyle.Critical, "Crítica")
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        ' "CANCELA" sets the same toolbar layout again when no person is loaded, which returns the
        ' bar to this starting state.
        CRTBAR1.CR_SetBarra("1002202")
        SSTab1.Enabled = False
        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
        CR77LibLogin.SetaConexao(oPessoaDefic.BDConexao)
        oPessoaDefic.BDClasse = HSIS.BDClasse
        ' The candidate flag becomes 1 or 0 here and is later passed to the print form.
        iCandidato = IIf(HSIS.IndCandidato, 1, 0)
        With CRLibMatric.MATRIC
            .Candidato = iCandidato
            .Cadastro = CRSelMat80.crEnumTipoCadastro.Normal
            .Pessoa = CRSelMat80.crEnumTipoPessoa.Todas
        End With
        ' The MATRIC settings above must be in place before CR_fStartMATRIC binds the selector to
        ' CRMATR1.
        CRLibMatric.CR_fStartMATRIC(CRMATR1)
    End Sub

    ''' <summary>
    ''' Takes the person's photo from the webcam into the photo register, and shows it here.
    ''' </summary>
    Private Sub cmdFoto_Click() Handles cmdFoto.Click
        ' lCodPessoa is 0 until a registration has been chosen, so the photo capture is refused
        ' before that.
        If lCodPessoa = 0 Then
            VBLibrary.VB6Methods.MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If
        F77CadFoto.CR_iCodPessoa = lCodPessoa
        VBLibrary.VB6Methods.Load6(F77CadFoto)
        iCadFotoIndiv = 1
        ' Show(1) opens the webcam form modally. The lines below therefore reload CRFoto1 only
        ' after the capture form has closed.
        F77CaptaWebcam.Show(1, Nothing)
        CRFoto1.CR_iCodPessoa = lCodPessoa
        CRFoto1.CR_BuscaFoto()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by their Key. Keys not listed here do nothing.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
            Case "INCLUI"
                ' Inclusion needs the include privilege from the privilege list loaded in
                ' Form_Load. Without it the click is ignored.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivilIncluir, 0) Then Exit Sub
                CRMATR1.CR_Reset()
                sLimpaTela()
                iModoEdicao = 1
                frInclusao.Visible = True
                CRTBAR1.CR_SetBarra("2002102")
            Case "CANCELA"
                frInclusao.Visible = False
                iModoEdicao = 0
                ' Cancelling redisplays the loaded person if there is one. Otherwise it clears the
                ' screen and restores the initial toolbar.
                If lCodPessoa <> 0 Then
                    Exibe()
                Else
                    sLimpaTela()
                    CRTBAR1.CR_SetBarra("1002202")
                End If
            Case "SALVA"
                ' In a single-line If, every statement after Then is conditional, so the edit mode
                ' is reset and Exibe runs only when the save succeeds.
                If fSalvaTela() Then iModoEdicao = 0 : Exibe()
            Case "IMPRIME"
                With f76CadPessoalImp
                    .CR_CodPessoa = lCodPessoa
                    ' The print form gets 1 for an individual and 2 otherwise. The
                    ' normal-registration flag is mapped to 1 or 2 in the same way.
                    .CR_PesFisJur = IIf(fPessoaFisica, 1, 2)
                    .CR_PesFisCadastro = IIf(fCadastroNormal, 1, 2)
                    .CR_Candidato = iCandidato
                    .CR_NroFilial = iNroFilial
                    .CR_CodAgrupMatr = sCodAgrupMatr
                    .Show(0)
                End With
        End Select
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
    End Sub

    ''' <summary>
    ''' Writes the screen back into the personal register, field for field as sMostraTela reads
    ''' it, and records the audit trail of the changed fields.
    ''' </summary>
    Private Function fSalvaTela() As Boolean
        ' The function returns False unless it reaches the end. A nonzero CR_oRetorno or any
        ' runtime error leaves the default value in place.
        On Error GoTo Trata_Erro
        With S_ZenbeTra.oCadPes
            .CR_iPessoaFisica = fPessoaFisica
            .CR_EEMCodPessoa = lCodPessoa
            .CR_PESEndRua = txCampo(22).Text
            .CR_PESEndNumero = txCampo(23).Text
            .CR_PESEndComplem = txCampo(24).Text
            .CR_PESEndBairro = txCampo(58).Text
            .CR_PESEndCidade = txCampo(25).Text
            .CR_PESEndEstado = txCampo(26).Text
            .CR_PESEndCEP = txeCampo(6).Text
            .CR_PESTelefone = txCampo(27).Text
            .CR_PESRamal = txCampo(28).Text
            .CR_PESFax = txCampo(29).Text
            .CR_PESEmail = txCampo(59).Text
            .CR_PESEmailPessoal = txtEmailPessoal.Text
            .CR_PESLocalizacao = txCampo(60).Text
            .CR_PESTelComercial = txCampo(61).Text
            .CR_PESTelCelular = txCampo(62).Text
            .CR_PESTelCelularExtra = txCampo(63).Text
            .CR_PESESEndTpLogradouro = txCampo(72).Text
            .CR_PESESEndCodMunicipio = txeCampo(30).Text
            .CR_PESESExtPaisResidencia = txCampo(73).Text
            .CR_PESESExtDescLogradouro = txCampo(74).Text
            .CR_PESESExtNrLogradouro = txCampo(75).Text
            .CR_PESESExtComplemento = txCampo(76).Text
            .CR_PESESExtBairro = txCampo(77).Text
            .CR_PESESExtNomeCidade = txCampo(78).Text
            .CR_PESESExtCodPostal = txCampo(79).Text
            .CR_PESESResidExterior = chkOpc(15).Value
            .CR_PESUserID = txLoginPadrao.Text
            .CR_PESUserPwd = txUsrPwd.Text
            .CR_PESAdminPortalWeb = chkAdminPortal.Value
            .CR_PESAdminTrabConosco = chkAdminTrabConosco.Value
            .CR_PESAdminDASH = chkAdminDash.Value
            .CR_PESCEmergNome = txCampo(110).Text
            .CR_PESCEmergGrauParent = txCampo(111).Text
            .CR_PESCEmergTelefone = txCampo(112).Text
            If fPessoaFisica Then
                .CR_EEMNomeExtenso = txCampo(0).Text
                .CR_PESNomeReduzido = txCampo(1).Text
                ' Sex is stored as "0" when opOpc(1) is selected and as "1" otherwise.
                .CR_PFISexo = IIf(opOpc(1).Value, "0", "1")
                .CR_PFIDataNascimento = txeCampo(36).Text
                .CR_PFILocalNascimento = txCampo(91).Text
                .CR_PFIEstadoNascimento = txCampo(92).Text
                .CR_PFIESNascCodMunicipio = txeCampo(37).Text
                .CR_PFIESNascCodPaisNascto = txCampo(93).Text
                .CR_PFINomeMae = txCampo(96).Text
                .CR_PFIDINumero = txeCampo(38).Text
                .CR_PFIDIDataEmissao = txeCampo(39).Text
                .CR_PFIDIOrgaoEmissor = txCampo(94).Text
                .CR_PFIDIEstado = txCampo(95).Text
                .CR_pfiNomeSocial = txCampo(89).Text
                .CR_pfiCodSindCategProf = txCampo(90).Text
                .CR_PFIEstadoCivil = txCampo(4).Text
                .CR_PFINacionalidade = txCampo(5).Text
                .CR_PFIGrauInstrucao = txCampo(6).Text
                .CR_PFIProfissao = txCampo(7).Text
                .CR_PFINroRegProfissional = txCampo(9).Text
                .CR_PFIProfNomeConselho = txCampo(8).Text
                .CR_PFIProfSiglaConselho = txCampo(11).Text
                .CR_PFIProfRegiaoConselho = txCampo(10).Text
                .CR_PFIProfissaoMae = txCampo(17).Text
                .CR_PFINacionalMae = txCampo(18).Text
                .CR_PFINomePai = txCampo(19).Text
                .CR_PFIProfissaoPai = txCampo(20).Text
                .CR_PFINacionalPai = txCampo(21).Text
                .CR_PFIPISNumeroDigito = txeCampo(12).Text
                .CR_PFIPISDataCadastram = txeCampo(13).Text
                .CR_PFIPISCodBanco = txCampo(43).Text
                .CR_PFIPISDescrBanco = txCampo(44).Text
                .CR_PFICPFNumeroDigito = txeCampo(20).Text
                .CR_PFICTPSNumero = txCampo(45).Text
                .CR_PFICTPSSerie = txCampo(46).Text
                .CR_PFICTPSDataEmissao = txeCampo(14).Text
                .CR_PFICTPSEstado = txCampo(47).Text
                .CR_PFINroCartNacSaude = txCampo(66).Text
                .CR_PFINroRegIdentCivil = txeCampo(21).Text
                .CR_PFITENumero = txCampo(32).Text
                .CR_PFITEZona = txCampo(33).Text
                .CR_PFITESecao = txCampo(34).Text
                .CR_PFITEDataEmissao = txeCampo(9).Text
                .CR_PFITEEstado = txCampo(35).Text
                .CR_PFICMNumero = txCampo(36).Text
                .CR_PFICMEspecie = txCampo(37).Text
                .CR_PFICMCategoria = txCampo(38).Text
                .CR_PFICMTipoDispensa = txCampo(39).Text
                .CR_PFICMDataEmissao = txeCampo(10).Text
                .CR_PFICMEstado = txCampo(40).Text
                .CR_PFICNHNumero = txCampo(41).Text
                .CR_PFICNHCategoria = txCampo(42).Text
                .CR_PFICNHDataVencimento = txeCampo(11).Text
                .CR_PFIESCNHDtPrimHabilitacao = txeCampo(35).Text
                .CR_PFIESCNHEstadoEmissor = txCampo(86).Text
                .CR_PFIESRICOrgaoEmissor = txCampo(68).Text
                .CR_PFIESRICDtExpedicao = txeCampo(24).Text
                .CR_PFIESRNEOrgaoEmissor = txCampo(69).Text
                .CR_PFIESRNEDtExpedicao = txeCampo(25).Text
                .CR_PFIESOCDtExpedicao = txeCampo(26).Text
                .CR_PFIESOCDtValidade = txeCampo(27).Text
                .CR_PFIESCNHOrgaoEmissor = txCampo(70).Text
                .CR_PFIESCNHDtExpedicao = txeCampo(28).Text
                .CR_PFIESResidenciaPropria = chkOpc(4).Value
                .CR_PFIESRecursoFGTS = chkOpc(5).Value
                .CR_PFIESEstrDtNaturalizacao = txeCampo(29).Text
                .CR_PFIESEstrFilhosBr = chkOpc(6).Value
                .CR_PFIESDeficDeMotora = chkOpc(7).Value
                .CR_PFIESDeficDeVisual = chkOpc(8).Value
                .CR_PFIESDeficDeAuditiva = chkOpc(9).Value
                .CR_PFIESDeficReabilitado = chkOpc(10).Value
                .CR_PFIESDeficDeMental = chkOpc(11).Value
                .CR_PFIESDeficDeIntelectual = chkOpc(12).Value
                .CR_PFIESDeficObservacao = txCampo(71).Text
                ' Val reads digits only up to the first character it cannot parse. For example,
                ' "1.75" gives 1.75, "1,75" gives 1, and an empty box gives 0.
                .CR_PFIFisAltura = Val(txCampo(51).Text)
                .CR_PFIFisPeso = Val(txCampo(52).Text)
                .CR_PFIFisCorCabelo = txCampo(53).Text
                .CR_PFIFisCorOlhos = txCampo(54).Text
                .CR_PFIManequim = Val(txCampo(55).Text)
                .CR_PFINumeroCalcado = Val(txCampo(56).Text)
                .CR_PFITpFtrSangue = txCampo(57).Text
                .CR_PFIDataUltimaDoacao = txeCampo(19).Text
                .CR_PFIESDtIncFisMen = txeCampo(40).Text
                .CR_PFINroCamisa = Val(txCampo(64).Text)
                .CR_PFITipoDeficiencia = txCampo(65).Text
                .CR_PFIEstrangCartNro = txCampo(48).Text
                .CR_PFIEstrangRENro = txCampo(49).Text
                .CR_PFIDecreto = txCampo(50).Text
                .CR_PFINaturalizado = chkOpc(0).Value
                .CR_PFICasadoBrasil = chkOpc(1).Value
                .CR_PFIDataChegada = txeCampo(15).Text
                .CR_PFIVenctoVisto = txeCampo(16).Text
                .CR_PFIVenctoCTPS = txeCampo(17).Text
                .CR_PFIVenctoDI = txeCampo(18).Text
            Else
                ' A non-individual takes its names from txCampo(12) and txCampo(13) instead of
                ' txCampo(0) and txCampo(1). Only the company fields below are set in this branch.
                .CR_EEMNomeExtenso = txCampo(12).Text
                .CR_PESNomeReduzido = txCampo(13).Text
                .CR_PJUCGCCompleto = txeCampo(1).Text
                .CR_PJUCEINumero = txeCampo(2).Text
                .CR_PJUCPFNumeroDigito = txeCampo(3).Text
                .CR_PJUInscrEstadual = txeCampo(4).Text
                .CR_PJUInscrMunicipal = txeCampo(5).Text
                .CR_PJUEspecialidade = txCampo(14).Text
                .CR_PJUNomeContato = txCampo(15).Text
            End If
            ' The values set above are written in a single call. CR_oRetorno reports the outcome,
            ' and any nonzero value stops the save before the audit steps.
            .CR_EditaDadosPessoais()
            If .CR_oRetorno <> 0 Then Exit Function
        End With
        ' The changed-field trail is compared only for customizations CST0042 and CST0003, or when
        ' bDadosCadTrilha is set.
        If CR77LibLogin.HSIS.CustomID = "CST0042" Or CR77LibLogin.HSIS.CustomID = "CST0003" Or bDadosCadTrilha Then sComparaCamposCtrlTrilha()
        CR77Lib.oAudit.CR_Registra("Cadastro Básico/Edita/Matr: " & lMatricula)
        ' Reached only after a successful write and the audit entry, so the toolbar handler then
        ' leaves edit mode and redisplays.
        fSalvaTela = True
        Exit Function
Trata_Erro:
        ' The error is shown here, and the function returns False, so the caller stays in edit
        ' mode.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Gravação", 0)
    End Function

    Private Sub Form_Activate() Handles Me.Activate

        ' iUsaActivate is a one-shot flag: the photo is reloaded on the next activation only, and
        ' the flag is then cleared.
        If iUsaActivate = 1 Then
            If lCodPessoa <> 0 Then
                CRFoto1.CR_BuscaFoto()
            End If
            iUsaActivate = 0
        End If

    End Sub

    Private Sub VerificaAcessoPFLModulo(ByRef pCodPerfil As String)
        Dim sSql As String
        sSql = "SELECT Privilegio" &
                " FROM SIS_PERFIL_RECURSO " &
                " WHERE CodPerfil = '" & pCodPerfil & "'"
    End Sub

    ''' <summary>
    ''' Decides whether the form may close. Setting Cancel to -1 keeps it open. On Error Resume Next
    ''' lets each later check run even if one of them fails.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload

        On Error Resume Next

        Dim fSaiu As Boolean
        Dim iRC, iResp As Short

        ' While an inclusion with a generated registration is pending, the close is refused
        ' outright.
        If iModoEdicao = 1 Then
            If fMatriculaGerada Then
                iRC = oErr.CR_Msg(202, MsgBoxStyle.Information, "Crítica")
                Cancel = -1
                Exit Sub
            End If
        End If

        'Sair
        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crBtnSave) Then
            ' Style 36 combines the question icon with Yes/No buttons, and 6 is Yes. Answering Yes
            ' cancels the close and triggers a save instead.
            iResp = oErr.CR_Msg(1, 36, "Saída")
            If iResp = 6 Then
                Cancel = -1
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBtnSave)
            End If
        End If

        ' Each open child form is asked to unload and reports through fSaiu. A refusal cancels the
        ' close and brings that child to the front. The remaining children are still processed.
        If fCadFuncAberto Then
            CadFunc.CR_Unload(fSaiu)
            If Not fSaiu Then
                Cancel = -1
                iRC = oErr.CR_ExibeErros(687, "", MsgBoxStyle.Critical, "Aviso", 1)
                CadFunc.ZOrder(0)
            Else
                VBLibrary.VB6Methods.Unload6(CadFunc)
            End If
        End If

        If fCadExtAberto Then
            CadExt.CR_Unload(fSaiu)
            If Not fSaiu Then
                Cancel = -1
                iRC = oErr.CR_ExibeErros(687, "", MsgBoxStyle.Critical, "Aviso", 1)
                CadExt.ZOrder(0)
            Else
                VBLibrary.VB6Methods.Unload6(CadExt)
            End If

        End If

        If fCadDocAberto Then
            CObj(CadDoc).CR_Unload(fSaiu)
            If Not fSaiu Then
                Cancel = -1
                iRC = oErr.CR_ExibeErros(687, "", MsgBoxStyle.Critical, "Aviso", 1)
                CadDoc.ZOrder(0)
            Else
                VBLibrary.VB6Methods.Unload6(CadDoc)
            End If
        End If


        If fCadFoto Then
            F77CadFoto.CR_Unload(fSaiu)
            If Not fSaiu Then
                Cancel = -1
                iRC = oErr.CR_ExibeErros(687, "", MsgBoxStyle.Critical, "Aviso", 1)
                F77CadFoto.ZOrder(0)
            Else
                VBLibrary.VB6Methods.Unload6(F77CadFoto)
            End If
        End If


        If fCadCandAberto Then
            f76CadCandidatoNew.CR_Unload(fSaiu)
            If Not fSaiu Then
                Cancel = -1
                iRC = oErr.CR_ExibeErros(687, "", MsgBoxStyle.Critical, "Aviso", 1)
                f76CadCandidatoNew.ZOrder(0)
            Else
                VBLibrary.VB6Methods.Unload6(f76CadCandidatoNew)
            End If
        End If

        If fCadDependAberto Then
            f76CadDependEdita.CR_Unload(fSaiu)
            If Not fSaiu Then
                Cancel = -1
                iRC = oErr.CR_ExibeErros(687, "", MsgBoxStyle.Critical, "Aviso", 1)
                f76CadDependEdita.ZOrder(0)
            Else
                VBLibrary.VB6Methods.Unload6(f76CadDependEdita)
            End If
        End If

        If fCadAdmisAberto Then
            CadAdmis.CR_Unload(fSaiu)
            If Not fSaiu Then
                Cancel = -1
                iRC = oErr.CR_ExibeErros(687, "", MsgBoxStyle.Critical, "Aviso", 1)
                CadAdmis.ZOrder(0)
            Else
                VBLibrary.VB6Methods.Unload6(CadAdmis)
            End If
        End If


        If fCadPreferAberto Then
            CadPrefer.CR_Unload(fSaiu)
            If Not fSaiu Then
                Cancel = -1
                iRC = oErr.CR_ExibeErros(687, "", MsgBoxStyle.Critical, "Aviso", 1)
                CadPrefer.ZOrder(0)
            Else
                VBLibrary.VB6Methods.Unload6(CadPrefer)
            End If
        End If

        ' An open curriculum form always cancels the close. When it is not open, it is unloaded
        ' here.
        If I_CurriculoAberto Then

            Cancel = -1
            iRC = oErr.CR_ExibeErros(687, "", MsgBoxStyle.Critical, "Aviso", 1)
            f77CurriculoNovo.ZOrder(0)

        Else

            VBLibrary.VB6Methods.Unload6(f77CurriculoNovo)

        End If


        ' When admission approval is on and the candidate's status is 2 or 3, a reservation marked
        ' "X" is released through CR_fSetRegOcup, and the selector's reservation is cleared.
        If CR77Lib.I_AprovAdmissao = 1 Then
            'Remove reserva de vaga de emprego
            If S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 2 Or S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 3 Then
                If CRMATR1.CR_oReserva = "X" And S_ZenbeTra.oCadPes.CR_EEMCodPessoa <> 0 Then
                    iRC = CR77Lib.oModObj.CR_fSetRegOcup(S_ZenbeTra.oCadPes.CR_EEMCodPessoa, 2)
                    CRMATR1.CR_iReserva = ""
                End If
            End If
        End If


    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload

        On Error Resume Next

    End Sub

    Private Sub lstApar_Click() Handles lstApar.Click

        ' A nonzero ListCount is treated as True, so an empty list does nothing.
        If Me.lstApar.ListCount Then
            ' Keeps the text up to two characters before the hyphen. For example, "AB - Name" has
            ' its hyphen at position 4, so Left takes 2 characters and gives "AB". Text without a
            ' hyphen gives a negative length, which Left rejects with an error.
            sCodTipoApar = VB.Left(lstApar.Text, InStr(lstApar.Text, "-") - 2)
            cmdExcApar.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Index 0 approves the candidate and any other index rejects. Approval first links the
    ''' candidate to a requisition vacancy and checks the end-of-month block.
    ''' </summary>
    Private Sub opAprovacao_Click(ByRef Index As Short)

        Dim oSuperv As o77EstrutChefias
        oSuperv = New o77EstrutChefias
        Dim sParce As String = ""
        Dim iRC As Short

        Try

        If Index = 0 Then

            lNroRequisicao = 0
            lNroVaga = 0

            ' Fills the requisition, vacancy and process counters by reference. bRet is False when
            ' no selection process with a requisition is linked.
            bRet = CR77Lib.oModObj.CR_f77BuscaRequisicao(HSIS.CodEmpresa, lCodPessoa, lNroRequisicoes, lNroRequisicao, lNroVaga, lNroProcessos, sCodProcesso)

            If bRet = False Then
                If CR77Lib.I_UtilObrigReqPessoal = 1 Then
                    sMsg = "Não há Processo Seletivo com Requisição de Pessoal vinculado a este candidato."
                    VBLibrary.VB6Methods.MsgBox6(sMsg, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Crítica")
                    Exit Sub
                End If
            Else
                ' More than one admissible process is refused, because the vacancy cannot be
                ' chosen unambiguously.
                If lNroProcessos > 1 Then

                    sMsg = "Este candidato está vinculado em condições de admissão a mais de um processo seletivo com"
                    sMsg += " requisição de pessoal! Modifique a situação do candidato no processo seletivo"
                    sMsg += " para que reste apenas um processo seletivo em condições de admissão."
                    VBLibrary.VB6Methods.MsgBox6(sMsg, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Crítica")
                    Exit Sub

                Else

                    ' With exactly one requisition, the vacancy occupant is set directly, using
                    ' the admission date read for this person.
                    If lNroRequisicoes = 1 Then

                        bRet = CR77Lib.oModObj.CR_f77VagaQuadroVagasSetaOcupante(HSIS.CodEmpresa, lNroVaga, lCodPessoa, CR77Lib.oModObj.CR_fGetDtAdm(lCodPessoa), lNroRequisicao)

                    Else

                        lNroRequisicao = 0
                        lNroVaga = 0

                        VBLibrary.VB6Methods.MsgBox6("Escolha a seguir a Requisição/Vaga a ser associada ao novo Colaborador.",
                                vbCritical + vbOKOnly, "Seleção Requisição/Vaga")

                        ' With several requisitions, the user picks one through fCadRV. The
                        ' handler then returns right after setting the occupant, so the status
                        ' change and the later steps do not run on this path.
                        fCadRV.ExibeReqProcesso(True, sCodProcesso)

                        bRet = CR77Lib.oModObj.CR_f77VagaQuadroVagasSetaOcupante(HSIS.CodEmpresa, lNroVaga, lCodPessoa, CR77Lib.oModObj.CR_fGetDtAdm(lCodPessoa), lNroRequisicao)

                        Exit Sub

                    End If

                End If

            End If

        End If

        ' Parameter 1200 holds a count of business days. A value of 0 or a non-number turns the
        ' end-of-month block off.
        iRC = CR77Lib.oFAD.CR_fGetParamGEF(0, "", 0, 1200, sParce)

        If Val(sParce) > 0 Then
            Dim dDtString As Date
            ' The walk starts from the last day of the current month, built as day/month/year
            ' text.
            dDtString = CR77Lib.oLib.CR_fUltimoDiaMes(Month(Today), Year(Today)) & "/" & Month(Today) & "/" & Year(Today)

            While (Val(sParce) > 0)

                ' Only days other than Sunday (1) and Saturday (7) use up the count. The date
                ' still moves back one day on every pass.
                If Not VBLibrary.VB6Support.Weekday6(VBLibrary.VB6Methods.CDate6(dDtString), 1) = 1 And Not VBLibrary.VB6Support.Weekday6(VBLibrary.VB6Methods.CDate6(dDtString), 1) = 7 Then
                    sParce = Val(sParce) - 1
                End If

                dDtString = VBLibrary.VB6VariantMethods.DateAdd6("d", -1, dDtString)

            End While

            ' The loop ends one day before the Nth business day counted back from month end.
            ' Example: count 2 and a month whose 31st is a Friday. The 31st leaves 1, the 30th
            ' leaves 0, and the loop stops on the 29th. Admissions are then blocked on the 30th
            ' and 31st.
            If VBLibrary.VB6Methods.CDate6(dDtString) < Today Then
                VBLibrary.VB6Methods.MsgBox6("Admissões bloqueadas até o final do mês.", vbInformation, "AVISO")
                Exit Sub
            End If
        End If

        ' An unsaved edit blocks approval. Both options are cleared so that neither stays
        ' selected.
        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crBtnSave) Then
            iRC = oErr.CR_Msg(202, MsgBoxStyle.Critical, "Crítica")
            opAprovacao(0).Value = False
            opAprovacao(1).Value = False
            Exit Sub
        End If

        'Matricula
        If CR77Lib.I_AprovAdmissao = 1 Then
            ' Approval sets the candidate status to 0 and rejection sets it to 3. Each writes its
            ' own audit entry before CR_TrocaStatusAprov applies the change.
            If Index = 0 Then
                S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 0
                CR77Lib.oAudit.CR_Registra("Cadastro Pessoal/Dados Pessoais/Aprovação/Matr:" & lMatricula)
            Else
                S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 3
                CR77Lib.oAudit.CR_Registra("Cadastro Pessoal/Dados Pessoais/Reprovação/Matr:" & lMatricula)
            End If
            S_ZenbeTra.oCadPes.CR_EEMCodAgrupMatr = sCodAgrupMatr
            S_ZenbeTra.oCadPes.CR_TrocaStatusAprov()
            CRMATR1.CR_iReserva = ""
            CRMATR1.CR_Reset()
            frAprovacao.Visible = False
        End If

        ' Customization CST0085 looks up the candidate's supervisor with a connection that oSuperv
        ' opens for itself.
        Select Case HSIS.CustomID

            Case "CST0085"

                With oSuperv
                    CR77LibLogin.SetaConexao(.BDConexao)
                    .BDClasse = HSIS.BDClasse
                    lCodPessoaSuperv = .BuscaSupervisor(lCodPessoa)
                End With

                txtObsReprovacao.Text = ""

                'envia e-mail de notificação para o supervisor
                If CR77Lib.oModObj.CR_f77GetmteCandidato(lCodPessoa) = 3 Then
                    ' A stored status of 3 opens the rejection-note frame in front. Any other
                    ' status sends the notification e-mail to the supervisor straight away.
                    fraObsReprovacao.Visible = True
                    fraObsReprovacao.ZOrder(0)
                Else
                    Call CR77Email.CR_s77EnviaEmail(Me, lCodPessoaSuperv, lCodPessoa, 1, False, HSIS.CustomID, "")
                End If

        End Select

        Finally

        ' The supervisor lookup object is created on every click, so it is disposed here on every
        ' path, including the early exits.
        oSuperv.Dispose()
        oSuperv = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Any option change outside form loading marks the screen as edited by enabling Save and
    ''' Cancel.
    ''' </summary>
    Private Sub opOpc_Click(ByRef Index As Short)

        'Altera status dos botões
        If lfLoading = False Then

            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crBtnSave, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crBtnCancel, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)

            ' Selecting opOpc(4) clears and locks the last-donation date (txeCampo(19)), so
            ' fSalvaTela writes it as empty.
            If opOpc(4).Value Then
                txeCampo(19).Text = ""
                txeCampo(19).Enabled = False
            Else
                txeCampo(19).Enabled = True
                txeCampo(19).SetFocus()
            End If

            ' In the same way, opOpc(16) clears and locks txeCampo(40), the date that fSalvaTela
            ' saves as CR_PFIESDtIncFisMen.
            If opOpc(16).Value Then
                txeCampo(40).Text = ""
                txeCampo(40).Enabled = False
            Else
                txeCampo(40).Enabled = True
                txeCampo(40).SetFocus()
            End If

        End If

    End Sub

End Class
