-- MariaDB schema of the Misi database: one table per ActiveRecord class that names it (TelsaTraDAL.DAL /
-- GalmelioDal), columns from the classes, plus the tables the program's own SQL names. Loaded by setup.sh.
-- Tables whose SQL name carries a prefix (M_Turma, C_Curso …) also get a view with the plain name, for SQL
-- that names them without it.


CREATE TABLE IF NOT EXISTS [Concelhos_Misi] (
  [Pk_ConcelhosMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodConc] VARCHAR(255) NULL,
  [Concelho] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Distritos_Misi] (
  [Pk_Distritos_Misi] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodDist] VARCHAR(255) NULL,
  [Distrito] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [FormacaoAcademica_Misi] (
  [Pk_FormacaoAcademica_Misi] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodFormacao] VARCHAR(255) NULL,
  [FormacaoAcademica] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Freguesias_Misi] (
  [Pk_FreguesiasMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodFreg] VARCHAR(255) NULL,
  [Freguesia] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Nacionalidade_Misi] (
  [Pk_Nacionalidade_Misi] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Nacionalidade] VARCHAR(255) NULL,
  [Sigla] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Parentesco_Misi] (
  [Pk_Parentesco_Misi] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Parentesco] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [Profissao_Misi] (
  [Pk_ProfissaoMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Classe_Id] INT NULL,
  [CodProf] VARCHAR(255) NULL,
  [Profissao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [SistemaSaude] (
  [Pk_SistemaSaude] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Nome] VARCHAR(255) NULL,
  [SistemaSaude] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [SituacaoEmprego_Misi] (
  [Pk_SituacaoEmprego_Misi] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CodSitEmp] VARCHAR(255) NULL,
  [SituacaoEmp] VARCHAR(255) NULL,
  [SituacaoEmprego] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [T_Codigos_Postais] (
  [Id] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [CP3] VARCHAR(255) NULL,
  [Codigo] VARCHAR(255) NULL,
  [Localidade] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [NivelEnsino] (
  [Pk_NivelEnsino] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Designacao] VARCHAR(255) NULL
);

-- The classes of the professions and their example job titles, which GalmelioServices.GLOBAL_.UtilService reads
-- with Profissao_Misi (profession search of JSeleccionarProfissaoForm).
CREATE TABLE IF NOT EXISTS [ClasseProfissaoMISI] (
  [Pk_ClasseProfissaoMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Classe_Profissao] VARCHAR(255) NULL
);

CREATE TABLE IF NOT EXISTS [ProfissoesExemplosMISI] (
  [Pk_ProfissoesExemplosMISI] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [Fk_ProfissaoMISI] INT NULL,
  [Profissao] VARCHAR(255) NULL
);
