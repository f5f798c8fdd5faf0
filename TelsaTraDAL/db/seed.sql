-- Seed of a new installation (loaded by setup.sh once, when the databases are created): school 1 with
-- its name, NIF and configuration, one active school year, the enrolment situations the code names
-- (SituacaoMatricula.Ativo = 1 …), and the database version of school 1 (VersaoWeb.Versao, set to the
-- program's version number as Utils.ConstroiVersaoDoPrograma writes it, so Application_Start starts no update).
USE Recorrente;
INSERT IGNORE INTO EscolasMISI (Pk_EscolaMISI, Cod_Escola, Nome) VALUES (1, '400001', 'Escola Secundária de Exemplo');
INSERT IGNORE INTO D_Escola (Pk_Escola, Nif, NomeImpressao, Fk_EscolaMISI, EscolaPrivada, CodigoEscola, Morada, Email)
  VALUES (1, '500000000', 'Escola Secundária de Exemplo', 1, 0, '400001', 'Rua da Escola, 1', 'escola@example.org');
INSERT IGNORE INTO Configuracao (Pk_Configuracao, Fk_Escola, Smtp, PortaSMTP, SMTPEnableSSL, SMTPUseDefaultCredentials,
  NumeroMaximoDiasParaFazerSumario, ProfessorPodeApagarFaltas, ProfessorPodeApagarSumario, UsarGamaIPs, UsaProgramaSIGE2, UsaProgramaSIGE3, WebServiceSIGE3)
  VALUES (1, 1, '127.0.0.1', '2525', 0, 0, 30, 1, 1, 0, 0, 1, 'http://127.0.0.1:8036/SIGE3WebService.asmx');
INSERT IGNORE INTO AnoLectivo (Pk_AnoLectivo, Fk_Escola, Ano, AnoLectivo, Activo, PeriodoActivo, P1DataInicio, P1DataFim, P2DataInicio, P2DataFim, P3DataInicio, P3DataFim)
  VALUES (1, 1, 2026, '2026/2027', 1, 1, '2026-09-14', '2026-12-18', '2027-01-04', '2027-03-26', '2027-04-12', '2027-06-30');
INSERT IGNORE INTO SituacaoMatricula (Pk_SituacaoMatricula, Abreviatura, Descricao) VALUES
  (1, 'A', 'Ativo'), (2, 'S', 'Suspenso'), (3, 'AN', 'Anulada'), (4, 'P', 'Provisória'), (5, 'AC', 'Aguarda Confirmação'), (6, 'NPE', 'Não Prosseguimento de Estudos');
INSERT IGNORE INTO VersaoWeb (Pk_VersaoWeb, Fk_Escola, Versao, DataActualizacao) VALUES (1, 1, 0, NOW());
