-- MariaDB schema of the Recorrente database: one table per ActiveRecord class that names it (TelsaTraDAL.DAL /
-- GalmelioDal), columns from the classes, plus the tables the program's own SQL names. Loaded by setup.sh.
-- Tables whose SQL name carries a prefix (M_Turma, C_Curso …) also get a view with the plain name, for SQL
-- that names them without it.


CREATE TABLE IF NOT EXISTS [ActasDireccaoCurso] (
  [Pk_ActaDireccaoCurso] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Acta] LONGTEXT NULL,
  [ActaBloqueada] TINYINT(1) NULL,
  [Data] DATETIME NULL,
  [Fk_Curso] INT NULL,
  [Fk_Presidente] INT NULL,
  [Fk_Secretario] INT NULL,
  [Hora] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [ActasDireccaoCursoOrdemTrabalhos] (
  [Pk_ActaDireccaoCursoOrdemTrabalhos] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_ActaDireccaoCurso] INT NULL,
  [OrdemTrabalhos] TEXT NULL
);

CREATE TABLE IF NOT EXISTS [ActasDireccaoCursoOutrosElementos] (
  [Pk_ActaDireccaoCursoOutrosElementos] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Disciplina] VARCHAR(255) NULL,
  [Fk_ActaDireccaoCurso] INT NULL,
  [Professor] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Alineas] (
  [Pk_Alineas] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Descricao] TEXT NULL,
  [Sigla] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [AnoLectivo] (
  [Pk_AnoLectivo] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Activo] TINYINT(1) NULL,
  [Ano] INT NULL,
  [AnoLectivo] VARCHAR(255) NULL,
  [Fk_Escola] INT NULL,
  [P1DataFim] DATETIME NULL,
  [P1DataInicio] DATETIME NULL,
  [P2DataFim] DATETIME NULL,
  [P2DataInicio] DATETIME NULL,
  [P3DataFim] DATETIME NULL,
  [P3DataInicio] DATETIME NULL,
  [PeriodoActivo] INT NULL
);

CREATE TABLE IF NOT EXISTS [AnoLectivoTempoLectivo] (
  [Pk_AnoLectivoTempoLectivo] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_AnoLectivo] INT NULL,
  [Tempo] INT NULL,
  [HoraInicio] VARCHAR(255) NULL,
  [HoraTermo] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [C_Curso] (
  [Pk_Curso] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Abreviatura] VARCHAR(255) NULL,
  [AnoInicial] INT NULL,
  [Cod_Me] VARCHAR(255) NULL,
  [CodigoInterno] VARCHAR(255) NULL,
  [CursoOficial] TINYINT(1) NULL,
  [DataPortaria] DATETIME NULL,
  [Duracao] INT NULL,
  [FamiliaProfissional] VARCHAR(255) NULL,
  [Fk_AreaFormacao] INT NULL,
  [Fk_AreaFormacaoMisi] INT NULL,
  [Fk_Escola] INT NULL,
  [Fk_NivelEnsino] INT NULL,
  [Fk_SistemaEnsino] INT NULL,
  [Fk_TipoAvaliacao] INT NULL,
  [Fk_TipologiaCurso] INT NULL,
  [Nome] VARCHAR(255) NULL,
  [Portaria] VARCHAR(255) NULL,
  [SaidaProfissional] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [C_Disciplina] (
  [Pk_Disciplina] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Cod_Misi] VARCHAR(255) NULL,
  [NomeExtenso] VARCHAR(255) NULL,
  [ParametroDisciplinaMISI] VARCHAR(255) NULL,
  [PodeMexerCodMISI] TINYINT(1) NULL,
  [Sigla] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [C_DistribuicaoCurricular] (
  [Pk_DistribuicaoCurricular] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Ano] INT NULL,
  [CargaHorariaMaxima] INT NULL,
  [Fk_Escola] INT NULL,
  [Fk_MatrizCurricular] INT NULL,
  [Ordem] INT NULL
);

CREATE TABLE IF NOT EXISTS [C_MatrizCurricular] (
  [Pk_MatrizCurricular] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Ativo] TINYINT(1) NOT NULL DEFAULT 1,
  [CargaHorariaTotal] INT NULL,
  [Fk_ComponenteFormacao] INT NULL,
  [Fk_Curso] INT NULL,
  [Fk_Disciplina] INT NULL,
  [Fk_GrupoOpcaoDisciplinar] INT NULL,
  [Fk_TipoAvaliacao] INT NULL,
  [MatrizOficial] TINYINT(1) NULL,
  [Ordem] INT NULL,
  [TemAvaliacaoExterna] TINYINT(1) NULL
);

CREATE TABLE IF NOT EXISTS [C_ModuloCurricular] (
  [Pk_ModuloCurricular] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Codigo] VARCHAR(255) NULL,
  [Designacao] VARCHAR(255) NULL,
  [Numero] INT NULL
);

