-- The Basico database (the maker's basic-education program): the classes, enrolments and enrolment lines
-- AlunoService.DaListaPercursoEscolarAluno_InovarAlunos reads for a student's school path.
CREATE TABLE IF NOT EXISTS [M_Turma] (
  [PK_Turma] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [AnoLectivo] INT NULL,
  [FK_Escola] INT NULL
);
CREATE TABLE IF NOT EXISTS [M_Matricula] (
  [PK_Matricula] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [FK_Aluno] INT NULL,
  [FK_Turma] INT NULL,
  [FK_Nivel] INT NULL,
  [FK_AnoNaTurma] INT NULL
);
CREATE TABLE IF NOT EXISTS [M_LinhaMatricula] (
  [PK_LinhaMatricula] INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  [FK_Matricula] INT NULL,
  [TransitaAno] TINYINT(1) NULL
);
