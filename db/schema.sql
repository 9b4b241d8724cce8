-- ZenbeTra database (MariaDB): every table and column that the SQL of src/ names or that its
-- recordsets read by name. Types follow how the code writes and reads each column.
-- Loaded by db/load.sh into a fresh database `zenbetra`.

CREATE TABLE ADO_INT_AGENTES (
  AGN_CH_MULTIOBRA VARCHAR(40),
  AGN_CH_TIPOPESSOAFJ VARCHAR(40),
  AGN_DT_INICIOMOV VARCHAR(40),
  AGN_DT_NASCIMENTO VARCHAR(40),
  AGN_ST_CNPJ_EMPRESA VARCHAR(40),
  AGN_ST_CPF VARCHAR(40),
  AGN_ST_NOME VARCHAR(40),
  AGN_ST_STATUS VARCHAR(40),
  BRA VARCHAR(40),
  FNC_ST_ALTERNATIVO VARCHAR(40),
  INT_DT_OPERACAO DATETIME,
  INT_DT_PROCESSAMENTO VARCHAR(40),
  INT_ST_OPERACAO VARCHAR(40),
  PA_ST_SIGLA VARCHAR(40),
  PRO_ST_CODIGO VARCHAR(40),
  TIP_ST_ALTERNATIVO VARCHAR(40),
  TUR_ST_ALTERNATIVO VARCHAR(40),
  UF_ST_SIGLA VARCHAR(40)
);
CREATE TABLE ADO_INT_FUNCAO (
  FNC_ST_ALTERNATIVO VARCHAR(40),
  FNC_ST_DESCRICAO VARCHAR(40),
  INT_DT_OPERACAO VARCHAR(40),
  INT_DT_PROCESSAMENTO VARCHAR(40),
  INT_ST_OPERACAO VARCHAR(40)
);
CREATE TABLE ALJ_CAD_ALOJAMENTO (
  alcCodAlojamento VARCHAR(40),
  alcCodEmpresa VARCHAR(150),
  alcRazaoSocial VARCHAR(150)
);
CREATE TABLE AREA (
  cadCodDetAssunto VARCHAR(40)
);
CREATE TABLE BANCO_AGENCIA (
  bcoCodBanco VARCHAR(40),
  bcoCodBancoAgencia VARCHAR(40),
  bcoHabilitado INT,
  bcoNomeAgencia VARCHAR(150),
  bcoNomeBanco VARCHAR(150),
  bcoNroAgenciaDigito VARCHAR(40),
  bcoTipoBancoAgencia VARCHAR(40)
);
CREATE TABLE BENEFICIO (
  bnfCodBeneficio VARCHAR(40),
  bnfCodEmpresa VARCHAR(150),
  bnfDenominacao VARCHAR(150)
);
CREATE TABLE BNF_BENEFICIO_PLANO (
  bnpCodBeneficio VARCHAR(40),
  bnpCodEmpresa VARCHAR(150),
  bnpCodPlano VARCHAR(40),
  bnpDenominacao VARCHAR(150)
);
CREATE TABLE BNF_HISTORICO_INDIV (
  hbiCodBeneficio VARCHAR(40),
  hbiCodPessoa VARCHAR(40),
  hbiCodPlano VARCHAR(40),
  hbiDataOcorrencia DATETIME,
  hbiDenomBenef VARCHAR(40),
  hbiDenomPlano VARCHAR(40),
  hbiNroBeneficiario INT,
  hbiNroFaixa INT,
  hbiNroPontos DECIMAL(18,4),
  hbiNroPontosUsados DECIMAL(18,4),
  hbiObservacao TEXT,
  hbiTipoOcorrencia VARCHAR(40)
);
CREATE TABLE BNF_OPCAO_PESSOA_ADM (
  bpaCodBeneficio VARCHAR(40),
  bpaCodLote VARCHAR(40),
  bpaCodPlano VARCHAR(40),
  bpaCodPreCad INT,
  bpaEnquadramento INT,
  bpaLocalRepasse VARCHAR(150),
  bpaNegociacao VARCHAR(40),
  bpaNroDependente INT,
  bpaNroFaixa INT,
  bpaTipoBeneficiario VARCHAR(40)
);
CREATE TABLE BRASIL_RISK_HISTORICO (
  CPFNumeroDigito VARCHAR(40),
  CodCargo VARCHAR(150),
  CodEmpresa VARCHAR(150),
  CodEmpresaCargo VARCHAR(150),
  CodEmpresaLotacao VARCHAR(40),
  CodLotacao VARCHAR(40),
  CodPessoa DECIMAL(18,4),
  CodTipoRetorno DECIMAL(18,4),
  DataGeracao DATETIME,
  Funcao VARCHAR(150),
  NroFilial DECIMAL(18,4),
  Perfil VARCHAR(40)
);
CREATE TABLE BRASIL_RISK_TIPO_RETORNO (
  CodTipoRetorno VARCHAR(40)
);
CREATE TABLE CAD_BRANCH (
  brhCodBranch VARCHAR(40),
  brhDescricao TEXT,
  brhHabilitado INT
);
CREATE TABLE CAD_END_LOCALIDADE (
  LOC_IN_TIPO_LOC VARCHAR(40),
  LOC_NO VARCHAR(40),
  MUN_NU VARCHAR(40),
  UFE_SG VARCHAR(40)
);
CREATE TABLE CAD_FATOR (
  CodFator DECIMAL(18,4),
  CodGrupoFator DECIMAL(18,4),
  DenominacaoFator DECIMAL(18,4)
);
CREATE TABLE CAD_MUNICIPIO (
  CodMunIBGE VARCHAR(40),
  Denominacao VARCHAR(150),
  Estado VARCHAR(40)
);
CREATE TABLE CAGEDRES (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE CAMPO_USUARIO (
  cusCodPessoa INT,
  cusData DATETIME,
  cusReserva VARCHAR(40),
  cusString VARCHAR(40),
  cusUsuNroSeql INT,
  cusValorDbl DECIMAL(18,4),
  cusValorInt DECIMAL(18,4)
);
CREATE TABLE CAMPO_USUARIO_ADM (
  cuaCodLote VARCHAR(40),
  cuaCodPreCad INT,
  cuaData DATETIME,
  cuaString VARCHAR(40),
  cuaUsuNroSeql DECIMAL(18,4),
  cuaValorDbl DECIMAL(18,4),
  cuaValorInt DECIMAL(18,4)
);
CREATE TABLE CARGOSIN (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE CARGO_COMPETENCIA (
  ccpCodEmpresa VARCHAR(150),
  ccpCodFator DECIMAL(18,4),
  ccpCodGrupo VARCHAR(40),
  ccpCodGrupoFator DECIMAL(18,4),
  ccpOrdemGrau INT,
  ccpTipoFator DECIMAL(18,4)
);
CREATE TABLE CARGO_HABILIDADE (
  chbCodCargo VARCHAR(150),
  chbCodEmpresa VARCHAR(150),
  chbCodHabilConhecimento VARCHAR(40),
  chbOrigem VARCHAR(40)
);
CREATE TABLE CARGO_TREINAMENTO (
  ctrCodCargo VARCHAR(150),
  ctrCodCurso VARCHAR(150),
  ctrCodEmpCurso VARCHAR(150),
  ctrCodEmpresa VARCHAR(150),
  ctrTituloCurso VARCHAR(150),
  ctrTreinamento VARCHAR(40)
);
CREATE TABLE CART_VACINA (
  vacCodPessoa INT,
  vacDataVacina DATETIME,
  vacNroDepend INT,
  vacNroVacina INT,
  vacReserva VARCHAR(40),
  vacTipoVacina VARCHAR(40)
);
CREATE TABLE CART_VACINA_ADM (
  vcaCodPreCad INT,
  vcaDataVacina DATETIME,
  vcaNroDepend INT,
  vcaNroVacina INT,
  vcaTipoVacina VARCHAR(40)
);
CREATE TABLE CAUSARES (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE CENTRO_CUSTO (
  ccuCodEmpresa VARCHAR(150)
);
CREATE TABLE CES_CARGO (
  CodCargo VARCHAR(150),
  CodEmpresa VARCHAR(150),
  Denominacao VARCHAR(150),
  Habilitado INT
);
CREATE TABLE CES_CLASSE_CARGO (
  CodCargo VARCHAR(150),
  CodEmpresa VARCHAR(150),
  CodGrupo VARCHAR(40)
);
CREATE TABLE CES_GRUPO_ATIVIDADE (
  CodEmpresa VARCHAR(150),
  CodGrupo VARCHAR(40),
  Denominacao VARCHAR(150)
);
CREATE TABLE CES_QL_REQUISICAO_PESSOAL (
  CodAprovador VARCHAR(40),
  CodBancoPagamento VARCHAR(40),
  CodEmpProcSeletivo VARCHAR(40),
  CodEmpresa VARCHAR(150),
  CodHorario VARCHAR(40),
  CodPessoaSubstituido VARCHAR(40),
  CodProcSeletivo VARCHAR(40),
  CodRecebimento VARCHAR(40),
  CodRequisitado VARCHAR(40),
  CodRequisitante VARCHAR(40),
  DataAdmissao DATETIME,
  DataAprovacao DATETIME,
  DataInclusao DATETIME,
  Justificativa1 TEXT,
  Justificativa2 TEXT,
  Justificativa3 TEXT,
  Justificativa4 TEXT,
  MotivoContrato VARCHAR(40),
  NroRequisicao INT,
  NroVaga INT,
  ObservacaoAprov1 TEXT,
  ObservacaoAprov2 TEXT,
  ObservacaoAprov3 TEXT,
  ObservacaoAprov4 TEXT,
  ObservacaoRequis1 TEXT,
  ObservacaoRequis2 TEXT,
  ObservacaoRequis3 TEXT,
  ObservacaoRequis4 TEXT,
  OrigemRequisicao VARCHAR(40),
  Salario DECIMAL(18,4),
  Situacao VARCHAR(40),
  TipoContrato VARCHAR(40),
  TipoRequisicao VARCHAR(40),
  TipoSalario DECIMAL(18,4),
  TipoSubstituicao VARCHAR(40),
  Turno VARCHAR(40)
);
CREATE TABLE CES_QL_VAGA (
  CES_QL_REQUISICAO_PESSOAL VARCHAR(40),
  CodEmpCargo VARCHAR(150),
  CodEmpProcSeletivo VARCHAR(40),
  CodEmpresa VARCHAR(150),
  CodLotacao VARCHAR(40),
  DataCriacao DATETIME,
  Desabilitada INT,
  NroRequisicao INT,
  NroVaga INT,
  Ocupada INT,
  Situacao INT
);
CREATE TABLE CODRECEB (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE CONTRATO_GPS (
  cttCodContrato VARCHAR(40),
  cttDenominacao VARCHAR(150),
  cttHabilitado INT
);
CREATE TABLE CONTROLE_GLOBAL (
  ctlUltColab VARCHAR(40)
);
CREATE TABLE CPMCLCRG (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE CPMCLDP1 (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE CPMCLDP2 (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE CPMDEPTO (
  Responsavel VARCHAR(150),
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE CPMLTRAB (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE CRL_CURSO (
  CodPessoa VARCHAR(40)
);
CREATE TABLE CRL_EXPERIENCIA (
  CodPessoa VARCHAR(40)
);
CREATE TABLE CRL_FORMACAO_ESCOLAR (
  CodPessoa VARCHAR(40),
  SitValidade VARCHAR(40)
);
CREATE TABLE CRL_INTERESSE (
  CodPessoa VARCHAR(40)
);
CREATE TABLE CRL_PESSOA_PERFIL (
  CodPessoa VARCHAR(40)
);
CREATE TABLE CRL_REFERENCIA (
  CodPessoa VARCHAR(40)
);
CREATE TABLE CRL_TREINAMENTO (
  CodPessoa VARCHAR(40)
);
CREATE TABLE CST_BNF_LOCAL_REPASSE (
  blrCodBeneficio VARCHAR(40),
  blrCodLocalRepasse VARCHAR(150),
  blrDescricao TEXT
);
CREATE TABLE CST_BNF_NEGOCIACAO (
  bunCodBeneficio VARCHAR(40),
  bunDescricao TEXT,
  bunNegociacao VARCHAR(40)
);
CREATE TABLE CST_CONTROLE_GLOBAL (
  ctlUltPreCad INT
);
CREATE TABLE CST_DISCIPLINA_X_LOTACAO (
  CodLotacao VARCHAR(40),
  P_EmpLotac VARCHAR(40),
  cadCodDetAssunto VARCHAR(40)
);
CREATE TABLE CST_LOTACAO_SINDICATO_MO (
  CodEmpresaLotacao VARCHAR(40),
  CodLotacao VARCHAR(40),
  CodMO VARCHAR(40),
  CodSindicato VARCHAR(40)
);
CREATE TABLE CST_ORC_CADASTRO (
  ocdCodPessoa INT,
  ocdDataEmissao VARCHAR(40),
  ocdNroPassaporte VARCHAR(40),
  ocdNroVisto VARCHAR(40),
  ocdTpVisto INT,
  ocdVectoPassaporte DATETIME,
  ocdVectoVisto DATETIME
);
CREATE TABLE CST_ORC_HISTORICO (
  ohsCodPessoa INT,
  ohsNroVisto VARCHAR(40),
  ohsTpVisto INT,
  ohsVectoVisto DATETIME
);
CREATE TABLE CST_PESSOA_CPM (
  ClassifCargo VARCHAR(150),
  ClassifDepto01 VARCHAR(40),
  ClassifDepto02 VARCHAR(40),
  CodPessoa VARCHAR(40),
  Depto VARCHAR(40),
  LocalTrab VARCHAR(150)
);
CREATE TABLE CST_VINCTRANSF (
  CodEmpresaDestino VARCHAR(40),
  CodEmpresaOrigem VARCHAR(40),
  CodLotacaoDestino VARCHAR(40),
  CodLotacaoOrigem VARCHAR(40),
  NroFilialDestino INT,
  NroFilialOrigem INT,
  TransfHabilitada VARCHAR(40)
);
CREATE TABLE DEPENDENTE (
  depCodPessoa DECIMAL(18,4),
  depDtCasamento DATETIME,
  depIdFalecimento VARCHAR(40),
  depNomeDepend VARCHAR(150),
  depNroDepend INT
);
CREATE TABLE DEPENDENTE_ADM (
  dpaBenefAssMedica DECIMAL(18,4),
  dpaBenefPenJudic DECIMAL(18,4),
  dpaBeneficiario DECIMAL(18,4),
  dpaCPFNumeroDigito VARCHAR(40),
  dpaCodPreCad VARCHAR(40),
  dpaDataNascDep DATETIME,
  dpaEstadoCivil VARCHAR(40),
  dpaEstudante DECIMAL(18,4),
  dpaIdPrevind DECIMAL(18,4),
  dpaNomeDepend VARCHAR(150),
  dpaNomeMae VARCHAR(150),
  dpaNroDepend INT,
  dpaSexoDepend VARCHAR(40),
  dpaTipoBeneficiario VARCHAR(40),
  dpaTipoDepend VARCHAR(40)
);
CREATE TABLE DEPENDENTE_SAL_FAMILIA (
  dsfCartorio VARCHAR(150),
  dsfCodPessoa INT,
  dsfDtBaixa DATETIME,
  dsfDtEntrCertidao DATETIME,
  dsfDtReinSF DATETIME,
  dsfDtSuspSF DATETIME,
  dsfEstadoNascim VARCHAR(40),
  dsfLocalNascim VARCHAR(150),
  dsfNacionalidade VARCHAR(40),
  dsfNroDepend INT,
  dsfNroFolhaRegistro VARCHAR(40),
  dsfNroLivroRegistro VARCHAR(40),
  dsfNroRegistroDep VARCHAR(40),
  dsfReserva VARCHAR(40)
);
CREATE TABLE DEPENDENTE_SAL_FAMILIA_ADM (
  dsaCartorio VARCHAR(150),
  dsaCodPreCad VARCHAR(40),
  dsaDtBaixa DATETIME,
  dsaDtEntrCertidao DATETIME,
  dsaDtReinSF DATETIME,
  dsaDtSuspSF DATETIME,
  dsaEstadoNascim VARCHAR(40),
  dsaLocalNascim VARCHAR(150),
  dsaNacionalidade VARCHAR(40),
  dsaNroDepend INT,
  dsaNroFolhaRegistro VARCHAR(40),
  dsaNroLivroRegistro VARCHAR(40),
  dsaNroRegistroDep VARCHAR(40)
);
CREATE TABLE DOCUMENTO_DETALHE (
  CodIdentificacao VARCHAR(40),
  Denominacao VARCHAR(150),
  Localizacao VARCHAR(150)
);
CREATE TABLE ESO_AGENTE_INTEGRACAO (
  eaiCodAgenteIntegr VARCHAR(40),
  eaiNomeAgenteIntegr VARCHAR(150)
);
CREATE TABLE ESO_INST_ENSINO (
  eieCodInstEnsino VARCHAR(40),
  eieNomeInstEnsino VARCHAR(150)
);
CREATE TABLE ESO_PROCESSO_ESOCIAL (
  eprCodEmpresa VARCHAR(150),
  eprHabilitado INT,
  eprNrProcesso VARCHAR(40),
  eprTpProcesso VARCHAR(40)
);
CREATE TABLE ESTACAO_TRABALHO (
  etbCodEmpresa VARCHAR(150),
  etbLogin VARCHAR(40),
  etbLogout VARCHAR(40),
  etbNroEstacao INT
);
CREATE TABLE ESTCIVIL (
  cadDenominacao VARCHAR(150)
);
CREATE TABLE ESTRUT_CAMPO_USUARIO (
  ecuUsuDecimais DECIMAL(18,4),
  ecuUsuNomeCampo VARCHAR(150),
  ecuUsuNroSeql DECIMAL(18,4),
  ecuUsuTamanhoCampo DECIMAL(18,4),
  ecuUsuTipoCampo DECIMAL(18,4)
);
CREATE TABLE EXAME_MEDICO (
  exmCodEmpresa VARCHAR(150),
  exmCodExameMedico VARCHAR(40),
  exmDenominacao VARCHAR(150)
);
CREATE TABLE EXAME_MEDICO_PESSOA (
  empCodEmpresa VARCHAR(150),
  empCodExameMedico VARCHAR(40),
  empCodLotacao VARCHAR(40),
  empCodPessoa VARCHAR(40),
  empDataExame DATETIME,
  empNroFilial INT,
  empNroMatrExterno VARCHAR(40),
  empNroRegistro VARCHAR(40),
  empObservacao TEXT,
  empParecer TEXT
);
CREATE TABLE EXAME_MEDICO_PESSOA_ADM (
  epaCodExameMedico VARCHAR(40),
  epaCodPreCad INT,
  epaDataExame VARCHAR(40),
  epaObservacao TEXT,
  epaParecer TEXT
);
CREATE TABLE FGCAURES (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE GPRS (
  grpCodEmpresa VARCHAR(150),
  grpCodGRPS VARCHAR(40),
  grpDenominacao VARCHAR(150),
  grpHabilitado INT
);
CREATE TABLE GRATIFICACAO (
  gtfCodEmpresa VARCHAR(150),
  gtfCodTabela VARCHAR(40),
  gtfDataVigencia DATETIME,
  gtfDenominacao VARCHAR(150)
);
CREATE TABLE GRATIF_HISTORICO (
  ghsCodEmpresa VARCHAR(150),
  ghsCodGratificacao VARCHAR(40),
  ghsCodPessoa INT,
  ghsCodTabela VARCHAR(40),
  ghsDataAlteracao DATETIME,
  ghsDataVigencia DATETIME,
  ghsDenominacao VARCHAR(150),
  ghsMotivoAlteracao VARCHAR(40),
  ghsNroFilial INT,
  ghsNroMatricula INT,
  ghsNroRegistro INT,
  ghsValorGratificacao DECIMAL(18,4)
);
CREATE TABLE GRATIF_PESSOA (
  gpsCodGratificacao VARCHAR(40),
  gpsCodPessoa INT,
  gpsCodRubrica INT,
  gpsCodTabela VARCHAR(40),
  gpsDataVigencia DATETIME
);
CREATE TABLE GRATIF_PESSOA_ADM (
  gpaCodGratificacao VARCHAR(40),
  gpaCodLote VARCHAR(40),
  gpaCodPreCad INT,
  gpaCodRubrica INT,
  gpaCodTabela VARCHAR(40),
  gpaDataVigencia DATETIME
);
CREATE TABLE GRATIF_VALOR (
  gvlCodEmpresa VARCHAR(150),
  gvlCodGratificacao VARCHAR(40),
  gvlCodTabela VARCHAR(40),
  gvlDataVigencia DATETIME,
  gvlDenominacao VARCHAR(150),
  gvlValorGratificacao DECIMAL(18,4)
);
CREATE TABLE GRAUINST (
  cadDenominacao VARCHAR(150)
);
CREATE TABLE HIST_CHEFIAS (
  CodEmpresaSuperv VARCHAR(40),
  CodPessoa DECIMAL(18,4),
  CodPessoaSuperv DECIMAL(18,4),
  DataAlteracao DATETIME,
  NroFilialSuperv DECIMAL(18,4)
);
CREATE TABLE HIST_COD_GFIP (
  hcgCategTrab VARCHAR(40),
  hcgClasseContrib VARCHAR(40),
  hcgCodEmpresa VARCHAR(150),
  hcgCodPessoa INT,
  hcgDataCodigo DATETIME,
  hcgDataDocumento DATETIME,
  hcgDataRetroatDocumento DATETIME,
  hcgESCodCateg VARCHAR(40),
  hcgESGrauExp INT,
  hcgNroDocumento VARCHAR(40),
  hcgNroFilial INT,
  hcgNroMatrExterno INT,
  hcgNroRegistro INT,
  hcgObservacaoDocumento TEXT,
  hcgOcorrencia VARCHAR(40),
  hcgReserva VARCHAR(40),
  hcgTipoDocumento VARCHAR(40)
);
CREATE TABLE HIST_LOTACAO (
  hltCodEmpresa VARCHAR(150),
  hltCodLotacao VARCHAR(40),
  hltCodPessoa INT,
  hltDataDocumento DATETIME,
  hltDataEntrada DATETIME,
  hltNroDocumento VARCHAR(40),
  hltNroFilial INT,
  hltNroMatrExterno DATETIME,
  hltNroRegistro VARCHAR(40),
  hltObservacaoDocumento TEXT,
  hltReserva VARCHAR(40),
  hltTipoDocumento VARCHAR(40)
);
CREATE TABLE HIST_SUBSTITUICAO (
  CodPessoa VARCHAR(40),
  CodPessoaDemitido VARCHAR(40)
);
CREATE TABLE HSTSALAR (
  cadDenominacao VARCHAR(150)
);
CREATE TABLE INTERESSE (
  intCodArea VARCHAR(40),
  intCodCargo INT,
  intCodPessoa INT,
  intNroSequencial INT,
  intObservacao TEXT
);
CREATE TABLE LINHA_PRECO_ATUAL (
  lpaCodEmpresa VARCHAR(150),
  lpaCodLinha VARCHAR(40),
  lpaDataPreco DATETIME,
  lpaValorPassagem DECIMAL(18,4)
);
CREATE TABLE LOTACAO (
  lotCodEmpresa VARCHAR(150),
  lotCodlotacao VARCHAR(40),
  lotDenominacao VARCHAR(150),
  lotHabilitado INT,
  lotTipoLotacao INT
);
CREATE TABLE LOTE_INFO_ADM (
  liaAlojar DECIMAL(18,4),
  liaCAGEDTpAdmissao VARCHAR(40),
  liaCategTrab VARCHAR(40),
  liaClasseContrib VARCHAR(40),
  liaCodAlojamento VARCHAR(40),
  liaCodBancoPgto VARCHAR(40),
  liaCodCargo VARCHAR(150),
  liaCodClasse VARCHAR(40),
  liaCodEmpresa VARCHAR(150),
  liaCodGRPS INT,
  liaCodHorario VARCHAR(40),
  liaCodLote VARCHAR(40),
  liaCodMaoObra VARCHAR(40),
  liaCodPessoaSuperv DECIMAL(18,4),
  liaCodRecebimento VARCHAR(40),
  liaCodSindicato VARCHAR(40),
  liaCodSubContratado VARCHAR(40),
  liaCodTabSalarial VARCHAR(40),
  liaCodlotacao VARCHAR(40),
  liaDenomLote VARCHAR(40),
  liaDiasVlTransp INT,
  liaDireitoBaixada DECIMAL(18,4),
  liaDtInicioContrato DATETIME,
  liaDtTermProrrogContr DATETIME,
  liaDtTerminoContrato DATETIME,
  liaDtVigTabSal DATETIME,
  liaESCodCateg VARCHAR(40),
  liaESEndCodMunicipio VARCHAR(150),
  liaESEndTpLogradouro VARCHAR(150),
  liaESGrauExp INT,
  liaESIndAdmissao INT,
  liaESIndMV INT,
  liaESIndPrimeiroEmprego INT,
  liaESIndSimples INT,
  liaESNatAtividade INT,
  liaESTpAdmissao INT,
  liaESTpContaBancaria INT,
  liaESTpRegimeJor INT,
  liaESTpRegimePrev INT,
  liaESTpRegimeTrab INT,
  liaEndBairro VARCHAR(150),
  liaEndCEP VARCHAR(150),
  liaEndCidade VARCHAR(150),
  liaEndComplem VARCHAR(150),
  liaEndEstado VARCHAR(150),
  liaEndNumero VARCHAR(150),
  liaEndRua VARCHAR(150),
  liaEstadoCivil VARCHAR(40),
  liaFGTSCodBanco VARCHAR(40),
  liaFGTSTpAdmissao VARCHAR(40),
  liaGeraHistLot VARCHAR(40),
  liaGrauInstrucao VARCHAR(40),
  liaIdEnqTab INT,
  liaMotivoContrato VARCHAR(40),
  liaMotivoHistSalario VARCHAR(40),
  liaNacionalidade VARCHAR(40),
  liaNivelSalarial INT,
  liaNroFilial VARCHAR(40),
  liaNroPontosBeneficio DECIMAL(18,4),
  liaOcorrencia VARCHAR(40),
  liaRAISComissao INT,
  liaRAISPartcipa INT,
  liaRAISTpAdmissao VARCHAR(40),
  liaRAISTpSalario VARCHAR(40),
  liaRAISTpVinculo VARCHAR(40),
  liaRacaCor VARCHAR(40),
  liaRequisVaga DECIMAL(18,4),
  liaSexo VARCHAR(40),
  liaTipoAlojamento VARCHAR(40),
  liaTipoBeneficiario VARCHAR(40),
  liaTipoContrato VARCHAR(40),
  liaTipoPessoa VARCHAR(40),
  liaTipoSalario VARCHAR(40),
  liaValorSalario VARCHAR(40)
);
CREATE TABLE MAOOBRA (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE MATRICULA_EXTERNA (
  mteCandidato INT,
  mteCodAgrupMatr VARCHAR(40),
  mteCodEmpresa VARCHAR(150),
  mteCodPessoa INT,
  mteNomeExtenso VARCHAR(150),
  mteNroFilial INT,
  mteNroFilialChave INT,
  mteNroMatrExterno VARCHAR(40),
  mteReserva VARCHAR(40),
  mteUltSituacao VARCHAR(40)
);
CREATE TABLE MOTCONTR (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE MOTVOSAI (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE MULTI_CONTRATO (
  mltCodMltContrato VARCHAR(40),
  mltNomeExtenso VARCHAR(150),
  mltNroMatrExterno VARCHAR(40)
);
CREATE TABLE NACIONAL (
  cadDenominacao VARCHAR(150)
);
CREATE TABLE PARAMCALC (
  pclCaracFolha DECIMAL(18,4),
  pclCodEmpresa VARCHAR(150),
  pclCodFolha VARCHAR(40),
  pclDataCompetComplem DATETIME,
  pclDataCompetencia DATETIME,
  pclDataPagto DATETIME,
  pclDtFimVigencia DATETIME,
  pclDtInicVigencia DATETIME,
  pclReserva VARCHAR(40),
  pclValidFolha DECIMAL(18,4)
);
CREATE TABLE PESQ_ADM (
  psaCampo INT,
  psaCondicao1 INT,
  psaCondicao2 INT,
  psaOpcao1 VARCHAR(40),
  psaOpcao2 VARCHAR(40),
  psaTpPesq INT
);
CREATE TABLE PESQ_CAND (
  psqCodEmpresa VARCHAR(150),
  psqCodPesq VARCHAR(40),
  psqCodPessoa INT,
  psqMatrExterna VARCHAR(40),
  psqNomePessoa VARCHAR(150),
  psqObservacao TEXT,
  psqReserva VARCHAR(40)
);
CREATE TABLE PESSOA_CANDIDATO (
  pcaAlojar DECIMAL(18,4),
  pcaAutorizDirigir DECIMAL(18,4),
  pcaCodAlojamento VARCHAR(40),
  pcaCodBancoPgto VARCHAR(40),
  pcaCodCargoAltern VARCHAR(40),
  pcaCodCargoPretend VARCHAR(40),
  pcaCodClinica VARCHAR(150),
  pcaCodHorario VARCHAR(40),
  pcaCodPessoa DECIMAL(18,4),
  pcaCodProcSeletivo VARCHAR(40),
  pcaCracha DECIMAL(18,4),
  pcaDataAdmAprovada DATETIME,
  pcaDataAssinContr DATETIME,
  pcaDataChegadaPrevista DATETIME,
  pcaDataEncamExames DATETIME,
  pcaDataEntrFuncArea DATETIME,
  pcaDataLibCracha DATETIME,
  pcaDataProtocoloIF DATETIME,
  pcaDataRecAso DATETIME,
  pcaDataRecAsoArea DATETIME,
  pcaDataRecrutamento DATETIME,
  pcaDataRetDoc DATETIME,
  pcaDataSolicCracha DATETIME,
  pcaDataSolicDoc DATETIME,
  pcaDireitoBaixada DECIMAL(18,4),
  pcaDispViagem DECIMAL(18,4),
  pcaDtRegistro DATETIME,
  pcaEmpregado DECIMAL(18,4),
  pcaExerceAtivCarro DECIMAL(18,4),
  pcaExerceAtivMoto DECIMAL(18,4),
  pcaFonteRecrutamento VARCHAR(40),
  pcaHabRegulCarro DECIMAL(18,4),
  pcaHabRegulMoto DECIMAL(18,4),
  pcaManterNoCadastro DECIMAL(18,4),
  pcaNotaConcurso DECIMAL(18,4),
  pcaNroDigCCorrente VARCHAR(40),
  pcaNroVaga VARCHAR(40),
  pcaNumeroIF VARCHAR(40),
  pcaObjetivo1 VARCHAR(40),
  pcaObjetivo2 VARCHAR(40),
  pcaObjetivo3 VARCHAR(40),
  pcaObjetivo4 VARCHAR(40),
  pcaObservacao TEXT,
  pcaObservacao1 TEXT,
  pcaObservacao2 TEXT,
  pcaObservacao3 TEXT,
  pcaObservacaoFase1 TEXT,
  pcaObservacaoFase10 TEXT,
  pcaObservacaoFase2 TEXT,
  pcaObservacaoFase3 TEXT,
  pcaObservacaoFase4 TEXT,
  pcaObservacaoFase5 TEXT,
  pcaObservacaoFase6 TEXT,
  pcaObservacaoFase7 TEXT,
  pcaObservacaoFase8 TEXT,
  pcaObservacaoFase9 TEXT,
  pcaObservacaoSolicIF1 TEXT,
  pcaObservacaoSolicIF10 TEXT,
  pcaObservacaoSolicIF2 TEXT,
  pcaObservacaoSolicIF3 TEXT,
  pcaObservacaoSolicIF4 TEXT,
  pcaObservacaoSolicIF5 TEXT,
  pcaObservacaoSolicIF6 TEXT,
  pcaObservacaoSolicIF7 TEXT,
  pcaObservacaoSolicIF8 TEXT,
  pcaObservacaoSolicIF9 TEXT,
  pcaObservacaoVaga1 TEXT,
  pcaObservacaoVaga10 TEXT,
  pcaObservacaoVaga2 TEXT,
  pcaObservacaoVaga3 TEXT,
  pcaObservacaoVaga4 TEXT,
  pcaObservacaoVaga5 TEXT,
  pcaObservacaoVaga6 TEXT,
  pcaObservacaoVaga7 TEXT,
  pcaObservacaoVaga8 TEXT,
  pcaObservacaoVaga9 TEXT,
  pcaPossuiCarro DECIMAL(18,4),
  pcaPossuiComputador DECIMAL(18,4),
  pcaPossuiMoto DECIMAL(18,4),
  pcaPossuiOutro DECIMAL(18,4),
  pcaPossuiTelefone DECIMAL(18,4),
  pcaRecomendPor VARCHAR(40),
  pcaRemMaxPretend DATETIME,
  pcaRemMinPretend DATETIME,
  pcaRequisVaga DECIMAL(18,4),
  pcaReserva VARCHAR(40),
  pcaSalario DECIMAL(18,4),
  pcaSituacao DECIMAL(18,4),
  pcaTipoAlojamento VARCHAR(40),
  pcaTipoSalario VARCHAR(40),
  pcaTransfCidade DECIMAL(18,4),
  pcaTransfEstado DECIMAL(18,4),
  pcaTransfPais DECIMAL(18,4),
  pcaTxPossuiOutro VARCHAR(40),
  pcaVeiculoProprio DECIMAL(18,4)
);
CREATE TABLE PESSOA_CANDIDATO_HIST_SEL (
  pcpAlojar DECIMAL(18,4),
  pcpCodAlojamento VARCHAR(40),
  pcpCodHorario VARCHAR(40),
  pcpCodPessoa DECIMAL(18,4),
  pcpCodProcSeletivo VARCHAR(40),
  pcpDataRecrutamento DATETIME,
  pcpDireitoBaixada DECIMAL(18,4),
  pcpObservacaoVaga1 DECIMAL(18,4),
  pcpObservacaoVaga10 TEXT,
  pcpObservacaoVaga2 TEXT,
  pcpObservacaoVaga3 TEXT,
  pcpObservacaoVaga4 TEXT,
  pcpObservacaoVaga5 TEXT,
  pcpObservacaoVaga6 TEXT,
  pcpObservacaoVaga7 TEXT,
  pcpObservacaoVaga8 TEXT,
  pcpObservacaoVaga9 TEXT,
  pcpRequisVaga DECIMAL(18,4),
  pcpSalario DECIMAL(18,4),
  pcpSituacao DECIMAL(18,4),
  pcpTipoAlojamento DECIMAL(18,4),
  pcpTipoSalario DECIMAL(18,4)
);
CREATE TABLE PESSOA_CANDIDATO_HIST_SIT (
  pchCodPessoa VARCHAR(40),
  pchCodProcSeletivo VARCHAR(40),
  pchDataSituacao VARCHAR(40),
  pchSituacao VARCHAR(40)
);
CREATE TABLE PESSOA_CANDIDATO_TREIN (
  pctCodCurso VARCHAR(150),
  pctCodEmpresaCurso VARCHAR(150),
  pctCodPessoa VARCHAR(40),
  pctCodProcSeletivo VARCHAR(40),
  pctDataPriDiaTrein DATETIME,
  pctDataSegDiaTrein DATETIME,
  pctObservacao1 TEXT,
  pctObservacao10 TEXT,
  pctObservacao2 TEXT,
  pctObservacao3 TEXT,
  pctObservacao4 TEXT,
  pctObservacao5 TEXT,
  pctObservacao6 TEXT,
  pctObservacao7 TEXT,
  pctObservacao8 TEXT,
  pctObservacao9 TEXT,
  pctSituacao VARCHAR(40)
);
CREATE TABLE PESSOA_CV_CURSO (
  cvcCodPessoa VARCHAR(40),
  cvcNroSeql INT,
  cvcObservacao TEXT
);
CREATE TABLE PESSOA_CV_EXPERIENCIA (
  cveCodPessoa VARCHAR(40),
  cveNroSeql INT,
  cveObservacao TEXT
);
CREATE TABLE PESSOA_CV_FORMACAO (
  cvfCodPessoa VARCHAR(40),
  cvfNroSeql INT,
  cvfObservacao TEXT
);
CREATE TABLE PESSOA_CV_INTERESSE (
  cviCodPessoa VARCHAR(40),
  cviNroSeql INT,
  cviObservacao TEXT
);
CREATE TABLE PESSOA_CV_REFERENCIA (
  cvrCodPessoa VARCHAR(40),
  cvrNroSeql INT,
  cvrObservacao TEXT
);
CREATE TABLE PESSOA_DEFICIENTE (
  pdfCodPessoa DECIMAL(18,4),
  pdfTipoAparelhoDefic VARCHAR(40)
);
CREATE TABLE PESSOA_FISICA (
  pfiCMCategoria VARCHAR(40),
  pfiCMDtEmissao VARCHAR(40),
  pfiCMEspecie VARCHAR(40),
  pfiCMEstado VARCHAR(40),
  pfiCMNumero INT,
  pfiCMTpDispensa VARCHAR(40),
  pfiCNHCategoria VARCHAR(40),
  pfiCNHDtVencimento DATETIME,
  pfiCNHNumero VARCHAR(40),
  pfiCPFNumeroDigito VARCHAR(40),
  pfiCTPSDtEmissao VARCHAR(40),
  pfiCTPSEstado VARCHAR(40),
  pfiCTPSNumero VARCHAR(40),
  pfiCTPSSerie VARCHAR(40),
  pfiCasadoBras VARCHAR(40),
  pfiCodPessoa DECIMAL(18,4),
  pfiDIDtEmissao VARCHAR(40),
  pfiDIEstado VARCHAR(40),
  pfiDINumero VARCHAR(40),
  pfiDIOrgaoEmissor VARCHAR(150),
  pfiDataNascim DATETIME,
  pfiDataUltimaDoacao DATETIME,
  pfiDecreto VARCHAR(40),
  pfiDeficFisico VARCHAR(40),
  pfiDoador VARCHAR(40),
  pfiDtChegada DATETIME,
  pfiEstadoCivil VARCHAR(40),
  pfiEstadoNascim VARCHAR(40),
  pfiEstrangCartNro INT,
  pfiEstrangRENro INT,
  pfiFisAltura DECIMAL(18,4),
  pfiFisCorCabelo VARCHAR(40),
  pfiFisCorOlhos VARCHAR(40),
  pfiFisPeso DECIMAL(18,4),
  pfiFumante VARCHAR(40),
  pfiGrauInstrucao VARCHAR(40),
  pfiLocalNascim VARCHAR(150),
  pfiManequim VARCHAR(40),
  pfiNacionalMae VARCHAR(150),
  pfiNacionalPai VARCHAR(150),
  pfiNacionalidade VARCHAR(40),
  pfiNaturalizado VARCHAR(40),
  pfiNomeMae VARCHAR(150),
  pfiNomePai VARCHAR(150),
  pfiNroCamisa INT,
  pfiNroRegProfis INT,
  pfiNumeroCalcado INT,
  pfiPISCodBanco VARCHAR(40),
  pfiPISDescrBanco VARCHAR(150),
  pfiPISDtCadastram VARCHAR(40),
  pfiPISNumeroDigito VARCHAR(40),
  pfiProfisNomeConselho VARCHAR(150),
  pfiProfisRegiaoConselho VARCHAR(40),
  pfiProfisSiglaConselho VARCHAR(40),
  pfiProfissao VARCHAR(40),
  pfiProfissaoMae VARCHAR(150),
  pfiProfissaoPai VARCHAR(150),
  pfiSexo VARCHAR(40),
  pfiTEDtEmissao VARCHAR(40),
  pfiTEEstado VARCHAR(40),
  pfiTENumero INT,
  pfiTESecao VARCHAR(40),
  pfiTEZona VARCHAR(40),
  pfiTipoDeficiencia VARCHAR(40),
  pfiTpFtrSangue VARCHAR(40),
  pfiTpVisto VARCHAR(40),
  pfiVenctoCTPS VARCHAR(40),
  pfiVenctoDI VARCHAR(40),
  pfiVenctoVisto VARCHAR(40)
);
CREATE TABLE PESSOA_FIS_FUNC (
  pffAvisoIndenizado VARCHAR(40),
  pffCAGEDCausaResc VARCHAR(40),
  pffCAGEDTpAdmissao VARCHAR(40),
  pffCausaResc VARCHAR(40),
  pffCodCargo VARCHAR(150),
  pffCodCargoSindic VARCHAR(40),
  pffCodClasse VARCHAR(40),
  pffCodHorario VARCHAR(40),
  pffCodMotivoSaida VARCHAR(40),
  pffCodPessoa INT,
  pffCodSindicato VARCHAR(40),
  pffCodTabSalarial VARCHAR(40),
  pffDataInicioATS DATETIME,
  pffDiasVlTransp INT,
  pffDtAvisoPrevio DATETIME,
  pffDtRescisao DATETIME,
  pffDtVigTabSal DATETIME,
  pffESMatrESocial INT,
  pffESMatrESocialTx VARCHAR(40),
  pffFGTSCausaResc VARCHAR(40),
  pffFGTSCodBanco VARCHAR(40),
  pffFGTSContaDigito VARCHAR(40),
  pffFGTSContaVinc VARCHAR(40),
  pffFGTSDtOpcao VARCHAR(40),
  pffFGTSTpAdmissao VARCHAR(40),
  pffIdDirigSindic VARCHAR(40),
  pffIdIntegrCipa VARCHAR(40),
  pffMultiContrato VARCHAR(40),
  pffNivelSalarial INT,
  pffNroChapeira INT,
  pffNroMltContr INT,
  pffNroPontosBeneficio DECIMAL(18,4),
  pffNroRegistro VARCHAR(40),
  pffPerAquisitivo VARCHAR(40),
  pffPerAquisitivoLP DATETIME,
  pffRAISCausaResc VARCHAR(40),
  pffRAISComissao VARCHAR(40),
  pffRAISMes13Sal VARCHAR(40),
  pffRAISMesAdt13Sal VARCHAR(40),
  pffRAISNroMeses INT,
  pffRAISPartcipa VARCHAR(40),
  pffRAISTpAdmissao VARCHAR(40),
  pffRAISTpSalario DECIMAL(18,4),
  pffRAISTpVinculo VARCHAR(40),
  pffRacaCor VARCHAR(40),
  pffTipoBeneficiario VARCHAR(40),
  pffValorSalario DECIMAL(18,4),
  pffVlrSalDissidio DECIMAL(18,4)
);
CREATE TABLE PESSOA_FOTO1 (
  pesCodPessoa INT,
  pesFoto LONGBLOB,
  pesTipoPessoa VARCHAR(40)
);
CREATE TABLE PESSOA_FUNC (
  pfuCategTrab VARCHAR(40),
  pfuClasseContrib VARCHAR(40),
  pfuCodBancoPgto VARCHAR(40),
  pfuCodGRPS VARCHAR(40),
  pfuCodLotacao VARCHAR(40),
  pfuCodMaoObra VARCHAR(40),
  pfuCodPessoa INT,
  pfuCodPessoaSuperv INT,
  pfuCodPessoaSupervAux INT,
  pfuCodRecebimento VARCHAR(40),
  pfuCodTime VARCHAR(40),
  pfuDtInicioContrato DATETIME,
  pfuDtTerminoContrato DATETIME,
  pfuMotivoContrato VARCHAR(40),
  pfuNroDigCCorrente INT,
  pfuObservacao TEXT,
  pfuOcorrencia VARCHAR(40),
  pfuRequisVaga VARCHAR(40),
  pfuTipoContrato VARCHAR(40),
  pfuTipoSalario VARCHAR(40)
);
CREATE TABLE PESSOA_JURIDICA (
  pjuCodPessoa VARCHAR(40)
);
CREATE TABLE PESSOA_PESS (
  pesAcessaPortal VARCHAR(40),
  pesCandidato VARCHAR(40),
  pesCodPessoa VARCHAR(40),
  pesConfidencial VARCHAR(40),
  pesEmail VARCHAR(150),
  pesEndBairro VARCHAR(150),
  pesEndCEP VARCHAR(150),
  pesEndCidade VARCHAR(150),
  pesEndComplem VARCHAR(150),
  pesEndEstado VARCHAR(150),
  pesEndNumero INT,
  pesEndRua VARCHAR(150),
  pesFax VARCHAR(40),
  pesLocalizacao VARCHAR(150),
  pesMatrExterna VARCHAR(40),
  pesNomeExtenso VARCHAR(150),
  pesNomeReduzido VARCHAR(150),
  pesNroFilial INT,
  pesRamal VARCHAR(40),
  pesReserva VARCHAR(40),
  pesTelCelular VARCHAR(40),
  pesTelComercial VARCHAR(40),
  pesTelefone VARCHAR(40),
  pesTipoPessoa VARCHAR(40),
  pesUserId VARCHAR(40),
  pesUserPwd VARCHAR(40)
);
CREATE TABLE PESSOA_PREFERENCIA (
  CodPessoa VARCHAR(40),
  Hobbies1 TEXT,
  Hobbies2 TEXT,
  Hobbies3 TEXT,
  Hobbies4 TEXT,
  Preferencias1 TEXT,
  Preferencias2 TEXT,
  Preferencias3 TEXT,
  Preferencias4 TEXT,
  Reconhecimento1 TEXT,
  Reconhecimento2 TEXT,
  Reconhecimento3 TEXT,
  Reconhecimento4 TEXT,
  Restricoes1 TEXT,
  Restricoes2 TEXT,
  Restricoes3 TEXT,
  Restricoes4 TEXT,
  Sugestoes1 TEXT,
  Sugestoes2 TEXT,
  Sugestoes3 TEXT,
  Sugestoes4 TEXT,
  TamCalca VARCHAR(40),
  TamCalcado VARCHAR(40),
  TamCamisa VARCHAR(40)
);
CREATE TABLE PRESTADOR_BENEFICIO (
  prsClinica INT,
  prsCodEmpresa VARCHAR(150),
  prsCodPrestador VARCHAR(40),
  prsHabilitado INT,
  prsRazaoSocial VARCHAR(150)
);
CREATE TABLE PRE_CADASTRO_ADM (
  prcCAGEDTpAdmissao VARCHAR(40),
  prcCMCategoria VARCHAR(40),
  prcCMDtEmissao DATETIME,
  prcCMEspecie VARCHAR(40),
  prcCMEstado VARCHAR(40),
  prcCMNumero VARCHAR(40),
  prcCMTpDispensa VARCHAR(40),
  prcCNHCategoria VARCHAR(40),
  prcCNHDtVencimento DATETIME,
  prcCNHNumero VARCHAR(40),
  prcCPFNumeroDigito VARCHAR(40),
  prcCTPSDtEmissao DATETIME,
  prcCTPSEstado VARCHAR(40),
  prcCTPSNumero VARCHAR(40),
  prcCTPSSerie VARCHAR(40),
  prcCasadoBras INT,
  prcCategTrab VARCHAR(40),
  prcClasseContrib VARCHAR(40),
  prcCodAgrupMatr VARCHAR(40),
  prcCodBancoPgto VARCHAR(40),
  prcCodCargo VARCHAR(150),
  prcCodClasse VARCHAR(40),
  prcCodEmpresa VARCHAR(150),
  prcCodGRPS INT,
  prcCodHorario VARCHAR(40),
  prcCodLotacao VARCHAR(40),
  prcCodLote VARCHAR(40),
  prcCodMaoObra VARCHAR(40),
  prcCodPessoaAnt VARCHAR(40),
  prcCodPessoaSuperv VARCHAR(40),
  prcCodPrecad INT,
  prcCodRecebimento VARCHAR(40),
  prcCodSindicato VARCHAR(40),
  prcCodTabSalarial VARCHAR(40),
  prcDIDtEmissao DATETIME,
  prcDIEstado VARCHAR(40),
  prcDINumero VARCHAR(40),
  prcDIOrgaoEmissor VARCHAR(150),
  prcDataHistLotacao DATETIME,
  prcDataInicioATS DATETIME,
  prcDataNascim DATETIME,
  prcDataUltimaDoacao DATETIME,
  prcDecreto VARCHAR(40),
  prcDeficFisico INT,
  prcDiasVlTransp INT,
  prcDoador INT,
  prcDtChegada DATETIME,
  prcDtInicioContrato DATETIME,
  prcDtTerminoContrato DATETIME,
  prcDtVigTabSal DATETIME,
  prcEmail VARCHAR(150),
  prcEndBairro VARCHAR(150),
  prcEndCEP VARCHAR(150),
  prcEndCidade VARCHAR(150),
  prcEndComplem VARCHAR(150),
  prcEndEstado VARCHAR(150),
  prcEndNumero VARCHAR(150),
  prcEndRua VARCHAR(150),
  prcEstadoCivil VARCHAR(40),
  prcEstadoNascim VARCHAR(40),
  prcEstrangCartNro VARCHAR(40),
  prcEstrangRENro VARCHAR(40),
  prcFGTSCodBanco VARCHAR(40),
  prcFGTSContaVinc VARCHAR(40),
  prcFGTSDtOpcao DATETIME,
  prcFGTSTpAdmissao VARCHAR(40),
  prcFax VARCHAR(40),
  prcFisAltura DECIMAL(18,4),
  prcFisCorCabelo VARCHAR(40),
  prcFisCorOlhos VARCHAR(40),
  prcFisPeso DECIMAL(18,4),
  prcGrauInstrucao VARCHAR(40),
  prcLocalNascim VARCHAR(150),
  prcLocalizacao VARCHAR(150),
  prcManequim INT,
  prcMotivoContrato VARCHAR(40),
  prcMotivoHistSalario VARCHAR(40),
  prcNacionalMae VARCHAR(150),
  prcNacionalPai VARCHAR(150),
  prcNacionalidade VARCHAR(40),
  prcNaturalizado INT,
  prcNivelSalarial INT,
  prcNomeExtenso VARCHAR(150),
  prcNomeMae VARCHAR(150),
  prcNomePai VARCHAR(150),
  prcNomeReduzido VARCHAR(150),
  prcNroChapeira VARCHAR(40),
  prcNroDigCCorrente VARCHAR(40),
  prcNroFilial INT,
  prcNroPontosBeneficio DECIMAL(18,4),
  prcNroRegProfis VARCHAR(40),
  prcNroRegistro INT,
  prcNumeroCalcado DECIMAL(18,4),
  prcObservacao TEXT,
  prcOcorrencia VARCHAR(40),
  prcPISCodBanco VARCHAR(40),
  prcPISDescrBanco VARCHAR(150),
  prcPISDtCadastram DATETIME,
  prcPISNumeroDigito VARCHAR(40),
  prcPerAquisitivo DATETIME,
  prcProfisNomeConselho VARCHAR(150),
  prcProfisRegiaoConselho VARCHAR(40),
  prcProfisSiglaConselho VARCHAR(40),
  prcProfissao VARCHAR(40),
  prcProfissaoMae VARCHAR(150),
  prcProfissaoPai VARCHAR(150),
  prcRAISComissao INT,
  prcRAISPartcipa INT,
  prcRAISTpAdmissao VARCHAR(40),
  prcRAISTpSalario VARCHAR(40),
  prcRAISTpVinculo VARCHAR(40),
  prcRacaCor VARCHAR(40),
  prcRamal VARCHAR(40),
  prcSexo VARCHAR(40),
  prcTEDtEmissao DATETIME,
  prcTEEstado VARCHAR(40),
  prcTENumero VARCHAR(40),
  prcTESecao VARCHAR(40),
  prcTEZona VARCHAR(40),
  prcTelCelular VARCHAR(40),
  prcTelComercial VARCHAR(40),
  prcTelefone VARCHAR(40),
  prcTipoContrato VARCHAR(40),
  prcTipoPessoa VARCHAR(40),
  prcTipoSalario VARCHAR(40),
  prcTpFtrSangue VARCHAR(40),
  prcTpVisto INT,
  prcUserID VARCHAR(40),
  prcUserPwd VARCHAR(40),
  prcValorSalario DECIMAL(18,4),
  prcVenctoCTPS DATETIME,
  prcVenctoDI DATETIME,
  prcVenctoVisto DATETIME
);
CREATE TABLE PROJETO_TIME (
  Habilitado INT
);
CREATE TABLE RACACOR (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE RACAURES (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE RELDOC_DETAL (
  rldCodDetal VARCHAR(40),
  rldCodIdent VARCHAR(40),
  rldDenominacao VARCHAR(150)
);
CREATE TABLE RELDOC_HEADER (
  rlhCodident VARCHAR(40),
  rlhDenominacao VARCHAR(150)
);
CREATE TABLE RES_ENTRDESL_FICHADET (
  efdCodFicha VARCHAR(40),
  efdCodQuestao INT,
  efdOrdemQuestao INT
);
CREATE TABLE RES_ENTRDESL_FICHAHDR (
  efhCodFicha VARCHAR(40),
  efhDenominacao VARCHAR(150)
);
CREATE TABLE RES_ENTRDESL_INDIV (
  einCodEmpresa VARCHAR(150),
  einCodFicha VARCHAR(40),
  einCodQuestao INT,
  einCodpessoa INT,
  einColunaResposta INT,
  einNroFicha INT,
  einTextoResposta1 TEXT,
  einTextoResposta2 TEXT,
  einTextoResposta3 TEXT,
  einTextoResposta4 TEXT,
  einTextoResposta5 TEXT,
  einTextoResposta6 TEXT
);
CREATE TABLE RES_ENTRDESL_QUESTAO (
  eqsCodQuestao TEXT
);
CREATE TABLE RES_ENTRDESL_TPQUESTAO (
  etqDenominacao VARCHAR(150),
  etqNroColunas INT,
  etqTipoQuestao INT,
  etqTipoResposta INT
);
CREATE TABLE RES_FASES_SELECAO (
  fasCodFase VARCHAR(40),
  fasCodPessoa DECIMAL(18,4),
  fasCodProcSeletivo VARCHAR(40),
  fasDataInicio DATETIME,
  fasDataTermino DATETIME,
  fasObservacao1 TEXT,
  fasObservacao2 TEXT,
  fasObservacao3 TEXT,
  fasObservacao4 TEXT,
  fasStatus VARCHAR(40)
);
CREATE TABLE RES_IDENTIFICACAO (
  idsCodEmpresa VARCHAR(150),
  idsCodIdent VARCHAR(40),
  idsDataIdent DATETIME,
  idsDescricao TEXT
);
CREATE TABLE RES_IDENT_ATR (
  iasAbreParentese INT,
  iasCodAtributo VARCHAR(40),
  iasCodEmpresa VARCHAR(150),
  iasCodIdent VARCHAR(40),
  iasCondicao VARCHAR(40),
  iasFechaParentese INT,
  iasLigacao INT,
  iasNroSequencial INT,
  iasValorAtributo VARCHAR(40)
);
CREATE TABLE RES_IDENT_FAT (
  ifsAbreParentese INT,
  ifsCodEmpresa VARCHAR(150),
  ifsCodGrau INT,
  ifsCodGrupoFator VARCHAR(40),
  ifsCodIdent VARCHAR(40),
  ifsCodfator VARCHAR(40),
  ifsFechaParentese INT,
  ifsLigacao INT
);
CREATE TABLE RES_PROC_CANDIDATO (
  cnpCodPessoa INT,
  cnpCodProcesso VARCHAR(40),
  cnpStatus INT
);
CREATE TABLE RES_PROC_SELETIVO (
  pslCandPreAdm DECIMAL(18,4),
  pslCandProcesso DECIMAL(18,4),
  pslCodCargo VARCHAR(150),
  pslCodEmpresa VARCHAR(150),
  pslCodHorario VARCHAR(40),
  pslCodLotacao VARCHAR(40),
  pslCodPessoaConsResp DECIMAL(18,4),
  pslCodPessoaRespProcSel INT,
  pslCodProcSeletivo VARCHAR(40),
  pslCodRequisitante DECIMAL(18,4),
  pslDataEncerramento DATETIME,
  pslDataInicio DATETIME,
  pslDataLimite DATETIME,
  pslDenominacao VARCHAR(150),
  pslDiasLimite DECIMAL(18,4),
  pslNomeCliente VARCHAR(150),
  pslNroFilial DECIMAL(18,4),
  pslObservacao1 TEXT,
  pslObservacao10 TEXT,
  pslObservacao2 TEXT,
  pslObservacao3 TEXT,
  pslObservacao4 TEXT,
  pslObservacao5 TEXT,
  pslObservacao6 TEXT,
  pslObservacao7 TEXT,
  pslObservacao8 TEXT,
  pslObservacao9 TEXT,
  pslPeriodo DECIMAL(18,4),
  pslQtdeDisponivel DECIMAL(18,4),
  pslReqIndepEmpLog INT,
  pslRequisitos TEXT,
  pslSalario DECIMAL(18,4),
  pslStatus DECIMAL(18,4),
  pslTipoProcSeletivo DECIMAL(18,4),
  pslTipoSalario VARCHAR(40),
  pslTotalVagas DECIMAL(18,4),
  pslVagasAdmitidas DECIMAL(18,4),
  pslVagasDispCPreAdm DECIMAL(18,4),
  pslVincRequisVaga INT
);
CREATE TABLE RES_PROC_SELETIVO_REQUIS (
  psrCodEmpresa VARCHAR(150),
  psrCodProcSeletivo VARCHAR(40),
  psrNroRequisicao INT
);
CREATE TABLE RES_QUESTAO_GRUPO (
  egrCodGrupo VARCHAR(40),
  egrDenominacao VARCHAR(150)
);
CREATE TABLE RES_RESULT_PESQ (
  rrpCodEmpPessoa VARCHAR(40),
  rrpCodEmpresa VARCHAR(150),
  rrpCodPessoa VARCHAR(40),
  rrpMatricula VARCHAR(40),
  rrpNomePessoa VARCHAR(150),
  rrpNroEstacao DECIMAL(18,4),
  rrpOrigAtr VARCHAR(40),
  rrpOrigFat INT
);
CREATE TABLE RES_TPQUESTAO_TITCOL (
  etcNroOrdem INT,
  etcTipoQuestao INT,
  etcTituloColuna VARCHAR(150)
);
CREATE TABLE RGL_GRUPO_HORARIO (
  CodEmpresa VARCHAR(150),
  CodGrpHorPrincipal VARCHAR(40),
  CodGrupo VARCHAR(40),
  Descricao TEXT
);
CREATE TABLE RGL_HISTORICO_GRATIFICACAO (
  CodEmpresa VARCHAR(150),
  CodEmpresaGratificacao VARCHAR(40),
  CodGratificacao VARCHAR(40),
  CodMotivo TEXT,
  CodPessoa DECIMAL(18,4),
  CodTabela VARCHAR(40),
  DataAlteracao DATETIME,
  DataVigencia DATETIME,
  Denominacao VARCHAR(150),
  NroFilial DECIMAL(18,4),
  NroMatricula DECIMAL(18,4),
  NroRegistro DECIMAL(18,4),
  ValorGratificacao DECIMAL(18,4),
  VariacaoPercentual DECIMAL(18,4)
);
CREATE TABLE RGL_HISTORICO_HORARIO (
  Alterado VARCHAR(40),
  CodHorario VARCHAR(40),
  CodPessoa INT,
  DataAlteracao DATETIME,
  DataDocumento DATETIME,
  NroDocumento VARCHAR(40),
  Observacao DATETIME,
  ObservacaoDocumento TEXT,
  Pessoal VARCHAR(40),
  Registro VARCHAR(40),
  TipoDocumento VARCHAR(40),
  de VARCHAR(40),
  via VARCHAR(40)
);
CREATE TABLE RGL_HISTORICO_SALARIAL (
  CodCargo VARCHAR(150),
  CodClasse VARCHAR(40),
  CodEmpresa VARCHAR(150),
  CodEmpresaCargo VARCHAR(150),
  CodGrupo VARCHAR(40),
  CodMotivo TEXT,
  CodPessoa INT,
  CodTabela VARCHAR(40),
  DataAlteracao DATETIME,
  DataVigencia DATETIME,
  Denominacao VARCHAR(150),
  NroFilial INT,
  NroMatricula VARCHAR(40),
  NroNivel INT,
  NroRegistro VARCHAR(40),
  ValorSalario DECIMAL(18,4),
  VariacaoPercentual DECIMAL(18,4)
);
CREATE TABLE RGL_HISTORICO_SINDICATO (
  Alterado VARCHAR(40),
  CodPessoa INT,
  CodSindicato VARCHAR(40),
  DataAlteracao DATETIME,
  Observacao TEXT,
  Pessoal VARCHAR(40),
  Registro VARCHAR(40),
  de VARCHAR(40),
  via VARCHAR(40)
);
CREATE TABLE RGL_HORARIO (
  CodEmpresa VARCHAR(150),
  CodGrupo VARCHAR(40),
  CodHorario VARCHAR(40),
  Descricao TEXT,
  Habilitado INT
);
CREATE TABLE RGL_HORARIO_DIA (
  CodEmpresa VARCHAR(150),
  CodHorario VARCHAR(40),
  DiaSemana VARCHAR(40)
);
CREATE TABLE RUBRICA (
  rubCodEmpresa VARCHAR(150),
  rubCodigoRubrica VARCHAR(40),
  rubDenominacao VARCHAR(150),
  rubHabilitada INT
);
CREATE TABLE SAU_AVALIACAO (
  savCodPessoa VARCHAR(40)
);
CREATE TABLE SAU_AVALIACAO_QUISITOS (
  saqCodPessoa VARCHAR(40)
);
CREATE TABLE SAU_AVALIACAO_QUISITOS_COM (
  sacCodPessoa VARCHAR(40)
);
CREATE TABLE SAU_EXAME_AUDIOMETRICO (
  seaCodPessoa VARCHAR(40)
);
CREATE TABLE SINDICATO (
  sinCodSindicato VARCHAR(40),
  sinEndEstado VARCHAR(150),
  sinHabilitado INT,
  sinNomeSindicato VARCHAR(150)
);
CREATE TABLE SIS_VERSAO_PROGRAMA (
  vpgDataHora VARCHAR(40),
  vpgNomePrograma VARCHAR(150),
  vpgTamanho VARCHAR(40),
  vpgVersao VARCHAR(40)
);
CREATE TABLE SUBCONTR (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE TIPBENEF (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE TIPCONTR (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE TIPOSAL (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE TIPO_DEPEND (
  tdpDescTpDepend VARCHAR(40),
  tdpIRRFLimiteIdade VARCHAR(40),
  tdpSFLimiteIdade VARCHAR(40),
  tdpTipoDepend VARCHAR(40),
  tdpValidoIRRF VARCHAR(40),
  tdpValidoSF VARCHAR(40)
);
CREATE TABLE TIPO_MOVIMENTACAO (
  tpmCodTipMovim VARCHAR(40),
  tpmDenominacao VARCHAR(150)
);
CREATE TABLE TPADCAGE (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE TPADFGTS (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE TPADRAIS (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE TPSLRAIS (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);
CREATE TABLE TRN_ATRIBUTO (
  atrChave VARCHAR(40),
  atrCodAtributo INT,
  atrDenominacao VARCHAR(150),
  atrNomeInterno VARCHAR(150),
  atrTabelaOrigem VARCHAR(40),
  atrTipoAtributo VARCHAR(40)
);
CREATE TABLE TRN_CONCEITO (
  conCodConceito VARCHAR(40),
  conDenominacao VARCHAR(150)
);
CREATE TABLE TRN_CURSO (
  crsCategoria VARCHAR(40),
  crsCodCurso VARCHAR(150),
  crsCodEmpresa VARCHAR(150),
  crsExigido INT,
  crsTituloCurso VARCHAR(150),
  crsTreinamento VARCHAR(40)
);
CREATE TABLE TRN_IDENT_FAT (
  idfAbreParentese VARCHAR(40),
  idfCodEmpresa VARCHAR(150),
  idfCodGrau VARCHAR(40),
  idfCodGrupoFator DECIMAL(18,4),
  idfCodIdent VARCHAR(40),
  idfCodfator VARCHAR(40),
  idfFechaParentese VARCHAR(40),
  idfLigacao VARCHAR(40)
);
CREATE TABLE TRN_RESULT_PSQATR (
  setCodEmpPessoa VARCHAR(40),
  setCodEmpresa VARCHAR(150),
  setCodPessoa VARCHAR(40),
  setMatricula VARCHAR(40),
  setNomePessoa VARCHAR(150),
  setNroEstacao DECIMAL(18,4),
  setOrigAtr VARCHAR(40),
  setOrigFat INT
);
CREATE TABLE VINCRAIS (
  cadCodDetAssunto VARCHAR(40),
  cadDenominacao VARCHAR(150)
);

-- from the core stand-ins (/work/scratch/ddl/core.sql)
CREATE TABLE IF NOT EXISTS SIS_USUARIO (
  Codigo VARCHAR(30) NOT NULL PRIMARY KEY,
  Nome VARCHAR(60),
  Senha VARCHAR(64),
  Nivel INT NOT NULL DEFAULT 1,
  NomeNivel VARCHAR(30),
  PrivilegioNivel VARCHAR(10),
  HoraInicio VARCHAR(5),
  HoraFim VARCHAR(5)
);
CREATE TABLE IF NOT EXISTS SIS_USUARIO_PERFIL (
  CodUsuario VARCHAR(30) NOT NULL,
  CodPerfil VARCHAR(20) NOT NULL,
  PRIMARY KEY (CodUsuario, CodPerfil)
);
CREATE TABLE IF NOT EXISTS SIS_PERFIL_RECURSO (
  CodPerfil VARCHAR(20) NOT NULL,
  NroModulo INT NOT NULL,
  CodRecurso VARCHAR(20) NOT NULL,
  Privilegio VARCHAR(10),
  CustomID VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (CodPerfil, NroModulo, CodRecurso)
);
CREATE TABLE IF NOT EXISTS SIS_PERFIL_FILIAL (
  CodPerfil VARCHAR(20) NOT NULL,
  CodEmpresa VARCHAR(3) NOT NULL,
  NroFilial INT NOT NULL,
  PRIMARY KEY (CodPerfil, CodEmpresa, NroFilial)
);
CREATE TABLE IF NOT EXISTS SIS_PERFIL_LOTACAO (
  CodPerfil VARCHAR(20) NOT NULL,
  CodEmpresa VARCHAR(3) NOT NULL,
  CodLotacao VARCHAR(30) NOT NULL,
  PRIMARY KEY (CodPerfil, CodEmpresa, CodLotacao)
);
CREATE TABLE IF NOT EXISTS SIS_RESTRICAO_EMPRESA (
  CodEmpresa VARCHAR(3) NOT NULL PRIMARY KEY,
  TipoRestricao INT NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS SIS_OPCAO_MODULO (
  NroModulo INT NOT NULL,
  NroOpcao INT NOT NULL,
  Valor VARCHAR(255),
  PRIMARY KEY (NroModulo, NroOpcao)
);
CREATE TABLE IF NOT EXISTS SIS_PARAMETRO (
  TipoGEF INT NOT NULL,
  CodEmpresa VARCHAR(3) NOT NULL DEFAULT '',
  NroFilial INT NOT NULL DEFAULT 0,
  NroParam INT NOT NULL,
  Valor VARCHAR(255),
  PRIMARY KEY (TipoGEF, CodEmpresa, NroFilial, NroParam)
);
CREATE TABLE IF NOT EXISTS SIS_MENSAGEM (
  NroMensagem INT NOT NULL PRIMARY KEY,
  Texto VARCHAR(255)
);
CREATE TABLE IF NOT EXISTS SIS_TRILHA_AUDITORIA (
  NroRegistro INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  DataHora DATETIME,
  CodUsuario VARCHAR(30),
  CodEmpresa VARCHAR(3),
  NroModulo INT,
  Estacao VARCHAR(60),
  Descricao VARCHAR(255)
);
CREATE TABLE IF NOT EXISTS SIS_MASCARA_EDICAO (
  Tipo INT NOT NULL,
  Codigo VARCHAR(20) NOT NULL,
  Mascara VARCHAR(40),
  Formato VARCHAR(40),
  PRIMARY KEY (Tipo, Codigo)
);
CREATE TABLE IF NOT EXISTS SIS_CUSTOMIZACAO (
  NroModulo INT NOT NULL,
  CustomID VARCHAR(10) NOT NULL,
  Ordem INT NOT NULL,
  Titulo VARCHAR(60),
  Comando VARCHAR(255),
  PRIMARY KEY (NroModulo, CustomID, Ordem)
);
CREATE TABLE IF NOT EXISTS SIS_COD_LEGAL_ADM (
  Tipo INT NOT NULL,
  Codigo VARCHAR(10) NOT NULL,
  CodLegal1 VARCHAR(10),
  CodLegal2 VARCHAR(10),
  CodLegal VARCHAR(10),
  PRIMARY KEY (Tipo, Codigo)
);
CREATE TABLE IF NOT EXISTS SIS_CONTROLE_SERVICO (
  Programa VARCHAR(10) NOT NULL,
  NroServico INT NOT NULL,
  DataExecucao DATETIME,
  PRIMARY KEY (Programa, NroServico)
);
CREATE TABLE IF NOT EXISTS CST_PESSOA_MOBILITY (
  CodPessoa INT NOT NULL PRIMARY KEY,
  MobilityId INT, DataInicio DATE, DataFinal DATE, Job VARCHAR(60), Programa VARCHAR(60), Home VARCHAR(60),
  DataProgr1 DATE, DataProgr2 DATE, EmailHome VARCHAR(100), Gpid VARCHAR(30), Sapid VARCHAR(30), Escaninho VARCHAR(30)
);
CREATE TABLE IF NOT EXISTS CAD_FATOR_GRAU (
  CodGrupoFator VARCHAR(10) NOT NULL, CodFator VARCHAR(10) NOT NULL, CodGrau VARCHAR(10) NOT NULL, Descricao VARCHAR(255),
  PRIMARY KEY (CodGrupoFator, CodFator, CodGrau)
);
CREATE TABLE IF NOT EXISTS RGL_TABELA_SALARIAL (
  CodGrupo VARCHAR(10) NOT NULL, CodTabela VARCHAR(10) NOT NULL, DataVigencia DATE NOT NULL, CodSindicato VARCHAR(10),
  PRIMARY KEY (CodGrupo, CodTabela, DataVigencia)
);
CREATE TABLE IF NOT EXISTS RGL_TABELA_SALARIAL_NIVEL (
  CodGrupo VARCHAR(10) NOT NULL, CodTabela VARCHAR(10) NOT NULL, CodClasse VARCHAR(10) NOT NULL, Nivel VARCHAR(10) NOT NULL, Valor DECIMAL(15,2),
  PRIMARY KEY (CodGrupo, CodTabela, CodClasse, Nivel)
);
CREATE TABLE IF NOT EXISTS EMPRESA (empCodEmpresa VARCHAR(3) NOT NULL PRIMARY KEY, empRazaoSocial VARCHAR(60));
CREATE TABLE IF NOT EXISTS FILIAL (filCodEmpresa VARCHAR(3) NOT NULL, filNroFilial INT NOT NULL, filNomeFilial VARCHAR(60), filHabilitado INT, PRIMARY KEY (filCodEmpresa, filNroFilial));
CREATE TABLE IF NOT EXISTS PARAMETRO_INSTALACAO (parInsNroSequencial INT NOT NULL PRIMARY KEY, parInsNomeParametro VARCHAR(60), parInsConteudoParam VARCHAR(255));
CREATE TABLE IF NOT EXISTS TIPO_PESSOA (tppCodTipoPessoa VARCHAR(3) NOT NULL PRIMARY KEY, tppDenominacao VARCHAR(60));
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empCodEmpresa VARCHAR(150);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empCodEmpresaMae VARCHAR(150);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empNomeFantasia VARCHAR(150);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empNroEstacoes DECIMAL(18,4);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empNroLicenca DECIMAL(18,4);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empRazaoSocial VARCHAR(150);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empTipoEmpresa VARCHAR(150);
ALTER TABLE FILIAL ADD COLUMN IF NOT EXISTS filCodEmpresa VARCHAR(150);
ALTER TABLE FILIAL ADD COLUMN IF NOT EXISTS filHabilitado INT;
ALTER TABLE FILIAL ADD COLUMN IF NOT EXISTS filNomeFilial VARCHAR(150);
ALTER TABLE FILIAL ADD COLUMN IF NOT EXISTS filNroFilial INT;
ALTER TABLE PARAMETRO_INSTALACAO ADD COLUMN IF NOT EXISTS parInsConteudoParam TEXT;
ALTER TABLE PARAMETRO_INSTALACAO ADD COLUMN IF NOT EXISTS parInsNomeParametro VARCHAR(150);
ALTER TABLE PARAMETRO_INSTALACAO ADD COLUMN IF NOT EXISTS parInsNroSequencial INT;
ALTER TABLE SIS_PERFIL_FILIAL ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(150);
ALTER TABLE SIS_PERFIL_FILIAL ADD COLUMN IF NOT EXISTS CodPerfil VARCHAR(40);
ALTER TABLE SIS_PERFIL_FILIAL ADD COLUMN IF NOT EXISTS NroFilial INT;
ALTER TABLE SIS_USUARIO ADD COLUMN IF NOT EXISTS Codigo VARCHAR(40);
ALTER TABLE SIS_USUARIO ADD COLUMN IF NOT EXISTS Nome VARCHAR(150);
ALTER TABLE SIS_USUARIO_PERFIL ADD COLUMN IF NOT EXISTS CodPerfil VARCHAR(40);
ALTER TABLE SIS_USUARIO_PERFIL ADD COLUMN IF NOT EXISTS CodUsuario VARCHAR(40);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppCodEspAgrupMatr VARCHAR(40);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppCodTipoPessoa VARCHAR(40);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppDVAtivo VARCHAR(40);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppDenominacao VARCHAR(150);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppPesFisCadastro VARCHAR(40);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppTipoFisJur VARCHAR(40);
