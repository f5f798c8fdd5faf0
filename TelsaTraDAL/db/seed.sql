-- Seed of a new installation (loaded by setup.sh once, when the databases are created): school 1 with
-- its name, NIF and configuration, one active school year and its periods, the enrolment situations the code
-- names, the school years of a class, the official course catalogue, the MISI look-ups, and the database version of school 1 (VersaoWeb.Versao, set to the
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
-- The periods of the active school year (AnoLectivoService's default grid, 1-12).
INSERT IGNORE INTO AnoLectivoTempoLectivo (Pk_AnoLectivoTempoLectivo, Fk_AnoLectivo, Tempo, HoraInicio, HoraTermo) VALUES
  (1, 1, 1, '08:20', '09:05'), (2, 1, 2, '09:05', '09:50'), (3, 1, 3, '10:10', '10:55'), (4, 1, 4, '10:55', '11:40'),
  (5, 1, 5, '11:50', '12:35'), (6, 1, 6, '12:35', '13:20'), (7, 1, 7, '13:25', '14:10'), (8, 1, 8, '14:10', '14:55'),
  (9, 1, 9, '15:05', '15:55'), (10, 1, 10, '15:50', '16:35'), (11, 1, 11, '16:50', '17:35'), (12, 1, 12, '17:35', '18:20');
-- The situations of an enrolment line by the numbers the code gives them (Enumerados.SituacaoLinhaMatricula,
-- JMatriculaNew, R38.GetRegime: 6 P / 7 NP, JAlteraModulo: 8 A / 9 E, JAnularMatricula: 3, 6, 7, 10, 11).
INSERT INTO SituacaoMatricula (Pk_SituacaoMatricula, Abreviatura, Descricao) VALUES
  (1, 'A', 'Ativo'), (2, 'AM', 'Anulada'), (3, 'TR', 'Transferida'), (4, 'EF', 'Excluído por faltas'), (5, 'NF', 'Não frequentou'),
  (6, 'P', 'Presencial'), (7, 'NP', 'Não Presencial'), (8, 'AP', 'Autoproposto'), (9, 'E', 'Equivalência'),
  (10, 'MT', 'Matrícula transferida'), (11, 'AN', 'Anulação a pedido do aluno')
  ON DUPLICATE KEY UPDATE Abreviatura = VALUES(Abreviatura), Descricao = VALUES(Descricao);
-- The school years of a class: JAddTurma saves 14, 15, 16 (10º, 11º, 12º); R13 and the class lists also read 10-12;
-- the designation is the year's number (ProfessorService reads it with CInt).
INSERT IGNORE INTO D_NomeAnoEscolar (Pk_NomeAnoEscolar, Designacao) VALUES
  (10, '10'), (11, '11'), (12, '12'), (14, '10'), (15, '11'), (16, '12');
INSERT IGNORE INTO Ident.D_NomeAnoEscolar (Pk_NomeAnoEscolar, Designacao, FK_NivelEnsino) VALUES
  (10, '10', 5), (11, '11', 5), (12, '12', 5), (14, '10', 5), (15, '11', 5), (16, '12', 5);
-- The vaccine types, in Ident (their one home: the vaccine dialog's list and the student's vaccines read them there);
-- Obrigatoria is the "Obrigatória" column of the student's vaccines.
INSERT IGNORE INTO Ident.D_TipoVacina (Pk_TipoVacina, Vacina, Obrigatoria) VALUES
  (1, 'Tétano e difteria (Td)', 1), (2, 'Sarampo, parotidite epidémica e rubéola (VASPR)', 0), (3, 'Hepatite B (VHB)', 0);

-- The official course catalogue (CursoOficial = 1) that Cursos › "+" copies (CursoServiceNew.CriaCurso) and the
-- non-attendance configuration takes disciplines and export codes from (CriaCursoNP): courses, their disciplines
-- (matrices, training component), three years of distribution each (weekly loads in minutes) and the modules 1-9 of every matrix.
INSERT IGNORE INTO ComponenteFormacao (Pk_ComponenteFormacao, Designacao) VALUES (1, 'Formação Geral'), (2, 'Formação Específica');
INSERT IGNORE INTO C_ModuloCurricular (Pk_ModuloCurricular, Codigo, Designacao, Numero) VALUES
  (1, 'M1', 'Módulo 1', 1), (2, 'M2', 'Módulo 2', 2), (3, 'M3', 'Módulo 3', 3), (4, 'M4', 'Módulo 4', 4), (5, 'M5', 'Módulo 5', 5),
  (6, 'M6', 'Módulo 6', 6), (7, 'M7', 'Módulo 7', 7), (8, 'M8', 'Módulo 8', 8), (9, 'M9', 'Módulo 9', 9);
INSERT IGNORE INTO C_Curso (Pk_Curso, Abreviatura, AnoInicial, Cod_Me, CodigoInterno, CursoOficial, DataPortaria, Duracao, FamiliaProfissional,
  Fk_AreaFormacao, Fk_AreaFormacaoMisi, Fk_Escola, Fk_NivelEnsino, Fk_SistemaEnsino, Fk_TipoAvaliacao, Fk_TipologiaCurso, Nome, Portaria, SaidaProfissional) VALUES
  (1, 'CT', 2012, '6101', '1', 1, '2012-07-05', 3, '', 0, 22, 1, 5, 0, 3, 0, 'Ciências e Tecnologias', '242/2012', ''),
  (2, 'LH', 2012, '6104', '20', 1, '2012-07-05', 3, '', 0, 22, 1, 5, 0, 3, 0, 'Línguas e Humanidades', '242/2012', ''),
  (3, 'NP', 2012, '6199', 'NP', 1, '2012-07-05', 3, '', 0, 22, 1, 5, 0, 3, 0, 'Ensino Recorrente Não Presencial', '242/2012', '');
INSERT IGNORE INTO C_Disciplina (Pk_Disciplina, Cod_Misi, NomeExtenso, ParametroDisciplinaMISI, PodeMexerCodMISI, Sigla) VALUES
  (1, '101', 'Português', '', 0, 'PORT'), (2, '102', 'Inglês', '', 0, 'ING'), (3, '103', 'Filosofia', '', 0, 'FIL'),
  (4, '104', 'Matemática A', '', 0, 'MATA'), (5, '105', 'Física e Química A', '', 0, 'FQA'), (6, '106', 'Biologia e Geologia', '', 0, 'BG'),
  (7, '107', 'História A', '', 0, 'HISTA'), (8, '108', 'Geografia A', '', 0, 'GEOA');
INSERT IGNORE INTO C_MatrizCurricular (Pk_MatrizCurricular, Ativo, CargaHorariaTotal, Fk_ComponenteFormacao, Fk_Curso, Fk_Disciplina,
  Fk_GrupoOpcaoDisciplinar, Fk_TipoAvaliacao, MatrizOficial, Ordem, TemAvaliacaoExterna) VALUES
  (1, 1, 9, 1, 1, 1, 0, 3, 1, 1, 1), (2, 1, 9, 1, 1, 2, 0, 3, 1, 2, 0), (3, 1, 6, 1, 1, 3, 0, 3, 1, 3, 0),
  (4, 1, 12, 2, 1, 4, 0, 3, 1, 4, 1), (5, 1, 9, 2, 1, 5, 0, 3, 1, 5, 1), (6, 1, 9, 2, 1, 6, 0, 3, 1, 6, 1),
  (7, 1, 9, 1, 2, 1, 0, 3, 1, 1, 1), (8, 1, 9, 1, 2, 2, 0, 3, 1, 2, 0), (9, 1, 6, 1, 2, 3, 0, 3, 1, 3, 0),
  (10, 1, 12, 2, 2, 7, 0, 3, 1, 4, 1), (11, 1, 9, 2, 2, 8, 0, 3, 1, 5, 1),
  (12, 1, 3, 1, 3, 1, 0, 3, 1, 1, 1), (13, 1, 3, 1, 3, 2, 0, 3, 1, 2, 0), (14, 1, 3, 2, 3, 4, 0, 3, 1, 3, 1);
INSERT INTO C_DistribuicaoCurricular (Ano, CargaHorariaMaxima, Fk_Escola, Fk_MatrizCurricular, Ordem)
  SELECT a.n, m.CargaHorariaTotal DIV 3 * 90, 1, m.Pk_MatrizCurricular, a.n FROM C_MatrizCurricular m
  CROSS JOIN (SELECT 1 n UNION SELECT 2 UNION SELECT 3) a WHERE m.Pk_MatrizCurricular <= 14 ORDER BY m.Pk_MatrizCurricular, a.n;
INSERT INTO ModuloDisciplina (Fk_MatrizCurricular, Fk_ModuloCurricular)
  SELECT m.Pk_MatrizCurricular, c.Pk_ModuloCurricular FROM C_MatrizCurricular m CROSS JOIN C_ModuloCurricular c
  WHERE m.Pk_MatrizCurricular <= 14 ORDER BY m.Pk_MatrizCurricular, c.Pk_ModuloCurricular;

-- The MISI look-ups the identification, guardian and school screens fill their combos from (a few rows each;
-- a municipality's code starts with its district's, a parish's with its municipality's; district, municipality and
-- parish keys are their codes, as the guardian screen selects them by code; kinship 9, education 13, profession 9998 and
-- job situation 8 are the codes the program gives a student who is his own guardian), in Misi and, where
-- the program's own SQL reads them there, in Recorrente.
USE Misi;
INSERT IGNORE INTO Distritos_Misi (Pk_Distritos_Misi, CodDist, Distrito) VALUES (11, '11', 'Lisboa'), (13, '13', 'Porto'), (6, '06', 'Coimbra');
INSERT IGNORE INTO Concelhos_Misi (Pk_ConcelhosMISI, CodConc, Concelho) VALUES (1106, '1106', 'Lisboa'), (1312, '1312', 'Porto'), (603, '0603', 'Coimbra');
INSERT IGNORE INTO Freguesias_Misi (Pk_FreguesiasMISI, CodFreg, Freguesia) VALUES
  (110601, '110601', 'Arroios'), (110602, '110602', 'Avenidas Novas'), (131201, '131201', 'Bonfim'), (60301, '060301', 'Sé Nova');
INSERT IGNORE INTO Nacionalidade_Misi (Pk_Nacionalidade_Misi, Nacionalidade, Sigla) VALUES (1, 'Portuguesa', 'PT'), (2, 'Brasileira', 'BR'), (3, 'Espanhola', 'ES');
INSERT IGNORE INTO Parentesco_Misi (Pk_Parentesco_Misi, Parentesco) VALUES (1, 'Pai'), (2, 'Mãe'), (3, 'Irmão/Irmã'), (4, 'Avô/Avó'), (5, 'Outro'), (9, 'Próprio');
INSERT IGNORE INTO FormacaoAcademica_Misi (Pk_FormacaoAcademica_Misi, CodFormacao, FormacaoAcademica) VALUES
  (1, '1', '1.º ciclo do ensino básico'), (2, '2', '2.º ciclo do ensino básico'), (3, '3', '3.º ciclo do ensino básico'),
  (4, '4', 'Ensino secundário'), (5, '5', 'Licenciatura'), (13, '13', 'Sem informação');
INSERT IGNORE INTO ClasseProfissaoMISI (Pk_ClasseProfissaoMISI, Classe_Profissao) VALUES
  (1, 'Especialistas das atividades intelectuais e científicas'), (2, 'Pessoal administrativo'), (3, 'Trabalhadores dos serviços pessoais e vendedores');
INSERT IGNORE INTO Profissao_Misi (Pk_ProfissaoMISI, Classe_Id, CodProf, Profissao) VALUES
  (1, 1, '2341', 'Professor do ensino básico'), (2, 2, '4110', 'Empregado de escritório'), (3, 3, '5223', 'Vendedor em loja'), (9998, NULL, '9998', 'Sem informação');
INSERT IGNORE INTO ProfissoesExemplosMISI (Pk_ProfissoesExemplosMISI, Fk_ProfissaoMISI, Profissao) VALUES
  (1, 1, 'Professor primário'), (2, 2, 'Escriturário'), (3, 3, 'Caixeiro');
INSERT IGNORE INTO SituacaoEmprego_Misi (Pk_SituacaoEmprego_Misi, CodSitEmp, SituacaoEmp, SituacaoEmprego) VALUES
  (1, '1', 'Empregado por conta de outrem', 'Empregado por conta de outrem'), (2, '2', 'Empregado por conta própria', 'Empregado por conta própria'),
  (3, '3', 'Desempregado', 'Desempregado'), (4, '4', 'Estudante', 'Estudante'), (5, '5', 'Reformado', 'Reformado'), (8, '8', 'Sem informação', 'Sem informação');
INSERT IGNORE INTO SistemaSaude (Pk_SistemaSaude, Nome, SistemaSaude) VALUES (1, 'Serviço Nacional de Saúde', 'Serviço Nacional de Saúde'), (2, 'ADSE', 'ADSE');
INSERT IGNORE INTO NivelEnsino (Pk_NivelEnsino, Designacao) VALUES
  (1, 'Pré-escolar'), (2, '1.º ciclo'), (3, '2.º ciclo'), (4, '3.º ciclo'), (5, 'Ensino secundário');
INSERT IGNORE INTO T_Codigos_Postais (Id, CP3, Codigo, Localidade) VALUES
  (1, '001', '1000', 'Lisboa'), (2, '050', '1050', 'Lisboa'), (3, '101', '4000', 'Porto'), (4, '001', '3000', 'Coimbra');
USE Recorrente;
INSERT IGNORE INTO D_ProfissaoMISI (Pk_ProfissaoMISI, Classe_Id, CodProf, Profissao) SELECT Pk_ProfissaoMISI, Classe_Id, CodProf, Profissao FROM Misi.Profissao_Misi;
INSERT IGNORE INTO ClasseProfissaoMISI (Pk_ClasseProfissaoMISI, Classe_Profissao) SELECT Pk_ClasseProfissaoMISI, Classe_Profissao FROM Misi.ClasseProfissaoMISI;
INSERT IGNORE INTO ProfissoesExemplosMISI (Pk_ProfissoesExemplosMISI, Fk_ProfissaoMISI, Profissao) SELECT Pk_ProfissoesExemplosMISI, Fk_ProfissaoMISI, Profissao FROM Misi.ProfissoesExemplosMISI;
INSERT IGNORE INTO TipoContratoMEMISI (Pk_TipoContratoMEMISI, CodME, Designacao, Descricao) VALUES
  (1, '1', 'Contrato de trabalho em funções públicas', 'Contrato de trabalho em funções públicas'),
  (2, '2', 'Contrato a termo resolutivo', 'Contrato a termo resolutivo'), (3, '3', 'Prestação de serviços', 'Prestação de serviços'),
  (6, '6', 'Não existe', 'Não existe');
INSERT IGNORE INTO TipologiaEscolaMISI (Pk_TipologiaEscolaMISI, CodigoMISI, Designacao, Tipologia) VALUES
  (1, 'ES', 'Escola Secundária', 'Escola Secundária'), (2, 'EB', 'Escola Básica', 'Escola Básica');
USE Ident;
INSERT IGNORE INTO D_FreguesiasMISI (Pk_FreguesiasMISI, CodFreg, Freguesia) SELECT Pk_FreguesiasMISI, CodFreg, Freguesia FROM Misi.Freguesias_Misi;
USE Recorrente;
INSERT IGNORE INTO VersaoWeb (Pk_VersaoWeb, Fk_Escola, Versao, DataActualizacao) VALUES (1, 1, 0, NOW());
