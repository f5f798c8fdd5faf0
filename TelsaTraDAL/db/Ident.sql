-- MariaDB schema of the Ident database: one table per ActiveRecord class that names it (TelsaTraDAL.DAL /
-- GalmelioDal), columns from the classes, plus the tables the program's own SQL names. Loaded by setup.sh.
-- Tables whose SQL name carries a prefix (M_Turma, C_Curso …) also get a view with the plain name, for SQL
-- that names them without it.


CREATE TABLE IF NOT EXISTS [D_ArquivoIdentificacao] (
  [Pk_ArquivoIdentificacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Descr] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [D_LigacaoUtilizadorProfessor] (
  [Pk_LigacaoUtilizadorProfessor] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_Professor] INT NULL,
  [Fk_Utilizador] INT NULL
);

CREATE TABLE IF NOT EXISTS [D_Professor] (
  [Pk_Professor] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Apagado] TINYINT(1) NULL,
  [Email] VARCHAR(255) NULL,
  [Fk_Escola] INT NULL,
  [Nome] VARCHAR(255) NULL,
  [NomeReduzido] VARCHAR(255) NULL,
  [NumID] VARCHAR(255) NULL,
  [NumeroContribuinte] INT NULL,
  [ProfessorExternoEscola] TINYINT(1) NULL,
  [Telefone] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [D_TipoVacina] (
  [Pk_TipoVacina] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Obrigatoria] TINYINT(1) NULL,
  [Vacina] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [I_BoletimVacinas] (
  [Pk_BoletimVacina] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Id_Aluno] INT NULL,
  [Id_Vacina] INT NULL,
  [Proxima_Dose] VARCHAR(255) NULL,
  [Ultima_Dose] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [I_IdentAluno] (
  [Pk_IdentAluno] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Bi] VARCHAR(255) NULL,
  [BoletimVacinasActualizado] VARCHAR(255) NULL,
  [Cedula] VARCHAR(255) NULL,
  [Codigo_Nivel_Mae] VARCHAR(255) NULL,
  [Codigo_Nivel_Pai] VARCHAR(255) NULL,
  [Codigo_Socio_Mae] VARCHAR(255) NULL,
  [Codigo_Socio_Pai] VARCHAR(255) NULL,
  [Codigo_Transporte] VARCHAR(255) NULL,
  [DataNascimento_Mae] DATETIME NULL,
  [DataNascimento_Pai] DATETIME NULL,
  [DataProximaVacina] DATETIME NULL,
  [Data_Bi] DATETIME NULL,
  [DocIdent_Mae] VARCHAR(255) NULL,
  [DocIdent_Pai] VARCHAR(255) NULL,
  [Email] VARCHAR(255) NULL,
  [EmailInstitucional] VARCHAR(255) NULL,
  [EmailInstitucionalMae] VARCHAR(255) NULL,
  [EmailInstitucionalPai] VARCHAR(255) NULL,
  [Email_Mae] VARCHAR(255) NULL,
  [Email_Pai] VARCHAR(255) NULL,
  [Falecido_Mae] TINYINT(1) NULL,
  [Falecido_Pai] TINYINT(1) NULL,
  [Fax] VARCHAR(255) NULL,
  [Fk_Escola] INT NULL,
  [IdTipoDocMae] INT NULL,
  [IdTipoDocPai] INT NULL,
  [Id_Arquivo] INT NULL,
  [Id_Codigo_Postal] INT NULL,
  [Id_Freguesia_Residencia] INT NULL,
  [Id_Nacionalidade] INT NULL,
  [Id_Nacionalidade_Mae] INT NULL,
  [Id_Nacionalidade_Pai] INT NULL,
  [Id_Naturalidade] INT NULL,
  [Id_NaturalidadePais] INT NULL,
  [Id_Naturalidade_Mae] INT NULL,
  [Id_Naturalidade_Pai] INT NULL,
  [Id_Servico_Social] INT NULL,
  [Id_SituacaoEmp_Mae] INT NULL,
  [Id_SituacaoEmp_Pai] INT NULL,
  [Id_TipoDocIdent] INT NULL,
  [Mae] VARCHAR(255) NULL,
  [NArquivoMorto] VARCHAR(255) NULL,
  [NElementosAgregado] VARCHAR(255) NULL,
  [NFiscal] INT NULL,
  [NFiscalMAE] INT NULL,
  [NFiscalPAI] INT NULL,
  [N_Benef] VARCHAR(255) NULL,
  [Nascimento] DATETIME NULL DEFAULT '1900-01-01',
  [Nib] VARCHAR(255) NULL,
  [Nome] VARCHAR(255) NULL,
  [NumSigo] INT NULL,
  [NumeroProcesso] INT NULL,
  [Observ] TEXT NULL,
  [OutroDocIdent] VARCHAR(255) NULL,
  [Pai] VARCHAR(255) NULL,
  [Passaporte] VARCHAR(255) NULL,
  [Residencia] VARCHAR(255) NULL,
  [Sexo] VARCHAR(255) NULL,
  [SexoMae] VARCHAR(255) NULL,
  [SexoPai] VARCHAR(255) NULL,
  [SubsidioEntidade] VARCHAR(255) NULL,
  [SubsidioNumero] VARCHAR(255) NULL,
  [TELEFONE1] VARCHAR(255) NULL,
  [TELEFONE2] VARCHAR(255) NULL,
  [TELEFONE3] VARCHAR(255) NULL,
  [Telemovel] VARCHAR(255) NULL,
  [Telemovel_Mae] VARCHAR(255) NULL,
  [Telemovel_Pai] VARCHAR(255) NULL,
  [Tempo_Percurso] INT NULL,
  [ValidadeDocIdent] DATETIME NULL
);
ALTER TABLE [I_IdentAluno] MODIFY [NFiscal] INT NULL;
ALTER TABLE [I_IdentAluno] MODIFY [Tempo_Percurso] INT NULL;
ALTER TABLE [I_IdentAluno] MODIFY [Nascimento] DATETIME NULL DEFAULT '1900-01-01';

