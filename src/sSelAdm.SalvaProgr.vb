' Admits a candidate from a pre-registration record as a new person, inside a database transaction
' that is opened only when HSIS.BDClasse is not 2. SalvaProgr gets a new person code, a
' registration number and a record number, then writes the external registration and the main
' person data. It then copies each set of child rows (dependents, family allowance, vaccines,
' benefits, user fields, medical exams, bonuses) from the pre-registration objects to the person
' objects. The form's FlagErro, sMens and ArqMsg hold the log state that this method writes to.
' cmdSelTodos_Click selects every item in List1.
Partial Friend Class sSelAdm
    Inherits VBLibrary.VB6Form
#Region "Instâncias e variáveis"

#End Region

#Region "Salva Dados para Pré-Cadastro Contratação"
    ''' <summary>
    ''' Returns 0 on success and 1 on any failure. The ByRef parameters pass results back to the
    ''' caller: tr is the transaction flag, lCodPessoa is the new person code, texto is the
    ''' collaborator name, and DBenef and DPlano hold the benefit and plan names of the last benefit
    ''' row copied. Under CustomID "CST0002", lContrMatr is the next registration number to use.
    ''' </summary>
    Private Function SalvaProgr(ByRef tr As Short, ByRef DBenef As String, _
                    ByRef DPlano As String, ByRef lCodPessoa As Integer, _
                    ByRef lContrMatr As Integer, ByRef texto As String)

        Dim Z As Short = 0

        ' Z is assigned here but never read afterwards in this method.
        Z = CR77Lib.oFAD.CR_fGetOpcaoModulo(3, 3, sVincMultplGRupoCargo)
        ' The override runs after the module option lookup, so for P_colPesFisCadastro = 2 the
        ' value of sVincMultplGRupoCargo is always "0" from here on.
        If S_ZenbeTra.P_colPesFisCadastro = 2 Then
            sVincMultplGRupoCargo = "0"
        End If
        With oPreCadAdm
            ' 11 is the VB6 hourglass cursor; it is set back to 0 only on the error path at the
            ' end.
            MousePointer = 11
            ' tr stays -1 while the admission is in progress, and the ErroAdmPessoa handler uses
            ' it to decide whether to roll back. It is reset to 0 after the commit.
            tr = -1


            'Busca novo código para o Tb_Pessoa
            S_ZenbeTra.P_colCodPessoa = CR77Lib.oModObj.CR_fGetProxCodColab
            ' A negative code means the lookup failed. No transaction has been opened yet, so the
            ' method only shows the message, runs cmdExecSelec_Click and returns 1.
            If S_ZenbeTra.P_colCodPessoa < 0 Then
                VBLibrary.VB6Methods.MsgBox6("Erro ao buscar proximo Código Pessoa para o Pré-Cadastro: " & lNroMatric & " - Tente novamente!", MsgBoxStyle.Critical, Nothing)
                cmdExecSelec_Click()
                SalvaProgr = 1
                Exit Function
            End If

            lCodPessoa = S_ZenbeTra.P_colCodPessoa

            'Verificação do parâmetro de entrada de Matrícula Inicial
            If HSIS.CustomID = "CST0002" Then
                ' A zero lContrMatr means no starting registration number was given, so the next
                ' free one is looked up with an empty grouping code.
                If lContrMatr = 0 Then
                    S_ZenbeTra.P_colNroMatric = fBuscaProxMatricula(S_ZenbeTra.P_colCodEmpresa, S_ZenbeTra.P_colNroFilial, "", S_ZenbeTra.P_colCandidato)
                Else
                    S_ZenbeTra.P_colNroMatric = lContrMatr
                    ' A number that is already taken stops the admission before any transaction
                    ' starts, so nothing has to be rolled back.
                    If fExisteMatricula(S_ZenbeTra.P_colCodEmpresa, S_ZenbeTra.P_colNroFilial, "", S_ZenbeTra.P_colCandidato, S_ZenbeTra.P_colNroMatric) Then
                        VBLibrary.VB6Methods.MsgBox6("Matrícula já existe: " & lNroMatric & " - Revise a matrícula inicial!", MsgBoxStyle.Critical, Nothing)
                        cmdExecSelec_Click()
                        SalvaProgr = 1
                        Exit Function
                    Else
                        ' Moving the caller's counter forward gives the next admission the next
                        ' number. For example, an input of 500 is used as the registration number
                        ' and comes back as 501.
                        lContrMatr = lContrMatr + 1
                    End If
                End If
            ElseIf HSIS.CustomID = "CST0001" Or HSIS.CustomID = "CST0006" Or HSIS.CustomID = "CST0014" Then
                ' These customer IDs use the form's own lookup, which passes an empty grouping
                ' code, as the CST0002 path does.
                S_ZenbeTra.P_colNroMatric = fBuscaProxMatricula(S_ZenbeTra.P_colCodEmpresa, S_ZenbeTra.P_colNroFilial, "", S_ZenbeTra.P_colCandidato)
            Else
                ' CR_CustomID must be set before CR_fGetProxMatricula, because this is the only
                ' path that hands the customer ID to the library and passes the real grouping code
                ' P_colCodAgrupMatr.
                CR77Lib.oModObj.CR_CustomID = HSIS.CustomID
                S_ZenbeTra.P_colNroMatric = CR77Lib.oModObj.CR_fGetProxMatricula(S_ZenbeTra.P_colCodEmpresa, S_ZenbeTra.P_colNroFilial, S_ZenbeTra.P_colCodAgrupMatr, S_ZenbeTra.P_colCandidato)
            End If


            'Busca próximo número de registro para não ter problemas com dados inclusos antes deste ponto
            If HSIS.CustomID = "CST0002" Or HSIS.CustomID = "CST0006" Or HSIS.CustomID = "CST0014" Then
                ' For these customer IDs the record number equals the registration number. All
                ' other IDs get a separate next record number for the company and branch.
                S_ZenbeTra.P_colNroRegistro = S_ZenbeTra.P_colNroMatric
            Else
                S_ZenbeTra.P_colNroRegistro = lfGetProxNrReg(S_ZenbeTra.P_colCodEmpresa, S_ZenbeTra.P_colNroFilial, 0)
            End If

            ' The begin, commit and rollback calls all check the same BDClasse <> 2 condition, so
            ' with class 2 no explicit transaction is used.
            If HSIS.BDClasse <> 2 Then
                HSIS.BDConexao.BeginTrans()
            End If

            ' The fields of S_ZenbeTra.A_MT are filled in here and then passed whole to
            ' CR_fIncluiMatricExt.
            With S_ZenbeTra.A_MT
                .CodEmp = S_ZenbeTra.P_colCodEmpresa
                ' The key branch is the real branch number unless P_InsNumMatr is 1, in which case
                ' it is 0 while Filial still holds the real branch.
                .FilChave = If(CR77Lib.P_InsNumMatr <> 1, S_ZenbeTra.P_colNroFilial, 0)
                .Filial = S_ZenbeTra.P_colNroFilial
                .Agrup = S_ZenbeTra.P_colCodAgrupMatr
                .Cand = S_ZenbeTra.P_colCandidato
                .NroMatr = S_ZenbeTra.P_colNroMatric
                .CodPessoa = lCodPessoa
                ' Both branches assign the same name, so P_colPesFisJur does not change the result
                ' here.
                If S_ZenbeTra.P_colPesFisJur = 2 Then
                    .Nome = sNomeColab
                Else
                    .Nome = sNomeColab
                End If

                'Inclui MATRICULA_EXTERNA para aproveitar rotina da CR_Consis80
                If CRObsoletas.CR_fIncluiMatricExt(S_ZenbeTra.A_MT) <> 0 Then
                    ' This failure happens after BeginTrans, so the transaction is rolled back
                    ' directly here instead of going through ErroAdmPessoa.
                    If HSIS.BDClasse <> 2 Then
                        HSIS.BDConexao.RollbackTrans()
                    End If
                    VBLibrary.VB6Methods.MsgBox6("Erro ao incluir MATRICULA_EXTERNA para o Pré-Cadastro: " & lNroMatric & " - Tente novamente!", MsgBoxStyle.Critical, Nothing)
                    cmdExecSelec_Click()
                    SalvaProgr = 1
                    Exit Function
                End If
            End With

            S_ZenbeTra.P_Incluir = 0
            ' CodPreCad keys every later pre-registration lookup. Each child object copies it from
            ' oPreCadAdm.CodPreCad, so all of them read the same pre-registration lNroMatric.
            .CodPreCad = lNroMatric
            ' A nonzero Retorno skips the person, physical-data and history saves below, but the
            ' child tables further down are still copied.
            .MontaSet()

            'Início da Rotina de Inserção de Dados
            If .Retorno = 0 Then

                '----------------------------------------------------------
                If sSalvaPessoaPes(1) <> 0 Then GoTo ErroAdmPessoa
                '----------------------------------------------------------

                texto = sNomeColab
                ' Called with the pre-registration's previous person code and the form fields
                ' NroCamisa, Fumante and TipoDeficiencia, just before sSalvaPessoaFis runs.
                CR77Lib.oModObj.CR_fGetCamFumTpDef(.CodPessoaAnt, NroCamisa, Fumante, TipoDeficiencia)
                '----------------------------------------------------------
                If sSalvaPessoaFis(1) <> 0 Then GoTo ErroAdmPessoa
                ' The devices and disabilities are carried over from the previous person code
                ' .CodPessoaAnt to the new lCodPessoa.
                If sSalvaAparDef(.CodPessoaAnt, lCodPessoa) <> 0 Then GoTo ErroAdmPessoa
                If sSalvaPfu() <> 0 Then GoTo ErroAdmPessoa
                If sSalvaPff() <> 0 Then GoTo ErroAdmPessoa
                ' The salary, assignment and GFIP-code histories are written only when
                ' P_colPesFisCadastro is 1. Any nonzero result from them jumps to the rollback
                ' handler.
                If S_ZenbeTra.P_colPesFisCadastro = 1 Then
                    If sSalvaHistSalar() <> 0 Then GoTo ErroAdmPessoa
                    If sSalvaHistLotac() <> 0 Then GoTo ErroAdmPessoa
                    If fSalvaHistCodGfip() <> 0 Then GoTo ErroAdmPessoa
                End If
            End If
            '----------------------------------------------------------

            With oDepAdm
                ' Dependents are copied from the pre-registration into oDepend under the new
                ' person code.
                .CodPreCad = oPreCadAdm.CodPreCad
                .MontaSet()
                If .Retorno = 0 Then
                    oDepend.CodPessoa = S_ZenbeTra.P_colCodPessoa
                    ' The existing dependent rows are deleted once, with only CodPessoa set,
                    ' before the copy loop. The loop runs while Retorno stays 0, and LeProximo
                    ' advances it.
                    oDepend.Exclui()
                    Do While .Retorno = 0
                        With oDepend
                            .CodPessoa = S_ZenbeTra.P_colCodPessoa
                            .NroDepend = oDepAdm.NroDepend
                            .TipoDepend = oDepAdm.TipoDepend
                            .NomeDepend = oDepAdm.NomeDepend
                            .DataNascDep = oDepAdm.DataNascDep
                            .SexoDepend = oDepAdm.SexoDepend
                            .TipoBeneficiario = oDepAdm.TipoBeneficiario
                            .BenefPenJudic = oDepAdm.BenefPenJudic
                            .Beneficiario = oDepAdm.Beneficiario
                            .CPFNumeroDigito = oDepAdm.CPFNumeroDigito
                            ' Reserva is assigned from oDepend itself, so it keeps whatever
                            ' oDepend already held rather than the pre-registration value.
                            .Reserva = oDepend.Reserva
                            .EstadoCivil = oDepAdm.EstadoCivil
                            .Estudante = oDepAdm.Estudante
                            .BenefAssMedica = oDepAdm.BenefAssMedica
                            .NomeMae = oDepAdm.NomeMae
                            ' The result of Salva is not checked here, so a failed dependent save
                            ' does not abort the admission.
                            .Salva(1)
                        End With
                        .LeProximo()
                    Loop
                End If
            End With

            With oDepSfAdm
                .CodPreCad = oPreCadAdm.CodPreCad
                ' NroDepend is set to 0 before MontaSet to position the family-allowance lookup
                ' for this pre-registration.
                .NroDepend = 0
                .MontaSet()
                If .Retorno = 0 Then
                    oDepSalFam.CodPessoa = S_ZenbeTra.P_colCodPessoa
                    ' Existing family-allowance rows are deleted with only CodPessoa set, once,
                    ' before the rows are copied one by one.
                    oDepSalFam.Exclui()
                    Do While .Retorno = 0
                        With oDepSalFam
                            .CodPessoa = S_ZenbeTra.P_colCodPessoa
                            .NroDepend = oDepSfAdm.NroDepend
                            .Nacionalidade = oDepSfAdm.Nacionalidade
                            .LocalNascim = oDepSfAdm.LocalNascim
                            .EstadoNascim = oDepSfAdm.EstadoNascim
                            .Cartorio = oDepSfAdm.Cartorio
                            .NroRegistroDep = oDepSfAdm.NroRegistroDep
                            .NroLivroRegistro = oDepSfAdm.NroLivroRegistro
                            .NroFolhaRegistro = oDepSfAdm.NroFolhaRegistro
                            .DtEntrCertidao = oDepSfAdm.DtEntrCertidao
                            .DtBaixa = oDepSfAdm.DtBaixa
                            .DtSuspSF = oDepSfAdm.DtSuspSF
                            .DtReinSF = oDepSfAdm.DtReinSF
                            .Salva(1)
                        End With
                        .LeProximo()
                    Loop
                End If
            End With

            With oDepVacAdm
                .CodPreCad = oPreCadAdm.CodPreCad
                ' TotalSet is set before MontaSet for this set and for the benefits set.
                .TotalSet = True
                .MontaSet()
                If .Retorno = 0 Then
                    oDepVacina.CodPessoa = S_ZenbeTra.P_colCodPessoa
                    ' Existing vaccine rows for the person are deleted before the pre-registration
                    ' vaccines are copied.
                    oDepVacina.Exclui()
                    Do While .Retorno = 0
                        With oDepVacina
                            .CodPessoa = S_ZenbeTra.P_colCodPessoa
                            .NroDepend = oDepVacAdm.NroDepend
                            .TipoVacina = oDepVacAdm.TipoVacina
                            .NroVacina = oDepVacAdm.NroVacina
                            .DataVacina = oDepVacAdm.DataVacina
                            .Salva(1)
                        End With
                        .LeProximo()
                    Loop
                End If
            End With

            '---------------------------------------------------------------------------------
            'Grava benefícios.
            With oBnfOpAdm
                .CodPreCad = oPreCadAdm.CodPreCad
                .CodLote = 0
                ' NroDependente is -1 and CodLote is 0 when MontaSet runs for the benefit options.
                .NroDependente = -1
                .TotalSet = True
                .MontaSet()
                If .Retorno = 0 Then
                    oBnfOpPes.CodPessoa = S_ZenbeTra.P_colCodPessoa
                    ' Existing benefit options for the person are deleted once before the copy
                    ' loop.
                    oBnfOpPes.Exclui()

                    Do While .Retorno = 0
                        With oBnfOpPes
                            .CodPessoa = S_ZenbeTra.P_colCodPessoa
                            .NroDependente = oBnfOpAdm.NroDependente
                            .CodBeneficio = oBnfOpAdm.CodBeneficio
                            .CodPlano = oBnfOpAdm.CodPlano
                            .NroFaixa = oBnfOpAdm.NroFaixa
                            .TipoBeneficiario = oBnfOpAdm.TipoBeneficiario
                            .Enquadramento = oBnfOpAdm.Enquadramento
                            .Salva(1)
                            ' GetNome is called twice, with flag 0 and then flag 1. The first call
                            ' is followed by reading NomeBeneficio and the second by reading
                            ' NomePlano, so each name is read right after its own call.
                            .GetNome(CR77Lib.P_EmpBenef, oBnfOpAdm.CodBeneficio, "", 0)
                            DBenef = .NomeBeneficio
                            .GetNome(CR77Lib.P_EmpBenef, oBnfOpAdm.CodBeneficio, oBnfOpAdm.CodPlano, 1)
                            ' DBenef and DPlano are overwritten on every row, so the caller
                            ' receives the names from the last benefit copied.
                            DPlano = .NomePlano

                            ' Each copied benefit also gets a history entry, dated at the contract
                            ' start and with occurrence type 0.
                            With oHstBnf
                                .CodPessoa = S_ZenbeTra.P_colCodPessoa
                                .NroBeneficiario = oBnfOpAdm.NroDependente
                                .DataOcorrencia = oPreCadAdm.DtInicioContrato
                                .TipoOcorrencia = 0
                                .CodBeneficio = oBnfOpAdm.CodBeneficio
                                .CodPlano = oBnfOpAdm.CodPlano
                                ' The band stored in the history comes from fGetStringFaixaVlr,
                                ' using the benefit, plan, beneficiary type and band number.
                                .NroFaixa = fGetStringFaixaVlr(oBnfOpAdm.CodBeneficio, oBnfOpAdm.CodPlano, oBnfOpAdm.TipoBeneficiario, oBnfOpAdm.NroFaixa)
                                .NroPontos = 0
                                .NroPontosUsados = 0
                                .Observacao = ""
                                .DenomBenef = DBenef
                                .DenomPlano = DPlano
                                ' The history is saved with argument -1, while the other saves
                                ' here use 1.
                                .Salva(-1)
                            End With

                            ' Benefit identification documents are created automatically only for
                            ' customer ID "CST0001". Problems here are written to ArqMsg and do
                            ' not roll back the admission.
                            If HSIS.CustomID = "CST0001" Then
                                'Verifica se o colaborador possui algum benefício que necessita de carteirinha - Se retorna uma unidade então o benefício é Unimed
                                'Se for Unimed Gera automaticamente o identificador do beneficiário
                                If oBnfOpAdm.CodBeneficio = "001" Or oBnfOpAdm.CodBeneficio = "015" Then  'Unimed ou Unimed Odonto
                                    With oBenefDoc
                                        ' oBenefDoc gets its connection and database type set
                                        ' before each lookup.
                                        CR77LibLogin.SetaConexao(.BD)
                                        .TipoBanco = HSIS.BDClasse
                                        .CodPessoa = S_ZenbeTra.P_colCodPessoa
                                        .NroDependente = oBnfOpAdm.NroDependente
                                        .CodBeneficio = oBnfOpAdm.CodBeneficio
                                        ' Identificacao is set to -1 before MontaSet(False). A
                                        ' Retorno of 1 is the only case in which a new code is
                                        ' generated.
                                        .Identificacao = -1
                                        .MontaSet(False)
                                        If .Retorno = 1 Then
                                            .Identificacao = .fGeraCodigo(oBnfOpAdm.CodBeneficio)
                                            ' Only a generated code of exactly 15 characters is
                                            ' checked and split. Any other length is logged so the
                                            ' code can be created by hand.
                                            If VBLibrary.VB6Methods.Len6(.Identificacao) = 15 Then
                                                .Identificacao = .Identificacao
                                                ' A result of -1 from fCriticaIdentificacao means
                                                ' the code is rejected. The rejection is logged to
                                                ' ArqMsg, and FlagErro is set, instead of the
                                                ' document being saved.
                                                If .fCriticaIdentificacao = -1 Then
                                                    FlagErro = True
                                                    sMens = "UNIMED: " & S_ZenbeTra.P_colCodEmpresa & "/" & CStr(S_ZenbeTra.P_colNroFilial) & "/" & S_ZenbeTra.P_colTipoPessoa & "/" & S_ZenbeTra.P_colNroMatric & "/" & CStr(oBnfOpAdm.NroDependente) & " Código não gerado. Favor gera-lo manualmente"
                                                    VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)

                                                Else
                                                    ' The accepted 15-character code is split by
                                                    ' position: characters 4 to 7 become the contract
                                                    ' number and characters 8 to 13 become the sequence.
                                                    .SeqIdentificacao = Mid(.Identificacao, 8, 6)
                                                    .NroContrato = Mid(.Identificacao, 4, 4)
                                                    .LocalRepasse = oBnfOpAdm.LocalRepasse
                                                    .Negociacao = oBnfOpAdm.Negociacao
                                                    .CodPlano = oBnfOpAdm.CodPlano
                                                    .DataInclusao = oPreCadAdm.DtInicioContrato
                                                    ' BuscaChave runs before Salva(1), and its result is
                                                    ' not checked on this path.
                                                    .BuscaChave()
                                                    .Salva(1)
                                                End If
                                            Else
                                                FlagErro = True
                                                sMens = "UNIMED: " & S_ZenbeTra.P_colCodEmpresa & "/" & CStr(S_ZenbeTra.P_colNroFilial) & "/" & S_ZenbeTra.P_colTipoPessoa & "/" & S_ZenbeTra.P_colNroMatric & "/" & CStr(oBnfOpAdm.NroDependente) & " Código não gerado. Favor gera-lo manualmente"
                                                VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                                            End If
                                        End If
                                    End With
                                ElseIf oBnfOpAdm.CodBeneficio = "013" Then  'Sompo Saúde
                                    With oBenefDoc
                                        CR77LibLogin.SetaConexao(.BD)
                                        .TipoBanco = HSIS.BDClasse
                                        .CodPessoa = S_ZenbeTra.P_colCodPessoa
                                        .NroDependente = oBnfOpAdm.NroDependente
                                        .CodBeneficio = oBnfOpAdm.CodBeneficio
                                        .MontaSet(False)
                                        ' For benefit code "013", a document is created only when
                                        ' MontaSet(False) returns 1. The contract number comes
                                        ' from fBuscaNroContrato, and the sequence and
                                        ' identification are left empty.
                                        If .Retorno = 1 Then
                                            .CodPlano = oBnfOpAdm.CodPlano  'BB - Plano 10974
                                            .NroContrato = .fBuscaNroContrato()
                                            .SeqIdentificacao = ""
                                            .Identificacao = ""
                                            .LocalRepasse = oBnfOpAdm.LocalRepasse
                                            .DataInclusao = oPreCadAdm.DtInicioContrato
                                            .Negociacao = oBnfOpAdm.Negociacao
                                            ' The document is saved only when BuscaChave finds no
                                            ' existing key.
                                            If Not .BuscaChave() Then
                                                .Salva(1)
                                            End If
                                        Else
                                            ' Any Retorno other than 1 is logged as a code that
                                            ' already exists.
                                            FlagErro = True
                                            sMens = "UNIMED: " & S_ZenbeTra.P_colCodEmpresa & "/" & CStr(S_ZenbeTra.P_colNroFilial) & "/" & S_ZenbeTra.P_colTipoPessoa & "/" & S_ZenbeTra.P_colNroMatric & "/" & CStr(oBnfOpAdm.NroDependente) & " Código já gerado. Favor verificar"
                                            VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                                        End If
                                    End With
                                End If
                            End If

                        End With
                        .LeProximo()
                    Loop
                End If
            End With

            'Grava dados de campos usuário.
            With oCmpUsuAdm
                .CodPreCad = oPreCadAdm.CodPreCad
                .CodLote = 0
                ' No Retorno check is needed before this loop, because the loop condition on
                ' RetornoVcu already skips an empty set.
                .MontaSetCmpUsuAdm()
                ' Each user-field value copied from the pre-registration is saved against the new
                ' person code under its sequence number.
                Do While .RetornoVcu = 0
                    With oEstrCmpUsr
                        'UsuNroSeql = Numéro SEQUENCIAL
                        S_ZenbeTra.P_colNroSeql = oCmpUsuAdm.UsuNroSeql

                        'Passa o Número do Campo Usuário para a Rotina de Gravação do Mesmo
                        .BuscaEstrut((S_ZenbeTra.P_colNroSeql))

                        S_ZenbeTra.P_colTipoCampo = oEstrCmpUsr.UsuTipoCampo
                        S_ZenbeTra.P_colTamCampo = oEstrCmpUsr.UsuTamanhoCampo
                        ' Only field type 2 keeps its decimal places; every other type is saved
                        ' with 0 decimals.
                        If oEstrCmpUsr.UsuTipoCampo = 2 Then
                            S_ZenbeTra.P_colDecimais = oEstrCmpUsr.UsuDecimais
                        Else
                            S_ZenbeTra.P_colDecimais = 0
                        End If

                        .UsuDecimais = S_ZenbeTra.P_colDecimais
                        .UsuTipoCampo = S_ZenbeTra.P_colTipoCampo
                        .VcuString = oCmpUsuAdm.VcuString
                        .VcuData = oCmpUsuAdm.VcuData
                        .VcuValorInt = oCmpUsuAdm.VcuValorInt
                        .VcuValorDbl = oCmpUsuAdm.VcuValorDbl

                        'Passa os Dados para a Função
                        .SalvaValorCmpUsr(S_ZenbeTra.P_colCodPessoa, S_ZenbeTra.P_colNroSeql)
                    End With
                    ' LeProxCmpUsuAdm advances RetornoVcu, which ends the loop.
                    .LeProxCmpUsuAdm()
                Loop
            End With

            With oExMedAdm
                .CodPreCad = oPreCadAdm.CodPreCad
                .MontaSet()
                If .Retorno = 0 Then
                    oSauExmPess.CodPessoa = S_ZenbeTra.P_colCodPessoa
                    oSauExmPess.DataExame = oExMedAdm.DataExame
                    ' The delete before the loop is keyed by the person code and the date of the
                    ' first exam row only.
                    oSauExmPess.Exclui()
                    Do While .Retorno = 0
                        With oSauExmPess
                            .CodPessoa = S_ZenbeTra.P_colCodPessoa
                            .CodExameMedico = oExMedAdm.CodExameMedico
                            .DataExame = oExMedAdm.DataExame
                            .Parecer = oExMedAdm.Parecer
                            .Observacao = oExMedAdm.Observacao
                            .CodEmpresa = oPreCadAdm.CodEmpresa
                            .NroFilial = oPreCadAdm.NroFilial
                            .CodLotacao = oPreCadAdm.CodLotacao
                            ' Each exam is stamped with the new registration and record numbers
                            ' and with the company, branch and assignment from the
                            ' pre-registration.
                            .NroMatrExterno = S_ZenbeTra.P_colNroMatric
                            .NroRegistro = S_ZenbeTra.P_colNroRegistro
                            ' BuscaChave runs before every Salva(1), and neither result is
                            ' checked.
                            .BuscaChave()
                            .Salva(1)
                        End With
                        .LeProximo()
                    Loop
                End If
            End With

            With oGratPess
                .CodPreCad = oPreCadAdm.CodPreCad
                .CodLote = 0
                ' The bonus lookup uses the salary-table company P_EmpTabSalar, while the history
                ' below uses P_EmpCargo.
                .CodEmpresa = CR77Lib.P_EmpTabSalar
                .MontaSet()
                If .Retorno = 0 Then
                    oGratIndiv.CodPessoa = S_ZenbeTra.P_colCodPessoa
                    oGratIndiv.CodTabela = oGratPess.CodTabela
                    oGratIndiv.CodGratificacao = oGratPess.CodGratificacao
                    oGratIndiv.DataVigencia = oGratPess.DataVigencia
                    ' The delete before the loop uses the table, bonus code and effective date of
                    ' the first pre-registration bonus.
                    oGratIndiv.Exclui()
                    Do While .Retorno = 0
                        With oGratIndiv
                            .CodPessoa = S_ZenbeTra.P_colCodPessoa
                            .CodTabela = oGratPess.CodTabela
                            .CodGratificacao = oGratPess.CodGratificacao
                            .DataVigencia = oGratPess.DataVigencia
                            .CodRubrica = oGratPess.CodRubrica
                            .Salva(1)
                            ' This is the only child copy whose Salva result is checked. A Retorno
                            ' above 2 shows an error message through oErr first, and any nonzero
                            ' value rolls the whole admission back.
                            If .Retorno > 2 Then
                                oErr.CR_Msg(.Retorno, vbCritical, "Salva")
                                GoTo ErroAdmPessoa      ' Volta para Transação
                            ElseIf .Retorno <> 0 Then
                                GoTo ErroAdmPessoa
                            End If

                            'Histórico de Gratificações
                            With oHistGrat
                                .CodPessoa = S_ZenbeTra.P_colCodPessoa
                                .DataAlteracao = oPreCadAdm.DtInicioContrato
                                .CodEmpresaGratificacao = CR77Lib.P_EmpCargo
                                .CodTabela = oGratPess.CodTabela
                                .DataVigencia = oGratPess.DataVigencia
                                .CodGratificacao = oGratPess.CodGratificacao
                                .CodMotivo = oPreCadAdm.MotivoHistSalario
                                .CodEmpresa = oPreCadAdm.CodEmpresa
                                .NroMatricula = S_ZenbeTra.P_colNroMatric
                                .NroFilial = oPreCadAdm.NroFilial
                                .NroRegistro = S_ZenbeTra.P_colNroRegistro
                                ' The denomination and amount come from the bonus value table. If
                                ' the lookup fails, they default to an empty string and 0, so the
                                ' history is still written.
                                With oGratValores
                                    .CodEmpresa = CR77Lib.P_EmpTabSalar
                                    .CodTabela = oGratPess.CodTabela
                                    .DataVigencia = oGratPess.DataVigencia
                                    .MontaSet()
                                    If .Retorno = 0 Then
                                        oHistGrat.Denominacao = .Denominacao
                                        oHistGrat.ValorGratificacao = .ValorGratificacao
                                    Else
                                        oHistGrat.Denominacao = ""
                                        oHistGrat.ValorGratificacao = 0
                                    End If
                                End With
                                .BuscaChave()
                                .Salva(1)
                                ' A failed history save also jumps to the rollback handler.
                                If .Retorno <> 0 Then
                                    GoTo ErroAdmPessoa
                                End If
                            End With

                        End With
                        .LeProximo()
                    Loop
                End If
            End With

            If HSIS.CustomID = "CST0001" Or HSIS.CustomID = "CST0002" Then
                'Pré-Cadastro não exclui mais os cursos, porém estes
                'cursos rpecisam ficar preenchidos na escrita de LOTAÇÃO no pré-cadastro e a matrícula pode se repetir,
                'então as tabelas do Pré-Cadastro tem seus dados continuamente deletados mesmo não podendo.
                'Serão apagados somente os dados do Pré-Cadastro recem admiitido neste flegar.
                'O Pré-Cadastro Principal ex, Dados Pessoais, DadosComplementares entre outros
                'NÃO serão apagados, serão somente encerradas as informações no campo ADMITIDO para 1.

                .CodPreCad = lNroMatric
                .Exclui()

                With oDepAdm
                    .CodPreCad = lNroMatric
                    ' Every child pre-registration set is deleted with argument 1 after its rows
                    ' have been copied to the person.
                    .Exclui(1)
                End With

                With oDepSfAdm
                    .CodPreCad = lNroMatric
                    .Exclui(1)
                End With

                With oDepVacAdm
                    .CodPreCad = lNroMatric
                    .Exclui(1)
                End With

                With oBnfOpAdm
                    .CodPreCad = lNroMatric
                    .Exclui(1)
                End With

                With oCmpUsuAdm
                    .CodPreCad = lNroMatric
                    .Exclui(1)
                End With

                With oGratPess
                    .CodPreCad = lNroMatric
                    .Exclui(1)
                End With

                With oExMedAdm
                    .CodPreCad = lNroMatric
                    .Exclui(1)
                End With

            End If

        End With
        ' The commit happens only after every step above has finished without jumping to
        ' ErroAdmPessoa.
        If HSIS.BDClasse <> 2 Then
            HSIS.BDConexao.CommitTrans()
        End If

        ' Clearing tr means the caller sees the admission as committed.
        tr = 0
        sMens = "*** Colaborador Admitido (Pré-Cadastro: " & lNroMatric & ")" & _
        "   Tipo Pessoa: " & S_ZenbeTra.P_colTipoPessoa & "   Matric.: " & S_ZenbeTra.P_colNroMatric & _
        "   Nome: " & sNomeColab
        ' FlagErro is set on success too, since it marks that ArqMsg received a line.
        FlagErro = True
        VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
        SalvaProgr = 0
        Exit Function