CREATE TABLE IF NOT EXISTS [Cae] (
  [Pk_Cae] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Descricao] TEXT NULL,
  [Fk_Dre] INT NULL
);

CREATE TABLE IF NOT EXISTS [ClasseProfissaoMISI] (
  [Pk_ClasseProfissaoMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Classe_Profissao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [ComponenteFormacao] (
  [Pk_ComponenteFormacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Designacao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Configuracao] (
  [Pk_Configuracao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DocenteLancaNotasExames] TINYINT(1) NULL,
  [EnderecoHTTP] VARCHAR(255) NULL,
  [Fk_Escola] INT NULL,
  [LancamentoAvaliacoesNegativas] TINYINT(1) NULL,
  [LoginSMTP] VARCHAR(255) NULL,
  [MostraLicencaNosRelatorios] TINYINT(1) NULL,
  [NumeroMaximoDiasParaFazerSumario] INT NULL,
  [NumeroNaPautaProcesso] INT NULL,
  [OrdemNaturalModulos] TINYINT(1) NULL,
  [OrdemPautasAlfabetica] TINYINT(1) NULL,
  [OrdemTurmaPeloNumeroMatricula] TINYINT(1) NULL,
  [PasswSMTP] VARCHAR(255) NULL,
  [PortaSMTP] VARCHAR(255) NULL,
  [ProfessorPodeApagarFaltas] TINYINT(1) NULL,
  [ProfessorPodeApagarSumario] TINYINT(1) NULL,
  [SMTPEnableSSL] TINYINT(1) NULL,
  [SMTPUseDefaultCredentials] TINYINT(1) NULL,
  [Smtp] VARCHAR(255) NULL,
  [SumariosObrigatoriosFaltas] TINYINT(1) NULL,
  [SumariosPeloHorario] TINYINT(1) NULL,
  [SumariosPorHoraInicioFim] TINYINT(1) NULL,
  [TotalFaltasPorAnoLectivo] INT NULL,
  [UsaProgramaGestRec] TINYINT(1) NULL,
  [UsaProgramaGestRecP] TINYINT(1) NULL,
  [UsaProgramaSIGE2] TINYINT(1) NULL,
  [UsaProgramaSIGE3] TINYINT(1) NULL,
  [UsaProgramaWinga] TINYINT(1) NULL,
  [UsarGamaIPs] TINYINT(1) NULL,
  [WebServiceSIGE3] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [ControloAcesso] (
  [Pk_ControloAcesso] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DataEntrada] DATETIME NULL,
  [DataSaida] DATETIME NULL,
  [EnderecoIP] VARCHAR(255) NULL,
  [Fk_Utilizador] INT NULL,
  [TipoUtilizador] VARCHAR(100) NULL
);

CREATE TABLE IF NOT EXISTS [D_EncarregadoEducacao] (
  [Pk_EncarregadoEducacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DataNascimento] DATETIME NULL,
  [DocIdent] VARCHAR(255) NULL,
  [Email] VARCHAR(255) NULL,
  [EmailInstitucional] VARCHAR(255) NULL,
  [Fax] VARCHAR(255) NULL,
  [Fk_CodigoPostal] INT NULL,
  [Fk_Concelho] INT NULL,
  [Fk_Distrito] INT NULL,
  [Fk_FormacaoProfissional] INT NULL,
  [Fk_Freguesia] INT NULL,
  [Fk_Nacionalidade] INT NULL,
  [Fk_Naturalidade] INT NULL,
  [Fk_Profissao] INT NULL,
  [Fk_SituacaoEmprego] INT NULL,
  [IdTipoDoc] INT NULL,
  [Nif] VARCHAR(255) NULL,
  [Nome] VARCHAR(255) NULL,
  [Residencia] VARCHAR(255) NULL,
  [Sexo] VARCHAR(255) NULL,
  [Telefone] VARCHAR(255) NULL,
  [Telemovel] VARCHAR(255) NULL,
  [Tipo] INT NULL
);

CREATE TABLE IF NOT EXISTS [D_Escola] (
  [Pk_Escola] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodCliente] VARCHAR(255) NULL,
  [CodigoEscola] VARCHAR(255) NULL,
  [DataPortaria] DATETIME NULL,
  [Email] VARCHAR(255) NULL,
  [EscolaPrivada] TINYINT(1) NULL,
  [Fax] VARCHAR(255) NULL,
  [Fk_Cae] INT NULL,
  [Fk_CodigoPostal] INT NULL,
  [Fk_Concelho] INT NULL,
  [Fk_Distrito] INT NULL,
  [Fk_Dre] INT NULL,
  [Fk_EscolaMISI] INT NULL,
  [Fk_Freguesia] INT NULL,
  [Fk_OrgaoGestao] INT NULL,
  [Fk_ServicosAdm] INT NULL,
  [ImprimeFreguesiaNosMapas] TINYINT(1) NULL,
  [InicioActividade] DATETIME NULL,
  [Morada] VARCHAR(255) NULL,
  [Nib] VARCHAR(255) NULL,
  [Nif] VARCHAR(255) NULL,
  [Niss] VARCHAR(255) NULL,
  [NomeImpressao] VARCHAR(255) NULL,
  [NomeOrgaoGestao] VARCHAR(255) NULL,
  [NomeServicosAdm] VARCHAR(255) NULL,
  [NumAlvara] INT NULL,
  [NumCGA] INT NULL,
  [ObsPortaria] VARCHAR(255) NULL,
  [PortariaEscola] VARCHAR(255) NULL,
  [SexoOrgaoGestao] VARCHAR(255) NULL,
  [SexoServicosAdm] VARCHAR(255) NULL,
  [Telefone] VARCHAR(255) NULL,
  [Telemovel] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [D_NomeAnoEscolar] (
  [Pk_NomeAnoEscolar] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Designacao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [D_ProfissaoMISI] (
  [Pk_ProfissaoMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Classe_Id] INT NULL,
  [CodProf] VARCHAR(255) NULL,
  [Profissao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [DisciplinasMISI] (
  [Pk_DisciplinasMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodDisc] VARCHAR(255) NULL,
  [Disciplina] VARCHAR(255) NULL,
  [Sec_Profissional] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Dre] (
  [Pk_Dre] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Descricao] TEXT NULL
);

CREATE TABLE IF NOT EXISTS [EpocaRecuperacao] (
  [Pk_EpocaRecuperacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Activo] TINYINT(1) NULL,
  [Ano] INT NULL,
  [AnoLectivo] VARCHAR(20) NULL,
  [Bloqueado] TINYINT(1) NULL,
  [Fk_Escola] INT NULL,
  [NomeEpoca] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [EquipaPedagogicaActas] (
  [Pk_EquipaPedagogicaActas] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Acta] LONGTEXT NULL,
  [ActaBloqueada] TINYINT(1) NULL,
  [Data] DATETIME NULL,
  [Fk_Presidente] INT NULL,
  [Fk_Secretario] INT NULL,
  [Fk_Turma] INT NULL,
  [Hora] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [EquipaPedagogicaActasOrdemTrabalhos] (
  [Pk_EquipaPedagogicaActasOrdemTrabalhos] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_EquipaPedagogicaActas] INT NULL,
  [OrdemTrabalhos] TEXT NULL
);

CREATE TABLE IF NOT EXISTS [EquipaPedagogicaActasOutrosElementos] (
  [Pk_EquipaPedagogicaActasOutrosElementos] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Disciplina] VARCHAR(255) NULL,
  [Fk_EquipaPedagogicaActas] INT NULL,
  [Professor] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [EquivEscalaoSIGE3] (
  [Pk_EquivEscalaoSIGE3] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [AnoLectivo] INT NULL,
  [EscalaoNormalSIGE3_Recorrente] VARCHAR(255) NULL,
  [Fk_Escola] INT NULL,
  [IDEscalaoNormalSIGE3_Recorrente] INT NULL
);

CREATE TABLE IF NOT EXISTS [EquivEscalaoSIGE3Escaloes] (
  [Pk_EquivEscalaoSIGE3Escaloes] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [EscalaoInovar] VARCHAR(255) NULL,
  [EscalaoSIGE3] VARCHAR(255) NULL,
  [Fk_EquivEscalaoSIGE3] INT NULL,
  [IDEscalaoSIGE3] INT NULL
);

CREATE TABLE IF NOT EXISTS [EscolasMISI] (
  [Pk_EscolaMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Cod_Escola] VARCHAR(255) NULL,
  [Nome] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [EscolasPrivadoMISI] (
  [Pk_EscolasPrivadoMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Codigo] VARCHAR(255) NULL,
  [Designacao] VARCHAR(255) NULL,
  [Dre] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [EstatutoAlunoMedidasCorrectivas] (
  [Pk_EstatutoAlunoMedidasCorrectivas] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Avaliacao] VARCHAR(255) NULL,
  [Data] DATETIME NULL,
  [FaltasInJustificadasRecupera] VARCHAR(255) NULL,
  [FaltasJustificadasRecupera] VARCHAR(255) NULL,
  [Fk_Matricula] INT NULL,
  [Fk_MatrizCurricular] INT NULL,
  [Modalidade] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [EstatutoAlunoProvasRecuperacao] (
  [Pk_EstatutoAlunoProvasRecuperacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Avaliacao] VARCHAR(255) NULL,
  [Data] DATETIME NULL,
  [FaltasInJustificadasRecupera] VARCHAR(255) NULL,
  [FaltasJustificadasRecupera] VARCHAR(255) NULL,
  [Fk_Matricula] INT NULL,
  [Fk_MatrizCurricular] INT NULL,
  [Modalidade] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [ExameRecuperacao] (
  [Pk_ExameRecuperacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DataExEscrito] DATETIME NULL,
  [DataExOral] DATETIME NULL,
  [Fk_Disciplina] INT NULL,
  [Fk_EpocaRecuperacao] INT NULL,
  [Fk_GrupoOpcaoDisciplinar] INT NULL,
  [HoraExEscrito] VARCHAR(255) NULL,
  [HoraExOral] VARCHAR(255) NULL,
  [IDsModulos] VARCHAR(255) NULL,
  [SalaExEscrito] VARCHAR(255) NULL,
  [SalaExOral] VARCHAR(255) NULL,
  [SujeitoExameOral] TINYINT(1) NULL
);

CREATE TABLE IF NOT EXISTS [GamaIP] (
  [Pk_GamaIP] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_Escola] INT NULL,
  [IPFixo] TINYINT(1) NULL,
  [IPParte_I_Ii_Iii] VARCHAR(255) NULL,
  [IPParte_Iv_Fim] VARCHAR(255) NULL,
  [IPParte_Iv_Inicio] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [GrupoAulasConjuntas] (
  [Pk_GrupoAulasConjuntas] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_OfertaTurnoProfessor] INT NULL,
  [Grupo] INT NULL
);

CREATE TABLE IF NOT EXISTS [Habilitacao] (
  [Pk_Habilitacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_Matricula] INT NULL,
  [MediaCurso] DECIMAL(12,2) NULL
);

CREATE TABLE IF NOT EXISTS [HabilitacoesRecorrente] (
  [Pk_HabilitacoesRecorrente] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [AnoLectivoConclusao] VARCHAR(255) NULL,
  [Data] DATETIME NULL,
  [DataCartaCurso] DATETIME NULL,
  [Fk_Aluno] INT NULL,
  [Fk_Curso] INT NULL,
  [MediaAcessoES] DECIMAL(12,2) NULL,
  [MediaCurso] DECIMAL(12,2) NULL,
  [NomeCurso] VARCHAR(255) NULL,
  [TermoFolha] INT NULL,
  [TermoLivro] INT NULL
);

CREATE TABLE IF NOT EXISTS [HabilitacoesRecorrenteDisciplina] (
  [Pk_HabilitacoesRecorrenteDisciplinas] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [ClassificacaoFinal] DECIMAL(12,2) NULL,
  [Fk_Componente] INT NULL,
  [Fk_Disciplina] INT NULL,
  [Fk_GrupoOpcaoDisciplina] INT NULL,
  [Fk_HabilitacoesRecorrente] INT NULL,
  [NomeDisciplina] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [HabilitacoesRecorrenteDisciplinasModulo] (
  [Pk_HabilitacoesRecorrenteDisciplinasModulos] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [AprovacaoAdministrativa] TINYINT(1) NULL,
  [DataNota] DATETIME NULL,
  [Fk_Alinea] INT NULL,
  [Fk_HabilitacoesRecorrenteDisciplinas] INT NULL,
  [Fk_Modulo] INT NULL,
  [Fk_Situacao] INT NULL,
  [Nota] INT NULL,
  [NotaEquivalencia] DECIMAL(12,2) NULL,
  [Num_Modulo] INT NULL,
  [ProvaRecuperacao] TINYINT(1) NULL
);
ALTER TABLE [HabilitacoesRecorrenteDisciplinasModulo] MODIFY [Nota] INT NULL;

CREATE TABLE IF NOT EXISTS [HorarioData] (
  [Pk_HorarioDatas] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Data] DATETIME NULL,
  [Fk_OfertaCurricular] INT NULL,
  [Fk_OfertaTurno] INT NULL,
  [Fk_Sala] INT NULL,
  [Fk_Turma] INT NULL,
  [ModifiedOn] DATETIME NULL,
  [TempoLectivo] INT NULL
);

CREATE TABLE IF NOT EXISTS [InscricaoExame] (
  [Pk_InscricaoExame] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [AdmitidoExameOral] TINYINT(1) NULL,
  [DataAvaliacao] DATETIME NULL,
  [Faltou] TINYINT(1) NULL,
  [FaltouOral] TINYINT(1) NULL,
  [Fk_Aluno] INT NULL,
  [Fk_ExameRecuperacao] INT NULL,
  [Nota] DECIMAL(12,2) NULL,
  [NotaEscrita] DECIMAL(12,2) NULL,
  [NotaOral] DECIMAL(12,2) NULL
);

CREATE TABLE IF NOT EXISTS [LinhaMatriculaFalta] (
  [Pk_LinhaMatriculaFalta] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DataFalta] DATETIME NULL,
  [Fk_LinhaMatricula] INT NULL
);

CREATE TABLE IF NOT EXISTS [Log] (
  [Pk_Log] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Assuntos] TEXT NULL,
  [CreatedBy] VARCHAR(255) NULL,
  [Data] DATETIME NULL,
  [Descricao] TEXT NULL,
  [ProgressKey] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [M_LinhaMatricula] (
  [Pk_LinhaMatricula] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [ClassificacaoFinal] DECIMAL(12,2) NULL,
  [DataSituacao] DATETIME NULL,
  [Fk_Matricula] INT NULL,
  [Fk_OfertaTurno] INT NULL,
  [Fk_SituacaoMatricula] INT NULL,
  [Sintese1Periodo] VARCHAR(255) NULL,
  [Sintese2Periodo] VARCHAR(255) NULL,
  [Sintese3Periodo] VARCHAR(255) NULL,
  [TransitaAno] TINYINT(1) NULL
);

CREATE TABLE IF NOT EXISTS [M_LinhaMatriculaModulo] (
  [Pk_LinhaMatriculaModulo] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Data] DATETIME NULL DEFAULT '1900-01-01',
  [Fk_LinhaMatricula] INT NULL,
  [Fk_Modulo] INT NULL,
  [Nota] INT NULL
);
ALTER TABLE [M_LinhaMatriculaModulo] MODIFY [Nota] INT NULL;
ALTER TABLE [M_LinhaMatriculaModulo] MODIFY [Data] DATETIME NULL DEFAULT '1900-01-01';

CREATE TABLE IF NOT EXISTS [M_Matricula] (
  [Pk_Matricula] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [AbandonouApoio] TINYINT(1) NULL,
  [ActividadeOrientacao] TINYINT(1) NULL,
  [AlunoComNEE] TINYINT(1) NULL,
  [AutorizaSairAcompanhado] TINYINT(1) NULL,
  [AutorizaSairAlmoco] TINYINT(1) NULL,
  [AutorizaSairFuros] TINYINT(1) NULL,
  [AutorizaSairIntervalos] TINYINT(1) NULL,
  [AutorizaSairLivre] TINYINT(1) NULL,
  [AutorizaSairTempo] TINYINT(1) NULL,
  [Capitacao_Desenvolvimento] DECIMAL(12,2) NULL,
  [CreatedOn] DATETIME NULL,
  [DataInicioContrato] DATETIME NULL,
  [DataMatricula] DATETIME NULL,
  [DataTrabalhadorEstudante] DATETIME NULL,
  [Despacho50_2005] TINYINT(1) NULL,
  [Encaminhamento_Cooperacao] VARCHAR(255) NULL,
  [EncarregadoEducacao] INT NULL,
  [EscalaoAbonoFamilia] INT NULL,
  [EscalaoAse] VARCHAR(255) NULL,
  [EscalaoEIniciativas] VARCHAR(255) NULL,
  [EscolaEnsinoRegular_Patrocinio] VARCHAR(255) NULL,
  [ExportarAlunoMISI] TINYINT(1) NULL,
  [Fk_Aluno] INT NULL,
  [Fk_ContratoME] INT NULL,
  [Grau_Patrocinio] VARCHAR(255) NULL,
  [HorasActividade] INT NULL,
  [HorasApoio] INT NULL,
  [IDRegime_Patrocinio] INT NULL,
  [Inicio_Cooperacao] DATETIME NULL,
  [MatriculaActiva] TINYINT(1) NULL,
  [NumeroOrdemTurma] INT NULL,
  [Observacoes] TEXT NULL,
  [Presencial] TINYINT(1) NULL,
  [ReduzTurma] TINYINT(1) NULL,
  [TemComputador] TINYINT(1) NULL,
  [TemInternet] TINYINT(1) NULL,
  [TrabalhadorEstudante] TINYINT(1) NULL,
  [UsaTransporte] TINYINT(1) NULL,
  [Validade_Cooperacao] DATETIME NULL,
  [Zona] INT NULL
);

CREATE TABLE IF NOT EXISTS [M_OfertaCurricular] (
  [Pk_OfertaCurricular] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CargaHoraria] INT NULL,
  [Fk_Escola] INT NULL,
  [Fk_MatrizCurricular] INT NULL,
  [Fk_Turma] INT NULL,
  [NumMaxFaltInjustificadas] INT NULL,
  [NumMaximoFaltas] INT NULL,
  [Ordem] INT NULL
);

CREATE TABLE IF NOT EXISTS [M_OfertaTurno] (
  [Pk_OfertaTurno] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_OfertaCurricular] INT NULL,
  [Numero] INT NULL
);

CREATE TABLE IF NOT EXISTS [M_Turma] (
  [Pk_Turma] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [AnoLectivo] INT NULL,
  [DTDiaSemanaAtende] INT NULL,
  [Designacao] VARCHAR(255) NULL,
  [ExportarMISI] TINYINT(1) NULL,
  [Fk_Ano] INT NULL,
  [Fk_ProfessorDirectorCurso] INT NULL,
  [Fk_ProfessorDirectorTurma] INT NULL,
  [Fk_TempoLectivoDTTempoAtende] INT NULL,
  [Global] TINYINT(1) NULL,
  [NumeroOfertaCurso] INT NULL,
  [FK_Escola] INT NULL
);

CREATE TABLE IF NOT EXISTS [MatriculaComportamentoAluno] (
  [Pk_MatriculaComportamentoAluno] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Comportamento] VARCHAR(255) NULL,
  [Data] DATETIME NULL,
  [Fk_Disciplina] INT NULL,
  [Fk_Matricula] INT NULL,
  [Fk_Professor] INT NULL,
  [Fk_Turma] INT NULL,
  [Grau] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [MatriculaTransferida] (
  [Pk_MatriculaTransferida] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodigoEscola] VARCHAR(255) NULL,
  [Fk_Matricula] INT NULL,
  [Fk_TipologiaEscolaMISI] INT NULL,
  [NomeEscola] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [ModuloDisciplina] (
  [Pk_ModuloDisciplina] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_MatrizCurricular] INT NULL,
  [Fk_ModuloCurricular] INT NULL
);

CREATE TABLE IF NOT EXISTS [MotivoDisciplinar] (
  [Pk_MotivoDisciplinar] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Codigo] VARCHAR(255) NULL,
  [Descricao] TEXT NULL,
  [Fk_Escola] INT NULL
);

CREATE TABLE IF NOT EXISTS [OrgaoGestao] (
  [Pk_OrgaoGestao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Descricao] TEXT NULL
);

CREATE TABLE IF NOT EXISTS [P_NotificacaoProfessor] (
  [Pk_NotificacaoProfessor] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Apagado] TINYINT(1) NULL,
  [ApagadoDestinatario] VARCHAR(255) NULL,
  [Assunto] VARCHAR(255) NULL,
  [Data] DATETIME NULL,
  [Fk_ProfessorAlunos] INT NULL,
  [Fk_ProfessorDestinatarioProfissional] INT NULL,
  [Fk_ProfessorProfissional] INT NULL,
  [Notificacao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [PenaDisciplinar] (
  [Pk_PenaDisciplinar] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Codigo] VARCHAR(255) NULL,
  [Descricao] TEXT NULL,
  [Fk_Escola] INT NULL
);

CREATE TABLE IF NOT EXISTS [Perfil] (
  [Pk_Perfil] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Designacao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [ProfessorAgenda] (
  [Pk_ProfessorAgenda] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CreatedOn] DATETIME NULL,
  [Data] DATETIME NULL,
  [Descricao] TEXT NULL,
  [Fk_AnoLectivoTempoLectivo] INT NULL,
  [Fk_Disciplina] INT NULL,
  [Fk_Professor] INT NULL,
  [Fk_Turma] INT NULL,
  [HoraInicio] VARCHAR(255) NULL,
  [HoraTermo] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [ProfessorCargaHoraria] (
  [Pk_ProfessorCargaHoraria] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CargaHoraria] INT NULL,
  [Fk_Disciplina] INT NULL,
  [Fk_OfertaTurno] INT NULL,
  [Fk_Professor] INT NULL,
  [Fk_Turma] INT NULL
);

CREATE TABLE IF NOT EXISTS [ProfessorExameRecuperacao] (
  [Pk_ProfessorExameRecuperacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_ExameRecuperacao] INT NULL,
  [Fk_Professor] INT NULL
);

CREATE TABLE IF NOT EXISTS [ProfessorSumario] (
  [Pk_ProfessorSumario] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DataGravacao] DATETIME NULL,
  [DataSumario] DATETIME NULL,
  [DescricaoSumario] TEXT NULL,
  [Fk_Disciplina] INT NULL,
  [Fk_DistribuicaoModulo] INT NULL,
  [Fk_OfertaTurno] INT NULL,
  [Fk_Professor] INT NULL,
  [Fk_TempoLectivo] INT NULL,
  [Fk_Turma] INT NULL,
  [HoraFim] VARCHAR(255) NULL,
  [HoraInicio] VARCHAR(255) NULL,
  [ModifiedOn] DATETIME NULL,
  [NumeroSumario] INT NULL,
  [SumarioAulasConjuntas] TEXT NULL
);

