-- Tables, columns and rows used by the service layer's own new code (RecorrenteService: FaltasService,
-- UtilService, Sige3/SMTP settings). Loaded by setup.sh after the schema and the seed.
USE Recorrente;
-- FaltasService.GravaRegistoApagouFaltaAluno: a copy of each period's absence before it is deleted
CREATE TABLE IF NOT EXISTS FaltaApagada (
  Pk_FaltaApagada int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Fk_LinhaMatricula int NOT NULL,
  DataFalta datetime NULL,
  Tempo int NULL,
  Fk_TipoFalta int NULL,
  Utilizador varchar(100) NULL,
  TipoPrograma varchar(50) NULL,
  DataRegisto datetime NULL,
  KEY IX_FaltaApagada_Linha (Fk_LinhaMatricula)
);
-- The absence types the code counts by number (1 unjustified, 2 material, 3 disciplinary, 4 justified) and letter
INSERT IGNORE INTO TipoFalta (Pk_TipoFalta, Letra, TipoFalta) VALUES
  (1, 'I', 1), (2, 'M', 2), (3, 'D', 3), (4, 'J', 4);
-- UtilService: MISI school types and ME contracts (combos), profession classes and profession examples
CREATE TABLE IF NOT EXISTS TipologiaEscolaMISI (
  Pk_TipologiaEscolaMISI int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  CodigoMISI varchar(20) NULL,
  Tipologia varchar(255) NULL
);
CREATE TABLE IF NOT EXISTS TipoContratoMEMISI (
  Pk_TipoContratoMEMISI int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  CodME varchar(20) NULL,
  Descricao varchar(255) NULL
);
ALTER TABLE IF EXISTS TipologiaEscolaMISI ADD COLUMN IF NOT EXISTS Tipologia varchar(255) NULL;
ALTER TABLE IF EXISTS TipoContratoMEMISI ADD COLUMN IF NOT EXISTS Descricao varchar(255) NULL;
ALTER TABLE IF EXISTS ClasseProfissaoMISI ADD COLUMN IF NOT EXISTS Classe_Profissao varchar(255) NULL;
ALTER TABLE IF EXISTS ProfissoesExemplosMISI ADD COLUMN IF NOT EXISTS Profissao varchar(255) NULL, ADD COLUMN IF NOT EXISTS Fk_ProfissaoMISI int NULL;
-- EmailService sends through Configuracao.Smtp/PortaSMTP (the seed points them at the SMTP stand-in,
-- stubs/smtp on 127.0.0.1:2525); MenuEmails also needs a login and password, which the stand-in accepts.
UPDATE Configuracao SET LoginSMTP = 'escola@127.0.0.1', PasswSMTP = 'telsatra' WHERE Fk_Escola = 1 AND LoginSMTP IS NULL;
