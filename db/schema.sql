-- ZenbeTra database (MariaDB): every table and column that the SQL of src/ names or that its
-- recordsets read by name. Types follow how the code writes and reads each column.
-- Loaded by db/load.sh into a fresh database `zenbetra`.

CREATE TABLE ADO_INT_AGENTES (
  AGN_CH_MULTIOBRA VARCHAR(80),
  AGN_CH_TIPOPESSOAFJ VARCHAR(80),
  AGN_DT_INICIOMOV VARCHAR(80),
  AGN_DT_NASCIMENTO VARCHAR(80),
  AGN_ST_CNPJ_EMPRESA VARCHAR(80),
  AGN_ST_CPF VARCHAR(80),
  AGN_ST_NOME VARCHAR(80),
  AGN_ST_STATUS VARCHAR(80),
  FNC_ST_ALTERNATIVO VARCHAR(80),
  INT_DT_OPERACAO VARCHAR(80),
  INT_DT_PROCESSAMENTO VARCHAR(80),
  INT_ST_OPERACAO VARCHAR(80),
  PA_ST_SIGLA VARCHAR(80),
  PRO_ST_CODIGO VARCHAR(80),
  TIP_ST_ALTERNATIVO VARCHAR(80),
  TUR_ST_ALTERNATIVO VARCHAR(80),
  UF_ST_SIGLA VARCHAR(80)
);
CREATE TABLE ADO_INT_FUNCAO (
  FNC_ST_ALTERNATIVO VARCHAR(80),
  FNC_ST_DESCRICAO VARCHAR(80),
  INT_DT_OPERACAO VARCHAR(80),
  INT_DT_PROCESSAMENTO VARCHAR(80),
  INT_ST_OPERACAO VARCHAR(80)
);
CREATE TABLE ALJ_CAD_ALOJAMENTO (
  alcCodAlojamento VARCHAR(80),
  alcCodEmpresa VARCHAR(80),
  alcRazaoSocial VARCHAR(150)
);
CREATE TABLE AREA (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE BANCO_AGENCIA (
  bcoCodBanco VARCHAR(80),
  bcoCodBancoAgencia VARCHAR(80),
  bcoHabilitado INT,
  bcoNomeAgencia VARCHAR(150),
  bcoNomeBanco VARCHAR(150),
  bcoNroAgenciaDigito VARCHAR(80),
  bcoTipoBancoAgencia VARCHAR(80)
);
CREATE TABLE BENEFICIO (
  bnfCodBeneficio VARCHAR(80),
  bnfCodEmpresa VARCHAR(80),
  bnfDenominacao VARCHAR(150)
);
CREATE TABLE BNF_BENEFICIO_PLANO (
  bnpCodBeneficio VARCHAR(80),
  bnpCodEmpresa VARCHAR(80),
  bnpCodPlano VARCHAR(80),
  bnpDenominacao VARCHAR(150)
);
CREATE TABLE BNF_OPCAO_PESSOA_ADM (
  bpaCodBeneficio VARCHAR(80),
  bpaCodLote VARCHAR(80),
  bpaCodPlano VARCHAR(80),
  bpaCodPreCad INT,
  bpaEnquadramento INT,
  bpaLocalRepasse VARCHAR(150),
  bpaNegociacao VARCHAR(80),
  bpaNroDependente INT,
  bpaNroFaixa INT,
  bpaTipoBeneficiario VARCHAR(80)
);
CREATE TABLE BRASIL_RISK_HISTORICO (
  CPFNumeroDigito VARCHAR(80),
  CodCargo VARCHAR(80),
  CodEmpresa VARCHAR(80),
  CodEmpresaCargo VARCHAR(80),
  CodEmpresaLotacao VARCHAR(80),
  CodLotacao VARCHAR(80),
  CodPessoa INT,
  CodTipoRetorno INT,
  DataGeracao DATETIME,
  Funcao VARCHAR(150),
  NroFilial INT,
  Perfil VARCHAR(80)
);
CREATE TABLE BRASIL_RISK_TIPO_RETORNO (
  Apto INT,
  CodTipoRetorno VARCHAR(80),
  DenTipoRetorno VARCHAR(80)
);
CREATE TABLE CAD_BRANCH (
  brhCodBranch VARCHAR(80),
  brhDescricao TEXT,
  brhHabilitado INT
);
CREATE TABLE CAD_END_LOCALIDADE (
  LOC_IN_TIPO_LOC VARCHAR(80),
  LOC_NO VARCHAR(80),
  MUN_NU VARCHAR(80),
  UFE_SG VARCHAR(80)
);
CREATE TABLE CAD_MUNICIPIO (
  CodMunIBGE VARCHAR(80),
  Denominacao VARCHAR(150),
  Estado VARCHAR(80)
);
CREATE TABLE CAGEDRES (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CAMPO_USUARIO_ADM (
  cuaCodLote VARCHAR(80),
  cuaCodPreCad INT,
  cuaData DATETIME,
  cuaString VARCHAR(80),
  cuaUsuNroSeql INT,
  cuaValorDbl DECIMAL(18,4),
  cuaValorInt INT
);
CREATE TABLE CARGO (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CARGOSIN (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CART_VACINA (
  vacCodPessoa INT,
  vacDataVacina DATETIME,
  vacNroDepend INT,
  vacNroVacina INT,
  vacReserva VARCHAR(80),
  vacTipoVacina VARCHAR(80)
);
CREATE TABLE CART_VACINA_ADM (
  vcaCodPreCad INT,
  vcaDataVacina DATETIME,
  vcaNroDepend INT,
  vcaNroVacina INT,
  vcaTipoVacina VARCHAR(80)
);
CREATE TABLE CATEGTRA (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CATTRAES (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CAUSARES (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CENTRO_CUSTO (
  ccuCodCentroCusto VARCHAR(80),
  ccuCodEmpresa VARCHAR(80),
  ccuDenominacao VARCHAR(150)
);
CREATE TABLE CES_QL_REQUISICAO_PESSOAL (
  CodAprovador INT,
  CodBancoPagamento VARCHAR(80),
  CodEmpProcSeletivo VARCHAR(80),
  CodEmpresa VARCHAR(80),
  CodHorario VARCHAR(80),
  CodPessoaSubstituido INT,
  CodProcSeletivo VARCHAR(80),
  CodRecebimento VARCHAR(80),
  CodRequisitado INT,
  CodRequisitante INT,
  DataAdmissao DATETIME,
  DataAprovacao DATETIME,
  DataInclusao DATETIME,
  Justificativa1 TEXT,
  Justificativa2 TEXT,
  Justificativa3 TEXT,
  Justificativa4 TEXT,
  MotivoContrato VARCHAR(80),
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
  OrigemRequisicao INT,
  Salario DECIMAL(18,4),
  Situacao INT,
  TipoContrato VARCHAR(80),
  TipoRequisicao INT,
  TipoSalario VARCHAR(80),
  TipoSubstituicao INT,
  Turno INT
);
CREATE TABLE CONTRATO_GPS (
  cttCodContrato VARCHAR(80),
  cttDenominacao VARCHAR(150),
  cttHabilitado INT
);
CREATE TABLE CPMCLCRG (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CPMCLDP1 (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CPMCLDP2 (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CPMDEPTO (
  Responsavel VARCHAR(150),
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CPMLTRAB (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CRL_CURSO (
  CodPessoa INT
);
CREATE TABLE CRL_EXPERIENCIA (
  CodPessoa INT
);
CREATE TABLE CRL_FORMACAO_ESCOLAR (
  CodPessoa INT,
  SitValidade VARCHAR(80)
);
CREATE TABLE CRL_INTERESSE (
  CodPessoa INT
);
CREATE TABLE CRL_PESSOA_PERFIL (
  CodFator VARCHAR(80),
  CodGrupoFator VARCHAR(80),
  CodPessoa INT,
  OrdemGrau INT,
  atrChave VARCHAR(80),
  atrNomeInterno VARCHAR(150),
  atrTabelaOrigem VARCHAR(80),
  atrTipoAtributo VARCHAR(80)
);
CREATE TABLE CRL_REFERENCIA (
  CodPessoa INT
);
CREATE TABLE CRL_TREINAMENTO (
  CodPessoa INT
);
CREATE TABLE CST_BNF_LOCAL_REPASSE (
  blrCodBeneficio VARCHAR(80),
  blrCodLocalRepasse VARCHAR(80),
  blrDescricao TEXT
);
CREATE TABLE CST_BNF_NEGOCIACAO (
  bunCodBeneficio VARCHAR(80),
  bunDescricao TEXT,
  bunNegociacao VARCHAR(80)
);
CREATE TABLE CST_CONTROLE_GLOBAL (
  ctlUltPreCad INT
);
CREATE TABLE CST_DISCIPLINA (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CST_DISCIPLINA_X_LOTACAO (
  CodLotacao VARCHAR(80) NOT NULL,
  P_EmpLotac VARCHAR(80) NOT NULL,
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  PRIMARY KEY (P_EmpLotac, CodLotacao, cadCodDetAssunto)
);
CREATE TABLE CST_LOTACAO_SINDICATO_MO (
  CodEmpresaLotacao VARCHAR(80) NOT NULL,
  CodLotacao VARCHAR(80) NOT NULL,
  CodMO VARCHAR(80) NOT NULL,
  CodSindicato VARCHAR(80) NOT NULL,
  PRIMARY KEY (CodEmpresaLotacao, CodLotacao, CodSindicato, CodMO)
);
CREATE TABLE CST_ORC_CADASTRO (
  ocdCodPessoa INT,
  ocdDataEmissao DATETIME,
  ocdNroPassaporte VARCHAR(80),
  ocdNroVisto VARCHAR(80),
  ocdTpVisto INT,
  ocdVectoPassaporte DATETIME,
  ocdVectoVisto DATETIME
);
CREATE TABLE CST_ORC_HISTORICO (
  ohsCodPessoa INT,
  ohsNroVisto VARCHAR(80),
  ohsTpVisto INT,
  ohsVectoVisto DATETIME
);
CREATE TABLE CST_PESSOA_CPM (
  ClassifCargo VARCHAR(150),
  ClassifDepto01 VARCHAR(80),
  ClassifDepto02 VARCHAR(80),
  CodPessoa INT,
  Depto VARCHAR(80),
  LocalTrab VARCHAR(150)
);
CREATE TABLE CST_SIS_PERFIL_FILIAL (
  CodPerfil VARCHAR(80),
  CodEmpresa VARCHAR(80),
  NroFilial INT
);
CREATE TABLE CST_VINCTRANSF (
  CodEmpresaDestino VARCHAR(80),
  CodEmpresaOrigem VARCHAR(80),
  CodLotacaoDestino VARCHAR(80),
  CodLotacaoOrigem VARCHAR(80),
  NroFilialDestino INT,
  NroFilialOrigem INT,
  TransfHabilitada INT
);
CREATE TABLE DEPENDENTE_ADM (
  dpaBenefAssMedica INT,
  dpaBenefPenJudic INT,
  dpaBeneficiario INT,
  dpaCPFNumeroDigito VARCHAR(80),
  dpaCodPreCad INT,
  dpaDataNascDep DATETIME,
  dpaEstadoCivil VARCHAR(80),
  dpaEstudante INT,
  dpaIdPrevind INT,
  dpaNomeDepend VARCHAR(150),
  dpaNomeMae VARCHAR(150),
  dpaNroDepend INT,
  dpaSexoDepend VARCHAR(80),
  dpaTipoBeneficiario VARCHAR(80),
  dpaTipoDepend VARCHAR(80)
);
CREATE TABLE DEPENDENTE_SAL_FAMILIA (
  dsfCartorio VARCHAR(150),
  dsfCodPessoa INT,
  dsfDtBaixa DATETIME,
  dsfDtEntrCertidao DATETIME,
  dsfDtReinSF DATETIME,
  dsfDtSuspSF DATETIME,
  dsfEstadoNascim DATETIME,
  dsfLocalNascim DATETIME,
  dsfNacionalidade VARCHAR(80),
  dsfNroDepend INT,
  dsfNroFolhaRegistro VARCHAR(80),
  dsfNroLivroRegistro VARCHAR(80),
  dsfNroRegistroDep VARCHAR(80),
  dsfReserva VARCHAR(80)
);
CREATE TABLE DEPENDENTE_SAL_FAMILIA_ADM (
  dsaCartorio VARCHAR(150),
  dsaCodPreCad INT,
  dsaDtBaixa DATETIME,
  dsaDtEntrCertidao DATETIME,
  dsaDtReinSF DATETIME,
  dsaDtSuspSF DATETIME,
  dsaEstadoNascim DATETIME,
  dsaLocalNascim DATETIME,
  dsaNacionalidade VARCHAR(80),
  dsaNroDepend INT,
  dsaNroFolhaRegistro VARCHAR(80),
  dsaNroLivroRegistro VARCHAR(80),
  dsaNroRegistroDep VARCHAR(80)
);
CREATE TABLE DOCUMENTO_DETALHE (
  CodDocumento VARCHAR(80),
  CodGrupo VARCHAR(80),
  CodIdentificacao VARCHAR(80),
  Denominacao VARCHAR(150),
  Localizacao VARCHAR(150)
);
CREATE TABLE ESO_AGENTE_INTEGRACAO (
  eaiCodAgenteIntegr VARCHAR(80),
  eaiNomeAgenteIntegr VARCHAR(150)
);
CREATE TABLE ESO_INST_ENSINO (
  eieCodInstEnsino VARCHAR(80),
  eieNomeInstEnsino VARCHAR(150)
);
CREATE TABLE ESO_PROCESSO_ESOCIAL (
  eprCodEmpresa VARCHAR(80),
  eprHabilitado INT,
  eprNrProcesso VARCHAR(80),
  eprTpProcesso VARCHAR(80)
);
CREATE TABLE ESTACAO_TRABALHO (
  etbCodEmpresa VARCHAR(80),
  etbLogin INT,
  etbLogout INT,
  etbNroEstacao INT
);
CREATE TABLE ESTADO (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE ESTAGAT (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE EXAME_MEDICO_PESSOA_ADM (
  epaCodExameMedico VARCHAR(80),
  epaCodPreCad INT,
  epaDataExame DATETIME,
  epaObservacao TEXT,
  epaParecer TEXT
);
CREATE TABLE FASESSEL (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE FGCAURES (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE FONTEREC (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE GPRS (
  grpCodEmpresa VARCHAR(80),
  grpCodGRPS VARCHAR(80),
  grpDenominacao VARCHAR(150),
  grpHabilitado INT
);
CREATE TABLE GPS_MAPA (
  CodEmpresa VARCHAR(80),
  CodGPS VARCHAR(80),
  CodLotacao VARCHAR(80),
  NroFilial INT
);
CREATE TABLE GRATIFICACAO (
  gtfCodEmpresa VARCHAR(80),
  gtfCodTabela VARCHAR(80),
  gtfDataVigencia DATETIME,
  gtfDenominacao VARCHAR(150)
);
CREATE TABLE GRATIF_HISTORICO (
  ghsCodEmpresa VARCHAR(80),
  ghsCodGratificacao VARCHAR(80),
  ghsCodPessoa INT,
  ghsCodTabela VARCHAR(80),
  ghsDataAlteracao DATETIME,
  ghsDataVigencia DATETIME,
  ghsDenominacao VARCHAR(150),
  ghsMotivoAlteracao VARCHAR(80),
  ghsNroFilial INT,
  ghsNroMatricula INT,
  ghsNroRegistro INT,
  ghsValorGratificacao DECIMAL(18,4)
);
CREATE TABLE GRATIF_PESSOA (
  gpsCodGratificacao VARCHAR(80),
  gpsCodPessoa INT,
  gpsCodRubrica INT,
  gpsCodTabela VARCHAR(80),
  gpsDataVigencia DATETIME
);
CREATE TABLE GRATIF_PESSOA_ADM (
  gpaCodGratificacao VARCHAR(80),
  gpaCodLote VARCHAR(80),
  gpaCodPreCad INT,
  gpaCodRubrica INT,
  gpaCodTabela VARCHAR(80),
  gpaDataVigencia DATETIME
);
CREATE TABLE HIST_CHEFIAS (
  CodEmpresaSuperv VARCHAR(80),
  CodPessoa INT,
  CodPessoaSuperv INT,
  DataAlteracao DATETIME,
  NroFilialSuperv INT
);
CREATE TABLE HIST_COD_GFIP (
  hcgCategTrab VARCHAR(80),
  hcgClasseContrib VARCHAR(80),
  hcgCodEmpresa VARCHAR(80),
  hcgCodPessoa INT,
  hcgDataCodigo DATETIME,
  hcgDataDocumento DATETIME,
  hcgDataRetroatDocumento DATETIME,
  hcgESCodCateg VARCHAR(80),
  hcgESGrauExp INT,
  hcgNroDocumento VARCHAR(80),
  hcgNroFilial INT,
  hcgNroMatrExterno INT,
  hcgNroRegistro INT,
  hcgObservacaoDocumento TEXT,
  hcgOcorrencia VARCHAR(80),
  hcgReserva VARCHAR(80),
  hcgTipoDocumento VARCHAR(80)
);
CREATE TABLE HIST_LOTACAO (
  hltCodEmpresa VARCHAR(80),
  hltCodLotacao VARCHAR(80),
  hltCodPessoa INT,
  hltDataDocumento DATETIME,
  hltDataEntrada DATETIME,
  hltNroDocumento VARCHAR(80),
  hltNroFilial INT,
  hltNroMatrExterno VARCHAR(80),
  hltNroRegistro VARCHAR(80),
  hltObservacaoDocumento TEXT,
  hltReserva VARCHAR(80),
  hltTipoDocumento VARCHAR(80)
);
CREATE TABLE HIST_SUBSTITUICAO (
  CodPessoa INT,
  CodPessoaDemitido INT
);
CREATE TABLE HSTSALAR (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE INTERESSE (
  intCodArea VARCHAR(80),
  intCodCargo INT,
  intCodPessoa INT,
  intNroSequencial INT,
  intObservacao TEXT
);
CREATE TABLE LINHA_PRECO_ATUAL (
  lpaCodEmpresa VARCHAR(80),
  lpaCodLinha VARCHAR(80),
  lpaDataPreco DATETIME,
  lpaValorPassagem DECIMAL(18,4)
);
CREATE TABLE LOTACAO_MDO (
  lmoCodEmpresa VARCHAR(80),
  lmoCodLotacao VARCHAR(80),
  lmoCodMaoObra VARCHAR(80)
);
CREATE TABLE LOTACAO_TIME (
  ltmCodEmpresa VARCHAR(80),
  ltmCodLotacao VARCHAR(80),
  ltmCodTime VARCHAR(80)
);
CREATE TABLE LOTE_INFO_ADM (
  liaCodLote VARCHAR(80),
  liaDenomLote VARCHAR(80),
  liaAlojar INT,
  liaCAGEDTpAdmissao VARCHAR(80),
  liaCategTrab VARCHAR(80),
  liaClasseContrib VARCHAR(80),
  liaCodAlojamento VARCHAR(80),
  liaCodBancoPgto VARCHAR(80),
  liaCodCargo VARCHAR(80),
  liaCodClasse VARCHAR(80),
  liaCodEmpresa VARCHAR(80),
  liaCodGRPS INT,
  liaCodHorario VARCHAR(80),
  liaCodLotacao VARCHAR(80),
  liaCodMaoObra VARCHAR(80),
  liaCodPessoaSuperv INT,
  liaCodRecebimento VARCHAR(80),
  liaCodSindicato VARCHAR(80),
  liaCodSubContratado VARCHAR(80),
  liaCodTabSalarial VARCHAR(80),
  liaDiasVlTransp INT,
  liaDireitoBaixada INT,
  liaDtInicioContrato DATETIME,
  liaDtTermProrrogContr DATETIME,
  liaDtTerminoContrato DATETIME,
  liaDtVigTabSal DATETIME,
  liaESCodCateg VARCHAR(80),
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
  liaEstadoCivil VARCHAR(80),
  liaFGTSCodBanco VARCHAR(80),
  liaFGTSTpAdmissao VARCHAR(80),
  liaGeraHistLot VARCHAR(80),
  liaGrauinstrucao VARCHAR(80),
  liaIdEnqTab INT,
  liaMotivoContrato VARCHAR(80),
  liaMotivoHistSalario VARCHAR(80),
  liaNacionalidade VARCHAR(80),
  liaNivelSalarial INT,
  liaNroFilial INT,
  liaNroPontosBeneficio DECIMAL(18,4),
  liaOcorrencia VARCHAR(80),
  liaRAISComissao INT,
  liaRAISPartcipa INT,
  liaRAISTpAdmissao VARCHAR(80),
  liaRAISTpSalario VARCHAR(80),
  liaRAISTpVinculo VARCHAR(80),
  liaRacaCor VARCHAR(80),
  liaRequisVaga INT,
  liaSexo VARCHAR(80),
  liaTipoAlojamento VARCHAR(80),
  liaTipoBeneficiario VARCHAR(80),
  liaTipoContrato VARCHAR(80),
  liaTipoPessoa VARCHAR(80),
  liaTipoSalario VARCHAR(80),
  liaValorSalario DECIMAL(18,4)
);
CREATE TABLE MAPA_CUSTO (
  mapCodCentroCusto VARCHAR(80),
  mapCodEmpresa VARCHAR(80),
  mapCodlotacao VARCHAR(80)
);
CREATE TABLE MOTVOSAI (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MOVCAGED (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MOVRAIS (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MOVREMAG (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MULTI_CONTRATO (
  mltCodMltContrato VARCHAR(80),
  mltNomeExtenso VARCHAR(150),
  mltNroMatrExterno VARCHAR(80)
);
CREATE TABLE NIVELCUR (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE PARAMCALC (
  pclCaracFolha INT,
  pclCodEmpresa VARCHAR(80),
  pclCodFolha VARCHAR(80),
  pclDataCompetComplem DATETIME,
  pclDataCompetencia DATETIME,
  pclDataPagto DATETIME,
  pclDtFimVigencia DATETIME,
  pclDtInicVigencia DATETIME,
  pclReserva VARCHAR(80),
  pclValidFolha INT
);
CREATE TABLE PARECMED (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE PESQ_ADM (
  psaCampo INT,
  psaCondicao1 INT,
  psaCondicao2 INT,
  psaOpcao1 VARCHAR(80),
  psaOpcao2 VARCHAR(80),
  psaTpPesq INT
);
CREATE TABLE PESQ_CAND (
  psqCodEmpresa VARCHAR(80),
  psqCodPesq VARCHAR(80),
  psqCodPessoa INT,
  psqMatrExterna VARCHAR(80),
  psqNomePessoa VARCHAR(150),
  psqObservacao TEXT,
  psqReserva VARCHAR(80)
);
CREATE TABLE PESSOA_CANDIDATO (
  pcaAlojar INT,
  pcaAutorizDirigir INT,
  pcaCodAlojamento VARCHAR(80),
  pcaCodBancoPgto VARCHAR(80),
  pcaCodCargoAltern VARCHAR(80),
  pcaCodCargoPretend VARCHAR(80),
  pcaCodClinica VARCHAR(80),
  pcaCodHorario VARCHAR(80),
  pcaCodPessoa INT,
  pcaCodProcSeletivo VARCHAR(80),
  pcaCracha INT,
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
  pcaDireitoBaixada INT,
  pcaDispViagem INT,
  pcaDtRegistro DATETIME,
  pcaEmpregado INT,
  pcaExerceAtivCarro INT,
  pcaExerceAtivMoto INT,
  pcaFonteRecrutamento VARCHAR(80),
  pcaHabRegulCarro INT,
  pcaHabRegulMoto INT,
  pcaManterNoCadastro INT,
  pcaNotaConcurso DECIMAL(18,4),
  pcaNroDigCCorrente VARCHAR(80),
  pcaNroVaga VARCHAR(80),
  pcaNumeroIF VARCHAR(80),
  pcaObjetivo1 VARCHAR(80),
  pcaObjetivo2 VARCHAR(80),
  pcaObjetivo3 VARCHAR(80),
  pcaObjetivo4 VARCHAR(80),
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
  pcaPossuiCarro INT,
  pcaPossuiComputador INT,
  pcaPossuiMoto INT,
  pcaPossuiOutro INT,
  pcaPossuiTelefone INT,
  pcaRecomendPor VARCHAR(80),
  pcaRemMaxPretend DOUBLE,
  pcaRemMinPretend DOUBLE,
  pcaRequisVaga INT,
  pcaReserva VARCHAR(80),
  pcaSalario DECIMAL(18,4),
  pcaSituacao INT,
  pcaTipoAlojamento VARCHAR(80),
  pcaTipoSalario VARCHAR(80),
  pcaTransfCidade INT,
  pcaTransfEstado INT,
  pcaTransfPais INT,
  pcaTxPossuiOutro VARCHAR(80),
  pcaVeiculoProprio INT
);
CREATE TABLE PESSOA_CANDIDATO_HIST_SEL (
  pcpAlojar INT,
  pcpCodAlojamento VARCHAR(80),
  pcpCodHorario VARCHAR(80),
  pcpCodPessoa INT,
  pcpCodProcSeletivo VARCHAR(80),
  pcpDataRecrutamento DATETIME,
  pcpDireitoBaixada INT,
  pcpObservacaoVaga1 TEXT,
  pcpObservacaoVaga10 TEXT,
  pcpObservacaoVaga2 TEXT,
  pcpObservacaoVaga3 TEXT,
  pcpObservacaoVaga4 TEXT,
  pcpObservacaoVaga5 TEXT,
  pcpObservacaoVaga6 TEXT,
  pcpObservacaoVaga7 TEXT,
  pcpObservacaoVaga8 TEXT,
  pcpObservacaoVaga9 TEXT,
  pcpRequisVaga INT,
  pcpSalario DECIMAL(18,4),
  pcpSituacao INT,
  pcpTipoAlojamento VARCHAR(80),
  pcpTipoSalario VARCHAR(80)
);
CREATE TABLE PESSOA_CANDIDATO_HIST_SIT (
  pchCodPessoa INT,
  pchCodProcSeletivo VARCHAR(80),
  pchDataSituacao DATETIME,
  pchSituacao INT
);
CREATE TABLE PESSOA_CANDIDATO_TREIN (
  pctCodCurso VARCHAR(80),
  pctCodEmpresaCurso VARCHAR(80),
  pctCodPessoa INT,
  pctCodProcSeletivo VARCHAR(80),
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
  pctSituacao INT
);
CREATE TABLE PESSOA_DEFICIENTE (
  pdfCodPessoa INT,
  pdfTipoAparelhoDefic VARCHAR(80)
);
CREATE TABLE PESSOA_FOTO1 (
  pesCodPessoa INT NOT NULL,
  pesFoto LONGBLOB,
  PRIMARY KEY (pesCodPessoa)
);
CREATE TABLE PESSOA_PREFERENCIA (
  CodPessoa INT,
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
  TamCalcado INT,
  TamCamisa INT,
  TamCalca INT
);
CREATE TABLE PRESTADOR_BENEFICIO (
  prsClinica INT,
  prsCodEmpresa VARCHAR(80),
  prsCodPrestador VARCHAR(80),
  prsHabilitado INT,
  prsRazaoSocial VARCHAR(150)
);
CREATE TABLE PRE_CADASTRO_ADM (
  prcCAGEDTpAdmissao VARCHAR(80),
  prcCMCategoria VARCHAR(80),
  prcCMDtEmissao DATETIME,
  prcCMEspecie VARCHAR(80),
  prcCMEstado VARCHAR(80),
  prcCMNumero VARCHAR(80),
  prcCMTpDispensa VARCHAR(80),
  prcCNHCategoria VARCHAR(80),
  prcCNHDtVencimento DATETIME,
  prcCNHNumero VARCHAR(80),
  prcCPFNumeroDigito VARCHAR(80),
  prcCTPSDtEmissao DATETIME,
  prcCTPSEstado VARCHAR(80),
  prcCTPSNumero VARCHAR(80),
  prcCTPSSerie VARCHAR(80),
  prcCasadoBras INT,
  prcCategTrab VARCHAR(80),
  prcClasseContrib VARCHAR(80),
  prcCodAgrupMatr VARCHAR(80),
  prcCodBancoPgto VARCHAR(80),
  prcCodCargo VARCHAR(80),
  prcCodClasse VARCHAR(80),
  prcCodEmpresa VARCHAR(80),
  prcCodGRPS INT,
  prcCodHorario VARCHAR(80),
  prcCodLotacao VARCHAR(80),
  prcCodLote VARCHAR(80),
  prcCodMaoObra VARCHAR(80),
  prcCodPessoaAnt INT,
  prcCodPessoaSuperv INT,
  prcCodPrecad INT,
  prcCodRecebimento VARCHAR(80),
  prcCodSindicato VARCHAR(80),
  prcCodTabSalarial VARCHAR(80),
  prcDIDtEmissao DATETIME,
  prcDIEstado VARCHAR(80),
  prcDINumero VARCHAR(80),
  prcDIOrgaoEmissor VARCHAR(150),
  prcDataHistLotacao DATETIME,
  prcDataInicioATS DATETIME,
  prcDataNascim DATETIME,
  prcDataUltimaDoacao DATETIME,
  prcDecreto VARCHAR(80),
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
  prcEstadoCivil VARCHAR(80),
  prcEstadoNascim DATETIME,
  prcEstrangCartNro VARCHAR(80),
  prcEstrangRENro VARCHAR(80),
  prcFGTSCodBanco VARCHAR(80),
  prcFGTSContaVinc VARCHAR(80),
  prcFGTSDtOpcao DATETIME,
  prcFGTSTpAdmissao VARCHAR(80),
  prcFax VARCHAR(80),
  prcFisAltura DECIMAL(18,4),
  prcFisCorCabelo VARCHAR(80),
  prcFisCorOlhos VARCHAR(80),
  prcFisPeso DECIMAL(18,4),
  prcGrauInstrucao VARCHAR(80),
  prcLocalNascim DATETIME,
  prcLocalizacao VARCHAR(150),
  prcManequim INT,
  prcMotivoContrato VARCHAR(80),
  prcMotivoHistSalario VARCHAR(80),
  prcNacionalMae VARCHAR(150),
  prcNacionalPai VARCHAR(150),
  prcNacionalidade VARCHAR(80),
  prcNaturalizado INT,
  prcNivelSalarial INT,
  prcNomeExtenso VARCHAR(150),
  prcNomeMae VARCHAR(150),
  prcNomePai VARCHAR(150),
  prcNomeReduzido VARCHAR(150),
  prcNroChapeira VARCHAR(80),
  prcNroDigCCorrente VARCHAR(80),
  prcNroFilial INT,
  prcNroPontosBeneficio DECIMAL(18,4),
  prcNroRegProfis VARCHAR(80),
  prcNroRegistro INT,
  prcNumeroCalcado DECIMAL(18,4),
  prcObservacao TEXT,
  prcOcorrencia VARCHAR(80),
  prcPISCodBanco VARCHAR(80),
  prcPISDescrBanco VARCHAR(150),
  prcPISDtCadastram DATETIME,
  prcPISNumeroDigito VARCHAR(80),
  prcPerAquisitivo DATETIME,
  prcProfisNomeConselho VARCHAR(150),
  prcProfisRegiaoConselho VARCHAR(80),
  prcProfisSiglaConselho VARCHAR(80),
  prcProfissao VARCHAR(80),
  prcProfissaoMae VARCHAR(150),
  prcProfissaoPai VARCHAR(150),
  prcRAISComissao INT,
  prcRAISPartcipa INT,
  prcRAISTpAdmissao VARCHAR(80),
  prcRAISTpSalario VARCHAR(80),
  prcRAISTpVinculo VARCHAR(80),
  prcRacaCor VARCHAR(80),
  prcRamal VARCHAR(80),
  prcSexo VARCHAR(80),
  prcTEDtEmissao DATETIME,
  prcTEEstado VARCHAR(80),
  prcTENumero VARCHAR(80),
  prcTESecao VARCHAR(80),
  prcTEZona VARCHAR(80),
  prcTelCelular VARCHAR(80),
  prcTelComercial VARCHAR(80),
  prcTelefone VARCHAR(80),
  prcTipoContrato VARCHAR(80),
  prcTipoPessoa VARCHAR(80),
  prcTipoSalario VARCHAR(80),
  prcTpFtrSangue VARCHAR(80),
  prcTpVisto INT,
  prcUserID VARCHAR(80),
  prcUserPwd VARCHAR(80),
  prcValorSalario DECIMAL(18,4),
  prcVenctoCTPS DATETIME,
  prcVenctoDI DATETIME,
  prcVenctoVisto DATETIME
);
CREATE TABLE PROJETO_TIME (
  CodTime VARCHAR(80),
  Denominacao VARCHAR(150),
  Habilitado INT
);
CREATE TABLE RACAURES (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE RELDOC_HEADER (
  rlhCodident VARCHAR(80),
  rlhDenominacao VARCHAR(150)
);
CREATE TABLE RES_ENTRDESL_FICHADET (
  efdCodFicha VARCHAR(80),
  efdCodQuestao INT,
  efdOrdemQuestao INT
);
CREATE TABLE RES_ENTRDESL_FICHAHDR (
  efhCodFicha VARCHAR(80),
  efhDenominacao VARCHAR(150)
);
CREATE TABLE RES_ENTRDESL_INDIV (
  einCodEmpresa VARCHAR(80),
  einCodFicha VARCHAR(80),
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
CREATE TABLE RES_ENTRDESL_TPQUESTAO (
  etqDenominacao VARCHAR(150),
  etqNroColunas INT,
  etqTipoQuestao INT,
  etqTipoResposta INT
);
CREATE TABLE RES_FASES_SELECAO (
  fasCodFase VARCHAR(80),
  fasCodPessoa INT,
  fasCodProcSeletivo VARCHAR(80),
  fasDataInicio DATETIME,
  fasDataTermino DATETIME,
  fasObservacao1 TEXT,
  fasObservacao2 TEXT,
  fasObservacao3 TEXT,
  fasObservacao4 TEXT,
  fasStatus VARCHAR(80)
);
CREATE TABLE RES_IDENTIFICACAO (
  idsCodEmpresa VARCHAR(80),
  idsCodIdent VARCHAR(80),
  idsDescricao TEXT,
  idsDataIdent DATETIME
);
CREATE TABLE RES_IDENT_ATR (
  iasAbreParentese INT,
  iasCodAtributo VARCHAR(80),
  iasCodEmpresa VARCHAR(80),
  iasCodIdent VARCHAR(80),
  iasCondicao INT,
  iasFechaParentese INT,
  iasLigacao INT,
  iasNroSequencial INT,
  iasValorAtributo VARCHAR(80),
  PRIMARY KEY (iasCodEmpresa, iasCodIdent, iasNroSequencial)
);
CREATE TABLE RES_IDENT_FAT (
  ifsAbreParentese INT,
  ifsCodEmpresa VARCHAR(80),
  ifsCodGrau INT,
  ifsCodGrupoFator VARCHAR(80),
  ifsCodIdent VARCHAR(80),
  ifsCodfator VARCHAR(80),
  ifsFechaParentese INT,
  ifsLigacao INT
);
CREATE TABLE RES_PROC_CANDIDATO (
  cnpCodPessoa INT,
  cnpCodProcesso VARCHAR(80),
  cnpStatus INT
);
CREATE TABLE RES_PROC_SELETIVO (
  pslCandPreAdm INT,
  pslCandProcesso INT,
  pslCodCargo VARCHAR(80),
  pslCodEmpresa VARCHAR(80) NOT NULL,
  pslCodHorario VARCHAR(80),
  pslCodLotacao VARCHAR(80),
  pslCodPessoaConsResp INT,
  pslCodPessoaRespProcSel INT,
  pslCodProcSeletivo VARCHAR(80) NOT NULL,
  pslCodRequisitante INT,
  pslDataEncerramento DATETIME,
  pslDataInicio DATETIME,
  pslDataLimite DATETIME,
  pslDenominacao VARCHAR(150),
  pslDiasLimite INT,
  pslNomeCliente VARCHAR(150),
  pslNroFilial INT,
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
  pslPeriodo INT,
  pslQtdeDisponivel INT,
  pslReqIndepEmpLog INT,
  pslRequisitos TEXT,
  pslSalario DECIMAL(18,4),
  pslStatus INT,
  pslTipoProcSeletivo INT,
  pslTipoSalario VARCHAR(80),
  pslTotalVagas INT,
  pslVagasAdmitidas INT,
  pslVagasDispCPreAdm INT,
  pslVincRequisVaga INT,
  PRIMARY KEY (pslCodEmpresa, pslCodProcSeletivo)
);
CREATE TABLE RES_PROC_SELETIVO_REQUIS (
  psrCodEmpresa VARCHAR(80),
  psrCodProcSeletivo VARCHAR(80),
  psrNroRequisicao INT
);
CREATE TABLE RES_QUESTAO_GRUPO (
  egrCodGrupo VARCHAR(80),
  egrDenominacao VARCHAR(150)
);
CREATE TABLE RES_RESULT_PESQ (
  rrpCodEmpPessoa VARCHAR(80),
  rrpCodEmpresa VARCHAR(80),
  rrpCodPessoa INT,
  rrpMatricula VARCHAR(80),
  rrpNomePessoa VARCHAR(150),
  rrpNroEstacao INT,
  rrpOrigAtr VARCHAR(80),
  rrpOrigFat INT
);
CREATE TABLE RES_TPQUESTAO_TITCOL (
  etcNroOrdem INT,
  etcTipoQuestao INT,
  etcTituloColuna VARCHAR(150)
);
CREATE TABLE RGL_GRUPO_HORARIO (
  CodEmpresa VARCHAR(80),
  CodGrpHorPrincipal VARCHAR(80),
  CodGrupo VARCHAR(80),
  Descricao TEXT
);
CREATE TABLE RGL_HISTORICO_GRATIFICACAO (
  CodEmpresa VARCHAR(80),
  CodEmpresaGratificacao VARCHAR(80),
  CodGratificacao VARCHAR(80),
  CodMotivo TEXT,
  CodPessoa INT,
  CodTabela VARCHAR(80),
  DataAlteracao DATETIME,
  DataVigencia DATETIME,
  Denominacao VARCHAR(150),
  NroFilial INT,
  NroMatricula INT,
  NroRegistro INT,
  ValorGratificacao DECIMAL(18,4),
  VariacaoPercentual DECIMAL(18,4)
);
CREATE TABLE RGL_HISTORICO_HORARIO (
  CodHorario VARCHAR(80),
  CodPessoa INT,
  DataAlteracao DATETIME,
  DataDocumento DATETIME,
  NroDocumento VARCHAR(80),
  Observacao TEXT,
  ObservacaoDocumento TEXT,
  TipoDocumento VARCHAR(80)
);
CREATE TABLE RGL_HISTORICO_SALARIAL (
  CodCargo VARCHAR(80),
  CodClasse VARCHAR(80),
  CodEmpresa VARCHAR(80),
  CodEmpresaCargo VARCHAR(80),
  CodGrupo VARCHAR(80),
  CodMotivo TEXT,
  CodPessoa INT,
  CodTabela VARCHAR(80),
  DataAlteracao DATETIME,
  DataVigencia DATETIME,
  Denominacao VARCHAR(150),
  NroFilial INT,
  NroMatricula VARCHAR(80),
  NroNivel INT,
  NroRegistro VARCHAR(80),
  ValorSalario DECIMAL(18,4),
  VariacaoPercentual DECIMAL(18,4)
);
CREATE TABLE RGL_HISTORICO_SINDICATO (
  CodPessoa INT,
  CodSindicato VARCHAR(80),
  DataAlteracao DATETIME,
  Observacao DATETIME
);
CREATE TABLE RGL_HORARIO (
  CodEmpresa VARCHAR(80),
  CodGrupo VARCHAR(80),
  CodHorario VARCHAR(80),
  Descricao TEXT,
  Habilitado INT,
  CHMensal DECIMAL(18,4),
  CHSemanal DECIMAL(18,4)
);
CREATE TABLE RUBRICA (
  rubCodEmpresa VARCHAR(80),
  rubCodigoRubrica VARCHAR(80),
  rubDenominacao VARCHAR(150),
  rubHabilitada INT,
  rubTipo VARCHAR(80)
);
CREATE TABLE SAU_AVALIACAO (
  savCodPessoa INT
);
CREATE TABLE SAU_AVALIACAO_QUISITOS (
  saqCodPessoa INT
);
CREATE TABLE SAU_AVALIACAO_QUISITOS_COM (
  sacCodPessoa INT
);
CREATE TABLE SAU_EXAME_AUDIOMETRICO (
  seaCodPessoa INT
);
CREATE TABLE SINDICATO (
  sinCodSindicato VARCHAR(80),
  sinEndEstado VARCHAR(150),
  sinHabilitado INT,
  sinNomeSindicato VARCHAR(150)
);
CREATE TABLE SIS_VERSAO_PROGRAMA (
  vpgDataHora DATETIME,
  vpgNomePrograma VARCHAR(150),
  vpgTamanho INT,
  vpgVersao VARCHAR(80)
);
CREATE TABLE SUBCONTR (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TABOCESO (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TABOCOR (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TBPAISES (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TIPOALOJ (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TIPO_MOVIMENTACAO (
  tpmCodTipMovim VARCHAR(80),
  tpmDenominacao VARCHAR(150)
);
CREATE TABLE TIPVACIN (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPAPRDEF (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPCONHEN (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPCTRPRZ (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPDOCUM (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPDPESOC (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPLOGRAD (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPMOTMOV (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TRN_ATRIBUTO (
  atrCodAtributo INT,
  atrDenominacao VARCHAR(150),
  atrChave VARCHAR(80),
  atrNomeInterno VARCHAR(150),
  PRIMARY KEY (atrCodAtributo)
);
CREATE TABLE TRN_CONCEITO (
  conCodConceito VARCHAR(80),
  conDenominacao VARCHAR(150)
);
CREATE TABLE TRN_IDENT_ATR (
  idaAbreParentese VARCHAR(80),
  idaCodAtributo VARCHAR(80),
  idaCodEmpresa VARCHAR(80),
  idaCodIdent VARCHAR(80),
  idaCondicao VARCHAR(80),
  idaFechaParentese VARCHAR(80),
  idaLigacao VARCHAR(80),
  idaValorAtributo DECIMAL(18,4)
);
CREATE TABLE TRN_IDENT_FAT (
  idfAbreParentese VARCHAR(80),
  idfCodEmpresa VARCHAR(80),
  idfCodGrau VARCHAR(80),
  idfCodGrupoFator VARCHAR(80),
  idfCodIdent VARCHAR(80),
  idfCodfator VARCHAR(80),
  idfFechaParentese VARCHAR(80),
  idfLigacao VARCHAR(80)
);
CREATE TABLE TRN_RESULT_PSQATR (
  setCodEmpPessoa VARCHAR(80),
  setCodEmpresa VARCHAR(80),
  setCodPessoa INT,
  setMatricula VARCHAR(80),
  setNomePessoa VARCHAR(150),
  setNroEstacao INT,
  setOrigAtr VARCHAR(80),
  setOrigFat INT
);
CREATE TABLE EMPRESA_DESCRITOR (
  dcrCodEmpresa VARCHAR(80),
  dcrCodEmpCargo VARCHAR(80)
);
CREATE TABLE PESSOA_ASSINATURA (
  pesCodPessoa INT NOT NULL,
  pesAssinatura LONGBLOB,
  PRIMARY KEY (pesCodPessoa)
);
CREATE TABLE SITUACAO (
  cadCodDetAssunto VARCHAR(20) NOT NULL,
  cadDenominacao VARCHAR(150),
  PRIMARY KEY (cadCodDetAssunto)
);

-- tables of the suite stand-ins (stubs/)
CREATE TABLE IF NOT EXISTS PESSOA_PESS (pesCodPessoa INT NOT NULL PRIMARY KEY);
CREATE TABLE IF NOT EXISTS PESSOA_FISICA (pfiCodPessoa INT NOT NULL PRIMARY KEY);
CREATE TABLE IF NOT EXISTS PESSOA_JURIDICA (pjuCodPessoa INT NOT NULL PRIMARY KEY);
CREATE TABLE IF NOT EXISTS PESSOA_FUNC (pfuCodPessoa INT NOT NULL PRIMARY KEY);
CREATE TABLE IF NOT EXISTS PESSOA_FIS_FUNC (pffCodPessoa INT NOT NULL PRIMARY KEY);
CREATE TABLE IF NOT EXISTS MATRICULA_EXTERNA (
  mteCodEmpresa VARCHAR(3) NOT NULL,
  mteNroFilialChave INT NOT NULL DEFAULT 0,
  mteCodAgrupMatr VARCHAR(3) NOT NULL DEFAULT '',
  mteCandidato INT NOT NULL DEFAULT 0,
  mteNroMatrExterno INT NOT NULL,
  mteCodPessoa INT NOT NULL,
  mteNomeExtenso VARCHAR(60),
  mteNroFilial INT,
  mteUltSituacao VARCHAR(2),
  mteReserva VARCHAR(1),
  PRIMARY KEY (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno)
);
CREATE TABLE IF NOT EXISTS CONTROLE_GLOBAL (ctlUltColab INT NOT NULL DEFAULT 0);
CREATE TABLE IF NOT EXISTS PESSOA_ACESSO (
  pacCodPessoa INT NOT NULL PRIMARY KEY,
  pacTipoValidade INT, pacPrazoValidade INT, pacTrocaSenhaProxAcesso INT, pacAprovaVaga INT, pacAprovaAumentoQuadro INT
);
CREATE TABLE IF NOT EXISTS CAD_GRUPO_FATOR (CodGrupoFator VARCHAR(10) NOT NULL PRIMARY KEY, DenominacaoGrupo VARCHAR(60));
CREATE TABLE IF NOT EXISTS CAD_FATOR (CodGrupoFator VARCHAR(10) NOT NULL, CodFator VARCHAR(10) NOT NULL, DenominacaoFator VARCHAR(60), PRIMARY KEY (CodGrupoFator, CodFator));
CREATE TABLE IF NOT EXISTS CAD_FATOR_GRAU (CodGrupoFator VARCHAR(10) NOT NULL, CodFator VARCHAR(10) NOT NULL, CodGrau VARCHAR(10) NOT NULL, Descricao VARCHAR(255), PRIMARY KEY (CodGrupoFator, CodFator, CodGrau));
CREATE TABLE IF NOT EXISTS CES_GRUPO_ATIVIDADE (CodGrupo VARCHAR(10) NOT NULL PRIMARY KEY, Denominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS CES_CLASSE_CARGO (CodEmpresa VARCHAR(3) NOT NULL, CodCargo VARCHAR(10) NOT NULL, CodGrupo VARCHAR(10) NOT NULL, PRIMARY KEY (CodEmpresa, CodCargo, CodGrupo));
CREATE TABLE IF NOT EXISTS RGL_TABELA_SALARIAL (CodGrupo VARCHAR(10) NOT NULL, CodTabela VARCHAR(10) NOT NULL, DataVigencia DATE NOT NULL, CodSindicato VARCHAR(10), PRIMARY KEY (CodGrupo, CodTabela, DataVigencia));
CREATE TABLE IF NOT EXISTS RGL_TABELA_SALARIAL_NIVEL (CodGrupo VARCHAR(10) NOT NULL, CodTabela VARCHAR(10) NOT NULL, CodClasse VARCHAR(10) NOT NULL, Nivel VARCHAR(10) NOT NULL, Valor DECIMAL(15,2), PRIMARY KEY (CodGrupo, CodTabela, CodClasse, Nivel));
CREATE TABLE IF NOT EXISTS LOTACAO (lotCodEmpresa VARCHAR(3) NOT NULL, lotCodLotacao VARCHAR(30) NOT NULL, lotDenominacao VARCHAR(60), PRIMARY KEY (lotCodEmpresa, lotCodLotacao));
CREATE TABLE IF NOT EXISTS ESTCIVIL (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS GRAUINST (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS NACIONAL (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS TPDEFIC (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS ESPECIAL (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS MAOOBRA (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS TIPCONTR (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS MOTCONTR (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS TIPOSAL (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS CODRECEB (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS TPADCAGE (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS TPADFGTS (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS TPADRAIS (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS TPSLRAIS (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS VINCRAIS (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS RACACOR (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS TIPBENEF (cadCodDetAssunto VARCHAR(10) NOT NULL PRIMARY KEY, cadDenominacao VARCHAR(60));
CREATE TABLE IF NOT EXISTS SIS_OPCAO_MODULO (NroModulo INT NOT NULL, NroOpcao INT NOT NULL, Valor VARCHAR(255), PRIMARY KEY (NroModulo, NroOpcao));

-- tables of the suite stand-ins (stubs/)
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
  CodSistema INT NOT NULL DEFAULT 0,
  NroParam INT NOT NULL,
  Valor VARCHAR(255),
  PRIMARY KEY (TipoGEF, CodEmpresa, CodSistema, NroParam)
);
CREATE TABLE IF NOT EXISTS SIS_CEP (
  Cep VARCHAR(8) NOT NULL PRIMARY KEY,
  TpLogr VARCHAR(10), NoLogr VARCHAR(100), Bairro VARCHAR(60), Cidade VARCHAR(60), UnidFed VARCHAR(2), CodMun VARCHAR(7)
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
CREATE TABLE IF NOT EXISTS LOTACAO_GPS (
  lgpCodEmpresa VARCHAR(3) NOT NULL, lgpNroFilial INT NOT NULL, lgpCodLotacao VARCHAR(30) NOT NULL, lgpCodGRPS VARCHAR(10) NOT NULL,
  PRIMARY KEY (lgpCodEmpresa, lgpNroFilial, lgpCodLotacao, lgpCodGRPS)
);

-- tables of the program's own data classes that its SQL names nowhere else
CREATE TABLE IF NOT EXISTS TIPO_PESSOA (
  tppCodTipoPessoa VARCHAR(100) NOT NULL,
  tppDenominacao VARCHAR(100) NULL,
  tppCodAgrupMatr VARCHAR(100) NULL,
  tppPesFisJur SMALLINT NULL,
  tppPesFisCadastro SMALLINT NULL,
  tppDVAtivo SMALLINT NULL,
  PRIMARY KEY (tppCodTipoPessoa)
);
CREATE TABLE IF NOT EXISTS PESSOA_PESS (
  pesCodPessoa INT NOT NULL,
  pesNroFilial SMALLINT NULL,
  pesNomeExtenso VARCHAR(100) NULL,
  pesNomeReduzido VARCHAR(100) NULL,
  pesEndRua VARCHAR(100) NULL,
  pesEndNumero VARCHAR(100) NULL,
  pesEndComplem VARCHAR(100) NULL,
  pesEndBairro VARCHAR(100) NULL,
  pesEndCidade VARCHAR(100) NULL,
  pesEndEstado VARCHAR(100) NULL,
  pesEndCEP VARCHAR(100) NULL,
  pesTelefone VARCHAR(100) NULL,
  pesRamal VARCHAR(100) NULL,
  pesFax VARCHAR(100) NULL,
  pesEmail VARCHAR(100) NULL,
  pesCandidato SMALLINT NULL,
  pesTipoPessoa VARCHAR(100) NULL,
  pesMatrExterna VARCHAR(100) NULL,
  pesConfidencial SMALLINT NULL,
  pesTelComercial VARCHAR(100) NULL,
  pesTelCelular VARCHAR(100) NULL,
  pesLocalizacao VARCHAR(100) NULL,
  pesReserva VARCHAR(100) NULL,
  pesUserId VARCHAR(100) NULL,
  pesUserPwd VARCHAR(100) NULL,
  PRIMARY KEY (pesCodPessoa)
);
CREATE TABLE IF NOT EXISTS TIPO_DEPEND (
  tdpTipoDepend VARCHAR(100) NOT NULL,
  tdpDescTpDepend VARCHAR(100) NULL,
  tdpValidoIRRF SMALLINT NULL,
  tdpIRRFLimiteIdade SMALLINT NULL,
  tdpValidoSF SMALLINT NULL,
  tdpSFLimiteIdade SMALLINT NULL,
  PRIMARY KEY (tdpTipoDepend)
);
CREATE TABLE IF NOT EXISTS EXAME_MEDICO (
  exmCodEmpresa VARCHAR(100) NOT NULL,
  exmCodExameMedico VARCHAR(100) NOT NULL,
  exmDenominacao VARCHAR(100) NULL,
  PRIMARY KEY (exmCodEmpresa, exmCodExameMedico)
);
CREATE TABLE IF NOT EXISTS GRATIF_VALOR (
  gvlCodEmpresa VARCHAR(100) NOT NULL,
  gvlCodTabela VARCHAR(100) NOT NULL,
  gvlDataVigencia DATETIME NOT NULL
);
CREATE TABLE IF NOT EXISTS EXAME_MEDICO_PESSOA (
  empCodPessoa INT NOT NULL,
  empDataExame DATETIME NOT NULL,
  empCodExameMedico VARCHAR(100) NOT NULL,
  empParecer VARCHAR(100) NULL,
  empObservacao VARCHAR(100) NULL,
  empCodEmpresa VARCHAR(100) NULL,
  empNroFilial SMALLINT NULL,
  empCodLotacao VARCHAR(100) NULL,
  empNroMatrExterno INT NULL,
  empNroRegistro INT NULL,
  PRIMARY KEY (empCodPessoa, empDataExame, empCodExameMedico)
);
CREATE TABLE IF NOT EXISTS BNF_HISTORICO_INDIV (
  hbiCodPessoa INT NOT NULL,
  hbiNroBeneficiario SMALLINT NOT NULL,
  hbiCodBeneficio VARCHAR(100) NOT NULL,
  hbiDataOcorrencia DATETIME NOT NULL,
  hbiTipoOcorrencia SMALLINT NULL,
  hbiCodPlano VARCHAR(100) NULL,
  hbiNroFaixa VARCHAR(100) NULL,
  hbiNroPontos DOUBLE NULL,
  hbiNroPontosUsados DOUBLE NULL,
  hbiObservacao VARCHAR(100) NULL,
  hbiDenomBenef VARCHAR(100) NULL,
  hbiDenomPlano VARCHAR(100) NULL,
  PRIMARY KEY (hbiCodPessoa, hbiNroBeneficiario, hbiCodBeneficio, hbiDataOcorrencia)
);
CREATE TABLE IF NOT EXISTS PESSOA_CV_CURSO (
  cvcCodPessoa INT NOT NULL,
  cvcNroSeql SMALLINT NOT NULL,
  cvcObservacao VARCHAR(100) NULL,
  PRIMARY KEY (cvcCodPessoa, cvcNroSeql)
);
CREATE TABLE IF NOT EXISTS PESSOA_CV_EXPERIENCIA (
  cveCodPessoa INT NOT NULL,
  cveNroSeql SMALLINT NOT NULL,
  cveObservacao VARCHAR(100) NULL,
  PRIMARY KEY (cveCodPessoa, cveNroSeql)
);
CREATE TABLE IF NOT EXISTS PESSOA_CV_FORMACAO (
  cvfCodPessoa INT NOT NULL,
  cvfNroSeql SMALLINT NOT NULL,
  cvfObservacao VARCHAR(100) NULL,
  PRIMARY KEY (cvfCodPessoa, cvfNroSeql)
);
CREATE TABLE IF NOT EXISTS PESSOA_CV_INTERESSE (
  cviCodPessoa INT NOT NULL,
  cviNroSeql SMALLINT NOT NULL,
  cviObservacao VARCHAR(100) NULL,
  PRIMARY KEY (cviCodPessoa, cviNroSeql)
);
CREATE TABLE IF NOT EXISTS PESSOA_CV_REFERENCIA (
  cvrCodPessoa INT NOT NULL,
  cvrNroSeql SMALLINT NOT NULL,
  cvrObservacao VARCHAR(100) NULL,
  PRIMARY KEY (cvrCodPessoa, cvrNroSeql)
);
CREATE TABLE IF NOT EXISTS RES_ENTRDESL_QUESTAO (
  eqsCodQuestao VARCHAR(100) NOT NULL,
  eqsCodGrupo VARCHAR(100) NULL,
  eqsTipoQuestao SMALLINT NULL,
  eqsTexto VARCHAR(100) NULL,
  eqsTexto1 VARCHAR(100) NULL
);
CREATE TABLE IF NOT EXISTS CES_CARGO_HABILIDADE (
  CodEmpresa VARCHAR(100) NOT NULL,
  CodCargo VARCHAR(100) NOT NULL,
  CodHabilConhecimento VARCHAR(100) NOT NULL,
  Origem SMALLINT NULL,
  PRIMARY KEY (CodEmpresa, CodCargo, CodHabilConhecimento)
);
CREATE TABLE IF NOT EXISTS CES_GRUPO_COMPETENCIA (
  CodEmpresa VARCHAR(100) NOT NULL,
  CodGrupo VARCHAR(100) NOT NULL,
  CodGrupoFator VARCHAR(100) NOT NULL,
  CodFator VARCHAR(100) NOT NULL,
  OrdemGrau SMALLINT NULL,
  TipoFator SMALLINT NULL,
  PRIMARY KEY (CodEmpresa, CodGrupo, CodGrupoFator, CodFator)
);
CREATE TABLE IF NOT EXISTS CES_CARGO_TREINAMENTO (
  CodEmpresa VARCHAR(100) NOT NULL,
  CodCargo VARCHAR(100) NOT NULL,
  CodEmpCurso VARCHAR(100) NOT NULL,
  CodCurso VARCHAR(100) NOT NULL,
  PRIMARY KEY (CodEmpresa, CodCargo, CodEmpCurso, CodCurso)
);
CREATE TABLE IF NOT EXISTS DEPENDENTE (
  depCodPessoa INT NOT NULL,
  depNroDepend SMALLINT NOT NULL,
  depTipoDepend VARCHAR(100) NULL,
  depNomeDepend VARCHAR(100) NULL,
  depDataNascDep DATETIME NULL,
  depSexoDepend SMALLINT NULL,
  depTipoBeneficiario VARCHAR(100) NULL,
  depBenefPenJudic SMALLINT NULL,
  depBeneficiario SMALLINT NULL,
  depCPFNumeroDigito VARCHAR(100) NULL,
  depReserva VARCHAR(255) NULL,
  depEstadoCivil VARCHAR(100) NULL,
  depEstudante SMALLINT NULL,
  depBenefAssMedica SMALLINT NULL,
  depNomeMae VARCHAR(100) NULL,
  depDataNascMae DATETIME NULL,
  depDINumero VARCHAR(100) NULL,
  depDIDtEmissao DATETIME NULL,
  depDIOrgaoEmissor VARCHAR(100) NULL,
  depDIEstado VARCHAR(100) NULL,
  depNroCartNacSaude VARCHAR(100) NULL,
  depNroDeclNascVivo VARCHAR(100) NULL,
  depNroRegIdentCivil VARCHAR(100) NULL,
  depESTpDepESocial VARCHAR(100) NULL,
  depESRICOrgaoEmissor VARCHAR(100) NULL,
  depESRICDtExpedicao DATETIME NULL,
  depIdPrevind SMALLINT NULL,
  depIdSegVida SMALLINT NULL,
  depPercSegVida DOUBLE NULL,
  depCartAssistMedica VARCHAR(100) NULL,
  depIdDep1 SMALLINT NULL,
  depIdDep2 SMALLINT NULL,
  depIdDep3 SMALLINT NULL,
  depCartAssistOdonto VARCHAR(100) NULL,
  depIdFalecimento SMALLINT NULL,
  depDtFalecimento DATETIME NULL,
  depESDepPrevid SMALLINT NULL,
  depESDepPrevidPermanente SMALLINT NULL,
  depESDepPrevidIdadeLim SMALLINT NULL,
  depDataExcAssMedDirf DATETIME NULL,
  depESPlanPrivSaude SMALLINT NULL,
  depESIncapFisicaMental SMALLINT NULL,
  depDtCasamento DATETIME NULL,
  depDtTutela DATETIME NULL,
  depDtAdocao DATETIME NULL,
  PRIMARY KEY (depCodPessoa, depNroDepend)
);
CREATE TABLE IF NOT EXISTS BNF_PLANO_VALOR (
  pvlCodEmpresa VARCHAR(100) NOT NULL,
  pvlCodBeneficio VARCHAR(100) NOT NULL,
  pvlCodPlano VARCHAR(100) NOT NULL,
  pvlTipoBeneficiario VARCHAR(100) NOT NULL,
  pvlNroFaixa SMALLINT NOT NULL,
  pvlValor DOUBLE NULL,
  PRIMARY KEY (pvlCodEmpresa, pvlCodBeneficio, pvlCodPlano, pvlTipoBeneficiario, pvlNroFaixa)
);
CREATE TABLE IF NOT EXISTS BNF_OPCAO_PESSOA (
  bopCodPessoa INT NOT NULL,
  bopNroDependente SMALLINT NOT NULL,
  bopCodBeneficio VARCHAR(100) NOT NULL,
  bopCodPlano VARCHAR(100) NULL,
  bopNroFaixa SMALLINT NULL,
  bopTipoBeneficiario VARCHAR(100) NULL,
  bopEnquadramento SMALLINT NULL,
  PRIMARY KEY (bopCodPessoa, bopNroDependente, bopCodBeneficio)
);
CREATE TABLE IF NOT EXISTS CES_QL_VAGA (
  CodEmpresa VARCHAR(100) NOT NULL,
  NroVaga SMALLINT NOT NULL,
  NroFilial SMALLINT NULL,
  CodLotacao VARCHAR(100) NULL,
  CodCargo VARCHAR(100) NULL,
  TipoPessoa VARCHAR(100) NULL,
  DataCriacao DATETIME NULL,
  DataAprovacao DATETIME NULL
);
CREATE TABLE IF NOT EXISTS CES_CARGO_DESCRICAO (
  CodEmpresa VARCHAR(100) NOT NULL,
  CodCargo VARCHAR(100) NOT NULL,
  DataDescricao DATETIME NULL,
  DescrSumaria VARCHAR(100) NULL,
  DescrSumaria1 VARCHAR(100) NULL,
  DescrSumaria2 VARCHAR(100) NULL,
  DescrSumaria3 VARCHAR(100) NULL,
  DescrRequis1 VARCHAR(100) NULL,
  DescrRequis2 VARCHAR(100) NULL,
  DescrRequis3 VARCHAR(100) NULL,
  DescrRequis4 VARCHAR(100) NULL,
  DescrDetalhada TEXT NULL,
  Pontuacao DOUBLE NULL,
  GrupoFatores VARCHAR(100) NULL,
  PRIMARY KEY (CodEmpresa, CodCargo)
);
CREATE TABLE IF NOT EXISTS CES_CARGO_REQUISITOS (
  CodEmpresa VARCHAR(100) NOT NULL,
  CodCargo VARCHAR(100) NOT NULL,
  CodGrupoFator VARCHAR(100) NOT NULL,
  CodFator VARCHAR(100) NOT NULL,
  NroGrau SMALLINT NULL,
  PesoFator DOUBLE NULL,
  NroPontosGrau DOUBLE NULL,
  Exigivel SMALLINT NULL,
  GapAceito SMALLINT NULL,
  PRIMARY KEY (CodEmpresa, CodCargo, CodGrupoFator, CodFator)
);
CREATE TABLE IF NOT EXISTS SAU_ASO (
  CodEmpresa VARCHAR(100) NOT NULL,
  CodPessoa INT NOT NULL,
  CodExameMedico VARCHAR(100) NOT NULL,
  DataExame DATETIME NOT NULL,
  NroReg SMALLINT NULL,
  TipoReg SMALLINT NOT NULL,
  Tipo1 SMALLINT NULL,
  CodFuncao VARCHAR(100) NOT NULL,
  DenomFuncao VARCHAR(100) NULL,
  Tipo2 SMALLINT NULL,
  CodGrupoRisco SMALLINT NOT NULL,
  CodRisco SMALLINT NOT NULL,
  DenomRisco VARCHAR(100) NULL,
  Tipo3 SMALLINT NULL,
  CodExameMedicoCompl VARCHAR(100) NOT NULL,
  DenomExame VARCHAR(100) NULL,
  DataExameCompl DATETIME NULL
);
CREATE TABLE IF NOT EXISTS SAU_MAPA_RISCO (
  CodEmpresa VARCHAR(100) NOT NULL,
  NroFilial SMALLINT NOT NULL,
  CodLotacao VARCHAR(100) NOT NULL,
  CodCargo VARCHAR(100) NOT NULL,
  CodGrupoRisco SMALLINT NOT NULL,
  CodRisco SMALLINT NOT NULL,
  GerRiscoEliminado SMALLINT NULL,
  AcompanhaASO SMALLINT NULL,
  PRIMARY KEY (CodEmpresa, NroFilial, CodLotacao, CodCargo, CodGrupoRisco, CodRisco)
);
CREATE TABLE IF NOT EXISTS SAU_RISCO (
  CodEmpresa VARCHAR(3) NOT NULL,
  CodGrupoRisco SMALLINT NOT NULL,
  CodRisco SMALLINT NOT NULL,
  Denominacao VARCHAR(100) NULL,
  PRIMARY KEY (CodEmpresa, CodGrupoRisco, CodRisco)
);
CREATE TABLE IF NOT EXISTS MATRICULA_EXTERNA (
  mteCodPessoa INT NOT NULL,
  mteNroMatrExterno INT NULL,
  mteNomeExtenso VARCHAR(100) NULL
);
CREATE TABLE IF NOT EXISTS RGL_HORARIO_DIA (
  CodEmpresa VARCHAR(100) NOT NULL,
  CodHorario VARCHAR(100) NOT NULL,
  DiaSemana SMALLINT NOT NULL,
  HoraInicioTurno1 INT NULL,
  HoraFimTurno1 INT NULL,
  HoraInicioTurno2 INT NULL,
  HoraFimTurno2 INT NULL,
  Descanso SMALLINT NULL,
  HorasDia DOUBLE NULL
);
CREATE TABLE IF NOT EXISTS RES_ENTRDESL_TABIMP (
  etiNroEstacao SMALLINT NOT NULL,
  etiCodEmpresa VARCHAR(100) NULL,
  etiCodRelatorio VARCHAR(100) NOT NULL,
  etiTipoQuebraRelatorio SMALLINT NOT NULL,
  etiNroFilial SMALLINT NOT NULL,
  etiCodLotacao VARCHAR(100) NOT NULL,
  etiTipoQuebraLotacao SMALLINT NULL,
  etiCodPessoa INT NOT NULL,
  etiCompetencia INT NULL,
  etiTipo SMALLINT NULL,
  etiNroQuestao SMALLINT NOT NULL,
  etiNroColunaResp SMALLINT NOT NULL,
  etiCodQuestao VARCHAR(100) NULL,
  etiTituloColuna VARCHAR(100) NULL,
  etiFreqResposta INT NULL,
  etiPercentual DOUBLE NULL,
  etiTotalRespostas INT NULL,
  etiTextoResposta1 TEXT NULL,
  etiTextoResposta2 TEXT NULL,
  etiTextoResposta3 TEXT NULL,
  etiTextoResposta4 TEXT NULL,
  etiTextoResposta5 TEXT NULL,
  etiTextoResposta6 TEXT NULL,
  etiNroOrdem SMALLINT NOT NULL,
  PRIMARY KEY (etiNroEstacao, etiCodRelatorio, etiTipoQuebraRelatorio, etiNroFilial, etiCodLotacao, etiNroQuestao, etiCodPessoa, etiNroColunaResp, etiNroOrdem)
);
CREATE TABLE IF NOT EXISTS DOCUMENTO_PARAMETROS (
  TipoArquivo VARCHAR(100) NOT NULL,
  programaVisualizador VARCHAR(100) NULL
);
CREATE TABLE IF NOT EXISTS RGL_TABELA_SALARIAL (
  CodGrupo VARCHAR(100) NOT NULL,
  CodTabela VARCHAR(100) NOT NULL,
  DataVigencia DATETIME NULL,
  Denominacao VARCHAR(100) NULL
);
CREATE TABLE IF NOT EXISTS CST_BNF_DOCUMENTO (
  bdoCodPessoa INT NOT NULL,
  bdoNroDependente SMALLINT NOT NULL,
  bdoCodBeneficio VARCHAR(100) NOT NULL,
  bdoCodPlano VARCHAR(100) NULL,
  bdoIdentificacao VARCHAR(100) NULL,
  bdoSeqIdentificacao VARCHAR(100) NULL,
  bdoNroContrato VARCHAR(100) NULL,
  bdoLocalRepasse VARCHAR(100) NULL,
  bdoNegociacao VARCHAR(100) NULL,
  bdoDataInclusao DATETIME NULL,
  PRIMARY KEY (bdoCodPessoa, bdoNroDependente, bdoCodBeneficio)
);
CREATE TABLE IF NOT EXISTS CST_BNF_CONTRATOS (CNTCODEMPRESA VARCHAR(3) NOT NULL, CNTTIPOCONTRATO VARCHAR(10) NOT NULL);
CREATE TABLE IF NOT EXISTS RELDOC_DETAL (
  rldCodIdent VARCHAR(100) NOT NULL,
  rldCodDetal VARCHAR(100) NOT NULL,
  rldDenominacao VARCHAR(100) NULL
);
CREATE TABLE IF NOT EXISTS ESTRUT_CHEFIAS (
  CodPessoa INT NOT NULL,
  CodEmpresa VARCHAR(100) NULL,
  NroFilial SMALLINT NULL,
  CodEmpLotac VARCHAR(100) NULL,
  CodLotacao VARCHAR(100) NULL,
  NivelChefia SMALLINT NULL,
  CodGPS INT NULL,
  EstrutEspecifica VARCHAR(240) NULL,
  EstrutNavegacao VARCHAR(240) NULL,
  PRIMARY KEY (CodPessoa)
);
CREATE TABLE IF NOT EXISTS ESO_REG_PRELIMINAR (
  CodEmpresa VARCHAR(100) NOT NULL,
  NroCPF VARCHAR(100) NOT NULL,
  DtNascimento DATETIME NOT NULL,
  matriculaESocial VARCHAR(100) NULL,
  DtAdmissao DATETIME NULL,
  dtTermino DATETIME NULL,
  natAtividade SMALLINT NULL,
  PRIMARY KEY (CodEmpresa, NroCPF, DtNascimento)
);
CREATE TABLE IF NOT EXISTS CES_CARGO (
  CodEmpresa VARCHAR(100) NOT NULL,
  CodCargo VARCHAR(100) NOT NULL,
  Denominacao VARCHAR(100) NULL,
  CodCBO VARCHAR(100) NULL
);
CREATE TABLE IF NOT EXISTS HIST_LOTACAO_COMPL (
  hlcCodPessoa INT NOT NULL,
  hlcDataEntrada DATETIME NOT NULL,
  hlcCodLotacao VARCHAR(100) NOT NULL,
  hlcObservacao01 VARCHAR(100) NULL,
  PRIMARY KEY (hlcCodPessoa, hlcDataEntrada, hlcCodLotacao)
);
CREATE TABLE IF NOT EXISTS ESTRUT_CAMPO_USUARIO (
  ecuUsuNroSeql SMALLINT NOT NULL,
  ecuUsuNomeCampo VARCHAR(60) NULL,
  ecuUsuTamanhoCampo SMALLINT NULL,
  ecuUsuTipoCampo SMALLINT NULL,
  ecuUsuDecimais SMALLINT NULL,
  PRIMARY KEY (ecuUsuNroSeql)
);
CREATE TABLE IF NOT EXISTS CAMPO_USUARIO_TIPOPESSOA (
  cmpUsuNroSeql SMALLINT NOT NULL,
  cmpUsuTipoPessoa VARCHAR(3) NOT NULL,
  PRIMARY KEY (cmpUsuNroSeql, cmpUsuTipoPessoa)
);
CREATE TABLE IF NOT EXISTS CAMPO_USUARIO (
  cusCodPessoa INT NOT NULL,
  cusUsuNroSeql SMALLINT NOT NULL,
  cusString VARCHAR(255) NULL,
  cusData DATETIME NULL,
  cusValorInt INT NULL,
  cusValorDbl DOUBLE NULL,
  PRIMARY KEY (cusCodPessoa, cusUsuNroSeql)
);
CREATE TABLE IF NOT EXISTS ESTRUT_CAMPO_USUARIO_ENUM (
  eneUsuNroSeql SMALLINT NOT NULL,
  eneValor VARCHAR(100) NOT NULL,
  PRIMARY KEY (eneUsuNroSeql, eneValor)
);
CREATE TABLE IF NOT EXISTS CADASTRO_EMAIL (
  CodTipoEmail VARCHAR(10) NOT NULL,
  Descricao VARCHAR(100) NULL,
  CodEmailCorp VARCHAR(20) NULL,
  CodAssinatura INT NULL,
  TipoEmail SMALLINT NULL,
  Habilitado SMALLINT NULL,
  Automatico SMALLINT NULL,
  AnexoEmail VARCHAR(255) NULL,
  TextoEmail1 TEXT NULL, TextoEmail2 TEXT NULL, TextoEmail3 TEXT NULL, TextoEmail4 TEXT NULL, TextoEmail5 TEXT NULL,
  TextoEmail6 TEXT NULL, TextoEmail7 TEXT NULL, TextoEmail8 TEXT NULL, TextoEmail9 TEXT NULL, TextoEmail10 TEXT NULL,
  PRIMARY KEY (CodTipoEmail)
);
CREATE TABLE IF NOT EXISTS PESSOA_FUNC (pfuCodPessoa INT NOT NULL PRIMARY KEY);
CREATE TABLE IF NOT EXISTS TRN_CURSO (crsCodEmpresa VARCHAR(3) NOT NULL, crsCodCurso VARCHAR(10) NOT NULL, crsTituloCurso VARCHAR(100) NULL, PRIMARY KEY (crsCodEmpresa, crsCodCurso));
CREATE TABLE IF NOT EXISTS DOCUMENTO_GRUPO (CodGrupo VARCHAR(10) NOT NULL PRIMARY KEY, Denominacao VARCHAR(100) NULL);
CREATE TABLE IF NOT EXISTS SELECAO_RESCISAO (rscCodPessoa INT NOT NULL PRIMARY KEY, rscDataRescisao DATETIME NULL);

-- tables of the program's own screens that its SQL names nowhere else
CREATE TABLE IF NOT EXISTS RES_CARGO_SELECAO_WEB (
  cswCodEmpresa VARCHAR(80),
  cswCodCargo VARCHAR(80)
);

-- tables of the suite stand-ins (stubs/)
ALTER TABLE PESSOA_PESS
  ADD COLUMN IF NOT EXISTS pesNomeExtenso VARCHAR(60),
  ADD COLUMN IF NOT EXISTS pesNroFilial INT,
  ADD COLUMN IF NOT EXISTS pesMatrExterna INT,
  ADD COLUMN IF NOT EXISTS pesCandidato INT,
  ADD COLUMN IF NOT EXISTS pesAdminDASH INT,
  ADD COLUMN IF NOT EXISTS pesAdminPortalWeb INT,
  ADD COLUMN IF NOT EXISTS pesAdminTrabConosco INT,
  ADD COLUMN IF NOT EXISTS pesCEmergGrauParent VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesCEmergNome VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesCEmergTelefone VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESEndCodMunicipio VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESEndTpLogradouro VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESExtBairro VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESExtCodPostal VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESExtComplemento VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESExtDescLogradouro VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESExtNomeCidade VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESExtNrLogradouro VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESExtPaisResidencia VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesESResidExterior INT,
  ADD COLUMN IF NOT EXISTS pesEmail VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesEmailPessoal VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesEndBairro VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesEndCEP VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesEndCidade VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesEndComplem VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesEndEstado VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesEndNumero VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesEndRua VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesFax VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesLocalizacao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesLogin VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesNomeReduzido VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesOrdenador INT,
  ADD COLUMN IF NOT EXISTS pesRamal VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesTelCelular VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesTelCelularExtra VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesTelComercial VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesTelefone VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesTipoPessoa VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesUserID VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pesUserPwd VARCHAR(100);
ALTER TABLE PESSOA_FISICA
  ADD COLUMN IF NOT EXISTS pfiCMCategoria VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCMDtEmissao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiCMEspecie VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCMEstado VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCMNumero VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCMTpDispensa VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCNHCategoria VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCNHDtVencimento DATETIME,
  ADD COLUMN IF NOT EXISTS pfiCNHNumero VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCPFNumeroDigito VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCTPSDtEmissao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiCTPSEstado VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCTPSNumero VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCTPSSerie VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiCasadoBras INT,
  ADD COLUMN IF NOT EXISTS pfiDIDtEmissao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiDIEstado VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiDINumero VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiDIOrgaoEmissor VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiDtChegada DATETIME,
  ADD COLUMN IF NOT EXISTS pfiDataNascim DATETIME,
  ADD COLUMN IF NOT EXISTS pfiDataUltimaDoacao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiDecreto VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiDeficFisico INT,
  ADD COLUMN IF NOT EXISTS pfiDoador INT,
  ADD COLUMN IF NOT EXISTS pfiESCNHDtExpedicao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiESCNHDtPrimHabilitacao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiESCNHEstadoEmissor VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiESCNHOrgaoEmissor VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiESDeficDeAuditiva INT,
  ADD COLUMN IF NOT EXISTS pfiESDeficDeIntelectual INT,
  ADD COLUMN IF NOT EXISTS pfiESDeficDeMental INT,
  ADD COLUMN IF NOT EXISTS pfiESDeficDeMotora INT,
  ADD COLUMN IF NOT EXISTS pfiESDeficDeVisual INT,
  ADD COLUMN IF NOT EXISTS pfiESDeficObservacao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiESDeficReabilitado INT,
  ADD COLUMN IF NOT EXISTS pfiESDtIncFisMen DATETIME,
  ADD COLUMN IF NOT EXISTS pfiESEstrClassifCond INT,
  ADD COLUMN IF NOT EXISTS pfiESEstrDtNaturalizacao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiESEstrFilhosBr INT,
  ADD COLUMN IF NOT EXISTS pfiESEstrTmpResid INT,
  ADD COLUMN IF NOT EXISTS pfiESIncFisMen INT,
  ADD COLUMN IF NOT EXISTS pfiESNascCodMunicipio VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiESNascCodPaisNascto VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiESOCDtExpedicao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiESOCDtValidade DATETIME,
  ADD COLUMN IF NOT EXISTS pfiESRICDtExpedicao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiESRICOrgaoEmissor VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiESRNEDtExpedicao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiESRNEOrgaoEmissor VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiESRecursoFGTS INT,
  ADD COLUMN IF NOT EXISTS pfiESResidenciaPropria INT,
  ADD COLUMN IF NOT EXISTS pfiEstadoCivil VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiEstadoNascim VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiEstrangCartNro VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiEstrangRENro VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiFisAltura DOUBLE,
  ADD COLUMN IF NOT EXISTS pfiFisCorCabelo VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiFisCorOlhos VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiFisPeso DOUBLE,
  ADD COLUMN IF NOT EXISTS pfiFumante INT,
  ADD COLUMN IF NOT EXISTS pfiGrauInstrucao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiLocalNascim VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiManequim INT,
  ADD COLUMN IF NOT EXISTS pfiNacionalMae VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiNacionalPai VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiNacionalidade VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiNaturalizado INT,
  ADD COLUMN IF NOT EXISTS pfiNomeMae VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiNomePai VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiNroCamisa INT,
  ADD COLUMN IF NOT EXISTS pfiNroCartNacSaude VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiNroRegIdentCivil VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiNroRegProfis VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiNumeroCalcado INT,
  ADD COLUMN IF NOT EXISTS pfiPISCodBanco VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiPISDtCadastram DATETIME,
  ADD COLUMN IF NOT EXISTS pfiPISDescrBanco VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiPISNumeroDigito VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiProfisNomeConselho VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiProfisRegiaoConselho VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiProfisSiglaConselho VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiProfissao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiProfissaoMae VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiProfissaoPai VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiSexo VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiTEDtEmissao DATETIME,
  ADD COLUMN IF NOT EXISTS pfiTEEstado VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiTENumero VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiTESecao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiTEZona VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiTipoDeficiencia VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiTpVisto INT,
  ADD COLUMN IF NOT EXISTS pfiTpFtrSangue VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiVenctoCTPS DATETIME,
  ADD COLUMN IF NOT EXISTS pfiVenctoDI DATETIME,
  ADD COLUMN IF NOT EXISTS pfiVenctoVisto DATETIME,
  ADD COLUMN IF NOT EXISTS pfiCodSindCategProf VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfiNomeSocial VARCHAR(100);
ALTER TABLE PESSOA_JURIDICA
  ADD COLUMN IF NOT EXISTS pjuCEINumero VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pjuCGCCompleto VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pjuCPFNumeroDigito VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pjuEspecialidade VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pjuInscrEstadual VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pjuInscrMunicipal VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pjuNomeContato VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pjuTipoPJuridica INT;
ALTER TABLE PESSOA_FUNC
  ADD COLUMN IF NOT EXISTS pfuCategTrab VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuClasseContrib VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuCodBancoPgto VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuCodCentroCusto VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuCodGRPS VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuCodLotacao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuCodMaoObra VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuCodRecebimento VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuCodSubcontratado VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuCodTime VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuDtInicioContrato DATETIME,
  ADD COLUMN IF NOT EXISTS pfuESCodCateg VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuESCodMotCtrPrazo VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuESDesMotCtrPrazo VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuESGrauExp INT,
  ADD COLUMN IF NOT EXISTS pfuESIndMV INT,
  ADD COLUMN IF NOT EXISTS pfuESIndSimples INT,
  ADD COLUMN IF NOT EXISTS pfuIDFuncionario VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuIDFuncionarioData DATETIME,
  ADD COLUMN IF NOT EXISTS pfuMotivoContrato VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuNroDigCCorrente VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuObservacao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuOcorrencia VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuTipoContrato VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pfuTipoSalario VARCHAR(100);
ALTER TABLE PESSOA_FIS_FUNC
  ADD COLUMN IF NOT EXISTS pffValorSalario DOUBLE,
  ADD COLUMN IF NOT EXISTS pffNivelSalarial INT,
  ADD COLUMN IF NOT EXISTS pffCodTabSalarial VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffDtVigTabSal DATETIME,
  ADD COLUMN IF NOT EXISTS pffCodClasse VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffCAGEDTpAdmissao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffCausaResc VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffCodCargo VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffCodHorario VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffCodMotivoSaida VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffCodSindicato VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffDataInicioATS DATETIME,
  ADD COLUMN IF NOT EXISTS pffDtRescisao DATETIME,
  ADD COLUMN IF NOT EXISTS pffESDtAbPerman DATETIME,
  ADD COLUMN IF NOT EXISTS pffESDtExercicio DATETIME,
  ADD COLUMN IF NOT EXISTS pffESIdAbPerman INT,
  ADD COLUMN IF NOT EXISTS pffESIdTetoRegGeral INT,
  ADD COLUMN IF NOT EXISTS pffESIndAdmissao INT,
  ADD COLUMN IF NOT EXISTS pffESIndPrimeiroEmprego INT,
  ADD COLUMN IF NOT EXISTS pffESNatAtividade INT,
  ADD COLUMN IF NOT EXISTS pffESTpAdmissao INT,
  ADD COLUMN IF NOT EXISTS pffESTpProvim INT,
  ADD COLUMN IF NOT EXISTS pffESTpRegimeJor INT,
  ADD COLUMN IF NOT EXISTS pffESTpRegimePrev INT,
  ADD COLUMN IF NOT EXISTS pffESTpRegimeTrab INT,
  ADD COLUMN IF NOT EXISTS pffESUnidSalVariavel VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffEStrabAposentado INT,
  ADD COLUMN IF NOT EXISTS pffFGTSTpAdmissao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffNroRegistro VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffPerAquisitivo DATETIME,
  ADD COLUMN IF NOT EXISTS pffRAISComissao INT,
  ADD COLUMN IF NOT EXISTS pffRAISPartcipa INT,
  ADD COLUMN IF NOT EXISTS pffRAISTpAdmissao VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffRAISTpSalario VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffRAISTpVinculo VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffRacaCor VARCHAR(100),
  ADD COLUMN IF NOT EXISTS pffTipoBeneficiario VARCHAR(100);
ALTER TABLE CAD_FATOR_GRAU ADD COLUMN IF NOT EXISTS NroPontos INT;
ALTER TABLE CAD_GRUPO_FATOR ADD COLUMN IF NOT EXISTS DenominacaoGrupo VARCHAR(60);
ALTER TABLE CAD_FATOR ADD COLUMN IF NOT EXISTS DenominacaoFator VARCHAR(60);
ALTER TABLE CES_CLASSE_CARGO ADD COLUMN IF NOT EXISTS CodClasse VARCHAR(10);
ALTER TABLE CES_GRUPO_ATIVIDADE ADD COLUMN IF NOT EXISTS Denominacao VARCHAR(60);
ALTER TABLE RGL_TABELA_SALARIAL ADD COLUMN IF NOT EXISTS Denominacao VARCHAR(60);
ALTER TABLE LOTACAO ADD COLUMN IF NOT EXISTS lotCodEmpresa VARCHAR(3), ADD COLUMN IF NOT EXISTS lotCodLotacao VARCHAR(30), ADD COLUMN IF NOT EXISTS lotDenominacao VARCHAR(60);
ALTER TABLE ESTCIVIL ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE GRAUINST ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE NACIONAL ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE TPDEFIC ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE ESPECIAL ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE MAOOBRA ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE TIPCONTR ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE MOTCONTR ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE TIPOSAL ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE CODRECEB ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE TPADCAGE ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE TPADFGTS ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE TPADRAIS ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE TPSLRAIS ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE VINCRAIS ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE RACACOR ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE TIPBENEF ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(10), ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(60);
ALTER TABLE SIS_OPCAO_MODULO ADD COLUMN IF NOT EXISTS Descricao VARCHAR(100);

-- tables of the suite stand-ins (stubs/)
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppPesFisJur SMALLINT NULL;
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppPesFisCadastro SMALLINT NULL;
ALTER TABLE LOTACAO ADD COLUMN IF NOT EXISTS lotHabilitado INT NULL;

-- tables of the suite stand-ins (stubs/)
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppCodAgrupMatr VARCHAR(3), ADD COLUMN IF NOT EXISTS tppCodEspAgrupMatr VARCHAR(3),
  ADD COLUMN IF NOT EXISTS tppCadNorRed INT, ADD COLUMN IF NOT EXISTS tppTipoVinculo INT, ADD COLUMN IF NOT EXISTS tppTipoContrESocial VARCHAR(3);
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS CodCBO VARCHAR(10);
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpTpDepESocial VARCHAR(10);
ALTER TABLE TRN_ATRIBUTO ADD COLUMN IF NOT EXISTS atrTipoAtributo INT, ADD COLUMN IF NOT EXISTS atrTamanho INT,
  ADD COLUMN IF NOT EXISTS atrDecimais INT, ADD COLUMN IF NOT EXISTS atrTabelaOrigem VARCHAR(60), ADD COLUMN IF NOT EXISTS atrPickList INT;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesAcessaPontoWeb INT;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCotaPNE VARCHAR(2), ADD COLUMN IF NOT EXISTS pffCotaPNP VARCHAR(2),
  ADD COLUMN IF NOT EXISTS pffDtEstabilidadePCD DATETIME;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiESIndNIF INT, ADD COLUMN IF NOT EXISTS pfiESNrNIF VARCHAR(30);
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldNomeArquivo VARCHAR(255);
ALTER TABLE TIPO_MOVIMENTACAO ADD COLUMN IF NOT EXISTS tpmCodLegal VARCHAR(10), ADD COLUMN IF NOT EXISTS tpmIndEmpresa VARCHAR(1),
  ADD COLUMN IF NOT EXISTS tpmIndFilial VARCHAR(1), ADD COLUMN IF NOT EXISTS tpmConvenio VARCHAR(1);

-- tables of the program's own data classes that its SQL names nowhere else
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppCodTipoPessoa VARCHAR(100) NULL;
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppDenominacao VARCHAR(100) NULL;
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppCodAgrupMatr VARCHAR(100) NULL;
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppPesFisJur SMALLINT NULL;
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppPesFisCadastro SMALLINT NULL;
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppDVAtivo SMALLINT NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesCodPessoa INT NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesNroFilial SMALLINT NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesNomeExtenso VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesNomeReduzido VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndRua VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndNumero VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndComplem VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndBairro VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndCidade VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndEstado VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndCEP VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesTelefone VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesRamal VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesFax VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEmail VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesCandidato SMALLINT NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesTipoPessoa VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesMatrExterna VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesConfidencial SMALLINT NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesTelComercial VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesTelCelular VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesLocalizacao VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesReserva VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesUserId VARCHAR(100) NULL;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesUserPwd VARCHAR(100) NULL;
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpTipoDepend VARCHAR(100) NULL;
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpDescTpDepend VARCHAR(100) NULL;
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpValidoIRRF SMALLINT NULL;
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpIRRFLimiteIdade SMALLINT NULL;
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpValidoSF SMALLINT NULL;
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpSFLimiteIdade SMALLINT NULL;
ALTER TABLE EXAME_MEDICO ADD COLUMN IF NOT EXISTS exmCodEmpresa VARCHAR(100) NULL;
ALTER TABLE EXAME_MEDICO ADD COLUMN IF NOT EXISTS exmCodExameMedico VARCHAR(100) NULL;
ALTER TABLE EXAME_MEDICO ADD COLUMN IF NOT EXISTS exmDenominacao VARCHAR(100) NULL;
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlCodEmpresa VARCHAR(100) NULL;
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlCodTabela VARCHAR(100) NULL;
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlDataVigencia DATETIME NULL;
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlCodGratificacao VARCHAR(10) NULL;
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlDenominacao VARCHAR(100) NULL;
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlValorGratificacao DOUBLE NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empCodPessoa INT NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empDataExame DATETIME NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empCodExameMedico VARCHAR(100) NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empParecer VARCHAR(100) NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empObservacao VARCHAR(100) NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empCodEmpresa VARCHAR(100) NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empNroFilial SMALLINT NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empCodLotacao VARCHAR(100) NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empNroMatrExterno INT NULL;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empNroRegistro INT NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiCodPessoa INT NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiNroBeneficiario SMALLINT NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiCodBeneficio VARCHAR(100) NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiDataOcorrencia DATETIME NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiTipoOcorrencia SMALLINT NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiCodPlano VARCHAR(100) NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiNroFaixa VARCHAR(100) NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiNroPontos DOUBLE NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiNroPontosUsados DOUBLE NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiObservacao VARCHAR(100) NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiDenomBenef VARCHAR(100) NULL;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiDenomPlano VARCHAR(100) NULL;
ALTER TABLE PESSOA_CV_CURSO ADD COLUMN IF NOT EXISTS cvcCodPessoa INT NULL;
ALTER TABLE PESSOA_CV_CURSO ADD COLUMN IF NOT EXISTS cvcNroSeql SMALLINT NULL;
ALTER TABLE PESSOA_CV_CURSO ADD COLUMN IF NOT EXISTS cvcObservacao VARCHAR(100) NULL;
ALTER TABLE PESSOA_CV_EXPERIENCIA ADD COLUMN IF NOT EXISTS cveCodPessoa INT NULL;
ALTER TABLE PESSOA_CV_EXPERIENCIA ADD COLUMN IF NOT EXISTS cveNroSeql SMALLINT NULL;
ALTER TABLE PESSOA_CV_EXPERIENCIA ADD COLUMN IF NOT EXISTS cveObservacao VARCHAR(100) NULL;
ALTER TABLE PESSOA_CV_FORMACAO ADD COLUMN IF NOT EXISTS cvfCodPessoa INT NULL;
ALTER TABLE PESSOA_CV_FORMACAO ADD COLUMN IF NOT EXISTS cvfNroSeql SMALLINT NULL;
ALTER TABLE PESSOA_CV_FORMACAO ADD COLUMN IF NOT EXISTS cvfObservacao VARCHAR(100) NULL;
ALTER TABLE PESSOA_CV_INTERESSE ADD COLUMN IF NOT EXISTS cviCodPessoa INT NULL;
ALTER TABLE PESSOA_CV_INTERESSE ADD COLUMN IF NOT EXISTS cviNroSeql SMALLINT NULL;
ALTER TABLE PESSOA_CV_INTERESSE ADD COLUMN IF NOT EXISTS cviObservacao VARCHAR(100) NULL;
ALTER TABLE PESSOA_CV_REFERENCIA ADD COLUMN IF NOT EXISTS cvrCodPessoa INT NULL;
ALTER TABLE PESSOA_CV_REFERENCIA ADD COLUMN IF NOT EXISTS cvrNroSeql SMALLINT NULL;
ALTER TABLE PESSOA_CV_REFERENCIA ADD COLUMN IF NOT EXISTS cvrObservacao VARCHAR(100) NULL;
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsCodQuestao VARCHAR(100) NULL;
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsCodGrupo VARCHAR(100) NULL;
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsTipoQuestao SMALLINT NULL;
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsTexto VARCHAR(100) NULL;
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsTexto1 VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_HABILIDADE ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_HABILIDADE ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_HABILIDADE ADD COLUMN IF NOT EXISTS CodHabilConhecimento VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_HABILIDADE ADD COLUMN IF NOT EXISTS Origem SMALLINT NULL;
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS CodGrupo VARCHAR(100) NULL;
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS CodGrupoFator VARCHAR(100) NULL;
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS CodFator VARCHAR(100) NULL;
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS OrdemGrau SMALLINT NULL;
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS TipoFator SMALLINT NULL;
ALTER TABLE CES_CARGO_TREINAMENTO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_TREINAMENTO ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_TREINAMENTO ADD COLUMN IF NOT EXISTS CodEmpCurso VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_TREINAMENTO ADD COLUMN IF NOT EXISTS CodCurso VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depCodPessoa INT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNroDepend SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depTipoDepend VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNomeDepend VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDataNascDep DATETIME NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depSexoDepend SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depTipoBeneficiario VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depBenefPenJudic SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depBeneficiario SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depCPFNumeroDigito VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depReserva VARCHAR(255) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depEstadoCivil VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depEstudante SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depBenefAssMedica SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNomeMae VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDataNascMae DATETIME NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDINumero VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDIDtEmissao DATETIME NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDIOrgaoEmissor VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDIEstado VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNroCartNacSaude VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNroDeclNascVivo VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNroRegIdentCivil VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESTpDepESocial VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESRICOrgaoEmissor VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESRICDtExpedicao DATETIME NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdPrevind SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdSegVida SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depPercSegVida DOUBLE NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depCartAssistMedica VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdDep1 SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdDep2 SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdDep3 SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depCartAssistOdonto VARCHAR(100) NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdFalecimento SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDtFalecimento DATETIME NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESDepPrevid SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESDepPrevidPermanente SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESDepPrevidIdadeLim SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDataExcAssMedDirf DATETIME NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESPlanPrivSaude SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESIncapFisicaMental SMALLINT NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDtCasamento DATETIME NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDtTutela DATETIME NULL;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDtAdocao DATETIME NULL;
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlCodEmpresa VARCHAR(100) NULL;
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlCodBeneficio VARCHAR(100) NULL;
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlCodPlano VARCHAR(100) NULL;
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlTipoBeneficiario VARCHAR(100) NULL;
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlNroFaixa SMALLINT NULL;
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlValor DOUBLE NULL;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopCodPessoa INT NULL;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopNroDependente SMALLINT NULL;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopCodBeneficio VARCHAR(100) NULL;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopCodPlano VARCHAR(100) NULL;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopNroFaixa SMALLINT NULL;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopTipoBeneficiario VARCHAR(100) NULL;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopEnquadramento SMALLINT NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS NroVaga SMALLINT NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS NroFilial SMALLINT NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodLotacao VARCHAR(100) NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(100) NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS TipoPessoa VARCHAR(100) NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS DataCriacao DATETIME NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS DataAprovacao DATETIME NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DataDescricao DATETIME NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrSumaria VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrSumaria1 VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrSumaria2 VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrSumaria3 VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrRequis1 VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrRequis2 VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrRequis3 VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrRequis4 VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrDetalhada TEXT NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS Pontuacao DOUBLE NULL;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS GrupoFatores VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS CodGrupoFator VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS CodFator VARCHAR(100) NULL;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS NroGrau SMALLINT NULL;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS PesoFator DOUBLE NULL;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS NroPontosGrau DOUBLE NULL;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS Exigivel SMALLINT NULL;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS GapAceito SMALLINT NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodPessoa INT NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodExameMedico VARCHAR(100) NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DataExame DATETIME NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS NroReg SMALLINT NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS TipoReg SMALLINT NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS Tipo1 SMALLINT NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodFuncao VARCHAR(100) NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DenomFuncao VARCHAR(100) NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS Tipo2 SMALLINT NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodGrupoRisco SMALLINT NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodRisco SMALLINT NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DenomRisco VARCHAR(100) NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS Tipo3 SMALLINT NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodExameMedicoCompl VARCHAR(100) NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DenomExame VARCHAR(100) NULL;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DataExameCompl DATETIME NULL;
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS NroFilial SMALLINT NULL;
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS CodLotacao VARCHAR(100) NULL;
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(100) NULL;
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS CodGrupoRisco SMALLINT NULL;
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS CodRisco SMALLINT NULL;
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS GerRiscoEliminado SMALLINT NULL;
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS AcompanhaASO SMALLINT NULL;
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteCodPessoa INT NULL;
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteNroMatrExterno INT NULL;
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteNomeExtenso VARCHAR(100) NULL;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS CodHorario VARCHAR(100) NULL;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS DiaSemana SMALLINT NULL;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HoraInicioTurno1 INT NULL;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HoraFimTurno1 INT NULL;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HoraInicioTurno2 INT NULL;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HoraFimTurno2 INT NULL;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS Descanso SMALLINT NULL;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HorasDia DOUBLE NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroEstacao SMALLINT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodEmpresa VARCHAR(100) NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodRelatorio VARCHAR(100) NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTipoQuebraRelatorio SMALLINT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroFilial SMALLINT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodLotacao VARCHAR(100) NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTipoQuebraLotacao SMALLINT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodPessoa INT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCompetencia INT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTipo SMALLINT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroQuestao SMALLINT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroColunaResp SMALLINT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodQuestao VARCHAR(100) NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTituloColuna VARCHAR(100) NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiFreqResposta INT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiPercentual DOUBLE NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTotalRespostas INT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta1 TEXT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta2 TEXT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta3 TEXT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta4 TEXT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta5 TEXT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta6 TEXT NULL;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroOrdem SMALLINT NULL;
ALTER TABLE DOCUMENTO_PARAMETROS ADD COLUMN IF NOT EXISTS TipoArquivo VARCHAR(100) NULL;
ALTER TABLE DOCUMENTO_PARAMETROS ADD COLUMN IF NOT EXISTS programaVisualizador VARCHAR(100) NULL;
ALTER TABLE RGL_TABELA_SALARIAL ADD COLUMN IF NOT EXISTS CodGrupo VARCHAR(100) NULL;
ALTER TABLE RGL_TABELA_SALARIAL ADD COLUMN IF NOT EXISTS CodTabela VARCHAR(100) NULL;
ALTER TABLE RGL_TABELA_SALARIAL ADD COLUMN IF NOT EXISTS DataVigencia DATETIME NULL;
ALTER TABLE RGL_TABELA_SALARIAL ADD COLUMN IF NOT EXISTS Denominacao VARCHAR(100) NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoCodPessoa INT NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoNroDependente SMALLINT NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoCodBeneficio VARCHAR(100) NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoCodPlano VARCHAR(100) NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoIdentificacao VARCHAR(100) NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoSeqIdentificacao VARCHAR(100) NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoNroContrato VARCHAR(100) NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoLocalRepasse VARCHAR(100) NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoNegociacao VARCHAR(100) NULL;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoDataInclusao DATETIME NULL;
ALTER TABLE CST_BNF_CONTRATOS ADD COLUMN IF NOT EXISTS cntCodBeneficio VARCHAR(3) NULL;
ALTER TABLE CST_BNF_CONTRATOS ADD COLUMN IF NOT EXISTS cntNroContrato VARCHAR(4) NULL;
ALTER TABLE CST_BNF_CONTRATOS ADD COLUMN IF NOT EXISTS cntCodUnidade VARCHAR(3) NULL;
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldCodIdent VARCHAR(100) NULL;
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldCodDetal VARCHAR(100) NULL;
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldDenominacao VARCHAR(100) NULL;
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldNroModulo SMALLINT NULL;
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldNivelAcesso SMALLINT NULL;
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldIdDono VARCHAR(20) NULL;
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldCodPerfil VARCHAR(20) NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodPessoa INT NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS NroFilial SMALLINT NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodEmpLotac VARCHAR(100) NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodLotacao VARCHAR(100) NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS NivelChefia SMALLINT NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodGPS INT NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS EstrutEspecifica VARCHAR(240) NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS EstrutNavegacao VARCHAR(240) NULL;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS Gestor SMALLINT NULL;
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS NroCPF VARCHAR(100) NULL;
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS DtNascimento DATETIME NULL;
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS matriculaESocial VARCHAR(100) NULL;
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS DtAdmissao DATETIME NULL;
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS dtTermino DATETIME NULL;
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS natAtividade SMALLINT NULL;
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(100) NULL;
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(100) NULL;
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS Denominacao VARCHAR(100) NULL;
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS CodCBO VARCHAR(100) NULL;
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS CodCBO VARCHAR(10) NULL;
ALTER TABLE HIST_LOTACAO_COMPL ADD COLUMN IF NOT EXISTS hlcCodPessoa INT NULL;
ALTER TABLE HIST_LOTACAO_COMPL ADD COLUMN IF NOT EXISTS hlcDataEntrada DATETIME NULL;
ALTER TABLE HIST_LOTACAO_COMPL ADD COLUMN IF NOT EXISTS hlcCodLotacao VARCHAR(100) NULL;
ALTER TABLE HIST_LOTACAO_COMPL ADD COLUMN IF NOT EXISTS hlcObservacao01 VARCHAR(100) NULL;
ALTER TABLE ESTRUT_CAMPO_USUARIO ADD COLUMN IF NOT EXISTS ecuUsuEnumerado SMALLINT NULL;
ALTER TABLE ESTRUT_CAMPO_USUARIO ADD COLUMN IF NOT EXISTS ecuUsuObservacao VARCHAR(255) NULL;
ALTER TABLE ESTRUT_CAMPO_USUARIO_ENUM MODIFY eneValor VARCHAR(100) NOT NULL;
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuTipoContrato VARCHAR(10) NULL;
ALTER TABLE TRN_CURSO ADD COLUMN IF NOT EXISTS crsTreinamento SMALLINT NULL;
ALTER TABLE SELECAO_RESCISAO ADD COLUMN IF NOT EXISTS rscCompetRescisao INT NULL;
ALTER TABLE SELECAO_RESCISAO ADD COLUMN IF NOT EXISTS rscIdSelecao VARCHAR(20) NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodEmpLotacao VARCHAR(3) NULL;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodEmpCargo VARCHAR(3) NULL;

-- columns that src/ names in tables the stand-ins define
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiCodBeneficio VARCHAR(80);
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiCodPessoa INT;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiCodPlano VARCHAR(80);
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiDataOcorrencia DATETIME;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiDenomBenef VARCHAR(80);
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiDenomPlano VARCHAR(80);
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiNroBeneficiario INT;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiNroFaixa INT;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiNroPontos DECIMAL(18,4);
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiNroPontosUsados DECIMAL(18,4);
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiObservacao TEXT;
ALTER TABLE BNF_HISTORICO_INDIV ADD COLUMN IF NOT EXISTS hbiTipoOcorrencia VARCHAR(80);
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopCodBeneficio VARCHAR(80);
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopCodPessoa INT;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopCodPlano VARCHAR(80);
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopEnquadramento VARCHAR(80);
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopNroDependente INT;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopNroFaixa INT;
ALTER TABLE BNF_OPCAO_PESSOA ADD COLUMN IF NOT EXISTS bopTipoBeneficiario VARCHAR(80);
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlCodBeneficio VARCHAR(80);
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlCodEmpresa VARCHAR(80);
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlCodPlano VARCHAR(80);
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlNroFaixa INT;
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlTipoBeneficiario VARCHAR(80);
ALTER TABLE BNF_PLANO_VALOR ADD COLUMN IF NOT EXISTS pvlValor DECIMAL(18,4);
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS AnexoEmail VARCHAR(150);
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS Automatico VARCHAR(80);
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS CodAssinatura VARCHAR(80);
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS CodEmailCorp VARCHAR(80);
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS CodTipoEmail VARCHAR(80);
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS Descricao TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS Habilitado INT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail1 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail10 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail2 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail3 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail4 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail5 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail6 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail7 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail8 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TextoEmail9 TEXT;
ALTER TABLE CADASTRO_EMAIL ADD COLUMN IF NOT EXISTS TipoEmail VARCHAR(80);
ALTER TABLE CAD_FATOR ADD COLUMN IF NOT EXISTS CodFator VARCHAR(80);
ALTER TABLE CAD_FATOR ADD COLUMN IF NOT EXISTS CodGrupoFator VARCHAR(80);
ALTER TABLE CAD_FATOR ADD COLUMN IF NOT EXISTS DenominacaoFator DECIMAL(18,4);
ALTER TABLE CAD_GRUPO_FATOR ADD COLUMN IF NOT EXISTS CodGrupoFator VARCHAR(80);
ALTER TABLE CAD_GRUPO_FATOR ADD COLUMN IF NOT EXISTS DenominacaoGrupo VARCHAR(150);
ALTER TABLE CAMPO_USUARIO ADD COLUMN IF NOT EXISTS cusCodPessoa INT;
ALTER TABLE CAMPO_USUARIO ADD COLUMN IF NOT EXISTS cusData DATETIME;
ALTER TABLE CAMPO_USUARIO ADD COLUMN IF NOT EXISTS cusReserva VARCHAR(80);
ALTER TABLE CAMPO_USUARIO ADD COLUMN IF NOT EXISTS cusString VARCHAR(80);
ALTER TABLE CAMPO_USUARIO ADD COLUMN IF NOT EXISTS cusUsuNroSeql INT;
ALTER TABLE CAMPO_USUARIO ADD COLUMN IF NOT EXISTS cusValorDbl DECIMAL(18,4);
ALTER TABLE CAMPO_USUARIO ADD COLUMN IF NOT EXISTS cusValorInt INT;
ALTER TABLE CAMPO_USUARIO_TIPOPESSOA ADD COLUMN IF NOT EXISTS cmpUsuNroSeql INT;
ALTER TABLE CAMPO_USUARIO_TIPOPESSOA ADD COLUMN IF NOT EXISTS cmpUsuTipoPessoa VARCHAR(80);
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(80);
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS Denominacao VARCHAR(150);
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS Habilitado INT;
ALTER TABLE CES_CARGO ADD COLUMN IF NOT EXISTS IdSecretaria VARCHAR(80);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(80);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DataDescricao DATETIME;
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrDetalhada VARCHAR(150);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrRequis1 VARCHAR(150);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrRequis2 VARCHAR(150);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrRequis3 VARCHAR(150);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrRequis4 VARCHAR(150);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrSumaria VARCHAR(150);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrSumaria1 VARCHAR(150);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrSumaria2 VARCHAR(150);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS DescrSumaria3 VARCHAR(150);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS GrupoFatores VARCHAR(80);
ALTER TABLE CES_CARGO_DESCRICAO ADD COLUMN IF NOT EXISTS Pontuacao VARCHAR(80);
ALTER TABLE CES_CARGO_HABILIDADE ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(80);
ALTER TABLE CES_CARGO_HABILIDADE ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE CES_CARGO_HABILIDADE ADD COLUMN IF NOT EXISTS CodHabilConhecimento VARCHAR(80);
ALTER TABLE CES_CARGO_HABILIDADE ADD COLUMN IF NOT EXISTS Origem VARCHAR(80);
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(80);
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS CodFator VARCHAR(80);
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS CodGrupoFator VARCHAR(80);
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS Exigivel VARCHAR(80);
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS GapAceito VARCHAR(80);
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS NroGrau INT;
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS NroPontosGrau DECIMAL(18,4);
ALTER TABLE CES_CARGO_REQUISITOS ADD COLUMN IF NOT EXISTS PesoFator DECIMAL(18,4);
ALTER TABLE CES_CARGO_TREINAMENTO ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(80);
ALTER TABLE CES_CARGO_TREINAMENTO ADD COLUMN IF NOT EXISTS CodCurso VARCHAR(80);
ALTER TABLE CES_CARGO_TREINAMENTO ADD COLUMN IF NOT EXISTS CodEmpCurso VARCHAR(80);
ALTER TABLE CES_CARGO_TREINAMENTO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE CES_CLASSE_CARGO ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(80);
ALTER TABLE CES_CLASSE_CARGO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE CES_CLASSE_CARGO ADD COLUMN IF NOT EXISTS CodGrupo VARCHAR(80);
ALTER TABLE CES_GRUPO_ATIVIDADE ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE CES_GRUPO_ATIVIDADE ADD COLUMN IF NOT EXISTS CodGrupo VARCHAR(80);
ALTER TABLE CES_GRUPO_ATIVIDADE ADD COLUMN IF NOT EXISTS Denominacao VARCHAR(150);
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS CodFator VARCHAR(80);
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS CodGrupo VARCHAR(80);
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS CodGrupoFator VARCHAR(80);
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS OrdemGrau INT;
ALTER TABLE CES_GRUPO_COMPETENCIA ADD COLUMN IF NOT EXISTS TipoFator VARCHAR(80);
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodCargo VARCHAR(80);
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodEmpCargo VARCHAR(80);
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodEmpLotacao VARCHAR(80);
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodEmpProcSeletivo VARCHAR(80);
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodLotacao VARCHAR(80);
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS CodProcSeletivo VARCHAR(80);
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS DataCriacao DATETIME;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS Desabilitada INT;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS NroFilial INT;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS NroRequisicao INT;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS NroVaga INT;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS Ocupada INT;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS Situacao INT;
ALTER TABLE CES_QL_VAGA ADD COLUMN IF NOT EXISTS TipoPessoa VARCHAR(80);
ALTER TABLE CODRECEB ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE CODRECEB ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE CONTROLE_GLOBAL ADD COLUMN IF NOT EXISTS ctlUltColab INT;
ALTER TABLE CST_BNF_CONTRATOS ADD COLUMN IF NOT EXISTS cntCodBeneficio VARCHAR(80);
ALTER TABLE CST_BNF_CONTRATOS ADD COLUMN IF NOT EXISTS cntCodEmpresa VARCHAR(80);
ALTER TABLE CST_BNF_CONTRATOS ADD COLUMN IF NOT EXISTS cntCodUnidade VARCHAR(80);
ALTER TABLE CST_BNF_CONTRATOS ADD COLUMN IF NOT EXISTS cntNroContrato INT;
ALTER TABLE CST_BNF_CONTRATOS ADD COLUMN IF NOT EXISTS cntTipoContrato VARCHAR(80);
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoCodBeneficio VARCHAR(80);
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoCodPessoa INT;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoCodPlano VARCHAR(80);
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoDataInclusao DATETIME;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoIdentificacao VARCHAR(80);
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoLocalRepasse VARCHAR(150);
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoNegociacao VARCHAR(80);
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoNroContrato INT;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoNroDependente INT;
ALTER TABLE CST_BNF_DOCUMENTO ADD COLUMN IF NOT EXISTS bdoSeqIdentificacao VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depBenefAssMedica VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depBenefPenJudic VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depBeneficiario VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depCPFNumeroDigito VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depCartAssistMedica VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depCartAssistOdonto VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depCodPessoa INT;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDIDtEmissao VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDIEstado VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDINumero VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDIOrgaoEmissor VARCHAR(150);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDataExcAssMedDirf DATETIME;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDataNascDep DATETIME;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDataNascMae DATETIME;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDtAdocao DATETIME;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDtCasamento DATETIME;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDtFalecimento DATETIME;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depDtTutela DATETIME;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESDepPrevid VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESDepPrevidIdadeLim VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESDepPrevidPermanente VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESIncapFisicaMental VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESPlanPrivSaude VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESRICDtExpedicao VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESRICOrgaoEmissor VARCHAR(150);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depESTpDepESocial VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depEstadoCivil VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depEstudante VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdDep1 VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdDep2 VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdDep3 VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdFalecimento VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdPrevind VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depIdSegVida VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNomeDepend VARCHAR(150);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNomeMae VARCHAR(150);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNroCartNacSaude INT;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNroDeclNascVivo INT;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNroDepend INT;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depNroRegIdentCivil INT;
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depPercSegVida VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depReserva VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depSexoDepend VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depTipoBeneficiario VARCHAR(80);
ALTER TABLE DEPENDENTE ADD COLUMN IF NOT EXISTS depTipoDepend VARCHAR(80);
ALTER TABLE DOCUMENTO_GRUPO ADD COLUMN IF NOT EXISTS CodGrupo VARCHAR(80);
ALTER TABLE DOCUMENTO_GRUPO ADD COLUMN IF NOT EXISTS Denominacao VARCHAR(150);
ALTER TABLE DOCUMENTO_PARAMETROS ADD COLUMN IF NOT EXISTS TipoArquivo VARCHAR(80);
ALTER TABLE DOCUMENTO_PARAMETROS ADD COLUMN IF NOT EXISTS programaVisualizador VARCHAR(150);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empCodEmpresa VARCHAR(80);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empCodEmpresaMae VARCHAR(80);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empNomeFantasia VARCHAR(150);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empNroEstacoes INT;
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empNroLicenca INT;
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empRazaoSocial VARCHAR(150);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empReserva VARCHAR(80);
ALTER TABLE EMPRESA ADD COLUMN IF NOT EXISTS empTipoEmpresa VARCHAR(80);
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS DtAdmissao DATETIME;
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS DtNascimento DATETIME;
ALTER TABLE ESO_REG_PRELIMINAR ADD COLUMN IF NOT EXISTS NroCPF VARCHAR(80);
ALTER TABLE ESPECIAL ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE ESPECIAL ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE ESTCIVIL ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE ESTCIVIL ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE ESTRUT_CAMPO_USUARIO ADD COLUMN IF NOT EXISTS ecuUsuDecimais INT;
ALTER TABLE ESTRUT_CAMPO_USUARIO ADD COLUMN IF NOT EXISTS ecuUsuEnumerado VARCHAR(80);
ALTER TABLE ESTRUT_CAMPO_USUARIO ADD COLUMN IF NOT EXISTS ecuUsuNomeCampo VARCHAR(150);
ALTER TABLE ESTRUT_CAMPO_USUARIO ADD COLUMN IF NOT EXISTS ecuUsuNroSeql INT;
ALTER TABLE ESTRUT_CAMPO_USUARIO ADD COLUMN IF NOT EXISTS ecuUsuObservacao TEXT;
ALTER TABLE ESTRUT_CAMPO_USUARIO ADD COLUMN IF NOT EXISTS ecuUsuTamanhoCampo INT;
ALTER TABLE ESTRUT_CAMPO_USUARIO ADD COLUMN IF NOT EXISTS ecuUsuTipoCampo INT;
ALTER TABLE ESTRUT_CAMPO_USUARIO_ENUM ADD COLUMN IF NOT EXISTS eneUsuNroSeql INT;
ALTER TABLE ESTRUT_CAMPO_USUARIO_ENUM ADD COLUMN IF NOT EXISTS eneValor DECIMAL(18,4);
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodEmpLotac VARCHAR(80);
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodGPS VARCHAR(80);
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodLotacao VARCHAR(80);
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS CodPessoa INT;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS EstrutEspecifica VARCHAR(80);
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS EstrutNavegacao VARCHAR(80);
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS Gestor VARCHAR(80);
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS NivelChefia INT;
ALTER TABLE ESTRUT_CHEFIAS ADD COLUMN IF NOT EXISTS NroFilial INT;
ALTER TABLE EXAME_MEDICO ADD COLUMN IF NOT EXISTS exmCodEmpresa VARCHAR(80);
ALTER TABLE EXAME_MEDICO ADD COLUMN IF NOT EXISTS exmCodExameMedico VARCHAR(80);
ALTER TABLE EXAME_MEDICO ADD COLUMN IF NOT EXISTS exmDenominacao VARCHAR(150);
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empCodEmpresa VARCHAR(80);
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empCodExameMedico VARCHAR(80);
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empCodLotacao VARCHAR(80);
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empCodPessoa INT;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empDataExame DATETIME;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empNroFilial INT;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empNroMatrExterno VARCHAR(80);
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empNroRegistro VARCHAR(80);
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empObservacao TEXT;
ALTER TABLE EXAME_MEDICO_PESSOA ADD COLUMN IF NOT EXISTS empParecer TEXT;
ALTER TABLE FILIAL ADD COLUMN IF NOT EXISTS filCodEmpresa VARCHAR(80);
ALTER TABLE FILIAL ADD COLUMN IF NOT EXISTS filHabilitado INT;
ALTER TABLE FILIAL ADD COLUMN IF NOT EXISTS filNomeFilial VARCHAR(150);
ALTER TABLE FILIAL ADD COLUMN IF NOT EXISTS filNroFilial INT;
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlCodEmpresa VARCHAR(80);
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlCodGratificacao VARCHAR(80);
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlCodTabela VARCHAR(80);
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlDataVigencia DATETIME;
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlDenominacao VARCHAR(150);
ALTER TABLE GRATIF_VALOR ADD COLUMN IF NOT EXISTS gvlValorGratificacao DECIMAL(18,4);
ALTER TABLE GRAUINST ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE GRAUINST ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE HIST_LOTACAO_COMPL ADD COLUMN IF NOT EXISTS hlcCodLotacao VARCHAR(80);
ALTER TABLE HIST_LOTACAO_COMPL ADD COLUMN IF NOT EXISTS hlcCodPessoa INT;
ALTER TABLE HIST_LOTACAO_COMPL ADD COLUMN IF NOT EXISTS hlcDataEntrada DATETIME;
ALTER TABLE HIST_LOTACAO_COMPL ADD COLUMN IF NOT EXISTS hlcObservacao01 TEXT;
ALTER TABLE LOTACAO ADD COLUMN IF NOT EXISTS lotCodEmpresa VARCHAR(80);
ALTER TABLE LOTACAO ADD COLUMN IF NOT EXISTS lotCodlotacao VARCHAR(80);
ALTER TABLE LOTACAO ADD COLUMN IF NOT EXISTS lotDenominacao VARCHAR(150);
ALTER TABLE LOTACAO ADD COLUMN IF NOT EXISTS lotHabilitado INT;
ALTER TABLE LOTACAO ADD COLUMN IF NOT EXISTS lotTipoLotacao INT;
ALTER TABLE MAOOBRA ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE MAOOBRA ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteCandidato INT;
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteCodAgrupMatr VARCHAR(80);
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteCodEmpresa VARCHAR(80);
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteCodPessoa INT;
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteNomeExtenso VARCHAR(150);
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteNroFilial INT;
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteNroFilialChave INT;
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteNroMatrExterno INT;
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteReserva VARCHAR(80);
ALTER TABLE MATRICULA_EXTERNA ADD COLUMN IF NOT EXISTS mteUltSituacao VARCHAR(80);
ALTER TABLE MOTCONTR ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE MOTCONTR ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE NACIONAL ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE NACIONAL ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE PARAMETRO_INSTALACAO ADD COLUMN IF NOT EXISTS parInsConteudoParam TEXT;
ALTER TABLE PARAMETRO_INSTALACAO ADD COLUMN IF NOT EXISTS parInsNomeParametro VARCHAR(150);
ALTER TABLE PARAMETRO_INSTALACAO ADD COLUMN IF NOT EXISTS parInsNroSequencial INT;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCMCategoria VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCMDtEmissao VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCMEspecie VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCMEstado VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCMNumero INT;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCMTpDispensa VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCNHCategoria VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCNHDtVencimento DATETIME;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCNHNumero VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCPFNumeroDigito VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCTPSDtEmissao VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCTPSEstado VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCTPSNumero VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCTPSSerie VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCasadoBras VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiCodPessoa INT;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDIDtEmissao VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDIEstado VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDINumero VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDIOrgaoEmissor VARCHAR(150);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDataNascim DATETIME;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDataUltimaDoacao DATETIME;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDecreto VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDeficFisico VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDoador VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiDtChegada DATETIME;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiEstadoCivil VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiEstadoNascim DATETIME;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiEstrangCartNro INT;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiEstrangRENro INT;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiFisAltura DECIMAL(18,4);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiFisCorCabelo VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiFisCorOlhos VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiFisPeso DECIMAL(18,4);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiFumante VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiGrauInstrucao VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiLocalNascim DATETIME;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiManequim VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiNacionalMae VARCHAR(150);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiNacionalPai VARCHAR(150);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiNacionalidade VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiNaturalizado VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiNomeMae VARCHAR(150);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiNomePai VARCHAR(150);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiNroCamisa INT;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiNroRegProfis INT;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiNumeroCalcado INT;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiPISCodBanco VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiPISDescrBanco VARCHAR(150);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiPISDtCadastram VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiPISNumeroDigito VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiProfisNomeConselho VARCHAR(150);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiProfisRegiaoConselho VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiProfisSiglaConselho VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiProfissao VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiProfissaoMae VARCHAR(150);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiProfissaoPai VARCHAR(150);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiSexo VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiTEDtEmissao VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiTEEstado VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiTENumero INT;
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiTESecao VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiTEZona VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiTipoDeficiencia VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiTpFtrSangue VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiTpVisto VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiVenctoCTPS VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiVenctoDI VARCHAR(80);
ALTER TABLE PESSOA_FISICA ADD COLUMN IF NOT EXISTS pfiVenctoVisto VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffAvisoIndenizado VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCAGEDCausaResc VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCAGEDTpAdmissao VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCausaResc VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCodCargo VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCodCargoSindic VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCodClasse VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCodHorario VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCodMotivoSaida VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCodPessoa INT;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCodSindicato VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffCodTabSalarial VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffDataInicioATS DATETIME;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffDiasVlTransp INT;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffDtAvisoPrevio DATETIME;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffDtRescisao DATETIME;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffDtVigTabSal DATETIME;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffESMatrESocial INT;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffESMatrESocialTx VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffFGTSCausaResc VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffFGTSCodBanco VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffFGTSContaDigito VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffFGTSContaVinc VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffFGTSDtOpcao VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffFGTSTpAdmissao VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffIdDirigSindic VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffIdIntegrCipa VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffMultiContrato VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffNivelSalarial INT;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffNroChapeira INT;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffNroMltContr INT;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffNroPontosBeneficio DECIMAL(18,4);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffNroRegistro VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffPerAquisitivo VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffPerAquisitivoLP DATETIME;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRAISCausaResc VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRAISComissao VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRAISMes13Sal VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRAISMesAdt13Sal VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRAISNroMeses INT;
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRAISPartcipa VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRAISTpAdmissao VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRAISTpSalario DECIMAL(18,4);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRAISTpVinculo VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffRacaCor VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffTipoBeneficiario VARCHAR(80);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffValorSalario DECIMAL(18,4);
ALTER TABLE PESSOA_FIS_FUNC ADD COLUMN IF NOT EXISTS pffVlrSalDissidio DECIMAL(18,4);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCategTrab VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuClasseContrib VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCodBancoPgto VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCodGRPS VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCodLotacao VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCodMaoObra VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCodPessoa INT;
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCodPessoaSuperv INT;
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCodPessoaSupervAux INT;
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCodRecebimento VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuCodTime VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuDtInicioContrato DATETIME;
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuDtTerminoContrato DATETIME;
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuMotivoContrato VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuNroDigCCorrente INT;
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuObservacao TEXT;
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuOcorrencia VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuRequisVaga VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuTipoContrato VARCHAR(80);
ALTER TABLE PESSOA_FUNC ADD COLUMN IF NOT EXISTS pfuTipoSalario VARCHAR(80);
ALTER TABLE PESSOA_JURIDICA ADD COLUMN IF NOT EXISTS pjuCodPessoa INT;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesAcessaPortal VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesCandidato INT;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesCodPessoa INT;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesConfidencial VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEmail VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndBairro VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndCEP VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndCidade VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndComplem VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndEstado VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndNumero INT;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesEndRua VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesFax VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesLocalizacao VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesMatrExterna INT;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesNomeExtenso VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesNomeReduzido VARCHAR(150);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesNroFilial INT;
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesRamal VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesReserva VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesTelCelular VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesTelComercial VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesTelefone VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesTipoPessoa VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesUserId VARCHAR(80);
ALTER TABLE PESSOA_PESS ADD COLUMN IF NOT EXISTS pesUserPwd VARCHAR(80);
ALTER TABLE RACACOR ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE RACACOR ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldCodDetal VARCHAR(80);
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldCodIdent VARCHAR(80);
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldCodPerfil VARCHAR(80);
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldDenominacao VARCHAR(150);
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldIdDono VARCHAR(80);
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldNivelAcesso INT;
ALTER TABLE RELDOC_DETAL ADD COLUMN IF NOT EXISTS rldNroModulo INT;
ALTER TABLE RES_CARGO_SELECAO_WEB ADD COLUMN IF NOT EXISTS cswCodCargo VARCHAR(80);
ALTER TABLE RES_CARGO_SELECAO_WEB ADD COLUMN IF NOT EXISTS cswCodEmpresa VARCHAR(80);
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsCodGrupo VARCHAR(80);
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsCodQuestao TEXT;
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsTexto TEXT;
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsTexto1 TEXT;
ALTER TABLE RES_ENTRDESL_QUESTAO ADD COLUMN IF NOT EXISTS eqsTipoQuestao TEXT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodEmpresa VARCHAR(80);
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodLotacao VARCHAR(80);
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodPessoa INT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodQuestao TEXT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCodRelatorio VARCHAR(80);
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiCompetencia VARCHAR(80);
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiFreqResposta TEXT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroColunaResp INT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroEstacao INT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroFilial INT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroOrdem INT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiNroQuestao INT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiPercentual DECIMAL(18,4);
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta1 TEXT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta2 TEXT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta3 TEXT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta4 TEXT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta5 TEXT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTextoResposta6 TEXT;
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTipo VARCHAR(80);
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTipoQuebraLotacao VARCHAR(80);
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTipoQuebraRelatorio VARCHAR(80);
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTituloColuna VARCHAR(150);
ALTER TABLE RES_ENTRDESL_TABIMP ADD COLUMN IF NOT EXISTS etiTotalRespostas INT;
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS CodHorario VARCHAR(80);
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS DiaSemana VARCHAR(80);
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HoraInicioTurno1 VARCHAR(80);
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HoraFimTurno1 VARCHAR(80);
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HoraInicioTurno2 VARCHAR(80);
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HoraFimTurno2 VARCHAR(80);
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS Descanso VARCHAR(80);
ALTER TABLE RGL_HORARIO_DIA ADD COLUMN IF NOT EXISTS HorasDia DECIMAL(18,4);
ALTER TABLE RGL_TABELA_SALARIAL ADD COLUMN IF NOT EXISTS CodGrupo VARCHAR(80);
ALTER TABLE RGL_TABELA_SALARIAL ADD COLUMN IF NOT EXISTS CodTabela VARCHAR(80);
ALTER TABLE RGL_TABELA_SALARIAL ADD COLUMN IF NOT EXISTS DataVigencia DATETIME;
ALTER TABLE RGL_TABELA_SALARIAL_NIVEL ADD COLUMN IF NOT EXISTS CodClasse VARCHAR(80);
ALTER TABLE RGL_TABELA_SALARIAL_NIVEL ADD COLUMN IF NOT EXISTS CodGrupo VARCHAR(80);
ALTER TABLE RGL_TABELA_SALARIAL_NIVEL ADD COLUMN IF NOT EXISTS CodTabela VARCHAR(80);
ALTER TABLE RGL_TABELA_SALARIAL_NIVEL ADD COLUMN IF NOT EXISTS Nivel INT;
ALTER TABLE RGL_TABELA_SALARIAL_NIVEL ADD COLUMN IF NOT EXISTS Valor DECIMAL(18,4);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodExameMedico VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodExameMedicoCompl VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodFuncao VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodGrupoRisco VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodPessoa INT;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS CodRisco VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DataExame DATETIME;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DataExameCompl DATETIME;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DenomExame VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DenomFuncao VARCHAR(150);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS DenomRisco VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS NroReg INT;
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS Tipo1 VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS Tipo2 VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS Tipo3 VARCHAR(80);
ALTER TABLE SAU_ASO ADD COLUMN IF NOT EXISTS TipoReg VARCHAR(80);
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS AcompanhaASO INT;
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS CodGrupoRisco VARCHAR(80);
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS CodLotacao VARCHAR(80);
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS CodRisco VARCHAR(80);
ALTER TABLE SAU_MAPA_RISCO ADD COLUMN IF NOT EXISTS NroFilial INT;
ALTER TABLE SAU_RISCO ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE SAU_RISCO ADD COLUMN IF NOT EXISTS CodGrupoRisco VARCHAR(80);
ALTER TABLE SAU_RISCO ADD COLUMN IF NOT EXISTS CodRisco VARCHAR(80);
ALTER TABLE SAU_RISCO ADD COLUMN IF NOT EXISTS Denominacao VARCHAR(150);
ALTER TABLE SELECAO_RESCISAO ADD COLUMN IF NOT EXISTS rscCodPessoa INT;
ALTER TABLE SELECAO_RESCISAO ADD COLUMN IF NOT EXISTS rscCompetRescisao VARCHAR(80);
ALTER TABLE SELECAO_RESCISAO ADD COLUMN IF NOT EXISTS rscDataRescisao DATETIME;
ALTER TABLE SELECAO_RESCISAO ADD COLUMN IF NOT EXISTS rscIdSelecao TEXT;
ALTER TABLE SIS_PERFIL_FILIAL ADD COLUMN IF NOT EXISTS CodEmpresa VARCHAR(80);
ALTER TABLE SIS_PERFIL_FILIAL ADD COLUMN IF NOT EXISTS CodPerfil VARCHAR(80);
ALTER TABLE SIS_PERFIL_FILIAL ADD COLUMN IF NOT EXISTS NroFilial INT;
ALTER TABLE SIS_PERFIL_RECURSO ADD COLUMN IF NOT EXISTS CodPerfil VARCHAR(80);
ALTER TABLE SIS_PERFIL_RECURSO ADD COLUMN IF NOT EXISTS Privilegio VARCHAR(80);
ALTER TABLE SIS_USUARIO ADD COLUMN IF NOT EXISTS Codigo VARCHAR(80);
ALTER TABLE SIS_USUARIO ADD COLUMN IF NOT EXISTS Nome VARCHAR(150);
ALTER TABLE SIS_USUARIO_PERFIL ADD COLUMN IF NOT EXISTS CodPerfil VARCHAR(80);
ALTER TABLE SIS_USUARIO_PERFIL ADD COLUMN IF NOT EXISTS CodUsuario VARCHAR(80);
ALTER TABLE TIPBENEF ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE TIPBENEF ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE TIPCONTR ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE TIPCONTR ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE TIPOSAL ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE TIPOSAL ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpDescTpDepend VARCHAR(80);
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpIRRFLimiteIdade VARCHAR(80);
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpSFLimiteIdade VARCHAR(80);
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpTipoDepend VARCHAR(80);
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpValidoIRRF VARCHAR(80);
ALTER TABLE TIPO_DEPEND ADD COLUMN IF NOT EXISTS tdpValidoSF VARCHAR(80);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppCodAgrupMatr VARCHAR(80);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppCodEspAgrupMatr VARCHAR(80);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppCodTipoPessoa VARCHAR(80);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppDVAtivo VARCHAR(80);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppDenominacao VARCHAR(150);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppPesFisCadastro VARCHAR(80);
ALTER TABLE TIPO_PESSOA ADD COLUMN IF NOT EXISTS tppPesFisJur VARCHAR(80);
ALTER TABLE TPADCAGE ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE TPADCAGE ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE TPADFGTS ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE TPADFGTS ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE TPADRAIS ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE TPADRAIS ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE TPDEFIC ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE TPDEFIC ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE TPSLRAIS ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE TPSLRAIS ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
ALTER TABLE TRN_CURSO ADD COLUMN IF NOT EXISTS crsCategoria VARCHAR(80);
ALTER TABLE TRN_CURSO ADD COLUMN IF NOT EXISTS crsCodCurso VARCHAR(80);
ALTER TABLE TRN_CURSO ADD COLUMN IF NOT EXISTS crsCodEmpresa VARCHAR(80);
ALTER TABLE TRN_CURSO ADD COLUMN IF NOT EXISTS crsExigido INT;
ALTER TABLE TRN_CURSO ADD COLUMN IF NOT EXISTS crsTituloCurso VARCHAR(150);
ALTER TABLE TRN_CURSO ADD COLUMN IF NOT EXISTS crsTreinamento VARCHAR(80);
ALTER TABLE VINCRAIS ADD COLUMN IF NOT EXISTS cadCodDetAssunto VARCHAR(20);
ALTER TABLE VINCRAIS ADD COLUMN IF NOT EXISTS cadDenominacao VARCHAR(150);