CREATE TABLE IF NOT EXISTS [ProfessorSumarioApagado] (
  [Pk_ProfessorSumarioApagado] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DataSumario] DATETIME NULL,
  [Descricao] TEXT NULL,
  [EnderecoIP] VARCHAR(255) NULL,
  [Fk_Disciplina] INT NULL,
  [Fk_DistribuicaoModulo] INT NULL,
  [Fk_OfertaTurno] INT NULL,
  [Fk_Professor] INT NULL,
  [Fk_Sumario] INT NULL,
  [Fk_TempoLectivo] INT NULL,
  [Fk_Turma] INT NULL,
  [Fk_Utilizador] INT NULL,
  [HoraFim] VARCHAR(255) NULL,
  [HoraInicio] VARCHAR(255) NULL,
  [NumeroSumario] INT NULL,
  [TipoUtilizador] VARCHAR(100) NULL
);

CREATE TABLE IF NOT EXISTS [ProfessorSumarioLog] (
  [Pk_ProfessorSumarioLog] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DataSumario] DATETIME NULL,
  [DataSumarioInicial] DATETIME NULL,
  [Descricao] TEXT NULL,
  [DescricaoInicial] TEXT NULL,
  [EnderecoIP] VARCHAR(255) NULL,
  [Fk_Disciplina] INT NULL,
  [Fk_DisciplinaInicial] INT NULL,
  [Fk_DistribuicaoModulo] INT NULL,
  [Fk_DistribuicaoModuloInicial] INT NULL,
  [Fk_OfertaTurno] INT NULL,
  [Fk_OfertaTurnoInicial] INT NULL,
  [Fk_Professor] INT NULL,
  [Fk_ProfessorInicial] INT NULL,
  [Fk_Sumario] INT NULL,
  [Fk_TempoLectivo] INT NULL,
  [Fk_TempoLectivoInicial] INT NULL,
  [Fk_Turma] INT NULL,
  [Fk_TurmaInicial] INT NULL,
  [Fk_Utilizador] INT NULL,
  [HoraFim] VARCHAR(255) NULL,
  [HoraFimInicial] VARCHAR(255) NULL,
  [HoraInicio] VARCHAR(255) NULL,
  [HoraInicioInicial] VARCHAR(255) NULL,
  [NumeroSumario] INT NULL,
  [NumeroSumarioInicial] INT NULL,
  [TipoUtilizador] VARCHAR(100) NULL
);