' Every GoTo ErroAdmPessoa is reached while tr is still -1, so the handler rolls back and informs
' the user. Then it deletes the oMte rows for the new person code and returns 1.
ErroAdmPessoa:

        ' When tr is 0 the rollback, message and cleanup are skipped, and only the cursor and
        ' return value are reset.
        If tr <> 0 Then
            If HSIS.BDClasse <> 2 Then
                HSIS.BDConexao.RollbackTrans()
            End If
            VBLibrary.VB6Methods.MsgBox6("Problema ao processar admissão do Pré-Cadastro: " & lNroMatric & " - Verifique os dados no pré-cadastro e tente novamente!", MsgBoxStyle.Critical, Nothing)
            cmdExecSelec_Click()
            With oMte
                .CodPessoa = S_ZenbeTra.P_colCodPessoa
                .Exclui()
            End With
        End If
        tr = 0
        ' This is the only place in the method that restores the default cursor.
        MousePointer = 0
        SalvaProgr = 1

    End Function
#End Region

#Region " Eventos "

#Region " cmdSelTodos "
    ''' <summary>
    ''' Selects every entry in List1.
    ''' </summary>
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim i As Short
        ' Hiding the list while setting Selected for each item avoids a redraw on every change; it
        ' is shown again after the loop.
        List1.Visible = False
        ' When List1 is empty the upper bound is -1, so the loop does not run.
        For i = 0 To List1.ListCount - 1
            List1.Selected(i) = True
        Next i
        List1.Visible = True
    End Sub
#End Region

#End Region
End Class
