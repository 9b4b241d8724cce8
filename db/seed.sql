-- ZenbeTra seed (MariaDB): the least data to sign in, pick the company and use each screen.
-- Sign-in: ADMIN / admin123 (every right) or RECRUT / recrut123 (rows of the core stand-ins below).
-- Company 001 "ZenbeTra Demonstração Ltda" with branch 1 "Matriz"; a few rows of each code table.
-- Loaded by db/load.sh after db/schema.sql.

-- rows the stand-ins and screens need
INSERT INTO CONTROLE_GLOBAL (ctlUltColab) SELECT 0 FROM DUAL WHERE NOT EXISTS (SELECT * FROM CONTROLE_GLOBAL);
-- rows the stand-ins and screens need
INSERT IGNORE INTO SIS_OPCAO_MODULO (NroModulo, NroOpcao, Valor) VALUES (4, 0, '0'), (4, 1, '1'), (4, 6, '0'), (4, 7, '0'), (4, 9, '0'), (4, 13, '30');
-- rows the stand-ins and screens need
UPDATE SIS_OPCAO_MODULO SET Descricao = 'Aprovação de admissão (1 = sim)' WHERE NroModulo = 4 AND NroOpcao = 0;
-- rows the stand-ins and screens need
UPDATE SIS_OPCAO_MODULO SET Descricao = 'Lotes de informação de admissão (1 = sim)' WHERE NroModulo = 4 AND NroOpcao = 1;
-- rows the stand-ins and screens need
UPDATE SIS_OPCAO_MODULO SET Descricao = 'Movimentação do quadro de vagas (1 = sim)' WHERE NroModulo = 4 AND NroOpcao = 6;
-- rows the stand-ins and screens need
UPDATE SIS_OPCAO_MODULO SET Descricao = 'Requisição de pessoal obrigatória (1 = sim)' WHERE NroModulo = 4 AND NroOpcao = 7;
-- rows the stand-ins and screens need
UPDATE SIS_OPCAO_MODULO SET Descricao = 'Vinculação de documentos com o colaborador' WHERE NroModulo = 4 AND NroOpcao = 9;
-- rows the stand-ins and screens need
UPDATE SIS_OPCAO_MODULO SET Descricao = 'Dias para o término do processo seletivo' WHERE NroModulo = 4 AND NroOpcao = 13;
-- rows the stand-ins and screens need
INSERT IGNORE INTO LOTACAO (lotCodEmpresa, lotCodLotacao, lotDenominacao, lotHabilitado, lotTipoLotacao) VALUES ('001', '01', 'Administração', 0, 0), ('001', '02', 'Produção', 0, 0);
-- rows the stand-ins and screens need
INSERT IGNORE INTO TIPCONTR (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Prazo indeterminado'), ('2', 'Prazo determinado');
-- rows the stand-ins and screens need
INSERT IGNORE INTO MAOOBRA (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Direta'), ('2', 'Indireta');
-- rows the stand-ins and screens need
INSERT IGNORE INTO MOTCONTR (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Vaga nova'), ('2', 'Substituição');
-- rows the stand-ins and screens need
INSERT IGNORE INTO TIPOSAL (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Mensalista'), ('2', 'Horista');
-- rows the stand-ins and screens need
INSERT IGNORE INTO CODRECEB (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Crédito em conta');
-- rows the stand-ins and screens need
INSERT IGNORE INTO ESTCIVIL (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Solteiro(a)'), ('2', 'Casado(a)');
-- rows the stand-ins and screens need
INSERT IGNORE INTO GRAUINST (cadCodDetAssunto, cadDenominacao) VALUES ('7', 'Ensino médio completo'), ('9', 'Superior completo');
-- rows the stand-ins and screens need
INSERT IGNORE INTO NACIONAL (cadCodDetAssunto, cadDenominacao) VALUES ('10', 'Brasileira');
-- rows the stand-ins and screens need
INSERT IGNORE INTO CAD_GRUPO_FATOR (CodGrupoFator, DenominacaoGrupo) VALUES ('G1', 'Competências gerais');
-- rows the stand-ins and screens need
INSERT IGNORE INTO CAD_FATOR (CodGrupoFator, CodFator, DenominacaoFator) VALUES ('G1', 'F1', 'Comunicação');
-- rows the stand-ins and screens need
INSERT IGNORE INTO CAD_FATOR_GRAU (CodGrupoFator, CodFator, CodGrau, Descricao, NroPontos) VALUES ('G1', 'F1', '1', 'Básico', 10), ('G1', 'F1', '2', 'Avançado', 20);
-- rows the stand-ins and screens need
INSERT IGNORE INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (1, 'Candidato de Exemplo', '', 1, 1, 1);
-- rows the stand-ins and screens need
INSERT IGNORE INTO PESSOA_FISICA (pfiCodPessoa, pfiSexo) VALUES (1, '1');
-- rows the stand-ins and screens need
INSERT IGNORE INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao)
 VALUES ('001', 0, '', 1, 1, 1, 'Candidato de Exemplo', 1, '1');
-- rows the stand-ins and screens need
UPDATE CONTROLE_GLOBAL SET ctlUltColab = 1 WHERE ctlUltColab < 1;
-- rows the stand-ins and screens need
INSERT IGNORE INTO SIS_USUARIO (Codigo, Nome, Senha, Nivel, NomeNivel, PrivilegioNivel) VALUES
 ('ADMIN', 'Administrador', '240BE518FABD2724DDB6F04EEB1DA5967448D7E831C08C8FA822809F74C720A9', 0, 'Administrador', '11111'),
 ('RECRUT', 'Recrutador', 'D66455DE5D54B0FCD361FCF5AB9BA009C1ED816DB4A8582B57F45D3972DA825A', 1, 'Usuário', '11111');
-- rows the stand-ins and screens need
INSERT IGNORE INTO SIS_USUARIO_PERFIL (CodUsuario, CodPerfil) VALUES ('ADMIN', 'ADMIN'), ('RECRUT', 'RECRUT');
-- rows the stand-ins and screens need
INSERT IGNORE INTO SIS_PERFIL_RECURSO (CodPerfil, NroModulo, CodRecurso, Privilegio, CustomID) VALUES
 ('RECRUT', 4, 'RELAT', '00000', ''),
 ('RECRUT', 4, 'ENTRDESLIG', '00000', ''),
 ('RECRUT', 4, 'CANDIDATO', '11101', ''),
 ('RECRUT', 4, 'PROCSEL', '11111', '');
-- rows the stand-ins and screens need
INSERT IGNORE INTO SIS_RESTRICAO_EMPRESA (CodEmpresa, TipoRestricao) VALUES ('001', 0);
-- rows the stand-ins and screens need
INSERT IGNORE INTO EMPRESA (empCodEmpresa, empRazaoSocial) VALUES ('001', 'ZenbeTra Demonstração Ltda');
-- rows the stand-ins and screens need
INSERT IGNORE INTO FILIAL (filCodEmpresa, filNroFilial, filNomeFilial, filHabilitado) VALUES ('001', 1, 'Matriz', 0);
-- rows the stand-ins and screens need
INSERT IGNORE INTO SIS_OPCAO_MODULO (NroModulo, NroOpcao, Valor) VALUES
 (4, 0, '0'), (4, 1, '1'), (4, 6, '0'), (4, 7, '0'), (4, 9, '0'), (4, 13, '30'),
 (9, 1, '6'), (9, 2, '0'), (9, 3, '0'), (9, 4, '0'), (9, 26, '0'), (6, 13, '0');
-- rows the stand-ins and screens need
INSERT IGNORE INTO PARAMETRO_INSTALACAO (parInsNroSequencial, parInsNomeParametro, parInsConteudoParam) VALUES
 (1, 'NumMatr', '0'), (2, 'ControleMatricula', '1'), (3, 'MatriculaPorAgrupamento', '0'),
 (4, 'CodCargoNumerico', '0'), (5, 'CodHorarioNumerico', '0'), (6, 'CodProcSeletivoNumerico', '0'),
 (7, 'LotacaoNroQuebras', '3'), (8, 'LotacaoPosicoes1', '2'), (9, 'LotacaoPosicoes2', '4'), (10, 'LotacaoPosicoes3', '6');
-- rows the stand-ins and screens need
INSERT IGNORE INTO SIS_MASCARA_EDICAO (Tipo, Codigo, Mascara, Formato) VALUES
 (3, 'global', '#########-#', '@@@@@@@@@-@'), (4, 'global', '##.###.###/####-##', '@@.@@@.@@@/@@@@-@@'),
 (5, 'global', '##.###.#####/##', '@@.@@@.@@@@@/@@'), (6, 'global', '###.###.###-##', '@@@.@@@.@@@-@@'),
 (7, 'global', '###.###.###.###', '@@@.@@@.@@@.@@@'), (8, 'global', '###########', '@@@@@@@@@@@'),
 (9, 'global', '##.##.##', '@@.@@.@@'), (11, 'global', '####-##', '@@@@-@@'), (20, 'global', '#######', '@@@@@@@'),
 (13, 'global', '###############', '@@@@@@@@@@@@@@@'), (14, 'global', '###.#####.##-#', '@@@.@@@@@.@@-@'),
 (15, 'global', '###########', '@@@@@@@@@@@'), (19, 'global', '###############', '@@@@@@@@@@@@@@@');
-- rows the stand-ins and screens need
INSERT IGNORE INTO SIS_MENSAGEM (NroMensagem, Texto) VALUES
 (1, 'Há alterações não salvas. Deseja salvá-las antes de sair?'),
 (12, 'Confirma a exclusão do registro?'),
 (13, 'Campo de preenchimento obrigatório.'),
 (15, 'Registro já cadastrado: código ou matrícula em uso.'),
 (22, 'Data inválida.'),
 (24, 'Código não informado.'),
 (28, 'Máscara de conta corrente não cadastrada.'),
 (33, 'Máscara de edição não cadastrada.'),
 (34, 'Máscara de edição não cadastrada.'),
 (149, 'Nenhum registro encontrado.'),
 (202, 'Conclua ou cancele a edição em andamento.'),
 (238, 'A data final deve ser igual ou posterior à inicial.'),
 (275, 'CPF com dígito verificador inválido.'),
 (277, 'PIS com dígito verificador inválido.'),
 (289, 'Selecione uma pessoa antes desta operação.'),
 (447, 'Cadastro de candidatos indisponível: controle de matrícula em andamento.'),
 (816, 'Selecione ao menos uma empresa.'),
 (1002, 'Conexão com o banco de dados não aberta.'),
 (1019, 'Erro na tradução do comando SQL.'),
 (1020, 'Tipo de banco de dados não informado.'),
 (1021, 'Registro já existe.');
-- rows the stand-ins and screens need
INSERT IGNORE INTO TIPO_DEPEND (tdpTipoDepend, tdpDescTpDepend, tdpValidoIRRF, tdpIRRFLimiteIdade, tdpValidoSF, tdpSFLimiteIdade) VALUES
  ('01', 'Filho(a)', 1, 21, 1, 14), ('02', 'Conjuge', 1, 0, 0, 0), ('99', 'Dependente Transitorio', 0, 0, 0, 0);

-- ---- the program's own code tables and registers ----
-- person types (tppCodTipoPessoa as the screens quote it)
INSERT IGNORE INTO TIPO_PESSOA (tppCodTipoPessoa, tppDenominacao, tppCodEspAgrupMatr, tppPesFisJur, tppPesFisCadastro) VALUES
 ('1', 'Empregado', '', 1, 1), ('2', 'Estagiário', '', 1, 1), ('3', 'Prestador de serviço', '', 2, 1);
-- cargos, horários (with their days) and other registers of company 001
INSERT IGNORE INTO CES_CARGO (CodEmpresa, CodCargo, Denominacao, Habilitado, IdSecretaria) VALUES
 ('001', '1', 'Analista de Recursos Humanos', 0, 0), ('001', '2', 'Assistente Administrativo', 0, 1),
 ('001', '3', 'Operador de Produção', 0, 0);
INSERT IGNORE INTO RGL_GRUPO_HORARIO (CodEmpresa, CodGrupo, Descricao) VALUES ('001', '1', 'Administrativo');
INSERT IGNORE INTO RGL_HORARIO (CodEmpresa, CodGrupo, CodHorario, Descricao, Habilitado, CHMensal, CHSemanal) VALUES
 ('001', '1', '1', 'Comercial 08:00 às 17:00', 0, 220, 44), ('001', '1', '2', 'Turno 06:00 às 14:20', 0, 220, 44);
INSERT IGNORE INTO RGL_HORARIO_DIA (CodEmpresa, CodHorario, DiaSemana, HoraInicioTurno1, HoraFimTurno1, HoraInicioTurno2, HoraFimTurno2, Descanso, HorasDia) VALUES
 ('001', '1', '2', '0800', '1200', '1300', '1700', 0, 8.8), ('001', '1', '3', '0800', '1200', '1300', '1700', 0, 8.8),
 ('001', '1', '4', '0800', '1200', '1300', '1700', 0, 8.8), ('001', '1', '5', '0800', '1200', '1300', '1700', 0, 8.8),
 ('001', '1', '6', '0800', '1200', '1300', '1700', 0, 8.8);
INSERT IGNORE INTO SINDICATO (sinCodSindicato, sinNomeSindicato, sinHabilitado) VALUES
 ('1', 'Sindicato dos Empregados no Comércio', 0), ('2', 'Sindicato dos Metalúrgicos', 0);
INSERT IGNORE INTO BANCO_AGENCIA (bcoCodBancoAgencia, bcoCodBanco, bcoNomeBanco, bcoNomeAgencia, bcoNroAgenciaDigito, bcoTipoBancoAgencia, bcoHabilitado) VALUES
 ('0010001', '001', 'Banco do Brasil', 'Centro', '0001-9', '1', 0), ('2370002', '237', 'Bradesco', 'Paulista', '0002-8', '1', 0);
INSERT IGNORE INTO CENTRO_CUSTO (ccuCodEmpresa, ccuCodCentroCusto, ccuDenominacao) VALUES
 ('001', '100', 'Administração'), ('001', '200', 'Produção');
INSERT IGNORE INTO GPRS (grpCodEmpresa, grpCodGRPS, grpDenominacao, grpHabilitado) VALUES ('001', '2100', 'Empresas em geral', 0);
INSERT IGNORE INTO PROJETO_TIME (CodTime, Denominacao, Habilitado) VALUES ('1', 'Time de implantação', 0);
INSERT IGNORE INTO CAD_BRANCH (brhCodBranch, brhDescricao, brhHabilitado) VALUES ('1', 'Ramo principal', 0);
INSERT IGNORE INTO TIPO_MOVIMENTACAO (tpmCodTipMovim, tpmDenominacao) VALUES ('1', 'Admissão'), ('2', 'Transferência');
INSERT IGNORE INTO BENEFICIO (bnfCodEmpresa, bnfCodBeneficio, bnfDenominacao) VALUES ('001', '001', 'Assistência médica');
INSERT IGNORE INTO BNF_BENEFICIO_PLANO (bnpCodEmpresa, bnpCodBeneficio, bnpCodPlano, bnpDenominacao) VALUES ('001', '001', '1', 'Plano básico');
INSERT IGNORE INTO PRESTADOR_BENEFICIO (prsCodEmpresa, prsCodPrestador, prsRazaoSocial, prsClinica, prsHabilitado) VALUES
 ('001', '1', 'Clínica Saúde Ocupacional', 1, 0);
INSERT IGNORE INTO ALJ_CAD_ALOJAMENTO (alcCodEmpresa, alcCodAlojamento, alcRazaoSocial) VALUES ('001', '1', 'Alojamento Central');
INSERT IGNORE INTO ESO_INST_ENSINO (eieCodInstEnsino, eieNomeInstEnsino) VALUES ('1', 'Escola Técnica Estadual');
INSERT IGNORE INTO ESO_AGENTE_INTEGRACAO (eaiCodAgenteIntegr, eaiNomeAgenteIntegr) VALUES ('1', 'Centro de Integração Empresa-Escola');
INSERT IGNORE INTO TRN_CURSO (crsCodEmpresa, crsCodCurso, crsTituloCurso, crsCategoria, crsExigido, crsTreinamento) VALUES
 ('001', '1', 'Integração de novos empregados', '1', 1, '1');
INSERT IGNORE INTO TRN_CONCEITO (conCodConceito, conDenominacao) VALUES ('1', 'Ótimo'), ('2', 'Bom'), ('3', 'Regular');
INSERT IGNORE INTO RES_QUESTAO_GRUPO (egrCodGrupo, egrDenominacao) VALUES ('1', 'Motivos do desligamento');
INSERT IGNORE INTO RES_ENTRDESL_TPQUESTAO (etqTipoQuestao, etqDenominacao, etqNroColunas, etqTipoResposta) VALUES
 (1, 'Resposta livre', 1, 1), (2, 'Escala de 1 a 5', 5, 2);
INSERT IGNORE INTO CAD_MUNICIPIO (Estado, Denominacao, CodMunIBGE) VALUES
 ('SP', 'São Paulo', '3550308'), ('SP', 'Campinas', '3509502'), ('RJ', 'Rio de Janeiro', '3304557'), ('MG', 'Belo Horizonte', '3106200');
INSERT IGNORE INTO CAD_END_LOCALIDADE (UFE_SG, LOC_NO, MUN_NU, LOC_IN_TIPO_LOC) VALUES
 ('SP', 'São Paulo', '3550308', 'M'), ('RJ', 'Rio de Janeiro', '3304557', 'M');
-- one selection process of company 001 for the candidate screens
INSERT IGNORE INTO RES_PROC_SELETIVO (pslCodEmpresa, pslCodProcSeletivo, pslDenominacao, pslDataInicio, pslDataLimite, pslStatus, pslNroFilial,
 pslCodLotacao, pslCodCargo, pslCodHorario, pslTipoProcSeletivo, pslTotalVagas, pslVagasAdmitidas, pslCandProcesso, pslQtdeDisponivel, pslCandPreAdm,
 pslVagasDispCPreAdm, pslTipoSalario, pslSalario, pslDiasLimite, pslPeriodo, pslCodRequisitante, pslNomeCliente)
 VALUES ('001', '1', 'Seleção de analistas', '2026-01-05', '2026-12-31', 0, 1, '01', '1', '1', 0, 2, 0, 0, 2, 0, 2, '1', 4500, 30, 0, 0, '');
-- code tables of the pick lists and CR_fGetDescrCarac: cadCodDetAssunto / cadDenominacao
INSERT IGNORE INTO TIPBENEF (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Titular'), ('2', 'Dependente');
INSERT IGNORE INTO ESTADO (cadCodDetAssunto, cadDenominacao) VALUES ('SP', 'São Paulo'), ('RJ', 'Rio de Janeiro'), ('MG', 'Minas Gerais');
INSERT IGNORE INTO RACACOR (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Branca'), ('2', 'Preta'), ('3', 'Parda');
INSERT IGNORE INTO VINCRAIS (cadCodDetAssunto, cadDenominacao) VALUES ('10', 'CLT urbano indeterminado'), ('60', 'CLT urbano determinado');
INSERT IGNORE INTO TPSLRAIS (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO TPADRAIS (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO TPADFGTS (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO TPADCAGE (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO TABOCOR (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO HSTSALAR (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Admissão'), ('2', 'Promoção');
INSERT IGNORE INTO CATEGTRA (cadCodDetAssunto, cadDenominacao) VALUES ('101', 'Empregado geral'), ('103', 'Aprendiz');
INSERT IGNORE INTO SUBCONTR (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO TPLOGRAD (cadCodDetAssunto, cadDenominacao) VALUES ('R', 'Rua'), ('AV', 'Avenida');
INSERT IGNORE INTO TPDEFIC (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Física'), ('2', 'Auditiva'), ('3', 'Visual');
INSERT IGNORE INTO TABOCESO (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO RACAURES (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO NIVELCUR (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Básico'), ('2', 'Avançado');
INSERT IGNORE INTO MOTVOSAI (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO FGCAURES (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO ESPECIAL (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CAUSARES (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CATTRAES (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CAGEDRES (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO AREA (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Administrativa'), ('2', 'Industrial');
INSERT IGNORE INTO TPMOTMOV (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO TPDPESOC (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO TPDOCUM (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Portaria'), ('2', 'Ofício');
INSERT IGNORE INTO TPCTRPRZ (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO TPCONHEN (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO TIPVACIN (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Antitetânica'), ('2', 'Hepatite B');
INSERT IGNORE INTO TIPOALOJ (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Coletivo'), ('2', 'Individual');
INSERT IGNORE INTO TBPAISES (cadCodDetAssunto, cadDenominacao) VALUES ('105', 'Brasil'), ('063', 'Argentina');
INSERT IGNORE INTO MOVREMAG (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO MOVRAIS (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO MOVCAGED (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO FONTEREC (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Indicação'), ('2', 'Anúncio'), ('3', 'Site da empresa');
INSERT IGNORE INTO FASESSEL (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Triagem'), ('2', 'Entrevista'), ('3', 'Exame médico');
INSERT IGNORE INTO ESTAGAT (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CPMLTRAB (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CPMDEPTO (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CPMCLDP2 (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CPMCLDP1 (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CPMCLCRG (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CARGOSIN (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO SITUACAO (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Ativo'), ('2', 'Afastado'), ('3', 'Desligado');
INSERT IGNORE INTO PARECMED (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Apto'), ('2', 'Inapto');
INSERT IGNORE INTO TPAPRDEF (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
INSERT IGNORE INTO CST_DISCIPLINA (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Segurança do trabalho'), ('2', 'Qualidade');
INSERT IGNORE INTO CARGO (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'Opção 1'), ('2', 'Opção 2');
-- messages of the Entrevista de Desligamento screens
INSERT IGNORE INTO SIS_MENSAGEM (NroMensagem, Texto) VALUES
 (14, 'Nome ou denominação não informado.'),
 (130, 'Competência não informada ou inválida.'),
 (264, 'Tipo de pessoa não informado.'),
 (466, 'Matrícula inválida.'),
 (493, 'Nenhuma ficha preenchida para o período e a seleção informados.');
-- processos e lotes: a bonus table of company 001 with its values and rubrics (f77GratifPessoa, sGratPess)
INSERT INTO GRATIFICACAO (gtfCodEmpresa, gtfCodTabela, gtfDataVigencia, gtfDenominacao) VALUES ('001', 'T01', '2026-01-01', 'Gratificações de produção');
INSERT INTO GRATIF_VALOR (gvlCodEmpresa, gvlCodTabela, gvlDataVigencia, gvlCodGratificacao, gvlDenominacao, gvlValorGratificacao) VALUES
 ('001', 'T01', '2026-01-01', 'G01', 'Gratificação de função', 300), ('001', 'T01', '2026-01-01', 'G02', 'Prêmio de assiduidade', 80);
INSERT INTO RUBRICA (rubCodEmpresa, rubCodigoRubrica, rubDenominacao, rubHabilitada, rubTipo) VALUES
 ('001', '101', 'Gratificação de função', 0, 'P'), ('001', '102', 'Prêmio de assiduidade', 0, 'P');
-- processos e lotes: a user field of person type 1 (f77EdCadCmpoUsuario, sEdCadCmpus)
INSERT IGNORE INTO ESTRUT_CAMPO_USUARIO (ecuUsuNroSeql, ecuUsuNomeCampo, ecuUsuTamanhoCampo, ecuUsuTipoCampo, ecuUsuDecimais) VALUES (10, 'Número do calçado', 2, 2, 0);
INSERT IGNORE INTO CAMPO_USUARIO_TIPOPESSOA (cmpUsuNroSeql, cmpUsuTipoPessoa) VALUES (10, '1');
-- messages of processos, lotes e requisições
INSERT IGNORE INTO SIS_MENSAGEM (NroMensagem, Texto) VALUES
 (309, 'Requisição vinculada a um processo seletivo: não pode ser excluída.'),
 (346, 'Informe o código do sindicato antes de escolher o cargo.'),
 (475, 'Benefício não informado.'),
 (476, 'Plano do benefício não informado.'),
 (540, 'Nenhuma faixa de valor cadastrada para o plano e o tipo de beneficiário.');
-- seleção: attributes of a selection of candidates (Identificação), each naming the table and column it reads
INSERT INTO TRN_ATRIBUTO (atrCodAtributo, atrDenominacao, atrTipoAtributo, atrTamanho, atrDecimais, atrTabelaOrigem, atrChave, atrNomeInterno, atrPickList) VALUES
 (1, 'Nome', 0, 60, 0, 'PESSOA_PESS', 'pesCodPessoa', 'pesNomeExtenso', 0),
 (2, 'Sexo', 0, 1, 0, 'PESSOA_FISICA', 'pfiCodPessoa', 'pfiSexo', 0),
 (5, 'Data de nascimento', 2, 10, 0, 'PESSOA_FISICA', 'pfiCodPessoa', 'pfiDataNascim', 0),
 (6, 'Grau de instrução', 0, 2, 0, 'PESSOA_FISICA', 'pfiCodPessoa', 'pfiGrauInstrucao', 5);
-- messages of seleção and relatórios
INSERT IGNORE INTO SIS_MENSAGEM (NroMensagem, Texto) VALUES
 (32, 'Máscara de edição do CPF não cadastrada.'),
 (45, 'Registro não encontrado.'),
 (128, 'Matrícula não encontrada.'),
 (152, 'Descrição não informada.'),
 (168, 'Valor numérico inválido.'),
 (190, 'Nenhum item selecionado.'),
 (216, 'Erro na impressão do relatório (erro 20506).'),
 (217, 'O relatório não pôde ser impresso, nem depois de limpas as fórmulas (erro 20510).'),
 (218, 'Nome do arquivo do relatório não informado ou inválido (erro 20504).'),
 (219, 'Erro em fórmula do relatório (erro 20515).'),
 (394, 'Nenhum documento selecionado para impressão.'),
 (426, 'Atributo não informado.'),
 (435, 'Código da identificação não informado.'),
 (438, 'Atributos: toda condição, menos a última, deve ter ligação (E/OU).'),
 (439, 'Atributos: a última condição não pode ter ligação (E/OU).'),
 (440, 'Fatores: toda condição, menos a última, deve ter ligação (E/OU).'),
 (441, 'Fatores: a última condição não pode ter ligação (E/OU).'),
 (442, 'Parênteses não conferem: um parêntese é fechado sem ter sido aberto ou fica aberto.'),
 (453, 'Atributos: a ligação OU só é aceita dentro de parênteses.'),
 (472, 'Erro na impressão do relatório (erro 20507).');
-- messages of Cadastros > Candidatos
INSERT IGNORE INTO SIS_MENSAGEM (NroMensagem, Texto) VALUES
 (30, 'Máscara de edição do CGC não cadastrada.'),
 (31, 'Máscara de edição do CEI não cadastrada.'),
 (134, 'Filial não informada.'),
 (272, 'Selecione apenas um cadastro.'),
 (276, 'CPF não informado ou com dígito verificador inválido. Continua assim mesmo?'),
 (278, 'PIS com dígito verificador inválido. Continua assim mesmo?'),
 (600, 'O tipo de pessoa não corresponde à natureza (física/jurídica) ou ao tipo de cadastro da pessoa.'),
 (686, 'A matrícula já existe para outro tipo de pessoa no mesmo agrupamento de matrícula.'),
 (687, 'Há uma janela aberta a partir deste cadastro com alterações não salvas: conclua-a antes de sair.'),
 (733, 'Confirma a admissão do candidato de inscrição %1 com a matrícula %2?'),
 (748, 'Este candidato já está reservado em outra aprovação de admissão. Deseja abandonar a exibição?'),
 (968, 'Parâmetro global 1001 (lista de empresas para a consulta da lista negra) não informado.');
-- Admissão Coletiva: medical exam codes (the opinions are PARECMED above) and a document category with its document
INSERT IGNORE INTO EXAME_MEDICO (exmCodEmpresa, exmCodExameMedico, exmDenominacao) VALUES ('001', 'CLI', 'Exame Clínico'), ('001', 'ACV', 'Acuidade Visual');
INSERT INTO RELDOC_HEADER (rlhCodident, rlhDenominacao) VALUES ('CTR', 'Contratação');
INSERT INTO RELDOC_DETAL (rldCodIdent, rldCodDetal, rldDenominacao, rldNomeArquivo, rldNroModulo, rldNivelAcesso, rldIdDono, rldCodPerfil) VALUES ('CTR', 1, 'Contrato de Trabalho', 'CONTRATO.RPT', 4, 0, 0, '');
-- messages of Admissão Coletiva
INSERT IGNORE INTO SIS_MENSAGEM (NroMensagem, Texto) VALUES
 (118, 'Data da vacina inválida.'),
 (124, 'Informe o tipo da vacina e um número de dose maior que zero.'),
 (193, 'Feche as telas de cadastro abertas antes de continuar.'),
 (283, 'A suspensão e o reinício do salário-família não podem ser no mesmo mês.'),
 (313, 'A matrícula deve ser informada.'),
 (349, 'Valor numérico inválido.'),
 (423, 'Registro não encontrado para alteração.'),
 (429, 'Informe o nome, ou parte dele, a pesquisar.'),
 (457, 'A matrícula não está na lista carregada. Carregar a lista a partir dela?'),
 (517, 'Informe a identificação do usuário.'),
 (518, 'Informe a senha do usuário.'),
 (520, 'A senha deve ter no mínimo 6 caracteres.'),
 (606, 'Não há níveis de lotação cadastrados.');
-- documents of a person (Cadastros > Candidatos > Documentos): one group, one document type kept in a folder, the viewers
INSERT IGNORE INTO DOCUMENTO_GRUPO (CodGrupo, Denominacao) VALUES ('01', 'Identificação');
INSERT INTO DOCUMENTO_DETALHE (CodDocumento, CodGrupo, CodIdentificacao, Denominacao, Localizacao) VALUES ('RG', '01', 'RG', 'Carteira de identidade', '/tmp/zenbetra/documentos/');
INSERT INTO DOCUMENTO_PARAMETROS (TipoArquivo, programaVisualizador) VALUES ('pdf', 'xdg-open'), ('jpg', 'xdg-open');
-- messages of the dependents, photos and documents of a person (Cadastros > Candidatos)
INSERT IGNORE INTO SIS_MENSAGEM (NroMensagem, Texto) VALUES
 (21, 'Mês da competência inválido: informe de 01 a 12.'),
 (754, 'Máscara de edição do Registro de Identidade Civil (RIC) não cadastrada.'),
 (1005, 'Cadastro de fotos sem conexão com o banco de dados.'),
 (1013, 'Erro na tradução do comando SQL da seleção.'),
 (1034, 'Nenhuma pessoa informada para a foto.'),
 (1036, 'Diretório temporário não informado.');
