' Stand-in for CRCadPes80.CRCadastroDePessoal (suite personnel registry library): the shared
' registry object (S_ZenbeTra.oCadPes) that reads and writes a person's rows: MATRICULA_EXTERNA
' (CR_EEM*, the person's registration in a company), PESSOA_PESS (CR_PES*), PESSOA_FISICA
' (CR_PFI*), PESSOA_JURIDICA (CR_PJU*), PESSOA_FUNC (CR_PFU*) and PESSOA_FIS_FUNC (CR_PFF*), on
' its own connection opened by CR_Conecta. CR_oRetorno: 0 done, 1 not found, 2 error.
Imports System.Reflection

Namespace CRCadPes80

    Public Class CRCadastroDePessoal

        Private mCnx As ADODB.Connection

        ' Session
        Public CR_iDBClasse As Integer
        Public CR_iDBConectStr As String = ""
        Public CR_iAprovAdmissao As Short
        Public CR_TipoRateioProjeto As Short
        Public CR_iMatriculasGlobais As Boolean
        Public CR_iMatricPorAgrupamento As Boolean
        Public CR_iPessoaFisica As Boolean = True
        Public CR_oRetorno As Short

        ' Registration in the company (MATRICULA_EXTERNA)
        Public CR_EEMCodEmpresa As String = ""
        Public CR_EEMCodPessoa As Integer
        Public CR_EEMNomeExtenso As String = ""
        Public CR_EEMNroFilial As Integer
        Public CR_EEMNroFilialChave As Integer
        Public CR_EEMCodAgrupMatr As String = ""
        Public CR_EEMCodEspAgrupMatr As String = ""
        Public CR_EEMNroMatricula As Integer
        Public CR_EEMUltimaSituacao As String = ""
        Public CR_EEMCandidato As Short
        Public CR_EEMCandidatoEspecif As Short
        Public CR_EEMCustomID As String = ""

        ' Person, natural and legal person, functional data
        Public CR_PESAdminDASH As Short
        Public CR_PESAdminPortalWeb As Short
        Public CR_PESAdminTrabConosco As Short
        Public CR_PESCEmergGrauParent As String = ""
        Public CR_PESCEmergNome As String = ""
        Public CR_PESCEmergTelefone As String = ""
        Public CR_PESESEndCodMunicipio As String = ""
        Public CR_PESESEndTpLogradouro As String = ""
        Public CR_PESESExtBairro As String = ""
        Public CR_PESESExtCodPostal As String = ""
        Public CR_PESESExtComplemento As String = ""
        Public CR_PESESExtDescLogradouro As String = ""
        Public CR_PESESExtNomeCidade As String = ""
        Public CR_PESESExtNrLogradouro As String = ""
        Public CR_PESESExtPaisResidencia As String = ""
        Public CR_PESESResidExterior As Short
        Public CR_PESEmail As String = ""
        Public CR_PESEmailPessoal As String = ""
        Public CR_PESEndBairro As String = ""
        Public CR_PESEndCEP As String = ""
        Public CR_PESEndCidade As String = ""
        Public CR_PESEndComplem As String = ""
        Public CR_PESEndEstado As String = ""
        Public CR_PESEndNumero As String = ""
        Public CR_PESEndRua As String = ""
        Public CR_PESFax As String = ""
        Public CR_PESLocalizacao As String = ""
        Public CR_PESLogin As String = ""
        Public CR_PESNomeReduzido As String = ""
        Public CR_PESOrdenador As Short
        Public CR_PESRamal As String = ""
        Public CR_PESTelCelular As String = ""
        Public CR_PESTelCelularExtra As String = ""
        Public CR_PESTelComercial As String = ""
        Public CR_PESTelefone As String = ""
        Public CR_PESTipoPessoa As String = ""
        Public CR_PESUserID As String = ""
        Public CR_PESUserPwd As String = ""
        Public CR_PFFCAGEDTpAdmissao As String = ""
        Public CR_PFFCausaRescisao As String = ""
        Public CR_PFFCodCargo As String = ""
        Public CR_PFFCodHorario As String = ""
        Public CR_PFFCodMotivoSaida As String = ""
        Public CR_PFFCodSindicato As String = ""
        Public CR_PFFDataInicioATS As String = ""
        Public CR_PFFDenomCAGEDTpAdmissao As String = ""
        Public CR_PFFDenomFGTSTpAdmissao As String = ""
        Public CR_PFFDenomRAISTpAdmissao As String = ""
        Public CR_PFFDenomRAISTpSalario As String = ""
        Public CR_PFFDenomRacaCor As String = ""
        Public CR_PFFDenomTipoBenefic As String = ""
        Public CR_PFFDenomVinculoRAIS As String = ""
        Public CR_PFFDtRescisao As String = ""
        Public CR_PFFESDtAbPerman As String = ""
        Public CR_PFFESDtExercicio As String = ""
        Public CR_PFFESIdAbPerman As Short
        Public CR_PFFESIdTetoRegGeral As Short
        Public CR_PFFESIndAdmissao As Short
        Public CR_PFFESIndPrimeiroEmprego As Short
        Public CR_PFFESNatAtividade As Short
        Public CR_PFFESTpAdmissao As Short
        Public CR_PFFESTpProvim As Short
        Public CR_PFFESTpRegimeJor As Short
        Public CR_PFFESTpRegimePrev As Short
        Public CR_PFFESTpRegimeTrab As Short
        Public CR_PFFESUnidSalVariavel As String = ""
        Public CR_PFFEStrabAposentado As Short
        Public CR_PFFFGTSTpAdmissao As String = ""
        Public CR_PFFNroRegistro As String = ""
        Public CR_PFFPerAquisitivo As String = ""
        Public CR_PFFRAISComissao As Short
        Public CR_PFFRAISPartcipa As Short
        Public CR_PFFRAISTpAdmissao As String = ""
        Public CR_PFFRAISTpSalario As String = ""
        Public CR_PFFRAISTpVinculo As String = ""
        Public CR_PFFRacaCor As String = ""
        Public CR_PFFTipoBeneficiario As String = ""
        Public CR_PFFValorSalario As Double
        Public CR_PFFNivelSalarial As Short
        Public CR_PFFCodTabSalarial As String = ""
        Public CR_PFFDtVigTabSal As String = ""
        Public CR_PFFCodClasse As String = ""
        Public CR_PFICMCategoria As String = ""
        Public CR_PFICMDataEmissao As String = ""
        Public CR_PFICMEspecie As String = ""
        Public CR_PFICMEstado As String = ""
        Public CR_PFICMNumero As String = ""
        Public CR_PFICMTipoDispensa As String = ""
        Public CR_PFICNHCategoria As String = ""
        Public CR_PFICNHDataVencimento As String = ""
        Public CR_PFICNHNumero As String = ""
        Public CR_PFICPFNumeroDigito As String = ""
        Public CR_PFICTPSDataEmissao As String = ""
        Public CR_PFICTPSEstado As String = ""
        Public CR_PFICTPSNumero As String = ""
        Public CR_PFICTPSSerie As String = ""
        Public CR_PFICasadoBrasil As Short
        Public CR_PFIDIDataEmissao As String = ""
        Public CR_PFIDIEstado As String = ""
        Public CR_PFIDINumero As String = ""
        Public CR_PFIDIOrgaoEmissor As String = ""
        Public CR_PFIDataChegada As String = ""
        Public CR_PFIDataNascimento As String = ""
        Public CR_PFIDataUltimaDoacao As String = ""
        Public CR_PFIDecreto As String = ""
        Public CR_PFIDeficFisico As Short
        Public CR_PFIDenomEstCiv As String = ""
        Public CR_PFIDenomGInstr As String = ""
        Public CR_PFIDenomNacMae As String = ""
        Public CR_PFIDenomNacPai As String = ""
        Public CR_PFIDenomNacion As String = ""
        Public CR_PFIDenomTipoDefic As String = ""
        Public CR_PFIDoador As Short
        Public CR_PFIESCNHDtExpedicao As String = ""
        Public CR_PFIESCNHDtPrimHabilitacao As String = ""
        Public CR_PFIESCNHEstadoEmissor As String = ""
        Public CR_PFIESCNHOrgaoEmissor As String = ""
        Public CR_PFIESDeficDeAuditiva As Short
        Public CR_PFIESDeficDeIntelectual As Short
        Public CR_PFIESDeficDeMental As Short
        Public CR_PFIESDeficDeMotora As Short
        Public CR_PFIESDeficDeVisual As Short
        Public CR_PFIESDeficObservacao As String = ""
        Public CR_PFIESDeficReabilitado As Short
        Public CR_PFIESDtIncFisMen As String = ""
        Public CR_PFIESEstrClassifCond As Short
        Public CR_PFIESEstrDtNaturalizacao As String = ""
        Public CR_PFIESEstrFilhosBr As Short
        Public CR_PFIESEstrTmpResid As Short
        Public CR_PFIESIncFisMen As Short
        Public CR_PFIESNascCodMunicipio As String = ""
        Public CR_PFIESNascCodPaisNascto As String = ""
        Public CR_PFIESOCDtExpedicao As String = ""
        Public CR_PFIESOCDtValidade As String = ""
        Public CR_PFIESRICDtExpedicao As String = ""
        Public CR_PFIESRICOrgaoEmissor As String = ""
        Public CR_PFIESRNEDtExpedicao As String = ""
        Public CR_PFIESRNEOrgaoEmissor As String = ""
        Public CR_PFIESRecursoFGTS As Short
        Public CR_PFIESResidenciaPropria As Short
        Public CR_PFIEstadoCivil As String = ""
        Public CR_PFIEstadoNascimento As String = ""
        Public CR_PFIEstrangCartNro As String = ""
        Public CR_PFIEstrangRENro As String = ""
        Public CR_PFIFisAltura As Double
        Public CR_PFIFisCorCabelo As String = ""
        Public CR_PFIFisCorOlhos As String = ""
        Public CR_PFIFisPeso As Double
        Public CR_PFIFumante As Short
        Public CR_PFIGrauInstrucao As String = ""
        Public CR_PFILocalNascimento As String = ""
        Public CR_PFIManequim As Short
        Public CR_PFINacionalMae As String = ""
        Public CR_PFINacionalPai As String = ""
        Public CR_PFINacionalidade As String = ""
        Public CR_PFINaturalizado As Short
        Public CR_PFINomeMae As String = ""
        Public CR_PFINomePai As String = ""
        Public CR_PFINroCamisa As Short
        Public CR_PFINroCartNacSaude As String = ""
        Public CR_PFINroRegIdentCivil As String = ""
        Public CR_PFINroRegProfissional As String = ""
        Public CR_PFINumeroCalcado As Short
        Public CR_PFIPISCodBanco As String = ""
        Public CR_PFIPISDataCadastram As String = ""
        Public CR_PFIPISDescrBanco As String = ""
        Public CR_PFIPISNumeroDigito As String = ""
        Public CR_PFIProfNomeConselho As String = ""
        Public CR_PFIProfRegiaoConselho As String = ""
        Public CR_PFIProfSiglaConselho As String = ""
        Public CR_PFIProfissao As String = ""
        Public CR_PFIProfissaoMae As String = ""
        Public CR_PFIProfissaoPai As String = ""
        Public CR_PFISexo As String = ""
        Public CR_PFITEDataEmissao As String = ""
        Public CR_PFITEEstado As String = ""
        Public CR_PFITENumero As String = ""
        Public CR_PFITESecao As String = ""
        Public CR_PFITEZona As String = ""
        Public CR_PFITipoDeficiencia As String = ""
        Public CR_PFITipoVisto As Short
        Public CR_PFITpFtrSangue As String = ""
        Public CR_PFIVenctoCTPS As String = ""
        Public CR_PFIVenctoDI As String = ""
        Public CR_PFIVenctoVisto As String = ""
        Public CR_PFUCategTrab As String = ""
        Public CR_PFUClasseContrib As String = ""
        Public CR_PFUCodBancoPgto As String = ""
        Public CR_PFUCodCentroCusto As String = ""
        Public CR_PFUCodGRPS As String = ""
        Public CR_PFUCodLotacao As String = ""
        Public CR_PFUCodMaoObra As String = ""
        Public CR_PFUCodRecebimento As String = ""
        Public CR_PFUCodSubcontratado As String = ""
        Public CR_PFUCodTime As String = ""
        Public CR_PFUDenomCodRecebimento As String = ""
        Public CR_PFUDenomLotacao As String = ""
        Public CR_PFUDenomMaoObra As String = ""
        Public CR_PFUDenomMotivoContr As String = ""
        Public CR_PFUDenomTipoContr As String = ""
        Public CR_PFUDenomTipoSalario As String = ""
        Public CR_PFUDtInicioContrato As String = ""
        Public CR_PFUESCodCateg As String = ""
        Public CR_PFUESCodMotCtrPrazo As String = ""
        Public CR_PFUESDesMotCtrPrazo As String = ""
        Public CR_PFUESGrauExp As Short
        Public CR_PFUESIndMV As Short
        Public CR_PFUESIndSimples As Short
        Public CR_PFUIDFuncionario As String = ""
        Public CR_PFUIDFuncionarioData As String = ""
        Public CR_PFUMotivoContrato As String = ""
        Public CR_PFUNroDigCCorrente As String = ""
        Public CR_PFUObservacao As String = ""
        Public CR_PFUOcorrencia As String = ""
        Public CR_PFUTipoContrato As String = ""
        Public CR_PFUTipoSalario As String = ""
        Public CR_PJUCEINumero As String = ""
        Public CR_PJUCGCCompleto As String = ""
        Public CR_PJUCPFNumeroDigito As String = ""
        Public CR_PJUDenomEspecialidade As String = ""
        Public CR_PJUEspecialidade As String = ""
        Public CR_PJUInscrEstadual As String = ""
        Public CR_PJUInscrMunicipal As String = ""
        Public CR_PJUNomeContato As String = ""
        Public CR_PJUTipoPJuridica As Short
        Public CR_pfiCodSindCategProf As String = ""
        Public CR_pfiNomeSocial As String = ""

        ' Field -> column; the table is given by the prefix (see Tabela).
        Private Shared ReadOnly mColunas As String(,) = {
            {"CR_PESAdminDASH", "pesAdminDASH"},
            {"CR_PESAdminPortalWeb", "pesAdminPortalWeb"},
            {"CR_PESAdminTrabConosco", "pesAdminTrabConosco"},
            {"CR_PESCEmergGrauParent", "pesCEmergGrauParent"},
            {"CR_PESCEmergNome", "pesCEmergNome"},
            {"CR_PESCEmergTelefone", "pesCEmergTelefone"},
            {"CR_PESESEndCodMunicipio", "pesESEndCodMunicipio"},
            {"CR_PESESEndTpLogradouro", "pesESEndTpLogradouro"},
            {"CR_PESESExtBairro", "pesESExtBairro"},
            {"CR_PESESExtCodPostal", "pesESExtCodPostal"},
            {"CR_PESESExtComplemento", "pesESExtComplemento"},
            {"CR_PESESExtDescLogradouro", "pesESExtDescLogradouro"},
            {"CR_PESESExtNomeCidade", "pesESExtNomeCidade"},
            {"CR_PESESExtNrLogradouro", "pesESExtNrLogradouro"},
            {"CR_PESESExtPaisResidencia", "pesESExtPaisResidencia"},
            {"CR_PESESResidExterior", "pesESResidExterior"},
            {"CR_PESEmail", "pesEmail"},
            {"CR_PESEmailPessoal", "pesEmailPessoal"},
            {"CR_PESEndBairro", "pesEndBairro"},
            {"CR_PESEndCEP", "pesEndCEP"},
            {"CR_PESEndCidade", "pesEndCidade"},
            {"CR_PESEndComplem", "pesEndComplem"},
            {"CR_PESEndEstado", "pesEndEstado"},
            {"CR_PESEndNumero", "pesEndNumero"},
            {"CR_PESEndRua", "pesEndRua"},
            {"CR_PESFax", "pesFax"},
            {"CR_PESLocalizacao", "pesLocalizacao"},
            {"CR_PESLogin", "pesLogin"},
            {"CR_PESNomeReduzido", "pesNomeReduzido"},
            {"CR_PESOrdenador", "pesOrdenador"},
            {"CR_PESRamal", "pesRamal"},
            {"CR_PESTelCelular", "pesTelCelular"},
            {"CR_PESTelCelularExtra", "pesTelCelularExtra"},
            {"CR_PESTelComercial", "pesTelComercial"},
            {"CR_PESTelefone", "pesTelefone"},
            {"CR_PESTipoPessoa", "pesTipoPessoa"},
            {"CR_PESUserID", "pesUserID"},
            {"CR_PESUserPwd", "pesUserPwd"},
            {"CR_PFFCAGEDTpAdmissao", "pffCAGEDTpAdmissao"},
            {"CR_PFFCausaRescisao", "pffCausaResc"},
            {"CR_PFFCodCargo", "pffCodCargo"},
            {"CR_PFFCodHorario", "pffCodHorario"},
            {"CR_PFFCodMotivoSaida", "pffCodMotivoSaida"},
            {"CR_PFFCodSindicato", "pffCodSindicato"},
            {"CR_PFFDataInicioATS", "pffDataInicioATS"},
            {"CR_PFFDtRescisao", "pffDtRescisao"},
            {"CR_PFFESDtAbPerman", "pffESDtAbPerman"},
            {"CR_PFFESDtExercicio", "pffESDtExercicio"},
            {"CR_PFFESIdAbPerman", "pffESIdAbPerman"},
            {"CR_PFFESIdTetoRegGeral", "pffESIdTetoRegGeral"},
            {"CR_PFFESIndAdmissao", "pffESIndAdmissao"},
            {"CR_PFFESIndPrimeiroEmprego", "pffESIndPrimeiroEmprego"},
            {"CR_PFFESNatAtividade", "pffESNatAtividade"},
            {"CR_PFFESTpAdmissao", "pffESTpAdmissao"},
            {"CR_PFFESTpProvim", "pffESTpProvim"},
            {"CR_PFFESTpRegimeJor", "pffESTpRegimeJor"},
            {"CR_PFFESTpRegimePrev", "pffESTpRegimePrev"},
            {"CR_PFFESTpRegimeTrab", "pffESTpRegimeTrab"},
            {"CR_PFFESUnidSalVariavel", "pffESUnidSalVariavel"},
            {"CR_PFFEStrabAposentado", "pffEStrabAposentado"},
            {"CR_PFFFGTSTpAdmissao", "pffFGTSTpAdmissao"},
            {"CR_PFFNroRegistro", "pffNroRegistro"},
            {"CR_PFFPerAquisitivo", "pffPerAquisitivo"},
            {"CR_PFFRAISComissao", "pffRAISComissao"},
            {"CR_PFFRAISPartcipa", "pffRAISPartcipa"},
            {"CR_PFFRAISTpAdmissao", "pffRAISTpAdmissao"},
            {"CR_PFFRAISTpSalario", "pffRAISTpSalario"},
            {"CR_PFFRAISTpVinculo", "pffRAISTpVinculo"},
            {"CR_PFFRacaCor", "pffRacaCor"},
            {"CR_PFFTipoBeneficiario", "pffTipoBeneficiario"},
            {"CR_PFFValorSalario", "pffValorSalario"},
            {"CR_PFFNivelSalarial", "pffNivelSalarial"},
            {"CR_PFFCodTabSalarial", "pffCodTabSalarial"},
            {"CR_PFFDtVigTabSal", "pffDtVigTabSal"},
            {"CR_PFFCodClasse", "pffCodClasse"},
            {"CR_PFICMCategoria", "pfiCMCategoria"},
            {"CR_PFICMDataEmissao", "pfiCMDtEmissao"},
            {"CR_PFICMEspecie", "pfiCMEspecie"},
            {"CR_PFICMEstado", "pfiCMEstado"},
            {"CR_PFICMNumero", "pfiCMNumero"},
            {"CR_PFICMTipoDispensa", "pfiCMTpDispensa"},
            {"CR_PFICNHCategoria", "pfiCNHCategoria"},
            {"CR_PFICNHDataVencimento", "pfiCNHDtVencimento"},
            {"CR_PFICNHNumero", "pfiCNHNumero"},
            {"CR_PFICPFNumeroDigito", "pfiCPFNumeroDigito"},
            {"CR_PFICTPSDataEmissao", "pfiCTPSDtEmissao"},
            {"CR_PFICTPSEstado", "pfiCTPSEstado"},
            {"CR_PFICTPSNumero", "pfiCTPSNumero"},
            {"CR_PFICTPSSerie", "pfiCTPSSerie"},
            {"CR_PFICasadoBrasil", "pfiCasadoBras"},
            {"CR_PFIDIDataEmissao", "pfiDIDtEmissao"},
            {"CR_PFIDIEstado", "pfiDIEstado"},
            {"CR_PFIDINumero", "pfiDINumero"},
            {"CR_PFIDIOrgaoEmissor", "pfiDIOrgaoEmissor"},
            {"CR_PFIDataChegada", "pfiDtChegada"},
            {"CR_PFIDataNascimento", "pfiDataNascim"},
            {"CR_PFIDataUltimaDoacao", "pfiDataUltimaDoacao"},
            {"CR_PFIDecreto", "pfiDecreto"},
            {"CR_PFIDeficFisico", "pfiDeficFisico"},
            {"CR_PFIDoador", "pfiDoador"},
            {"CR_PFIESCNHDtExpedicao", "pfiESCNHDtExpedicao"},
            {"CR_PFIESCNHDtPrimHabilitacao", "pfiESCNHDtPrimHabilitacao"},
            {"CR_PFIESCNHEstadoEmissor", "pfiESCNHEstadoEmissor"},
            {"CR_PFIESCNHOrgaoEmissor", "pfiESCNHOrgaoEmissor"},
            {"CR_PFIESDeficDeAuditiva", "pfiESDeficDeAuditiva"},
            {"CR_PFIESDeficDeIntelectual", "pfiESDeficDeIntelectual"},
            {"CR_PFIESDeficDeMental", "pfiESDeficDeMental"},
            {"CR_PFIESDeficDeMotora", "pfiESDeficDeMotora"},
            {"CR_PFIESDeficDeVisual", "pfiESDeficDeVisual"},
            {"CR_PFIESDeficObservacao", "pfiESDeficObservacao"},
            {"CR_PFIESDeficReabilitado", "pfiESDeficReabilitado"},
            {"CR_PFIESDtIncFisMen", "pfiESDtIncFisMen"},
            {"CR_PFIESEstrClassifCond", "pfiESEstrClassifCond"},
            {"CR_PFIESEstrDtNaturalizacao", "pfiESEstrDtNaturalizacao"},
            {"CR_PFIESEstrFilhosBr", "pfiESEstrFilhosBr"},
            {"CR_PFIESEstrTmpResid", "pfiESEstrTmpResid"},
            {"CR_PFIESIncFisMen", "pfiESIncFisMen"},
            {"CR_PFIESNascCodMunicipio", "pfiESNascCodMunicipio"},
            {"CR_PFIESNascCodPaisNascto", "pfiESNascCodPaisNascto"},
            {"CR_PFIESOCDtExpedicao", "pfiESOCDtExpedicao"},
            {"CR_PFIESOCDtValidade", "pfiESOCDtValidade"},
            {"CR_PFIESRICDtExpedicao", "pfiESRICDtExpedicao"},
            {"CR_PFIESRICOrgaoEmissor", "pfiESRICOrgaoEmissor"},
            {"CR_PFIESRNEDtExpedicao", "pfiESRNEDtExpedicao"},
            {"CR_PFIESRNEOrgaoEmissor", "pfiESRNEOrgaoEmissor"},
            {"CR_PFIESRecursoFGTS", "pfiESRecursoFGTS"},
            {"CR_PFIESResidenciaPropria", "pfiESResidenciaPropria"},
            {"CR_PFIEstadoCivil", "pfiEstadoCivil"},
            {"CR_PFIEstadoNascimento", "pfiEstadoNascim"},
            {"CR_PFIEstrangCartNro", "pfiEstrangCartNro"},
            {"CR_PFIEstrangRENro", "pfiEstrangRENro"},
            {"CR_PFIFisAltura", "pfiFisAltura"},
            {"CR_PFIFisCorCabelo", "pfiFisCorCabelo"},
            {"CR_PFIFisCorOlhos", "pfiFisCorOlhos"},
            {"CR_PFIFisPeso", "pfiFisPeso"},
            {"CR_PFIFumante", "pfiFumante"},
            {"CR_PFIGrauInstrucao", "pfiGrauInstrucao"},
            {"CR_PFILocalNascimento", "pfiLocalNascim"},
            {"CR_PFIManequim", "pfiManequim"},
            {"CR_PFINacionalMae", "pfiNacionalMae"},
            {"CR_PFINacionalPai", "pfiNacionalPai"},
            {"CR_PFINacionalidade", "pfiNacionalidade"},
            {"CR_PFINaturalizado", "pfiNaturalizado"},
            {"CR_PFINomeMae", "pfiNomeMae"},
            {"CR_PFINomePai", "pfiNomePai"},
            {"CR_PFINroCamisa", "pfiNroCamisa"},
            {"CR_PFINroCartNacSaude", "pfiNroCartNacSaude"},
            {"CR_PFINroRegIdentCivil", "pfiNroRegIdentCivil"},
            {"CR_PFINroRegProfissional", "pfiNroRegProfis"},
            {"CR_PFINumeroCalcado", "pfiNumeroCalcado"},
            {"CR_PFIPISCodBanco", "pfiPISCodBanco"},
            {"CR_PFIPISDataCadastram", "pfiPISDtCadastram"},
            {"CR_PFIPISDescrBanco", "pfiPISDescrBanco"},
            {"CR_PFIPISNumeroDigito", "pfiPISNumeroDigito"},
            {"CR_PFIProfNomeConselho", "pfiProfisNomeConselho"},
            {"CR_PFIProfRegiaoConselho", "pfiProfisRegiaoConselho"},
            {"CR_PFIProfSiglaConselho", "pfiProfisSiglaConselho"},
            {"CR_PFIProfissao", "pfiProfissao"},
            {"CR_PFIProfissaoMae", "pfiProfissaoMae"},
            {"CR_PFIProfissaoPai", "pfiProfissaoPai"},
            {"CR_PFISexo", "pfiSexo"},
            {"CR_PFITEDataEmissao", "pfiTEDtEmissao"},
            {"CR_PFITEEstado", "pfiTEEstado"},
            {"CR_PFITENumero", "pfiTENumero"},
            {"CR_PFITESecao", "pfiTESecao"},
            {"CR_PFITEZona", "pfiTEZona"},
            {"CR_PFITipoDeficiencia", "pfiTipoDeficiencia"},
            {"CR_PFITipoVisto", "pfiTpVisto"},
            {"CR_PFITpFtrSangue", "pfiTpFtrSangue"},
            {"CR_PFIVenctoCTPS", "pfiVenctoCTPS"},
            {"CR_PFIVenctoDI", "pfiVenctoDI"},
            {"CR_PFIVenctoVisto", "pfiVenctoVisto"},
            {"CR_PFUCategTrab", "pfuCategTrab"},
            {"CR_PFUClasseContrib", "pfuClasseContrib"},
            {"CR_PFUCodBancoPgto", "pfuCodBancoPgto"},
            {"CR_PFUCodCentroCusto", "pfuCodCentroCusto"},
            {"CR_PFUCodGRPS", "pfuCodGRPS"},
            {"CR_PFUCodLotacao", "pfuCodLotacao"},
            {"CR_PFUCodMaoObra", "pfuCodMaoObra"},
            {"CR_PFUCodRecebimento", "pfuCodRecebimento"},
            {"CR_PFUCodSubcontratado", "pfuCodSubcontratado"},
            {"CR_PFUCodTime", "pfuCodTime"},
            {"CR_PFUDtInicioContrato", "pfuDtInicioContrato"},
            {"CR_PFUESCodCateg", "pfuESCodCateg"},
            {"CR_PFUESCodMotCtrPrazo", "pfuESCodMotCtrPrazo"},
            {"CR_PFUESDesMotCtrPrazo", "pfuESDesMotCtrPrazo"},
            {"CR_PFUESGrauExp", "pfuESGrauExp"},
            {"CR_PFUESIndMV", "pfuESIndMV"},
            {"CR_PFUESIndSimples", "pfuESIndSimples"},
            {"CR_PFUIDFuncionario", "pfuIDFuncionario"},
            {"CR_PFUIDFuncionarioData", "pfuIDFuncionarioData"},
            {"CR_PFUMotivoContrato", "pfuMotivoContrato"},
            {"CR_PFUNroDigCCorrente", "pfuNroDigCCorrente"},
            {"CR_PFUObservacao", "pfuObservacao"},
            {"CR_PFUOcorrencia", "pfuOcorrencia"},
            {"CR_PFUTipoContrato", "pfuTipoContrato"},
            {"CR_PFUTipoSalario", "pfuTipoSalario"},
            {"CR_PJUCEINumero", "pjuCEINumero"},
            {"CR_PJUCGCCompleto", "pjuCGCCompleto"},
            {"CR_PJUCPFNumeroDigito", "pjuCPFNumeroDigito"},
            {"CR_PJUEspecialidade", "pjuEspecialidade"},
            {"CR_PJUInscrEstadual", "pjuInscrEstadual"},
            {"CR_PJUInscrMunicipal", "pjuInscrMunicipal"},
            {"CR_PJUNomeContato", "pjuNomeContato"},
            {"CR_PJUTipoPJuridica", "pjuTipoPJuridica"},
            {"CR_pfiCodSindCategProf", "pfiCodSindCategProf"},
            {"CR_pfiNomeSocial", "pfiNomeSocial"}
        }

        Public Function CR_Conecta() As Boolean
            Try
                If mCnx IsNot Nothing AndAlso mCnx.State = ADODB.ObjectStateEnum.adStateOpen Then mCnx.Close()
                mCnx = New ADODB.Connection
                mCnx.Open(CR_iDBConectStr)
                Return True
            Catch ex As Exception
                CR77Lib.cErr.CR_Mostra("Erro ao conectar o Cadastro de Pessoal: " & ex.Message, MsgBoxStyle.Critical, "CRCadPes80")
                Return False
            End Try
        End Function

        ''' <summary>Personal data of CR_EEMCodPessoa: PESSOA_PESS, PESSOA_FISICA or PESSOA_JURIDICA and its registration.</summary>
        Public Sub CR_BuscaDadosPessoais()
            Try
                Dim bAchou As Boolean = Carrega("PES", CR_EEMCodPessoa)
                Carrega(If(CR_iPessoaFisica, "PFI", "PJU"), CR_EEMCodPessoa)
                If Not bAchou Then CR_oRetorno = 1 : Exit Sub
                LeMatricula()
                If CR_iPessoaFisica Then
                    CR_PFIDenomEstCiv = Denom("ESTCIVIL", CR_PFIEstadoCivil)
                    CR_PFIDenomGInstr = Denom("GRAUINST", CR_PFIGrauInstrucao)
                    CR_PFIDenomNacion = Denom("NACIONAL", CR_PFINacionalidade)
                    CR_PFIDenomNacPai = Denom("NACIONAL", CR_PFINacionalPai)
                    CR_PFIDenomNacMae = Denom("NACIONAL", CR_PFINacionalMae)
                    CR_PFIDenomTipoDefic = Denom("TPDEFIC", CR_PFITipoDeficiencia)
                Else
                    CR_PJUDenomEspecialidade = Denom("ESPECIAL", CR_PJUEspecialidade)
                End If
                CR_oRetorno = 0
            Catch ex As Exception
                CR_oRetorno = 2
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "CR_BuscaDadosPessoais")
            End Try
        End Sub

        ''' <summary>Writes the personal fields back to PESSOA_PESS and PESSOA_FISICA or PESSOA_JURIDICA, and the name to the registrations.</summary>
        Public Sub CR_EditaDadosPessoais()
            Try
                Grava("PES", CR_EEMCodPessoa)
                Grava(If(CR_iPessoaFisica, "PFI", "PJU"), CR_EEMCodPessoa)
                Executa("UPDATE PESSOA_PESS SET pesNomeExtenso = ? WHERE pesCodPessoa = ?", CR_EEMNomeExtenso, CR_EEMCodPessoa)
                Executa("UPDATE MATRICULA_EXTERNA SET mteNomeExtenso = ? WHERE mteCodPessoa = ?", CR_EEMNomeExtenso, CR_EEMCodPessoa)
                CR_oRetorno = 0
            Catch ex As Exception
                CR_oRetorno = 2
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "CR_EditaDadosPessoais")
            End Try
        End Sub

        ''' <summary>Functional data of CR_EEMCodPessoa (PESSOA_FUNC, PESSOA_FIS_FUNC) with the names of its codes; 1 when it has none yet.</summary>
        Public Sub CR_BuscaDadosFuncionais()
            Try
                Dim bAchou As Boolean = Carrega("PFU", CR_EEMCodPessoa)
                Carrega("PFF", CR_EEMCodPessoa)
                If Not bAchou Then CR_oRetorno = 1 : Exit Sub
                CR_PFUDenomLotacao = Texto("SELECT lotDenominacao FROM LOTACAO WHERE lotCodLotacao = ? ORDER BY CASE WHEN lotCodEmpresa = ? THEN 0 ELSE 1 END", CR_PFUCodLotacao, CR_EEMCodEmpresa)
                CR_PFUDenomMaoObra = Denom("MAOOBRA", CR_PFUCodMaoObra)
                CR_PFUDenomTipoContr = Denom("TIPCONTR", CR_PFUTipoContrato)
                CR_PFUDenomMotivoContr = Denom("MOTCONTR", CR_PFUMotivoContrato)
                CR_PFUDenomTipoSalario = Denom("TIPOSAL", CR_PFUTipoSalario)
                CR_PFUDenomCodRecebimento = Denom("CODRECEB", CR_PFUCodRecebimento)
                CR_PFFDenomCAGEDTpAdmissao = Denom("TPADCAGE", CR_PFFCAGEDTpAdmissao)
                CR_PFFDenomFGTSTpAdmissao = Denom("TPADFGTS", CR_PFFFGTSTpAdmissao)
                CR_PFFDenomRAISTpAdmissao = Denom("TPADRAIS", CR_PFFRAISTpAdmissao)
                CR_PFFDenomRAISTpSalario = Denom("TPSLRAIS", CR_PFFRAISTpSalario)
                CR_PFFDenomVinculoRAIS = Denom("VINCRAIS", CR_PFFRAISTpVinculo)
                CR_PFFDenomRacaCor = Denom("RACACOR", CR_PFFRacaCor)
                CR_PFFDenomTipoBenefic = Denom("TIPBENEF", CR_PFFTipoBeneficiario)
                CR_oRetorno = 0
            Catch ex As Exception
                CR_oRetorno = 2
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "CR_BuscaDadosFuncionais")
            End Try
        End Sub

        ''' <summary>Writes the functional fields back to PESSOA_FUNC and PESSOA_FIS_FUNC (rows are made when missing).</summary>
        Public Sub CR_EditaDadosFuncionais()
            Try
                Grava("PFU", CR_EEMCodPessoa)
                If CR_iPessoaFisica Then Grava("PFF", CR_EEMCodPessoa)
                CR_oRetorno = 0
            Catch ex As Exception
                CR_oRetorno = 2
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "CR_EditaDadosFuncionais")
            End Try
        End Sub

        ''' <summary>Registration of CR_EEMCodPessoa, the one in CR_EEMCodEmpresa first (after an admission: the new one).</summary>
        Public Sub CR_BuscaPessoa()
            Try
                CR_oRetorno = CShort(If(LeMatricula(), 0, 1))
            Catch ex As Exception
                CR_oRetorno = 2
            End Try
        End Sub

        ''' <summary>
        ''' Checks or generates the registration number of an admission. Automatic: the next number
        ''' of the grouping goes to CR_EEMNroMatricula. Returns -1 with no person, 1 when the typed
        ''' number is taken in the grouping, 0 otherwise.
        ''' </summary>
        Public Function CR_PesquisaMatricula(ByVal pAutomatica As Boolean) As Integer
            If CR_EEMCodPessoa <= 0 Then Return -1
            Dim sWhere As String = ""
            Dim oPar As List(Of Object) = FiltroMatricula(sWhere)
            sWhere &= " AND mteCandidato <> 1"
            If pAutomatica Then
                Dim v As Object = Valor("SELECT MAX(mteNroMatrExterno) FROM MATRICULA_EXTERNA WHERE " & sWhere, oPar.ToArray())
                CR_EEMNroMatricula = CInt(If(v Is Nothing, 0, v)) + 1
                Return 0
            End If
            oPar.Add(CR_EEMNroMatricula)
            If Valor("SELECT mteCodPessoa FROM MATRICULA_EXTERNA WHERE " & sWhere & " AND mteNroMatrExterno = ?", oPar.ToArray()) IsNot Nothing Then Return 1
            Return 0
        End Function

        ''' <summary>
        ''' New person: next registration number (automatic, or pNovaMatricula when free), a person code
        ''' from CONTROLE_GLOBAL and its rows in MATRICULA_EXTERNA, PESSOA_PESS, PESSOA_FISICA or
        ''' PESSOA_JURIDICA, PESSOA_FUNC and PESSOA_FIS_FUNC. Returns the number, or -1.
        ''' </summary>
        Public Function CR_GetProxMatricula(ByVal pAutomatica As Boolean, ByVal pNovaMatricula As Integer) As Integer
            Dim fTrans As Boolean
            Try
                Dim iCandidato As Short = If(CR_iAprovAdmissao = 1 And CR_EEMCandidato = 0, CR_EEMCandidatoEspecif, CR_EEMCandidato)
                Dim sWhere As String = ""
                Dim oPar As List(Of Object) = FiltroMatricula(sWhere)
                sWhere &= " AND mteCandidato " & If(iCandidato = 1, "= 1", "<> 1")
                If pAutomatica Then
                    Dim v As Object = Valor("SELECT MAX(mteNroMatrExterno) FROM MATRICULA_EXTERNA WHERE " & sWhere, oPar.ToArray())
                    CR_EEMNroMatricula = CInt(If(v Is Nothing, 0, v)) + 1
                Else
                    If pNovaMatricula < 1 Then
                        CR77Lib.cErr.CR_Msg(466, MsgBoxStyle.Critical, "Cadastro de Pessoal")
                        Return -1
                    End If
                    oPar.Add(pNovaMatricula)
                    If Valor("SELECT mteCodPessoa FROM MATRICULA_EXTERNA WHERE " & sWhere & " AND mteNroMatrExterno = ?", oPar.ToArray()) IsNot Nothing Then
                        CR77Lib.cErr.CR_Msg(15, MsgBoxStyle.Critical, "Cadastro de Pessoal")
                        Return -1
                    End If
                    CR_EEMNroMatricula = pNovaMatricula
                End If

                Dim oUlt As Object = Valor("SELECT ctlUltColab FROM CONTROLE_GLOBAL")
                Dim oMax As Object = Valor("SELECT MAX(pesCodPessoa) FROM PESSOA_PESS")
                Dim lCod As Integer = Math.Max(CInt(If(oUlt Is Nothing, 0, oUlt)), CInt(If(oMax Is Nothing, 0, oMax))) + 1
                If oUlt Is Nothing Then
                    Executa("INSERT INTO CONTROLE_GLOBAL (ctlUltColab) VALUES (?)", lCod)
                Else
                    Executa("UPDATE CONTROLE_GLOBAL SET ctlUltColab = ?", lCod)
                End If
                CR_EEMCodPessoa = lCod

                mCnx.BeginTrans()
                fTrans = True
                Executa("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao, mteReserva) VALUES (?, ?, ?, ?, ?, ?, ?, ?, '1', NULL)",
                        CR_EEMCodEmpresa, CR_EEMNroFilialChave, CR_EEMCodAgrupMatr, iCandidato, CR_EEMNroMatricula, lCod, CR_EEMNomeExtenso, CR_EEMNroFilial)
                Executa("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (?, ?, ?, ?, ?, ?)",
                        lCod, CR_EEMNomeExtenso, CR_PESTipoPessoa, CR_EEMNroFilial, CR_EEMNroMatricula, iCandidato)
                If CR_iPessoaFisica Then
                    Executa("INSERT INTO PESSOA_FISICA (pfiCodPessoa) VALUES (?)", lCod)
                Else
                    Executa("INSERT INTO PESSOA_JURIDICA (pjuCodPessoa) VALUES (?)", lCod)
                End If
                Executa("INSERT INTO PESSOA_FUNC (pfuCodPessoa) VALUES (?)", lCod)
                If CR_iPessoaFisica Then Executa("INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa) VALUES (?)", lCod)
                mCnx.CommitTrans()
                fTrans = False
                Return CR_EEMNroMatricula
            Catch ex As Exception
                If fTrans Then mCnx.RollbackTrans()
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "CR_GetProxMatricula")
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' Admits the candidate CR_EEMCodPessoa into CR_EEMCodEmpresa with number CR_EEMNroMatricula:
        ''' its candidate registration becomes the company one (status CR_EEMCandidatoEspecif under
        ''' admission approval, else 0), the person row follows, and the functional rows are made
        ''' when missing.
        ''' </summary>
        Public Sub CR_AdmiteCandidato()
            Dim fTrans As Boolean
            Try
                Dim iStatus As Short = If(CR_iAprovAdmissao = 1, CR_EEMCandidatoEspecif, CShort(0))
                mCnx.BeginTrans()
                fTrans = True
                Dim n As Integer = Executa("UPDATE MATRICULA_EXTERNA SET mteCodEmpresa = ?, mteNroFilialChave = ?, mteCodAgrupMatr = ?, mteCandidato = ?, mteNroMatrExterno = ?, mteNroFilial = ?, mteUltSituacao = ? WHERE mteCodPessoa = ? AND mteCandidato = 1",
                                           CR_EEMCodEmpresa, CR_EEMNroFilialChave, CR_EEMCodAgrupMatr, iStatus, CR_EEMNroMatricula, CR_EEMNroFilial, CR_EEMUltimaSituacao, CR_EEMCodPessoa)
                If n = 0 Then
                    Executa("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao, mteReserva) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, NULL)",
                            CR_EEMCodEmpresa, CR_EEMNroFilialChave, CR_EEMCodAgrupMatr, iStatus, CR_EEMNroMatricula, CR_EEMCodPessoa, CR_EEMNomeExtenso, CR_EEMNroFilial, CR_EEMUltimaSituacao)
                End If
                Executa("UPDATE PESSOA_PESS SET pesCandidato = ?, pesTipoPessoa = ?, pesNroFilial = ?, pesMatrExterna = ? WHERE pesCodPessoa = ?",
                        iStatus, CR_PESTipoPessoa, CR_EEMNroFilial, CR_EEMNroMatricula, CR_EEMCodPessoa)
                If Valor("SELECT pfuCodPessoa FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", CR_EEMCodPessoa) Is Nothing Then
                    Executa("INSERT INTO PESSOA_FUNC (pfuCodPessoa) VALUES (?)", CR_EEMCodPessoa)
                End If
                If Valor("SELECT pffCodPessoa FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", CR_EEMCodPessoa) Is Nothing Then
                    Executa("INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa) VALUES (?)", CR_EEMCodPessoa)
                End If
                mCnx.CommitTrans()
                fTrans = False
                CR_EEMCandidato = 0
                CR_oRetorno = 0
            Catch ex As Exception
                If fTrans Then mCnx.RollbackTrans()
                CR_oRetorno = 2
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "CR_AdmiteCandidato")
            End Try
        End Sub

        ''' <summary>Stores CR_EEMCandidatoEspecif (admission approval status) on the person's company registration.</summary>
        Public Sub CR_TrocaStatusAprov()
            Try
                Executa("UPDATE MATRICULA_EXTERNA SET mteCandidato = ? WHERE mteCodPessoa = ? AND mteCodEmpresa = ? AND mteCandidato <> 1", CR_EEMCandidatoEspecif, CR_EEMCodPessoa, CR_EEMCodEmpresa)
                Executa("UPDATE PESSOA_PESS SET pesCandidato = ? WHERE pesCodPessoa = ?", CR_EEMCandidatoEspecif, CR_EEMCodPessoa)
                CR_oRetorno = 0
            Catch ex As Exception
                CR_oRetorno = 2
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "CR_TrocaStatusAprov")
            End Try
        End Sub

        ''' <summary>Password and approval settings of a person (PESSOA_ACESSO), Nothing when it has none.</summary>
        Public Function CR_BuscaAcesso(ByVal pCodPessoa As Integer) As CRPessoaAcesso
            Dim rs As ADODB.Recordset = Consulta("SELECT * FROM PESSOA_ACESSO WHERE pacCodPessoa = ?", pCodPessoa)
            Try
                If rs.EOF Then Return Nothing
                Dim o As New CRPessoaAcesso
                o.TipoValidade = CShort(Val(Nz(rs.Fields("pacTipoValidade").Value)))
                o.PrazoValidade = CShort(Val(Nz(rs.Fields("pacPrazoValidade").Value)))
                o.TrocaSenhaProximoAcesso = CShort(Val(Nz(rs.Fields("pacTrocaSenhaProxAcesso").Value)))
                o.AprovaVaga = CShort(Val(Nz(rs.Fields("pacAprovaVaga").Value)))
                o.AprovaAumentoQuadro = CShort(Val(Nz(rs.Fields("pacAprovaAumentoQuadro").Value)))
                Return o
            Finally
                rs.Close()
            End Try
        End Function

        ' ---- internals ----

        Private Shared Function Tabela(ByVal pPrefixo As String, ByRef pChave As String) As String
            Select Case pPrefixo
                Case "PES" : pChave = "pesCodPessoa" : Return "PESSOA_PESS"
                Case "PFI" : pChave = "pfiCodPessoa" : Return "PESSOA_FISICA"
                Case "PJU" : pChave = "pjuCodPessoa" : Return "PESSOA_JURIDICA"
                Case "PFU" : pChave = "pfuCodPessoa" : Return "PESSOA_FUNC"
                Case Else : pChave = "pffCodPessoa" : Return "PESSOA_FIS_FUNC"
            End Select
        End Function

        Private Shared Function Prefixo(ByVal pCampo As String) As String
            Return pCampo.Substring(3, 3).ToUpperInvariant()
        End Function

        ''' <summary>Fills the fields of one prefix from its row (empty when there is none); False when the row does not exist.</summary>
        Private Function Carrega(ByVal pPrefixo As String, ByVal pCodPessoa As Integer) As Boolean
            Dim sChave As String = ""
            Dim sTab As String = Tabela(pPrefixo, sChave)
            Dim rs As ADODB.Recordset = Consulta("SELECT * FROM " & sTab & " WHERE " & sChave & " = ?", pCodPessoa)
            Try
                Dim oCols As HashSet(Of String) = Colunas(rs)
                Dim bAchou As Boolean = Not rs.EOF
                For i As Integer = 0 To mColunas.GetUpperBound(0)
                    If Prefixo(mColunas(i, 0)) <> pPrefixo Then Continue For
                    Dim f As FieldInfo = Me.GetType().GetField(mColunas(i, 0))
                    Dim v As Object = DBNull.Value
                    If bAchou AndAlso oCols.Contains(mColunas(i, 1)) Then v = rs.Fields(mColunas(i, 1)).Value
                    If IsDBNull(v) OrElse v Is Nothing Then
                        f.SetValue(Me, If(f.FieldType Is GetType(String), CObj(""), Activator.CreateInstance(f.FieldType)))
                    ElseIf f.FieldType Is GetType(String) Then
                        f.SetValue(Me, If(TypeOf v Is Date, CStr(CDate(v)), CStr(v)))
                    ElseIf TypeOf v Is String Then
                        f.SetValue(Me, Convert.ChangeType(Val(CStr(v)), f.FieldType))
                    Else
                        f.SetValue(Me, Convert.ChangeType(v, f.FieldType))
                    End If
                Next
                Return bAchou
            Finally
                rs.Close()
            End Try
        End Function

        ''' <summary>Writes the fields of one prefix to the columns its table has, making the row when missing.</summary>
        Private Sub Grava(ByVal pPrefixo As String, ByVal pCodPessoa As Integer)
            Dim sChave As String = ""
            Dim sTab As String = Tabela(pPrefixo, sChave)
            Dim rs As ADODB.Recordset = Consulta("SELECT * FROM " & sTab & " WHERE " & sChave & " = ?", pCodPessoa)
            Dim oCols As HashSet(Of String) = Colunas(rs)
            Dim bExiste As Boolean = Not rs.EOF
            rs.Close()
            If Not bExiste Then Executa("INSERT INTO " & sTab & " (" & sChave & ") VALUES (?)", pCodPessoa)
            Dim sSet As String = ""
            Dim oPar As New List(Of Object)
            For i As Integer = 0 To mColunas.GetUpperBound(0)
                If Prefixo(mColunas(i, 0)) <> pPrefixo OrElse Not oCols.Contains(mColunas(i, 1)) Then Continue For
                Dim v As Object = Me.GetType().GetField(mColunas(i, 0)).GetValue(Me)
                If TypeOf v Is String AndAlso EhData(mColunas(i, 1)) Then
                    v = If(IsDate(v), CObj(CDate(v)), DBNull.Value)
                End If
                sSet &= If(sSet = "", "", ", ") & mColunas(i, 1) & " = ?"
                oPar.Add(v)
            Next
            If sSet = "" Then Exit Sub
            oPar.Add(pCodPessoa)
            Executa("UPDATE " & sTab & " SET " & sSet & " WHERE " & sChave & " = ?", oPar.ToArray())
        End Sub

        Private Shared Function EhData(ByVal pColuna As String) As Boolean
            Return System.Text.RegularExpressions.Regex.IsMatch(pColuna, "Data|Dt[A-Z]|Vencto|PerAquisitivo")
        End Function

        ''' <summary>Registration row of CR_EEMCodPessoa: the one in CR_EEMCodEmpresa first, a company one before a candidate one.</summary>
        Private Function LeMatricula() As Boolean
            Dim rs As ADODB.Recordset = Consulta("SELECT * FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ? ORDER BY CASE WHEN mteCodEmpresa = ? THEN 0 ELSE 1 END, CASE WHEN mteCandidato = 1 THEN 1 ELSE 0 END", CR_EEMCodPessoa, CR_EEMCodEmpresa)
            Try
                If rs.EOF Then Return False
                CR_EEMNroFilialChave = CInt(Val(Nz(rs.Fields("mteNroFilialChave").Value)))
                CR_EEMCodAgrupMatr = Nz(rs.Fields("mteCodAgrupMatr").Value)
                ' mteCandidato: 1 candidate; 0 employee, or under admission approval 2 pending / 3 rejected.
                CR_EEMCandidatoEspecif = CShort(Val(Nz(rs.Fields("mteCandidato").Value)))
                CR_EEMCandidato = CShort(If(CR_EEMCandidatoEspecif = 1, 1, 0))
                CR_EEMNroMatricula = CInt(Val(Nz(rs.Fields("mteNroMatrExterno").Value)))
                CR_EEMNomeExtenso = Nz(rs.Fields("mteNomeExtenso").Value)
                CR_EEMNroFilial = CInt(Val(Nz(rs.Fields("mteNroFilial").Value)))
                CR_EEMUltimaSituacao = Nz(rs.Fields("mteUltSituacao").Value)
                Return True
            Finally
                rs.Close()
            End Try
        End Function

        ''' <summary>WHERE of a registration-number search, by CR_iMatriculasGlobais and CR_iMatricPorAgrupamento.</summary>
        Private Function FiltroMatricula(ByRef pWhere As String) As List(Of Object)
            Dim oPar As New List(Of Object)
            pWhere = "1 = 1"
            If Not CR_iMatriculasGlobais Then
                pWhere &= " AND mteCodEmpresa = ? AND mteNroFilialChave = ?"
                oPar.Add(CR_EEMCodEmpresa)
                oPar.Add(CR_EEMNroFilialChave)
            End If
            If CR_iMatricPorAgrupamento Then
                If CR_EEMCodEspAgrupMatr <> "" Then
                    pWhere &= " AND mteCodPessoa IN (SELECT pesCodPessoa FROM PESSOA_PESS, TIPO_PESSOA WHERE pesTipoPessoa = tppCodTipoPessoa AND tppCodEspAgrupMatr = ?)"
                    oPar.Add(CR_EEMCodEspAgrupMatr)
                Else
                    pWhere &= " AND mteCodAgrupMatr = ?"
                    oPar.Add(CR_EEMCodAgrupMatr)
                End If
            End If
            Return oPar
        End Function

        Private Function Denom(ByVal pTabela As String, ByVal pCodigo As String) As String
            If Trim(pCodigo) = "" Then Return ""
            Return Texto("SELECT cadDenominacao FROM " & pTabela & " WHERE cadCodDetAssunto = ?", pCodigo)
        End Function

        Private Shared Function Colunas(ByVal rs As ADODB.Recordset) As HashSet(Of String)
            Dim o As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To rs.Fields.Count - 1
                o.Add(rs.Fields(i).Name)
            Next
            Return o
        End Function

        Private Shared Function Nz(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return CStr(v)
        End Function

        Private Function Comando(ByVal pSql As String, ByVal pValores() As Object) As ADODB.Command
            If mCnx Is Nothing Then CR_Conecta()
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = mCnx
            cmd.CommandText = pSql
            For Each v As Object In pValores
                If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Long OrElse TypeOf v Is Boolean Then
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CInt(v)))
                ElseIf TypeOf v Is Date Then
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 30, CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)))
                ElseIf v Is Nothing OrElse IsDBNull(v) Then
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 1, DBNull.Value))
                ElseIf TypeOf v Is Double Then
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 40, CDbl(v).ToString(Globalization.CultureInfo.InvariantCulture)))
                Else
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 4000, CStr(v)))
                End If
            Next
            Return cmd
        End Function

        Private Function Consulta(ByVal pSql As String, ParamArray pValores() As Object) As ADODB.Recordset
            Return Comando(pSql, pValores).Execute()
        End Function

        Private Function Executa(ByVal pSql As String, ParamArray pValores() As Object) As Integer
            Dim n As Object = Nothing
            Comando(pSql, pValores).Execute(n)
            Return CInt(Val(Nz(n)))
        End Function

        Private Function Valor(ByVal pSql As String, ParamArray pValores() As Object) As Object
            Dim rs As ADODB.Recordset = Consulta(pSql, pValores)
            Try
                If rs.EOF OrElse IsDBNull(rs.Fields(0).Value) Then Return Nothing
                Return rs.Fields(0).Value
            Finally
                rs.Close()
            End Try
        End Function

        Private Function Texto(ByVal pSql As String, ParamArray pValores() As Object) As String
            Return Nz(Valor(pSql, pValores))
        End Function

    End Class

End Namespace