CREATE TABLE IF NOT EXISTS [ProfessorTurno] (
  [Pk_ProfessorTurno] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Activo] TINYINT(1) NULL,
  [Fim] DATETIME NULL,
  [Fk_OfertaTurno] INT NULL,
  [Fk_Professor] INT NULL,
  [Fk_ProfessorSubstitui] INT NULL,
  [Inicio] DATETIME NULL
);

CREATE TABLE IF NOT EXISTS [ProfissoesExemplosMISI] (
  [Pk_ProfissoesExemplosMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_ProfissaoMISI] INT NULL,
  [Profissao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [RegistoDisciplinar] (
  [Pk_RegistoDisciplinar] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DataOcorrencia] DATETIME NULL,
  [DataPena] DATETIME NULL,
  [Fk_Aluno] INT NULL,
  [Fk_Escola] INT NULL,
  [Fk_Matricula] INT NULL,
  [Fk_MotivoDisciplinar] INT NULL,
  [Fk_PenaDisciplinar] INT NULL,
  [Fk_Turma] INT NULL,
  [NumProcessoDisciplinar] VARCHAR(255) NULL,
  [Observacoes] TEXT NULL
);

CREATE TABLE IF NOT EXISTS [Sae] (
  [Pk_Sae] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Descricao] TEXT NULL
);

