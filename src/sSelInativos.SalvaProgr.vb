' Builds a new pre-admission record in oPreCadAdm for an existing person, using that person's
' stored data (loaded into dset by lfBuscaDados) and the batch settings in oLoteInfo. For many
' fields a non-empty batch value takes precedence over the stored one. After the main record is
' saved under a key from BuscaProxChave, its CodPreCad is reused to copy the person's dependents,
' salary-family and vaccination rows, the batch's optional benefits, user-defined field values and
' gratifications. Several steps depend on HSIS.CustomID, so the output differs for specific
' customer codes. The routine relies on form-level state: oLoteInfo, DT, dset, the
' sVincMultplGRupoCargo option and the fExisteTd flag, which keeps its value between calls.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports CRDATER80
Imports CRLIBFAD80
Imports CRLIB80.CR77Lib
Partial Friend Class sSelInativos
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Order matters here. The person must be loaded into dset before any field is read. The master
    ''' record is written before the child copies, and every child copy reads oPreCadAdm.CodPreCad
    ''' and CodPessoaAnt, which are set earlier in this routine.
    ''' </summary>
    Private Sub SalvaProgr()

        With oPreCadAdm
            '-----------------------------------------------------------------------------------------------------
            '<<<<<< Inserção - Trat vinculação de cargo/Grupo por empresa - Inicio
            '-----------------------------------------------------------------------------------------------------
            Dim iTemVincMultplGRupoCargo As Short
            ' sVincMultplGRupoCargo is passed to the module-option lookup. Later, when it trims to
            ' "1", it allows the batch salary table to be copied into CodTabSalarial.
            iTemVincMultplGRupoCargo = oFAD.CR_fGetOpcaoModulo(3, 3, sVincMultplGRupoCargo)

            '-----------------------------------------------------------------------------------------------------
            '  Motivo: Verificar se é realizado o processo de vinculação de cargo/Grupo por empresa
            '          ou não
            '-----------------------------------------------------------------------------------------------------
            If oModObj.CR_fGetCadNorRed(VBLibrary.VB6SpecialMethods.ByVal6(oLoteInfo.TipoPessoa)) = 2 Then
                ' When the person-type lookup returns 2, the option is forced to "0". The later
                ' salary-table test then cannot match, so CodTabSalarial ends up empty whatever
                ' the batch holds.
                sVincMultplGRupoCargo = "0"
            End If
            '-----------------------------------------------------------------------------------------------------
            '<<<<<< Fim
            '-----------------------------------------------------------------------------------------------------
            If lfBuscaDados(DT.lCodPess) = 0 Then
                ' A message is shown and the routine stops, so dset is not read below.
                VBLibrary.VB6Methods.MsgBox6("Erro - Registro não encontrado no Cadastro- sSelInativos", MsgBoxStyle.OkOnly, Nothing)
                Exit Sub
            End If
            ' The new key is taken before any other field is set, and every child record written
            ' further down is stored under this CodPreCad.
            .CodPreCad = .BuscaProxChave()
            .CodLote = oLoteInfo.CodLote
            .CodEmpresa = oLoteInfo.CodEmpresa
            .NroFilial = oLoteInfo.NroFilial
            Dim iRetAgrupMatr As Short
            iRetAgrupMatr = oFAD.CR_fGetAgrupMatricula(oLoteInfo.TipoPessoa, VBLibrary.VB6SpecialMethods.ByVal6(.CodAgrupMatr))
            .TipoPessoa = oLoteInfo.TipoPessoa
            ' CodPessoaAnt keeps the source person code. The dependent, salary-family and
            ' vaccination loops find their source rows through it.
            .CodPessoaAnt = DT.lCodPess
            '** Preenche dados pessoais
            .NomeExtenso = dset.Fields("mteNomeExtenso").Value
            ' This is the pattern for most nullable columns below: a DBNull value becomes an empty
            ' string (or 0 for the numeric flags), and otherwise the stored value is copied as is.
            If Not IsDBNull(dset.Fields("pesNomeReduzido").Value) Then .NomeReduzido = dset.Fields("pesNomeReduzido").Value Else .NomeReduzido = ""

            ' Address fields follow a three-step priority: a non-empty batch value wins, then the
            ' stored column if it is not null, then an empty string. Example: batch EndRua "" with
            ' stored "Rua A" gives "Rua A", while batch "Rua B" gives "Rua B" whatever is stored.
            If oLoteInfo.EndRua <> "" Then
                .EndRua = oLoteInfo.EndRua
            ElseIf Not IsDBNull(dset.Fields("pesEndRua").Value) Then
                .EndRua = dset.Fields("pesEndRua").Value
            Else : .EndRua = ""
            End If

            If oLoteInfo.EndNumero <> "" Then
                .EndNumero = oLoteInfo.EndNumero
            ElseIf Not IsDBNull(dset.Fields("pesEndNumero").Value) Then
                .EndNumero = dset.Fields("pesEndNumero").Value
            Else : .EndNumero = ""
            End If

            If oLoteInfo.EndComplem <> "" Then
                .EndComplem = oLoteInfo.EndComplem
            ElseIf Not IsDBNull(dset.Fields("pesEndComplem").Value) Then
                .EndComplem = dset.Fields("pesEndComplem").Value
            Else : .EndComplem = ""
            End If

            If oLoteInfo.EndBairro <> "" Then
                .EndBairro = oLoteInfo.EndBairro
            ElseIf Not IsDBNull(dset.Fields("pesEndBairro").Value) Then
                .EndBairro = dset.Fields("pesEndBairro").Value
            Else : .EndBairro = ""
            End If

            If oLoteInfo.EndCidade <> "" Then
                .EndCidade = oLoteInfo.EndCidade
            ElseIf Not IsDBNull(dset.Fields("pesEndCidade").Value) Then
                .EndCidade = dset.Fields("pesEndCidade").Value
            Else : .EndCidade = ""
            End If

            If oLoteInfo.EndEstado <> "" Then
                .EndEstado = oLoteInfo.EndEstado
            ElseIf Not IsDBNull(dset.Fields("pesEndEstado").Value) Then
                .EndEstado = dset.Fields("pesEndEstado").Value
            Else : .EndEstado = ""
            End If

            If oLoteInfo.EndCEP <> "" Then
                .EndCEP = oLoteInfo.EndCEP
            ElseIf Not IsDBNull(dset.Fields("pesEndCEP").Value) Then
                .EndCEP = dset.Fields("pesEndCEP").Value
            Else : .EndCEP = ""
            End If

            ' Contact, login and location fields take only stored values, because the batch has no
            ' override for them here.
            If Not IsDBNull(dset.Fields("pesTelefone").Value) Then .Telefone = dset.Fields("pesTelefone").Value Else .Telefone = ""
            If Not IsDBNull(dset.Fields("pesRamal").Value) Then .Ramal = dset.Fields("pesRamal").Value Else .Ramal = ""
            If Not IsDBNull(dset.Fields("pesFax").Value) Then .Fax = dset.Fields("pesFax").Value Else .Fax = ""
            If Not IsDBNull(dset.Fields("pesEmail").Value) Then .Email = dset.Fields("pesEmail").Value Else .Email = ""

            '
            If Not IsDBNull(dset.Fields("pesUserId").Value) _
            Then .UserID = dset.Fields("pesUserId").Value _
            Else .UserID = ""
            '
            If Not IsDBNull(dset.Fields("pesUserPwd").Value) _
            Then .UserPWD = dset.Fields("pesUserPwd").Value _
            Else .UserPWD = ""
            '
            If Not IsDBNull(dset.Fields("pesTelComercial").Value) Then .TelComercial = dset.Fields("pesTelComercial").Value Else .TelComercial = ""
            If Not IsDBNull(dset.Fields("pesTelCelular").Value) _
            Then .TelCelular = dset.Fields("pesTelCelular").Value _
            Else .TelCelular = ""

            '
            If Not IsDBNull(dset.Fields("pesLocalizacao").Value) Then .Localizacao = dset.Fields("pesLocalizacao").Value Else .Localizacao = ""
            '************************************************************************************************************************
            If Not IsDBNull(dset.Fields("pfiNomeMae").Value) Then .NomeMae = dset.Fields("pfiNomeMae").Value Else .NomeMae = ""
            If Not IsDBNull(dset.Fields("pfiProfissaoMae").Value) Then .ProfissaoMae = dset.Fields("pfiProfissaoMae").Value Else .ProfissaoMae = ""
            If Not IsDBNull(dset.Fields("pfiNacionalMae").Value) Then .NacionalMae = dset.Fields("pfiNacionalMae").Value Else .NacionalMae = ""
            If Not IsDBNull(dset.Fields("pfiNomePai").Value) Then .NomePai = dset.Fields("pfiNomePai").Value Else .NomePai = ""
            If Not IsDBNull(dset.Fields("pfiProfissaoPai").Value) Then .ProfissaoPai = dset.Fields("pfiProfissaoPai").Value Else .ProfissaoPai = ""
            If Not IsDBNull(dset.Fields("pfiNacionalPai").Value) Then .NacionalPai = dset.Fields("pfiNacionalPai").Value Else .NacionalPai = ""
            If Not IsDBNull(dset.Fields("pfiDataNascim").Value) Then .DataNascim = dset.Fields("pfiDataNascim").Value Else .DataNascim = ""
            If Not IsDBNull(dset.Fields("pfiLocalNascim").Value) Then .LocalNascim = dset.Fields("pfiLocalNascim").Value Else .LocalNascim = ""
            If Not IsDBNull(dset.Fields("pfiEstadoNascim").Value) Then .EstadoNascim = dset.Fields("pfiEstadoNascim").Value Else .EstadoNascim = ""

            ' A batch Sexo of 9 means the stored pfiSexo is kept. Any other batch code, including
            ' 0, replaces it.
            If oLoteInfo.Sexo <> 9 Then
                .Sexo = oLoteInfo.Sexo
            Else
                .Sexo = dset.Fields("pfiSexo").Value
            End If

            '
            If oLoteInfo.EstadoCivil <> "" Then
                ' Marital status, nationality and education level use the same batch-first,
                ' stored-second, then-empty priority as the address fields.
                .EstadoCivil = oLoteInfo.EstadoCivil
            ElseIf Not IsDBNull(dset.Fields("pfiEstadoCivil").Value) Then
                .EstadoCivil = dset.Fields("pfiEstadoCivil").Value
            Else : .EstadoCivil = ""
            End If
            '
            If oLoteInfo.Nacionalidade <> "" Then
                .Nacionalidade = oLoteInfo.Nacionalidade
            ElseIf Not IsDBNull(dset.Fields("pfiNacionalidade").Value) Then
                .Nacionalidade = dset.Fields("pfiNacionalidade").Value
            Else : .Nacionalidade = ""
            End If
            '
            If Not IsDBNull(dset.Fields("pfiDINumero").Value) Then .DINumero = dset.Fields("pfiDINumero").Value Else .DINumero = ""
            If Not IsDBNull(dset.Fields("pfiDIDtEmissao").Value) Then .DIDtEmissao = dset.Fields("pfiDIDtEmissao").Value Else .DIDtEmissao = ""
            If Not IsDBNull(dset.Fields("pfiDIOrgaoEmissor").Value) Then .DIOrgaoEmissor = dset.Fields("pfiDIOrgaoEmissor").Value Else .DIOrgaoEmissor = ""
            If Not IsDBNull(dset.Fields("pfiDIEstado").Value) Then .DIEstado = dset.Fields("pfiDIEstado").Value Else .DIEstado = ""
            If Not IsDBNull(dset.Fields("pfiCPFNumeroDigito").Value) Then .CPFNumeroDigito = dset.Fields("pfiCPFNumeroDigito").Value Else .CPFNumeroDigito = ""
            If Not IsDBNull(dset.Fields("pfiTENumero").Value) Then .TENumero = dset.Fields("pfiTENumero").Value Else .TENumero = ""
            If Not IsDBNull(dset.Fields("pfiTEZona").Value) Then .TEZona = dset.Fields("pfiTEZona").Value Else .TEZona = ""
            If Not IsDBNull(dset.Fields("pfiTESecao").Value) Then .TESecao = dset.Fields("pfiTESecao").Value Else .TESecao = ""
            If Not IsDBNull(dset.Fields("pfiTEDtEmissao").Value) Then .TEDtEmissao = dset.Fields("pfiTEDtEmissao").Value Else .TEDtEmissao = ""
            If Not IsDBNull(dset.Fields("pfiTEEstado").Value) Then .TEEstado = dset.Fields("pfiTEEstado").Value Else .TEEstado = ""
            If Not IsDBNull(dset.Fields("pfiCMNumero").Value) Then .CMNumero = dset.Fields("pfiCMNumero").Value Else .CMNumero = ""
            If Not IsDBNull(dset.Fields("pfiCMEspecie").Value) Then .CMEspecie = dset.Fields("pfiCMEspecie").Value Else .CMEspecie = ""
            If Not IsDBNull(dset.Fields("pfiCMCategoria").Value) Then .CMCategoria = dset.Fields("pfiCMCategoria").Value Else .CMCategoria = ""
            If Not IsDBNull(dset.Fields("pfiCMTpDispensa").Value) Then .CMTpDispensa = dset.Fields("pfiCMTpDispensa").Value Else .CMTpDispensa = ""
            If Not IsDBNull(dset.Fields("pfiCMDtEmissao").Value) Then .CMDtEmissao = dset.Fields("pfiCMDtEmissao").Value Else .CMDtEmissao = ""
            If Not IsDBNull(dset.Fields("pfiCMEstado").Value) Then .CMEstado = dset.Fields("pfiCMEstado").Value Else .CMEstado = ""
            If Not IsDBNull(dset.Fields("pfiProfissao").Value) Then .Profissao = dset.Fields("pfiProfissao").Value Else .Profissao = ""
            If Not IsDBNull(dset.Fields("pfiProfisNomeConselho").Value) Then .ProfisNomeConselho = dset.Fields("pfiProfisNomeConselho").Value Else .ProfisNomeConselho = ""
            If Not IsDBNull(dset.Fields("pfiProfisRegiaoConselho").Value) Then .ProfisRegiaoConselho = dset.Fields("pfiProfisRegiaoConselho").Value Else .ProfisRegiaoConselho = ""
            If Not IsDBNull(dset.Fields("pfiProfisSiglaConselho").Value) Then .ProfisSiglaConselho = dset.Fields("pfiProfisSiglaConselho").Value Else .ProfisSiglaConselho = ""
            If Not IsDBNull(dset.Fields("pfiNroRegProfis").Value) Then .NroRegProfis = dset.Fields("pfiNroRegProfis").Value Else .NroRegProfis = ""
            If Not IsDBNull(dset.Fields("pfiPISNumeroDigito").Value) Then .PISNumeroDigito = dset.Fields("pfiPISNumeroDigito").Value Else .PISNumeroDigito = ""
            If Not IsDBNull(dset.Fields("pfiPISDtCadastram").Value) Then .PISDtCadastram = dset.Fields("pfiPISDtCadastram").Value Else .PISDtCadastram = ""
            If Not IsDBNull(dset.Fields("pfiPISCodBanco").Value) Then .PISCodBanco = dset.Fields("pfiPISCodBanco").Value Else .PISCodBanco = ""
            If Not IsDBNull(dset.Fields("pfiPISDescrBanco").Value) Then .PISDescrBanco = dset.Fields("pfiPISDescrBanco").Value Else .PISDescrBanco = ""
            If Not IsDBNull(dset.Fields("pfiCTPSNumero").Value) Then .CTPSNumero = dset.Fields("pfiCTPSNumero").Value Else .CTPSNumero = ""
            If Not IsDBNull(dset.Fields("pfiCTPSSerie").Value) Then .CTPSSerie = dset.Fields("pfiCTPSSerie").Value Else .CTPSSerie = ""
            If Not IsDBNull(dset.Fields("pfiCTPSDtEmissao").Value) Then .CTPSDtEmissao = dset.Fields("pfiCTPSDtEmissao").Value Else .CTPSDtEmissao = ""
            If Not IsDBNull(dset.Fields("pfiCTPSEstado").Value) Then .CTPSEstado = dset.Fields("pfiCTPSEstado").Value Else .CTPSEstado = ""

            '
            If oLoteInfo.GrauInstrucao <> "" Then
                .GrauInstrucao = oLoteInfo.GrauInstrucao
            ElseIf Not IsDBNull(dset.Fields("pfiGrauInstrucao").Value) Then
                .GrauInstrucao = dset.Fields("pfiGrauInstrucao").Value
            Else : .GrauInstrucao = ""
            End If
            '
            If Not IsDBNull(dset.Fields("pfiCNHNumero").Value) Then .CNHNumero = dset.Fields("pfiCNHNumero").Value Else .CNHNumero = ""
            If Not IsDBNull(dset.Fields("pfiCNHCategoria").Value) Then .CNHCategoria = dset.Fields("pfiCNHCategoria").Value Else .CNHCategoria = ""
            If Not IsDBNull(dset.Fields("pfiCNHDtVencimento").Value) Then .CNHDtVencimento = dset.Fields("pfiCNHDtVencimento").Value Else .CNHDtVencimento = ""
            If Not IsDBNull(dset.Fields("pfiTpFtrSangue").Value) Then .TpFtrSangue = dset.Fields("pfiTpFtrSangue").Value Else .TpFtrSangue = ""
            ' Doador, Naturalizado, TpVisto, CasadoBras and DeficFisico fall back to 0 instead of
            ' an empty string when their column is null.
            If Not IsDBNull(dset.Fields("pfiDoador").Value) Then .Doador = dset.Fields("pfiDoador").Value Else .Doador = 0
            If Not IsDBNull(dset.Fields("pfiDataUltimaDoacao").Value) Then .DataUltimaDoacao = dset.Fields("pfiDataUltimaDoacao").Value Else .DataUltimaDoacao = ""
            If Not IsDBNull(dset.Fields("pfiEstrangCartNro").Value) Then .EstrangCartNro = dset.Fields("pfiEstrangCartNro").Value Else .EstrangCartNro = ""
            If Not IsDBNull(dset.Fields("pfiEstrangRENro").Value) Then .EstrangRENro = dset.Fields("pfiEstrangRENro").Value Else .EstrangRENro = ""
            If Not IsDBNull(dset.Fields("pfiNaturalizado").Value) Then .Naturalizado = dset.Fields("pfiNaturalizado").Value Else .Naturalizado = 0
            If Not IsDBNull(dset.Fields("pfiDecreto").Value) Then .Decreto = dset.Fields("pfiDecreto").Value Else .Decreto = ""
            If Not IsDBNull(dset.Fields("pfiTpVisto").Value) Then .TpVisto = dset.Fields("pfiTpVisto").Value Else .TpVisto = 0
            If Not IsDBNull(dset.Fields("pfiVenctoVisto").Value) Then .VenctoVisto = dset.Fields("pfiVenctoVisto").Value Else .VenctoVisto = ""

            '
            If Not IsDBNull(dset.Fields("pfiVenctoCTPS").Value) Then .VenctoCTPS = dset.Fields("pfiVenctoCTPS").Value Else .VenctoCTPS = ""
            If Not IsDBNull(dset.Fields("pfiVenctoDI").Value) Then .VenctoDI = dset.Fields("pfiVenctoDI").Value Else .VenctoDI = ""
            If Not IsDBNull(dset.Fields("pfiCasadoBras").Value) Then .CasadoBras = dset.Fields("pfiCasadoBras").Value Else .CasadoBras = 0
            If Not IsDBNull(dset.Fields("pfiDtChegada").Value) Then .DtChegada = dset.Fields("pfiDtChegada").Value Else .DtChegada = ""
            '=============================================================================
            If Not IsDBNull(dset.Fields("pfiFisAltura").Value) Then
                ' Val reads only the leading numeric part, so "0" or text starting with a letter
                ' counts as zero and stores 0. Only a nonzero height is passed through
                ' CR_fFormataValor; for example, "1.75" is formatted, while "0" is stored as 0.
                If Val(dset.Fields("pfiFisAltura").Value) <> 0 Then
                    .FisAltura = oLib.CR_fFormataValor(dset.Fields("pfiFisAltura").Value)
                Else : .FisAltura = 0
                End If
            Else : .FisAltura = 0
            End If
            ' Weight, Manequim and NumeroCalcado use the same null-then-zero test as height, but
            ' copy the raw column value without formatting.
            If Not IsDBNull(dset.Fields("pfiFisPeso").Value) Then
                If Val(dset.Fields("pfiFisPeso").Value) <> 0 Then
                    .FisPeso = dset.Fields("pfiFisPeso").Value
                Else : .FisPeso = 0
                End If
            Else : .FisPeso = 0
            End If
            '==============================================================================
            If Not IsDBNull(dset.Fields("pfiFisCorCabelo").Value) Then .FisCorCabelo = dset.Fields("pfiFisCorCabelo").Value Else .FisCorCabelo = ""
            If Not IsDBNull(dset.Fields("pfiFisCorOlhos").Value) Then .FisCorOlhos = dset.Fields("pfiFisCorOlhos").Value Else .FisCorOlhos = ""
            '
            If Not IsDBNull(dset.Fields("pfiManequim").Value) Then
                If Val(dset.Fields("pfiManequim").Value) <> 0 Then
                    .Manequim = dset.Fields("pfiManequim").Value
                Else : .Manequim = 0
                End If
            Else : .Manequim = 0
            End If
            If Not IsDBNull(dset.Fields("pfiNumeroCalcado").Value) Then
                If Val(dset.Fields("pfiNumeroCalcado").Value) <> 0 Then
                    .NumeroCalcado = dset.Fields("pfiNumeroCalcado").Value
                Else : .NumeroCalcado = 0
                End If
            Else : .NumeroCalcado = 0
            End If
            If Not IsDBNull(dset.Fields("pfiDeficFisico").Value) Then .DeficFisico = dset.Fields("pfiDeficFisico").Value Else .DeficFisico = 0
            '** Preenche dados do Contrato
            .CodSindicato = oLoteInfo.CodSindicato
            ' From here on, contract data comes mostly from the batch rather than from the stored
            ' person.
            .CodCargo = oLoteInfo.CodCargo
            '
            '-----------------------------------------------------------------------------------------------------
            '<<<<<< Inserção - Trat vinculação de cargo/Grupo por empresa - Inicio
            '-----------------------------------------------------------------------------------------------------

            '-----------------------------------------------------------------------------------------------------
            '    Motivo:   Retirar codTabSalarial, pois a vinculação de cargo/Grupo é por empresa
            '-----------------------------------------------------------------------------------------------------
            If oLoteInfo.CodTabSalarial <> "" And Trim(sVincMultplGRupoCargo) = "1" Then
                ' Both conditions must hold: the batch value is non-empty and the option trims to
                ' "1". Example: batch "T01" with the option at "0" still stores an empty
                ' CodTabSalarial.
                .CodTabSalarial = oLoteInfo.CodTabSalarial
            Else
                .CodTabSalarial = ""
            End If
            '-----------------------------------------------------------------------------------------------------
            '<<<<<< Fim - Trat vinculação de cargo/Grupo por empresa
            '-----------------------------------------------------------------------------------------------------
            '
            If oLoteInfo.DtVigTabSal <> "" Then
                ' In this block and the next two, the Else branch assigns the same empty or zero
                ' value the test has just found. The result is therefore the batch value either
                ' way.
                .DtVigTabSal = oLoteInfo.DtVigTabSal
            Else
                .DtVigTabSal = ""
            End If
            If oLoteInfo.NivelSalarial <> 0 Then
                .NivelSalarial = oLoteInfo.NivelSalarial
            Else
                .NivelSalarial = 0
            End If
            '9.03.09
            If oLoteInfo.CodClasse <> "" Then
                .CodClasse = oLoteInfo.CodClasse
            Else
                .CodClasse = ""
            End If
            '
            .ValorSalario = oLoteInfo.ValorSalario
            If oLoteInfo.MotivoHistSalario <> "" Then .MotivoHistSalario = oLoteInfo.MotivoHistSalario Else .MotivoHistSalario = ""
            .CodHorario = oLoteInfo.CodHorario
            ' PerAquisitivo, FGTSDtOpcao and, when history generation is on, DataHistLotacao all
            ' take the contract start date from the batch.
            .PerAquisitivo = oLoteInfo.DtInicioContrato

            ' The stored ATS start date is copied here, but the customer test that follows clears
            ' it again for CST0002, CST0006 and CST0014.
            If Not IsDBNull(dset.Fields("pffDataInicioATS").Value) Then .DataInicioATS = dset.Fields("pffDataInicioATS").Value Else .DataInicioATS = ""

            '
            If HSIS.CustomID = "CST0002" Or _
               HSIS.CustomID = "CST0006" Or _
               HSIS.CustomID = "CST0014" _
            Then .DataInicioATS = ""

            '
            .RAISComissao = oLoteInfo.RAISComissao
            .RAISTpVinculo = oLoteInfo.RAISTpVinculo
            .RAISTpAdmissao = oLoteInfo.RAISTpAdmissao
            .RAISTpSalario = oLoteInfo.RAISTpSalario
            .RAISPartcipa = oLoteInfo.RAISPartcipa
            .FGTSTpAdmissao = oLoteInfo.FGTSTpAdmissao

            '
            If oLoteInfo.FGTSCodBanco <> "" Then
                ' Uses the same batch-first, stored-second priority as the address fields, here
                ' reading pff/pfu columns. RacaCor and CodBancoPgto below follow the same pattern.
                .FGTSCodBanco = oLoteInfo.FGTSCodBanco
            ElseIf Not IsDBNull(dset.Fields("pffFGTSCodBanco").Value) Then
                .FGTSCodBanco = dset.Fields("pffFGTSCodBanco").Value
            Else : .FGTSCodBanco = ""
            End If
            '
            .FGTSDtOpcao = oLoteInfo.DtInicioContrato
            ' CAGED admission type, transport days and benefit points are copied straight from the
            ' batch, with no fallback to stored data.
            .CAGEDTpAdmissao = oLoteInfo.CAGEDTpAdmissao '20/06/02
            .DiasVlTransp = oLoteInfo.DiasVlTransp '19/03/03
            .NroPontosBeneficio = oLoteInfo.NroPontosBeneficio
            '29/03/2004
            If oLoteInfo.RacaCor <> "" Then
                .RacaCor = oLoteInfo.RacaCor
            ElseIf Not IsDBNull(dset.Fields("pffRacaCor").Value) Then
                .RacaCor = dset.Fields("pffRacaCor").Value
            Else : .RacaCor = ""
            End If
            '
            If oLoteInfo.CodBancoPgto <> "" Then
                .CodBancoPgto = oLoteInfo.CodBancoPgto
            ElseIf Not IsDBNull(dset.Fields("pfuCodBancoPgto").Value) Then
                .CodBancoPgto = dset.Fields("pfuCodBancoPgto").Value
            Else : .CodBancoPgto = ""
            End If
            '
            If HSIS.CustomID = "CST0002" Or _
               HSIS.CustomID = "CST0014" _
            Then
                '
                If Not IsDBNull(dset.Fields("pfuNroDigCCorrente").Value) Then
                    '
                    If dset.Fields("pfuNroDigCCorrente").Value <> "" Then
                        ' This assignment is reached only for CST0002 and CST0014 when the stored
                        ' value is neither null nor empty. Every other path leaves NroDigCCorrente
                        ' empty.
                        .NroDigCCorrente = dset.Fields("pfuNroDigCCorrente").Value
                    Else : .NroDigCCorrente = ""
                    End If
                    '
                Else : .NroDigCCorrente = ""
                End If
                '
            Else : .NroDigCCorrente = ""
            End If

            '
            .TipoSalario = oLoteInfo.TipoSalario
            .CodRecebimento = oLoteInfo.CodRecebimento
            .CodLotacao = oLoteInfo.CodLotacao
            '
            If oLoteInfo.GeraHistLot <> "0" Then
                ' Any GeraHistLot other than "0" dates the lotação history at the contract start.
                ' A value of "0" leaves the date empty.
                .DataHistLotacao = oLoteInfo.DtInicioContrato
            Else
                .DataHistLotacao = ""
            End If
            '
            .CodMaoObra = oLoteInfo.CodMaoObra
            '***********************************************************************************************************************
            '
            .DtInicioContrato = oLoteInfo.DtInicioContrato
            .TipoContrato = oLoteInfo.TipoContrato
            .MotivoContrato = oLoteInfo.MotivoContrato
            ' DtTerminoContrato and ClasseContrib use the empty-or-copy form, so they also end up
            ' equal to the batch value.
            If oLoteInfo.DtTerminoContrato <> "" Then .DtTerminoContrato = oLoteInfo.DtTerminoContrato Else .DtTerminoContrato = ""
            .CodGRPS = oLoteInfo.CodGRPS
            .CategTrab = oLoteInfo.CategTrab
            If oLoteInfo.ClasseContrib <> "" Then .ClasseContrib = oLoteInfo.ClasseContrib Else .ClasseContrib = ""
            .Ocorrencia = oLoteInfo.Ocorrencia '24/02/06
            ' Observacao comes from the stored pfu columns, as CodBancoPgto does above, with no
            ' batch override.
            If Not IsDBNull(dset.Fields("pfuObservacao").Value) Then .Observacao = dset.Fields("pfuObservacao").Value Else .Observacao = ""
            .CodPessoaSuperv = oLoteInfo.CodPessoaSuperv

            ' BuscaChave runs after every field has been set and before Salva(1, 0). The master
            ' row is written before any of the child copies below reference its CodPreCad.
            .BuscaChave()

            .Salva(1, 0)

            If HSIS.CustomID = "CST0001" Then
                '
                With oExMedAdm
                    ' For customer CST0001, a medical exam row is also written for the new record,
                    ' dated at the contract start, with exam code "001", Parecer 1 and a
                    ' single-space observation.
                    .CodPreCad = oPreCadAdm.CodPreCad
                    .DataExame = oPreCadAdm.DtInicioContrato
                    .CodExameMedico = "001"
                    .Parecer = 1
                    .Observacao = " "
                    .BuscaChave()
                    .Salva(1)
                    ' If the first save returns 15, the row is saved again with mode 0. No other
                    ' return code is rechecked.
                    If .Retorno = 15 Then
                        .Salva(0)
                    End If

                End With
                '
            End If


            '
            'S_CST 08/06/09
            If HSIS.CustomID = "CST0002" Or _
               HSIS.CustomID = "CST0014" Then
                '
                If fExisteTd = 0 Then
                    '
                    With oTipoDepend
                        ' For CST0002 and CST0014, dependent type "99" is saved while fExisteTd is
                        ' 0. The flag becomes -1 only when this save returns 15; after that, later
                        ' calls to this routine skip the block.
                        .TipoDepend = "99"
                        .DescTpDepend = "Dependente Transitório"
                        .ValidoIRRF = 0
                        .IRRFLimiteIdade = 0
                        .ValidoSF = 0
                        .SFLimiteIdade = 0
                        .Salva(1)
                        If .Retorno = 15 Then
                            fExisteTd = -1
                        End If
                    End With
                    '
                End If
            End If
            'E_CST 08/06/09
            '** Trata dependentes
            With oDepend
                ' Dependents are read from the source person and rewritten under the new
                ' pre-admission key.
                .CodPessoa = oPreCadAdm.CodPessoaAnt
                .MontaSet()
                If .Retorno = 0 Then
                    oDepAdm.CodPreCad = oPreCadAdm.CodPreCad
                    ' Existing dependent rows for the new key are removed once, before the loop.
                    ' This happens only when the source person has at least one dependent;
                    ' otherwise the Else branch further down runs instead.
                    oDepAdm.Exclui(0)
                    '
                    While .Retorno = 0
                        '
                        With oDepAdm
                            .CodPreCad = oPreCadAdm.CodPreCad
                            .NroDepend = oDepend.NroDepend
                            ' For CST0002 and CST0014, every copied dependent gets type "99",
                            ' matching the type created above. Other customers keep the source
                            ' type.
                            If HSIS.CustomID = "CST0002" Or _
                               HSIS.CustomID = "CST0014" Then
                                '
                                .TipoDepend = "99"
                            Else
                                .TipoDepend = oDepend.TipoDepend
                            End If
                            .NomeDepend = oDepend.NomeDepend
                            .DataNascDep = oDepend.DataNascDep
                            .SexoDepend = oDepend.SexoDepend
                            .TipoBeneficiario = oDepend.TipoBeneficiario
                            .BenefPenJudic = oDepend.BenefPenJudic
                            .Beneficiario = oDepend.Beneficiario
                            .CPFNumeroDigito = oDepend.CPFNumeroDigito
                            .EstadoCivil = oDepend.EstadoCivil
                            .Estudante = oDepend.Estudante
                            .BenefAssMedica = oDepend.BenefAssMedica
                            .NomeMae = oDepend.NomeMae
                            ' BuscaChave decides the save mode: 1 when no row with this key is
                            ' found, and 2 when one is.
                            If Not .BuscaChave() Then
                                .Salva(1)
                            Else
                                .Salva(2)
                            End If
                        End With
                        '***********************************************************************************************************
                        '***********************************************************************************************************
                        '*******************************************************************************
                        With oBnfOpAdm
                            ' Zero CodPreCad and NroDependente, together with the batch code,
                            ' select the batch's benefit template rows. TotalSet is set before
                            ' MontaSet builds the set, and the set is rebuilt in each dependent's
                            ' pass.
                            .CodPreCad = 0
                            .NroDependente = 0
                            .CodLote = oLoteInfo.CodLote
                            .TotalSet = True
                            .MontaSet()
                            While .Retorno = 0
                                ' A template whose type matches the dependent's TipoBeneficiario
                                ' is saved against that dependent. A non-matching type "1"
                                ' template is saved with NroDependente 0. Example: for a dependent
                                ' of type "3", a "3" row gets that dependent's NroDepend, a "1"
                                ' row gets 0, and a "2" row is skipped. The "1" case is repeated
                                ' in each dependent's pass.
                                If oDepAdm.TipoBeneficiario = .TipoBeneficiario Then
                                    .CodPreCad = oPreCadAdm.CodPreCad
                                    .NroDependente = oDepend.NroDepend
                                    ' CodLote is zeroed so that the saved copy is keyed by the
                                    ' pre-admission record instead of by the batch.
                                    .CodLote = 0
                                    .BuscaChave()
                                    .Salva(1)
                                ElseIf "1" = .TipoBeneficiario Then
                                    .CodPreCad = oPreCadAdm.CodPreCad
                                    .NroDependente = 0
                                    .CodLote = 0
                                    .BuscaChave()
                                    .Salva(1)
                                End If
                                ' This LeProximo advances the benefit template set. The LeProximo
                                ' after the block advances the dependent set.
                                .LeProximo()
                            End While
                        End With
                        '*******************************************************************************
                        .LeProximo()
                    End While
                Else
                    '*******************************************************************************
                    With oBnfOpAdm
                        ' When the source person has no dependents, only the type "1" templates
                        ' are copied, each with NroDependente 0.
                        .CodPreCad = 0
                        .NroDependente = 0
                        .CodLote = oLoteInfo.CodLote
                        .TotalSet = True
                        .MontaSet()
                        While .Retorno = 0
                            If "1" = .TipoBeneficiario Then
                                .CodPreCad = oPreCadAdm.CodPreCad
                                .NroDependente = 0
                                .CodLote = 0
                                .BuscaChave()
                                .Salva(1)
                            End If
                            .LeProximo()
                        End While
                    End With
                    '*******************************************************************************
                End If

            End With
            '
            '** Trata dependentes salário família
            With oDepSalFam
                ' Follows the dependent pattern: read rows by source person, clear the new key's
                ' rows with Exclui(1) before the loop, then upsert each row.
                .CodPessoa = oPreCadAdm.CodPessoaAnt
                .MontaSet()
                If .Retorno = 0 Then
                    oDepSfAdm.CodPreCad = oPreCadAdm.CodPreCad
                    oDepSfAdm.Exclui(1)
                    While .Retorno = 0
                        '
                        With oDepSfAdm
                            .CodPreCad = oPreCadAdm.CodPreCad
                            .NroDepend = oDepSalFam.NroDepend
                            .Nacionalidade = oDepSalFam.Nacionalidade
                            .LocalNascim = oDepSalFam.LocalNascim
                            .EstadoNascim = oDepSalFam.EstadoNascim
                            .Cartorio = oDepSalFam.Cartorio
                            .NroRegistroDep = oDepSalFam.NroRegistroDep
                            .NroLivroRegistro = oDepSalFam.NroLivroRegistro
                            .NroFolhaRegistro = oDepSalFam.NroFolhaRegistro
                            .DtEntrCertidao = oDepSalFam.DtEntrCertidao
                            .DtBaixa = oDepSalFam.DtBaixa
                            .DtSuspSF = oDepSalFam.DtSuspSF
                            .DtReinSF = oDepSalFam.DtReinSF
                            ' Save mode 1 inserts when BuscaChave finds no row for the new key and
                            ' dependent number; mode 2 updates the row it found.
                            If Not .BuscaChave() Then
                                .Salva(1)
                            Else
                                .Salva(2)
                            End If
                        End With
                        .LeProximo()
                    End While
                End If

            End With

            '
            '** Trata dependentes vacinação
            With oDepVacina
                ' Vaccination rows are copied the same way as salary-family rows, keyed by the new
                ' CodPreCad plus the source NroDepend.
                .CodPessoa = oPreCadAdm.CodPessoaAnt
                .MontaSet()
                If .Retorno = 0 Then
                    oDepVacAdm.CodPreCad = oPreCadAdm.CodPreCad
                    oDepVacAdm.Exclui(1)
                    While .Retorno = 0
                        '
                        With oDepVacAdm
                            .CodPreCad = oPreCadAdm.CodPreCad
                            .NroDepend = oDepVacina.NroDepend
                            .TipoVacina = oDepVacina.TipoVacina
                            .NroVacina = oDepVacina.NroVacina
                            .DataVacina = oDepVacina.DataVacina
                            If Not .BuscaChave() Then
                                .Salva(1)
                            Else
                                .Salva(2)
                            End If
                        End With
                        .LeProximo()
                    End While
                End If
            End With
            '
            'salva campos do usuario 23/09/02
            With oCmpUsuAdm
                ' User-defined field values are read from the batch (CodPreCad 0 with the batch
                ' CodLote), and each one is written under the new key.
                .CodPreCad = 0
                .CodLote = oPreCadAdm.CodLote
                .MontaSetCmpUsuAdm()
                While .RetornoVcu = 0
                    '
                    P_colNroSeql = .UsuNroSeql
                    ' BuscaEstrut loads the field definition for this sequence number. Decimals
                    ' are kept only for field type 2 and set to 0 otherwise; for example, a type 1
                    ' field whose definition has 2 decimals is saved with 0.
                    oCmpUsuAdm.BuscaEstrut((P_colNroSeql))
                    P_colTipoCampo = oCmpUsuAdm.UsuTipoCampo
                    P_colTamCampo = oCmpUsuAdm.UsuTamanhoCampo
                    If oCmpUsuAdm.UsuTipoCampo = 2 Then
                        P_colDecimais = oCmpUsuAdm.UsuDecimais
                    Else : P_colDecimais = 0
                    End If
                    .UsuDecimais = P_colDecimais
                    .UsuTipoCampo = P_colTipoCampo
                    .VcuString = .VcuString
                    .VcuData = .VcuData
                    .VcuValorInt = .VcuValorInt
                    .VcuValorDbl = .VcuValorDbl
                    ' The target key and the sequence are passed as arguments. CodPreCad on the
                    ' object itself is not changed inside this loop.
                    .SalvaValorCmpUsr(oPreCadAdm.CodPreCad, P_colNroSeql, 0)
                    '
                    .LeProxCmpUsuAdm()
                End While
            End With
            '***********************************************************************************************************************
            With oGratPess
                .CodPreCad = 0
                .CodLote = oPreCadAdm.CodLote
                ' Gratifications are selected by batch and by company P_EmpTabSalar, not by
                ' oLoteInfo.CodEmpresa.
                .CodEmpresa = P_EmpTabSalar
                .MontaSet()
                If .Retorno = 0 Then
                    ' Before the loop, the object is rekeyed to the new CodPreCad with CodLote 0,
                    ' and Exclui(0) runs for that key.
                    .CodPreCad = oPreCadAdm.CodPreCad
                    .CodLote = 0
                    .Exclui(0)
                    While .Retorno = 0
                        .CodPreCad = oPreCadAdm.CodPreCad
                        .CodLote = 0
                        ' Each gratification row is rekeyed the same way and then upserted: mode 1
                        ' when BuscaChave finds no row, mode 2 when it finds one.
                        If Not .BuscaChave() Then
                            .Salva(1)
                        Else
                            .Salva(2)
                        End If
                        .LeProximo()
                    End While
                End If
            End With

        End With
    End Sub
End Class
