Partial Class f77CadBasico
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Fills the form from the person record and related lookups. The photo is loaded first.
    ''' CR_BuscaDadosPessoais then fills S_ZenbeTra.oCadPes, and its properties are copied into the
    ''' controls. fSalvaTela writes the same object back from the same controls, so a control index
    ''' changed here must also change there. Any runtime error jumps to L2, which shows the error,
    ''' clears the screen with sLimpaTela and resumes at EXIT_PROC.
    ''' </summary>
    Private Sub sMostraTela()

        'preenche a tela com os dados da pessoa
        On Error GoTo L2

        ' sDtInicioSit, sDtFimSit and sSitFunc are only passed to the situation lookup near the
        ' end and are not shown on screen.
        Dim sSitPessoa As String, sDtInicioSit As String, sDtFimSit As String
        Dim objProg As CRCadPes80.CRPessoaAcesso
        Dim sSitFunc As String
        Dim sRacaCor As String
        Dim sCotaPNP As String, sCotaPNE As String

        ' The value of CR77Lib.I_AprovAdmissao that turns on the admission-approval flow.
        ' Form_QueryUnload and opAprovacao_Click compare against the same literal 1.
        Const PARM_APROV_ADMISSAO As Short = 1

        ' The result of CR_BuscaAcesso later replaces this reference, and it is set to Nothing at
        ' EXIT_PROC on every path.
        objProg = New CRCadPes80.CRPessoaAcesso
        sSitPessoa = ""
        sDtInicioSit = ""
        sRacaCor = ""
        sCotaPNP = ""
        sCotaPNE = ""

        ' The hourglass is reset at EXIT_PROC. Both the normal path and the error handler pass
        ' through that label.
        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' While lfLoading is True, opOpc_Click neither enables Save/Cancel nor moves focus.
        ' Setting option buttons below therefore does not mark the screen as edited. It returns to
        ' False only after a complete load.
        lfLoading = True

        ' The photo is fetched on its own, before the personal data, so it appears even if the
        ' data lookup fails.
        With CRFoto1
            .CR_iCodPessoa = lCodPessoa
            .CR_BuscaFoto()
        End With

        ' S_ZenbeTra.oCadPes is a shared object. The person type and code must be set before
        ' CR_BuscaDadosPessoais, which loads every CR_ property read below.
        With S_ZenbeTra.oCadPes
            .CR_iPessoaFisica = fPessoaFisica
            .CR_EEMCodPessoa = lCodPessoa
            .CR_EEMCustomID = CR77LibLogin.HSIS.CustomID
            .CR_BuscaDadosPessoais()

            ' A true CR_oRetorno skips all filling and leaves the previous contents on screen.
            ' fSalvaTela also treats a nonzero CR_oRetorno as a failed call.
            If .CR_oRetorno Then
                GoTo EXIT_PROC
            End If

            'verificar se a pessoa já está cadastrada em tb_funcionario
            ' e se reserva está igual a X
            If CR77Lib.I_AprovAdmissao = PARM_APROV_ADMISSAO Then
                ' Candidates with status 2 or 3 reserve their vacancy. If the reservation mark is
                ' already "X", message 748 asks a Yes/No question (style 36), and Yes abandons the
                ' load. On No, or with no mark, CR_fSetRegOcup is called with 1 and the mark is
                ' set. Form_QueryUnload undoes this with CR_fSetRegOcup(…, 2) and clears the mark.
                If S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 2 Or S_ZenbeTra.oCadPes.CR_EEMCandidatoEspecif = 3 Then
                    If CRMATR1.CR_oReserva = "X" Then
                        If CR77Lib.oErr.CR_Msg(748, 36, "Crítica") = vbYes Then
                            GoTo EXIT_PROC
                        End If
                    End If
                    'atualiza reserva da vaga para o Candidato
                    Dim nReturn As Short = CR77Lib.oModObj.CR_fSetRegOcup(lCodPessoa, 1)
                    CRMATR1.CR_iReserva = "X"
                End If
            End If

            ' Maps candidate status to the chkAcColab group: 0 selects index 0, 2 selects 1 and 3
            ' selects 2. Any other status leaves the group as it was. Further down, the approval
            ' frame appears only for index 1.
            If CR77Lib.I_AprovAdmissao = PARM_APROV_ADMISSAO Then
                If .CR_EEMCandidatoEspecif = 0 Then
                    chkAcColab(0).Value = True
                ElseIf .CR_EEMCandidatoEspecif = 2 Then
                    chkAcColab(1).Value = True
                ElseIf .CR_EEMCandidatoEspecif = 3 Then
                    chkAcColab(2).Value = True
                End If
            End If

            ' Fills the form-level mobility variables. They reach the screen later, only for a
            ' natural person and under this same customer check.
            If CR77LibLogin.HSIS.CustomID = "CST0003" Then
                CR77Lib.oModObj.CR_f77MobilityBusca(lCodPessoa, iMobilityId, dtMobilityInicio, dtMobilityFinal, sMobilityJob, sMobilityPrograma, sMobilityHome, dtMobilityProgr1, dtMobilityProgr2, sMobilityEmailHome, sMobilityGpid, sMobilitySapid, sMobilityEscaninho)
            End If

            ' The portal and PontoWeb flags are read only when the checkbox is visible. Otherwise
            ' both checkboxes keep their earlier values.
            If chkAcessaPontoWeb.Visible = True Then
                CR77Lib.oModObj.CR_f77PontoWebBusca(lCodPessoa, iAcessaPortal, iAcessaPontoWeb)
                chkAcessaPortal.Value = iAcessaPortal
                chkAcessaPontoWeb.Value = iAcessaPontoWeb
            End If

            ' fSalvaTela runs sComparaCamposCtrlTrilha under exactly this condition, so the two
            ' calls stay paired. This one runs before the controls are refilled.
            If CR77LibLogin.HSIS.CustomID = "CST0042" Or CR77LibLogin.HSIS.CustomID = "CST0003" Or bDadosCadTrilha Then
                'inclui autonomia em todos os campos que alimentam tabela de trilha
                sSalvaCamposCtrlTrilha()
            End If

            ' Fills S_ZenbeTra.PtoMovel from the freshly loaded record. Only the e-mail comes from
            ' a separate lookup by person and company.
            If CR77LibLogin.HSIS.CustomID = "CST0003" Then
                With S_ZenbeTra.PtoMovel
                    .Name = S_ZenbeTra.oCadPes.CR_EEMNomeExtenso
                    .CPF = S_ZenbeTra.oCadPes.CR_PFICPFNumeroDigito
                    .PIS = S_ZenbeTra.oCadPes.CR_PFIPISNumeroDigito
                    .Cell = S_ZenbeTra.oCadPes.CR_PESTelCelular
                    .Email = CR77Lib.oModObj.CR_f77BuscaEmailBRASAFEN(lCodPessoa, CR77LibLogin.HSIS.CodEmpresa)
                    .State = S_ZenbeTra.oCadPes.CR_PESEndEstado
                End With
            End If

            ' Address and contact fields apply to both natural and legal persons. fSalvaTela
            ' writes them back from the same control indexes.
            txCampo(22).Text = .CR_PESEndRua
            txCampo(23).Text = .CR_PESEndNumero
            txCampo(24).Text = .CR_PESEndComplem
            txCampo(58).Text = .CR_PESEndBairro
            txCampo(25).Text = .CR_PESEndCidade
            txCampo(26).Text = .CR_PESEndEstado
            txeCampo(6).Text = .CR_PESEndCEP
            txCampo(27).Text = .CR_PESTelefone
            txCampo(28).Text = .CR_PESRamal
            txCampo(29).Text = .CR_PESFax
            txCampo(59).Text = .CR_PESEmail
            txtEmailPessoal.Text = .CR_PESEmailPessoal
            txCampo(60).Text = .CR_PESLocalizacao
            txCampo(61).Text = .CR_PESTelComercial
            txCampo(62).Text = .CR_PESTelCelular
            txCampo(63).Text = .CR_PESTelCelularExtra

            'Tipo de Logradouro
            txCampo(72).Text = .CR_PESESEndTpLogradouro
            ' The label shows the description of the code now in field 72, looked up in the
            ' "TPLOGRAD" characteristic table. The same CR_fGetDescrCarac pattern fills the
            ' country, race/colour and situation captions.
            lblTxCampo72.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TPLOGRAD", txCampo(72).Text)
            txeCampo(30).Text = .CR_PESESEndCodMunicipio

            'Endereco do Exterior
            txCampo(73).Text = .CR_PESESExtPaisResidencia
            txCampo(74).Text = .CR_PESESExtDescLogradouro
            txCampo(75).Text = .CR_PESESExtNrLogradouro
            txCampo(76).Text = .CR_PESESExtComplemento
            txCampo(77).Text = .CR_PESESExtBairro
            txCampo(78).Text = .CR_PESESExtNomeCidade
            txCampo(79).Text = .CR_PESESExtCodPostal
            chkOpc(15).Value = .CR_PESESResidExterior

            ' CR_BuscaAcesso may return Nothing. The password-expiry block and the
            ' vacancy-approval checkboxes both test for that before using it.
            objProg = .CR_BuscaAcesso(lCodPessoa)

            'usr e prog
            SSTab1.TabEnabled(8) = (fPessoaFisica = True And CR77LibLogin.HSIS.UsrNivel = 0 And iCandidato <> 1)
            ' An "OPERADOR" login shows the user ID in the standard-login field and blanks both
            ' the password box and sSenha. Any other login shows the stored ID and password, and
            ' sSenha keeps the loaded password.
            If .CR_PESLogin = "OPERADOR" Then
                optLogin(1).Value = True
                txLoginPadrao.Text = .CR_PESUserID
                txUsrPwd.Text = ""
                sSenha = ""
            Else
                optLogin(0).Value = True
                txUsrID.Text = .CR_PESUserID
                sSenha = .CR_PESUserPwd
                txUsrPwd.Text = .CR_PESUserPwd
                ' With no access record the defaults are no expiry, an empty term and no forced
                ' change at next access.
                If objProg Is Nothing Then
                    chkValidadeSenha.Value = 1
                    txPrazoValidadeSenha.Text = ""
                    chkTrocaProxAcesso.Value = 0
                Else
                    If objProg.TipoValidade = 1 Then 'Senha sem validade
                        chkValidadeSenha.Value = 1
                        txPrazoValidadeSenha.Text = ""

                    Else
                        chkValidadeSenha.Value = 0
                        ' Any TipoValidade other than 1 shows the expiry term as text and clears
                        ' the no-expiry box.
                        txPrazoValidadeSenha.Text = CStr(objProg.PrazoValidade)
                    End If
                    chkTrocaProxAcesso.Value = objProg.TrocaSenhaProximoAcesso
                End If
            End If

            'Acessos
            chkAdminPortal.Value = .CR_PESAdminPortalWeb
            chkAdminTrabConosco.Value = .CR_PESAdminTrabConosco
            chkAdminDash.Value = .CR_PESAdminDASH

            If Not IsNothing(objProg) Then
                chkAprovaVaga1.Value = objProg.AprovaVaga
                chkAprovaAQ.Value = objProg.AprovaAumentoQuadro
            End If

            ' CR_PESOrdenador packs two flags: 1 checks chkOrdenador and 2 checks
            ' chkSolicitaRescisao. For example, 3 is 1 + 2 and checks both. A value outside 0 to 3
            ' leaves both checkboxes as they were.
            Select Case .CR_PESOrdenador
                Case 0
                    chkOrdenador.Value = 0
                    chkSolicitaRescisao.Value = 0
                Case 1
                    chkOrdenador.Value = 1
                    chkSolicitaRescisao.Value = 0
                Case 2
                    chkOrdenador.Value = 0
                    chkSolicitaRescisao.Value = 1
                Case 3
                    chkOrdenador.Value = 1
                    chkSolicitaRescisao.Value = 1
            End Select

            ' Legal persons fill the name, registration and contact controls. Natural persons fill
            ' the Else branch with their own set of indexes.
            If fPessoaFisica = False Then
                txCampo(12).Text = .CR_EEMNomeExtenso
                txCampo(13).Text = .CR_PESNomeReduzido
                txeCampo(1).Text = .CR_PJUCGCCompleto
                txeCampo(2).Text = .CR_PJUCEINumero
                txeCampo(3).Text = .CR_PJUCPFNumeroDigito
                txeCampo(4).Text = .CR_PJUInscrEstadual
                txeCampo(5).Text = .CR_PJUInscrMunicipal
                txCampo(14).Text = .CR_PJUEspecialidade
                lblEsp.Caption = .CR_PJUDenomEspecialidade
                txCampo(15).Text = .CR_PJUNomeContato
                ' Legal-person type 1 selects opOpc(6). Every other value selects opOpc(7).
                If .CR_PJUTipoPJuridica = 1 Then
                    opOpc(6).Value = True
                Else
                    opOpc(7).Value = True
                End If

                ' For customer CST0192 a legal person's record also fills birth, mother's name and
                ' identity data, into controls 36 to 39 and 91 to 96.
                If CR77LibLogin.HSIS.CustomID = "CST0192" Then
                    txeCampo(36).Text = .CR_PFIDataNascimento
                    txCampo(91).Text = .CR_PFILocalNascimento
                    txCampo(92).Text = .CR_PFIEstadoNascimento
                    txeCampo(37).Text = .CR_PFIESNascCodMunicipio
                    txCampo(93).Text = .CR_PFIESNascCodPaisNascto
                    txCampo(96).Text = .CR_PFINomeMae
                    txeCampo(38).Text = .CR_PFIDINumero
                    txeCampo(39).Text = .CR_PFIDIDataEmissao
                    txCampo(94).Text = .CR_PFIDIOrgaoEmissor
                    txCampo(95).Text = .CR_PFIDIEstado

                End If

            Else
                txCampo(0).Text = .CR_EEMNomeExtenso
                txCampo(1).Text = .CR_PESNomeReduzido
                txCampo(89).Text = .CR_pfiNomeSocial

                txCampo(90).Text = .CR_pfiCodSindCategProf
                ' The caption shows the union name for the category code just shown in field 90.
                lblSindicato.Caption = CR77Lib.oModObj.CR_fGetNomeSindicato(.CR_pfiCodSindCategProf)

                txeCampo(0).Text = .CR_PFIDataNascimento
                txCampo(2).Text = .CR_PFILocalNascimento
                txCampo(3).Text = .CR_PFIEstadoNascimento
                txCampo(4).Text = .CR_PFIEstadoCivil
                txCampo(5).Text = .CR_PFINacionalidade
                txCampo(6).Text = .CR_PFIGrauInstrucao
                txeCampo(23).Text = .CR_PFIESNascCodMunicipio
                txCampo(67).Text = .CR_PFIESNascCodPaisNascto
                lblEstCiv.Caption = .CR_PFIDenomEstCiv
                lblNacion.Caption = .CR_PFIDenomNacion
                lblPaisRFB.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TBPAISES", txCampo(67).Text)
                lblGrauInstr.Caption = .CR_PFIDenomGInstr
                ' Sex "0" selects opOpc(1), and any other value, even empty, selects opOpc(0).
                ' fSalvaTela writes back "0" when opOpc(1) is set and "1" otherwise.
                If .CR_PFISexo = "0" Then
                    opOpc(1).Value = True
                Else
                    opOpc(0).Value = True
                End If
                txCampo(7).Text = .CR_PFIProfissao
                txCampo(9).Text = .CR_PFINroRegProfissional
                txCampo(8).Text = .CR_PFIProfNomeConselho
                txCampo(11).Text = .CR_PFIProfSiglaConselho
                txCampo(10).Text = .CR_PFIProfRegiaoConselho
                txCampo(16).Text = .CR_PFINomeMae
                txCampo(17).Text = .CR_PFIProfissaoMae
                txCampo(18).Text = .CR_PFINacionalMae
                txCampo(19).Text = .CR_PFINomePai
                txCampo(20).Text = .CR_PFIProfissaoPai
                txCampo(21).Text = .CR_PFINacionalPai
                lblNacMae.Caption = .CR_PFIDenomNacMae
                lblNacPai.Caption = .CR_PFIDenomNacPai

                ' Emergency-contact fields are filled only when bContatoEmerg is set. Otherwise
                ' they keep their earlier text.
                If bContatoEmerg Then
                    txCampo(110).Text = .CR_PESCEmergNome
                    txCampo(111).Text = .CR_PESCEmergGrauParent
                    txCampo(112).Text = .CR_PESCEmergTelefone
                End If

                txeCampo(7).Text = .CR_PFIDINumero
                txeCampo(8).Text = .CR_PFIDIDataEmissao
                txCampo(30).Text = .CR_PFIDIOrgaoEmissor
                txCampo(31).Text = .CR_PFIDIEstado
                txeCampo(12).Text = .CR_PFIPISNumeroDigito
                txeCampo(13).Text = .CR_PFIPISDataCadastram
                txCampo(43).Text = .CR_PFIPISCodBanco
                txCampo(44).Text = .CR_PFIPISDescrBanco
                txeCampo(20).Text = .CR_PFICPFNumeroDigito
                txCampo(45).Text = .CR_PFICTPSNumero
                txCampo(46).Text = .CR_PFICTPSSerie
                txeCampo(14).Text = .CR_PFICTPSDataEmissao
                txCampo(47).Text = .CR_PFICTPSEstado
                txCampo(66).Text = .CR_PFINroCartNacSaude
                txeCampo(21).Text = .CR_PFINroRegIdentCivil
                txCampo(32).Text = .CR_PFITENumero
                txCampo(33).Text = .CR_PFITEZona
                txCampo(34).Text = .CR_PFITESecao
                txeCampo(9).Text = .CR_PFITEDataEmissao
                txCampo(35).Text = .CR_PFITEEstado
                txCampo(36).Text = .CR_PFICMNumero
                txCampo(37).Text = .CR_PFICMEspecie
                txCampo(38).Text = .CR_PFICMCategoria
                txCampo(39).Text = .CR_PFICMTipoDispensa
                txeCampo(10).Text = .CR_PFICMDataEmissao
                txCampo(40).Text = .CR_PFICMEstado
                txCampo(41).Text = .CR_PFICNHNumero
                txCampo(42).Text = .CR_PFICNHCategoria
                txeCampo(11).Text = .CR_PFICNHDataVencimento
                txeCampo(35).Text = .CR_PFIESCNHDtPrimHabilitacao
                txCampo(86).Text = .CR_PFIESCNHEstadoEmissor
                ' Stored values 0 to 12 select the combo item with the same index. Any other value
                ' leaves the current selection.
                Select Case .CR_PFIESEstrClassifCond
                    Case 0
                        cbESClassTrabEstrangeiro.ListIndex = 0
                    Case 1
                        cbESClassTrabEstrangeiro.ListIndex = 1
                    Case 2
                        cbESClassTrabEstrangeiro.ListIndex = 2
                    Case 3
                        cbESClassTrabEstrangeiro.ListIndex = 3
                    Case 4
                        cbESClassTrabEstrangeiro.ListIndex = 4
                    Case 5
                        cbESClassTrabEstrangeiro.ListIndex = 5
                    Case 6
                        cbESClassTrabEstrangeiro.ListIndex = 6
                    Case 7
                        cbESClassTrabEstrangeiro.ListIndex = 7
                    Case 8
                        cbESClassTrabEstrangeiro.ListIndex = 8
                    Case 9
                        cbESClassTrabEstrangeiro.ListIndex = 9
                    Case 10
                        cbESClassTrabEstrangeiro.ListIndex = 10
                    Case 11
                        cbESClassTrabEstrangeiro.ListIndex = 11
                    Case 12
                        cbESClassTrabEstrangeiro.ListIndex = 12
                End Select

                txCampo(68).Text = .CR_PFIESRICOrgaoEmissor
                txeCampo(24).Text = .CR_PFIESRICDtExpedicao
                txCampo(69).Text = .CR_PFIESRNEOrgaoEmissor
                txeCampo(25).Text = .CR_PFIESRNEDtExpedicao
                txeCampo(26).Text = .CR_PFIESOCDtExpedicao
                txeCampo(27).Text = .CR_PFIESOCDtValidade
                txCampo(70).Text = .CR_PFIESCNHOrgaoEmissor
                txeCampo(28).Text = .CR_PFIESCNHDtExpedicao
                chkOpc(4).Value = .CR_PFIESResidenciaPropria
                chkOpc(5).Value = .CR_PFIESRecursoFGTS
                txeCampo(29).Text = .CR_PFIESEstrDtNaturalizacao
                chkOpc(6).Value = .CR_PFIESEstrFilhosBr
                chkOpc(7).Value = .CR_PFIESDeficDeMotora
                chkOpc(8).Value = .CR_PFIESDeficDeVisual
                chkOpc(9).Value = .CR_PFIESDeficDeAuditiva
                chkOpc(10).Value = .CR_PFIESDeficReabilitado
                chkOpc(11).Value = .CR_PFIESDeficDeMental
                chkOpc(12).Value = .CR_PFIESDeficDeIntelectual
                txCampo(71).Text = .CR_PFIESDeficObservacao
                ' Numeric measurements are shown through CStr. fSalvaTela reads them back with
                ' Val, so non-numeric text saves as 0.
                txCampo(51).Text = CStr(.CR_PFIFisAltura)
                txCampo(52).Text = CStr(.CR_PFIFisPeso)
                txCampo(53).Text = .CR_PFIFisCorCabelo
                txCampo(54).Text = .CR_PFIFisCorOlhos
                txCampo(55).Text = CStr(.CR_PFIManequim)
                txCampo(56).Text = CStr(.CR_PFINumeroCalcado)
                txCampo(57).Text = .CR_PFITpFtrSangue
                ' Value 0 selects opOpc(4). Any other value selects opOpc(5) and shows the last
                ' donation date.
                If .CR_PFIDoador = 0 Then
                    opOpc(4).Value = True
                Else
                    opOpc(5).Value = True
                End If

                ' Repeats what opOpc_Click does, because that handler skips its work while
                ' lfLoading is True. Field 19 is emptied and disabled when opOpc(4) is set.
                If opOpc(4).Value Then
                    txeCampo(19).Text = ""
                    txeCampo(19).Enabled = False
                Else
                    txeCampo(19).Enabled = True
                    txeCampo(19).Text = .CR_PFIDataUltimaDoacao
                End If
                ' Works like the donation pair: 0 selects opOpc(16) and leaves field 40 empty and
                ' disabled, and any other value selects opOpc(17) and shows the stored date.
                If .CR_PFIESIncFisMen = 0 Then
                    opOpc(16).Value = True
                Else
                    opOpc(17).Value = True
                End If

                If opOpc(16).Value Then
                    txeCampo(40).Text = ""
                    txeCampo(40).Enabled = False
                Else
                    txeCampo(40).Enabled = True
                    txeCampo(40).Text = .CR_PFIESDtIncFisMen
                End If

                ' CR_PFIDeficFisico encodes a checkbox and one of three options. 5, 6 and 7 check
                ' chkOpc(2) and select opOpc 8, 9 or 10. 1 checks it with no option. 2, 3 and 4
                ' leave it unchecked with option 8, 9 or 10. 0 clears everything. For example, 6
                ' checks chkOpc(2) and selects opOpc(9). Other values change nothing.
                If .CR_PFIDeficFisico = 5 Then
                    chkOpc(2).Value = 1
                    opOpc(8).Value = True
                ElseIf .CR_PFIDeficFisico = 6 Then
                    chkOpc(2).Value = 1
                    opOpc(9).Value = True
                ElseIf .CR_PFIDeficFisico = 7 Then
                    chkOpc(2).Value = 1
                    opOpc(10).Value = True
                ElseIf .CR_PFIDeficFisico = 1 Then
                    chkOpc(2).Value = 1
                    opOpc(8).Value = False
                    opOpc(9).Value = False
                    opOpc(10).Value = False
                ElseIf .CR_PFIDeficFisico = 2 Then
                    chkOpc(2).Value = 0
                    opOpc(8).Value = True
                ElseIf .CR_PFIDeficFisico = 3 Then
                    chkOpc(2).Value = 0
                    opOpc(9).Value = True
                ElseIf .CR_PFIDeficFisico = 4 Then
                    chkOpc(2).Value = 0
                    opOpc(10).Value = True
                ElseIf .CR_PFIDeficFisico = 0 Then
                    chkOpc(2).Value = 0
                    opOpc(8).Value = False
                    opOpc(9).Value = False
                    opOpc(10).Value = False
                End If
                txCampo(64).Text = CStr(.CR_PFINroCamisa)
                ' Only value 1 checks the box. Any other value clears it.
                If .CR_PFIFumante = 1 Then
                    chkOpc(3).Value = 1
                Else
                    chkOpc(3).Value = 0
                End If
                txCampo(65).Text = .CR_PFITipoDeficiencia
                lblTipoDefic.Caption = .CR_PFIDenomTipoDefic
                ' With chkOpc(2) unchecked, the deficiency type, its caption and lstApar are
                ' cleared and disabled. This drops values loaded just above.
                If chkOpc(2).Value = 1 Then
                    cmdPlist(CPLST.dmTpDeficiencia).Enabled = True
                    txCampo(65).Enabled = True
                    frApoioDefic.Enabled = True
                Else
                    txCampo(65).Text = ""
                    lblTipoDefic.Caption = ""
                    lstApar.Clear()
                    cmdPlist(CPLST.dmTpDeficiencia).Enabled = False
                    txCampo(65).Enabled = False
                    frApoioDefic.Enabled = False
                End If
                'Cedula/Identidade
                sExibeApar()

                txCampo(48).Text = .CR_PFIEstrangCartNro
                txCampo(49).Text = .CR_PFIEstrangRENro
                txCampo(50).Text = .CR_PFIDecreto
                chkOpc(0).Value = .CR_PFINaturalizado
                chkOpc(1).Value = .CR_PFICasadoBrasil
                ' Visa type 1 selects opOpc(2). Every other value selects opOpc(3).
                If .CR_PFITipoVisto = 1 Then
                    opOpc(2).Value = True
                Else
                    opOpc(3).Value = True
                End If
                txeCampo(15).Text = .CR_PFIDataChegada
                txeCampo(16).Text = .CR_PFIVenctoVisto
                txeCampo(17).Text = .CR_PFIVenctoCTPS
                txeCampo(18).Text = .CR_PFIVenctoDI

                ' Race/colour is read by a separate call for customer CST0139 only. Its caption is
                ' looked up in the "RACACOR" table.
                If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                    'raça e cor
                    CR77Lib.oModObj.CR_f77RacaCorBusca(lCodPessoa, sRacaCor)
                    txCampo(88).Text = sRacaCor
                    lblRacaCor.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("RACACOR", sRacaCor)

                End If

                'Deficiências Autorizadas
                CR77Lib.oModObj.CR_f77CotaPNPBusca(lCodPessoa, sCotaPNP)

                ' A quota value of "0" or empty selects the first option of each pair, opOpc(12)
                ' or opOpc(14). Any other text selects the second.
                If sCotaPNP = "0" Or sCotaPNP = "" Then
                    opOpc(12).Value = True
                Else
                    opOpc(13).Value = True
                End If

                CR77Lib.oModObj.CR_f77CotaPNEBusca(lCodPessoa, sCotaPNE)

                If sCotaPNE = "0" Or sCotaPNE = "" Then
                    opOpc(14).Value = True
                Else
                    opOpc(15).Value = True
                End If

                If CR77LibLogin.HSIS.CustomID = "CST0003" Then

                    ' iMobilityId 1 checks chkOpc(13) and 2 checks chkOpc(14). Those two branches
                    ' do not clear the other box. Any other value clears both.
                    If iMobilityId = 1 Then
                        chkOpc(13).Value = 1
                    Else
                        If iMobilityId = 2 Then
                            chkOpc(14).Value = 1
                        Else
                            chkOpc(13).Value = 0
                            chkOpc(14).Value = 0
                        End If
                    End If

                    ' These variables were filled by CR_f77MobilityBusca at the top under the same
                    ' customer check, so they hold this person's data here.
                    txeCampo(31).Text = dtMobilityInicio
                    txeCampo(32).Text = dtMobilityFinal
                    txCampo(80).Text = sMobilityJob
                    txCampo(81).Text = sMobilityPrograma
                    txCampo(82).Text = sMobilityHome
                    txeCampo(33).Text = dtMobilityProgr1
                    txeCampo(34).Text = dtMobilityProgr2
                    txCampo(83).Text = sMobilityEmailHome
                    txCampo(84).Text = sMobilityGpid
                    txCampo(85).Text = sMobilitySapid
                    txCampo(87).Text = sMobilityEscaninho
                End If


                If CR77LibLogin.HSIS.CustomID = "CST0034" Then

                    ' For customer CST0034, fBuscaCadOrcang is called at this point with no
                    ' arguments.
                    fBuscaCadOrcang()
                End If

                If CR77LibLogin.HSIS.CustomID = "CST0097" Then
                    ' For customer CST0097, field 22 takes the text returned by
                    ' CR_f77BuscaEstabilidadePCD for this person.
                    txeCampo(22).Text = CR77Lib.oModObj.CR_f77BuscaEstabilidadePCD(lCodPessoa)
                End If

                ' "1" and "2" select opTmpResid 0 and 1. Anything else, empty included, clears all
                ' three options, so opTmpResid(2) is never selected here.
                If .CR_PFIESEstrTmpResid = "1" Then  'Cidadão permanente
                    opTmpResid(0).Value = True
                ElseIf .CR_PFIESEstrTmpResid = "2" Then  'Cidadão temporário
                    opTmpResid(1).Value = True
                Else
                    opTmpResid(0).Value = False
                    opTmpResid(1).Value = False
                    opTmpResid(2).Value = False
                End If


            End If

        End With

        ' Panel 5 is cleared first, so candidates (iCandidato other than 0) end with an empty
        ' situation.
        stBar.Panels(5).Text = ""
        ' A natural person first gets the last situation. Unless it trims to "03", it is replaced
        ' by the situation for a period that starts and ends today. A legal person keeps the last
        ' situation only.
        If iCandidato = 0 Then
            If fPessoaFisica = True Then
                sSitPessoa = CR77Lib.oModObj.CR_fGetUltSitPessoa(lCodPessoa)
                If Trim(sSitPessoa) <> "03" Then
                    ' Today's date, formatted dd/mm/yyyy, is passed as both start and end of the
                    ' period.
                    sSitPessoa = CR77Lib.oModObj.CR_f77GetSitPessoa(lCodPessoa, VBLibrary.VB6Methods.Format6(Today, "dd/mm/yyyy", 0, 0), VBLibrary.VB6Methods.Format6(Today, "dd/mm/yyyy", 0, 0), _
                                                                sDtInicioSit, sDtFimSit, sSitFunc)
                End If
            Else
                sSitPessoa = CR77Lib.oModObj.CR_fGetUltSitPessoa(lCodPessoa)
            End If

            ' An empty situation code shows "Situação: ??" instead of a description.
            If sSitPessoa <> "" Then
                stBar.Panels(5).Text = "Situação: " & CR77Lib.oModObj.CR_fGetDescrCarac("SITUACAO", sSitPessoa)
            Else
                stBar.Panels(5).Text = "Situação: ??"
            End If
        End If

        ' The password fields now hold the stored values, so no change is pending.
        AlterouSenha = False

        cmdFoto.Enabled = True
        stBar.Panels(1).Text = "Edição"
        SSTab1.Enabled = True
        ' Sets the toolbar layout for a loaded record. Form_Load, and CANCELA with no person, use
        ' "1002202" instead.
        CRTBAR1.CR_SetBarra("1002201")

        ' The approval frame shows only for chkAcColab(1), with both options cleared so that no
        ' choice starts selected. Users whose level is not 0 and who lack I_fAprovAdm never see
        ' it.
        If CR77Lib.I_AprovAdmissao = PARM_APROV_ADMISSAO Then
            If chkAcColab(0).Value Then
                frAprovacao.Visible = False
            ElseIf chkAcColab(1).Value Then
                frAprovacao.Visible = True
                opAprovacao(0).Value = False
                opAprovacao(1).Value = False
            Else
                frAprovacao.Visible = False
            End If
            If CR77LibLogin.HSIS.UsrNivel <> 0 And Not CR77Lib.I_fAprovAdm Then
                frAprovacao.Visible = False
            End If
        End If

        ' A candidate's data, admission and résumé take the places of the functional data and the
        ' dependents, which serve the other groups chkAcColab picks; preferences are CST0003's.
        cmdDadosCandidato.Visible = (iCandidato = 1)
        cmdAdmissao.Visible = (iCandidato = 1)
        cmdCurriculo.Visible = (iCandidato = 1)
        cmdDadosFuncionais.Visible = (iCandidato <> 1)
        cmdDependentes.Visible = (iCandidato <> 1)
        cmdPreferencias.Visible = (CR77LibLogin.HSIS.CustomID = "CST0003")
        ' Every sub-window button is enabled whatever its visibility, because a person is now
        ' loaded.
        cmdDadosFuncionais.Enabled = True
        cmdDadosCandidato.Enabled = True
        cmdExtensao.Enabled = True
        cmdDependentes.Enabled = True
        cmdAdmissao.Enabled = True
        cmdDocumentos.Enabled = True
        cmdCurriculo.Enabled = True

        ' Reached only after a full load. The early jumps to EXIT_PROC and the error path skip it.
        lfLoading = False

' The shared exit for success, for early returns and for the error handler.
EXIT_PROC:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        objProg = Nothing

        Exit Sub
L2:
        ' Style 16 shows a critical message. sLimpaTela then empties the form so that no partial
        ' data stays, and Resume EXIT_PROC clears the error state before cleanup.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        sLimpaTela()
        Resume EXIT_PROC
        Resume

    End Sub

End Class