CREATE TABLE IF NOT EXISTS [Sala] (
  [Pk_Sala] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Abreviatura] VARCHAR(255) NULL,
  [Sala] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [SalaNoExame] (
  [Pk_SalaNoExame] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_ExameRecuperacao] INT NULL,
  [Fk_SalaParaExame] INT NULL,
  [Lutacao] INT NULL,
  [Ordem] INT NULL
);

CREATE TABLE IF NOT EXISTS [SalaParaExame] (
  [Pk_SalaParaExame] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Designacao] VARCHAR(255) NULL,
  [Disponivel] TINYINT(1) NULL,
  [Lutacao] INT NULL
);

CREATE TABLE IF NOT EXISTS [SituacaoMatricula] (
  [Pk_SituacaoMatricula] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Abreviatura] VARCHAR(255) NULL,
  [Descricao] TEXT NULL
);

CREATE TABLE IF NOT EXISTS [SumarioDTurmaDCurso] (
  [Pk_SumarioDTurmaDCurso] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [AnoLectivo] INT NULL,
  [DataSumario] DATETIME NULL,
  [Fk_Professor] INT NULL,
  [Fk_Turma] INT NULL,
  [Sumario] TEXT NULL,
  [TipoSumario] TEXT NULL
);

CREATE TABLE IF NOT EXISTS [TempoTipoFalta] (
  [Pk_TempoTipoFalta] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_LinhaMatriculaFalta] INT NULL,
  [Fk_TipoFalta] INT NULL,
  [Tempo] INT NULL
);

