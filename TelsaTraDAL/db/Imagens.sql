-- MariaDB schema of the Imagens database: one table per ActiveRecord class that names it (TelsaTraDAL.DAL /
-- GalmelioDal), columns from the classes, plus the tables the program's own SQL names. Loaded by setup.sh.
-- Tables whose SQL name carries a prefix (M_Turma, C_Curso …) also get a view with the plain name, for SQL
-- that names them without it.


CREATE TABLE IF NOT EXISTS [AnexosNotificacoesProfessores] (
  [Pk_AnexosNotificacoesProfessores] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [FicheiroAnexo] LONGBLOB NULL,
  [Fk_NotificacaoProfessor] INT NULL,
  [NomeAnexo] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [DocumentosAluno] (
  [Pk_DocumentoAluno] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Assunto] VARCHAR(255) NULL,
  [DataDocumento] DATETIME NULL,
  [Documento] LONGBLOB NULL,
  [Entidade] VARCHAR(255) NULL,
  [Fk_Aluno] INT NULL,
  [NomeFicheiro] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [DocumentosSumariosRecorrente] (
  [Pk_DocumentoSumarioProfissional] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Descricao] TEXT NULL,
  [Documento] LONGBLOB NULL,
  [Fk_Sumario] INT NULL,
  [NomeFicheiro] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Imagem] (
  [Pk_Imagem] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_Aluno] INT NULL,
  [Imagem] LONGBLOB NULL
);

CREATE TABLE IF NOT EXISTS [LogotiposRelatoriosRecorrente] (
  [Pk_LogotiposRelatoriosRecorrente] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_Escola] INT NULL,
  [LogotipoEscola] LONGBLOB NULL,
  [LogotipoEscolaDireita] TINYINT(1) NULL,
  [LogotipoFundoSocialEuropeu] LONGBLOB NULL,
  [LogotipoMinisterio] LONGBLOB NULL,
  [LogotipoMinisterioTrabalho] LONGBLOB NULL
);
