-- MariaDB schema and seed of the Utilizadores database (sign-in users and their profiles), as the program's
-- SQL (UtilizadorService, ImpProfessores, MenuUtilizadores) and the membership/role stand-in read it:
-- Utilizador (Login, Password in plain text, Email); Aplicacao (Nome = the providers' applicationName,
-- "TelsaTra"); PerfilDaAplicacao (the roles: Nome such as "Supervisor", "Pessoal Docente"); UtilizadorNoPerfil
-- links a user to a profile; NomesUtilizadores holds the user's full name.
CREATE TABLE IF NOT EXISTS [Aplicacao] ([PK_Aplicacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY, [Nome] VARCHAR(100) NOT NULL);
CREATE TABLE IF NOT EXISTS [Utilizador] ([PK_Utilizador] INT NOT NULL AUTO_INCREMENT PRIMARY KEY, [Login] VARCHAR(100) NOT NULL UNIQUE,
  [Password] VARCHAR(255) NULL, [Email] VARCHAR(255) NULL);
CREATE TABLE IF NOT EXISTS [PerfilDaAplicacao] ([PK_PerfilDaAplicacao] INT NOT NULL AUTO_INCREMENT PRIMARY KEY, [FK_Aplicacao] INT NOT NULL,
  [Nome] VARCHAR(100) NOT NULL, [Descricao] VARCHAR(255) NULL);
CREATE TABLE IF NOT EXISTS [UtilizadorNoPerfil] ([PK_UtilizadorNoPerfil] INT NOT NULL AUTO_INCREMENT PRIMARY KEY, [FK_Utilizador] INT NOT NULL,
  [FK_PerfilDaAplicacao] INT NOT NULL);
CREATE TABLE IF NOT EXISTS [NomesUtilizadores] ([PK_NomeUtilizador] INT NOT NULL AUTO_INCREMENT PRIMARY KEY, [FK_Utilizador] INT NOT NULL,
  [Nome] VARCHAR(255) NULL, [CreatedOn] DATETIME NULL);
-- Key and CreatedOn as UtilizadorService's SQL names them (databases made before take the change).
ALTER TABLE [NomesUtilizadores] CHANGE COLUMN IF EXISTS [PK_NomesUtilizadores] [PK_NomeUtilizador] INT NOT NULL AUTO_INCREMENT,
  ADD COLUMN IF NOT EXISTS [CreatedOn] DATETIME NULL;
CREATE TABLE IF NOT EXISTS [PerfisManuais] ([PK_PerfisManuais] INT NOT NULL AUTO_INCREMENT PRIMARY KEY, [FK_PerfilDaAplicacao] INT NOT NULL);
CREATE TABLE IF NOT EXISTS [Tag] ([PK_Tag] INT NOT NULL AUTO_INCREMENT PRIMARY KEY, [Nome] VARCHAR(100) NULL);

INSERT IGNORE INTO Aplicacao (PK_Aplicacao, Nome) VALUES (1, 'TelsaTra');
INSERT IGNORE INTO PerfilDaAplicacao (PK_PerfilDaAplicacao, FK_Aplicacao, Nome) VALUES
  (1, 1, 'Supervisor'), (2, 1, 'Pessoal Docente'), (3, 1, 'Serviços Administrativos'), (4, 1, 'Executivo'), (5, 1, 'Contabilidade');
-- The administrator: login "admin", password "admin", profile Supervisor.
INSERT IGNORE INTO Utilizador (PK_Utilizador, Login, Password, Email) VALUES (1, 'admin', 'admin', 'admin@example.org');
INSERT IGNORE INTO UtilizadorNoPerfil (PK_UtilizadorNoPerfil, FK_Utilizador, FK_PerfilDaAplicacao) VALUES (1, 1, 1);
INSERT IGNORE INTO NomesUtilizadores (PK_NomeUtilizador, FK_Utilizador, Nome) VALUES (1, 1, 'Administrador');