CREATE TABLE IF NOT EXISTS [TipoContratoMEMISI] (
  [Pk_TipoContratoMEMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodME] VARCHAR(255) NULL,
  [Designacao] VARCHAR(255) NULL,
  [Descricao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [TipoFalta] (
  [Pk_TipoFalta] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Letra] VARCHAR(255) NULL,
  [TipoFalta] INT NULL
);

CREATE TABLE IF NOT EXISTS [TipologiaEscolaMISI] (
  [Pk_TipologiaEscolaMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodigoMISI] VARCHAR(255) NULL,
  [Designacao] VARCHAR(255) NULL,
  [Tipologia] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Utilizador] (
  [Pk_Utilizador] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Email] VARCHAR(255) NULL,
  [Login] VARCHAR(255) NULL,
  [NomeUtilizador] VARCHAR(255) NULL,
  [Password] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [UtilizadorEmPerfil] (
  [Pk_UtilizadorEmPerfil] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_Perfil] INT NULL,
  [Fk_Utilizador] INT NULL
);

CREATE TABLE IF NOT EXISTS [VersaoWeb] (
  [Pk_VersaoWeb] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [DataActualizacao] DATETIME NULL,
  [Fk_Escola] INT NULL,
  [Versao] INT NULL
);

CREATE TABLE IF NOT EXISTS [M_LinhaMatriculaModulo_tmp] (
  [Pk_LinhaMatriculaModulo] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [FK_LinhaMatricula] INT NULL,
  [FK_DistribuicaoModulo] INT NULL,
  [Nota] INT NULL,
  [NotaPorEquivalencia] DECIMAL(12,2) NULL,
  [DataNota] DATETIME NULL,
  [ProvaRecuperacao] TINYINT(1) NULL
);
ALTER TABLE [M_LinhaMatriculaModulo_tmp] MODIFY [Nota] INT NULL;