CREATE TABLE IF NOT EXISTS [Sala] (
  [Pk_Sala] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Abreviatura] VARCHAR(255) NULL,
  [Sala] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [D_EscolasAgrupamento] (
  [PK_EscolaAgrupamento] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [NomeEscola] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [D_FreguesiasMISI] (
  [Pk_FreguesiasMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodFreg] VARCHAR(255) NULL,
  [Freguesia] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [D_PercursoEscolarAluno] (
  [Pk_PercursoEscolarAluno] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_Aluno] INT NULL,
  [AnoLectivo] INT NULL,
  [AnoLectivoTexto] TEXT NULL,
  [NomeEscola] VARCHAR(255) NULL,
  [FK_AnoEscolar] INT NULL,
  [NomeAnoEscolar] VARCHAR(255) NULL,
  [FK_NivelEscolar] INT NULL
);

CREATE TABLE IF NOT EXISTS [D_NomeAnoEscolar] (
  [Pk_NomeAnoEscolar] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Designacao] VARCHAR(255) NULL,
  [FK_NivelEnsino] INT NULL
);

-- The teachers' notifications and the professional program's teachers are Recorrente's tables; EventosService
-- reads them through Ident.
CREATE OR REPLACE VIEW [P_NotificacaoProfessor] AS SELECT * FROM Recorrente.P_NotificacaoProfessor;
CREATE OR REPLACE VIEW [P_Professor] AS SELECT * FROM Recorrente.P_Professor;

CREATE OR REPLACE VIEW [ArquivoIdentificacao] AS SELECT * FROM [D_ArquivoIdentificacao];

CREATE OR REPLACE VIEW [BoletimVacinas] AS SELECT * FROM [I_BoletimVacinas];

CREATE OR REPLACE VIEW [IdentAluno] AS SELECT * FROM [I_IdentAluno];

CREATE OR REPLACE VIEW [LigacaoUtilizadorProfessor] AS SELECT * FROM [D_LigacaoUtilizadorProfessor];

CREATE OR REPLACE VIEW [Professor] AS SELECT * FROM [D_Professor];

CREATE OR REPLACE VIEW [TipoVacina] AS SELECT * FROM [D_TipoVacina];