CREATE TABLE IF NOT EXISTS [M_DistribuicaoModulo_tmp] (
  [Pk_DistribuicaoModulo] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [FK_ModuloCurricular] INT NULL,
  [FK_DistribuicaoCurricular] INT NULL
);

CREATE TABLE IF NOT EXISTS [Ficheiros] (
  [Pk_Ficheiros] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Nome] VARCHAR(255) NULL,
  [Ficheiro] LONGBLOB NULL
);

-- The professional program's teachers and users, which ImpProfessores (Diversos › Docentes › "I") fills from Ident.
CREATE TABLE IF NOT EXISTS [P_Professor] (
  [PK_Professor] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Nome] VARCHAR(255) NULL,
  [NomeReduzido] VARCHAR(255) NULL,
  [NumeroContribuinte] VARCHAR(20) NULL,
  [Email] VARCHAR(255) NULL,
  [Apagado] TINYINT(1) NOT NULL DEFAULT 0,
  [FK_Escola] INT NULL,
  [CreatedOn] DATETIME NULL,
  [CreatedBy] VARCHAR(100) NULL,
  [ModifiedOn] DATETIME NULL,
  [ModifiedBy] VARCHAR(100) NULL,
  [Telefone] VARCHAR(50) NULL,
  [NumBI] VARCHAR(50) NULL,
  [ProfessorExterno] TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS [RM_Utilizador] (
  [PK_Utilizador] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [FK_Professor] INT NULL,
  [NomeUtilizador] VARCHAR(255) NULL,
  [Login] VARCHAR(100) NULL,
  [Password] VARCHAR(255) NULL,
  [Email] VARCHAR(255) NULL,
  [Escola] INT NULL
);

CREATE TABLE IF NOT EXISTS [RM_UtilizadorEmPerfil] (
  [PK_UtilizadorEmPerfil] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [FK_Utilizador] INT NOT NULL,
  [FK_Perfil] INT NOT NULL
);

CREATE OR REPLACE VIEW [Curso] AS SELECT * FROM [C_Curso];

CREATE OR REPLACE VIEW [Disciplina] AS SELECT * FROM [C_Disciplina];

CREATE OR REPLACE VIEW [DistribuicaoCurricular] AS SELECT * FROM [C_DistribuicaoCurricular];

CREATE OR REPLACE VIEW [EncarregadoEducacao] AS SELECT * FROM [D_EncarregadoEducacao];

CREATE OR REPLACE VIEW [Escola] AS SELECT * FROM [D_Escola];

CREATE OR REPLACE VIEW [LinhaMatricula] AS SELECT * FROM [M_LinhaMatricula];

CREATE OR REPLACE VIEW [LinhaMatriculaModulo] AS SELECT * FROM [M_LinhaMatriculaModulo];

CREATE OR REPLACE VIEW [Matricula] AS SELECT * FROM [M_Matricula];

CREATE OR REPLACE VIEW [MatrizCurricular] AS SELECT * FROM [C_MatrizCurricular];

CREATE OR REPLACE VIEW [ModuloCurricular] AS SELECT * FROM [C_ModuloCurricular];

CREATE OR REPLACE VIEW [NomeAnoEscolar] AS SELECT * FROM [D_NomeAnoEscolar];

CREATE OR REPLACE VIEW [NotificacaoProfessor] AS SELECT * FROM [P_NotificacaoProfessor];

CREATE OR REPLACE VIEW [OfertaCurricular] AS SELECT * FROM [M_OfertaCurricular];

CREATE OR REPLACE VIEW [OfertaTurno] AS SELECT * FROM [M_OfertaTurno];

CREATE OR REPLACE VIEW [ProfissaoMISI] AS SELECT * FROM [D_ProfissaoMISI];

CREATE OR REPLACE VIEW [Turma] AS SELECT * FROM [M_Turma];
