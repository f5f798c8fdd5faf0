-- Tables read and written only by the maker's shared code in Galmelio/Core (GalmelioServices).
USE Recorrente;
-- GalmelioServices.NewModelPersistence (and RecorrenteService.NewModelPersistence): objects kept as JSON by key
CREATE TABLE IF NOT EXISTS _NewModelPersistence (
  Pk_NewModelPersistence varchar(100) NOT NULL PRIMARY KEY,
  Model longtext NULL,
  CreatedOn datetime NULL,
  ModifiedOn datetime NULL
);
-- GalmelioServices.EMAIL.EmailEnviadoService: the sent e-mail log and its attachments
CREATE TABLE IF NOT EXISTS EmailEnviado (
  PK_EmailEnviado int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Tipo_Programa varchar(50) NULL,
  ID_Destinatario int NOT NULL DEFAULT 0,
  FK_Professor int NOT NULL DEFAULT 0,
  NIF_Professor varchar(20) NULL,
  Data_Envio datetime NULL,
  Email_De varchar(255) NULL,
  Email_Para varchar(255) NULL,
  Assunto_Email varchar(500) NULL,
  Texto_Email longtext NULL,
  Nome_Destinatario varchar(255) NULL,
  Enviado tinyint(1) NOT NULL DEFAULT 0,
  Erro text NULL,
  FK_Utilizador int NOT NULL DEFAULT 0,
  EnderecoIP varchar(50) NULL,
  CreatedBy varchar(100) NULL,
  KEY IX_EmailEnviado_Professor (FK_Professor, Data_Envio)
);
CREATE TABLE IF NOT EXISTS AnexoEmail (
  PK_AnexoEmail int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  FK_EmailEnviado int NOT NULL,
  Nome_Anexo varchar(255) NULL,
  Ficheiro_Anexo longblob NULL,
  KEY IX_AnexoEmail_Email (FK_EmailEnviado)
);

USE Ident;
-- GalmelioServices.GLOBAL_.UtilService look-ups (Get_TipoTransporte, Get_AbonoFamilia)
CREATE TABLE IF NOT EXISTS D_TipoTransporte (PK_TipoTransporte int NOT NULL PRIMARY KEY, Descricao varchar(100) NULL);
CREATE TABLE IF NOT EXISTS D_TipoAbonoFamilia (PK_TipoAbonoFamilia int NOT NULL PRIMARY KEY, Descricao varchar(100) NULL);
INSERT IGNORE INTO D_TipoTransporte (PK_TipoTransporte, Descricao) VALUES (1, 'A pé'), (2, 'Transporte público'), (3, 'Viatura própria');
INSERT IGNORE INTO D_TipoAbonoFamilia (PK_TipoAbonoFamilia, Descricao) VALUES (1, '1.º escalão'), (2, '2.º escalão'), (3, '3.º escalão'), (4, 'Sem abono');

USE Misi;
-- GalmelioServices.GLOBAL_.UtilService look-ups: the description column of MISI tables whose DAL classes
-- (Galmelio/Dal/DALMISI) hold only the key. Load this file after the data layer's schema.
CREATE TABLE IF NOT EXISTS Nacionalidade_Misi (Pk_Nacionalidade_Misi int NOT NULL PRIMARY KEY);
ALTER TABLE Nacionalidade_Misi ADD COLUMN IF NOT EXISTS Nacionalidade varchar(100) NULL;
CREATE TABLE IF NOT EXISTS FormacaoAcademica_Misi (Pk_FormacaoAcademica_Misi int NOT NULL PRIMARY KEY);
ALTER TABLE FormacaoAcademica_Misi ADD COLUMN IF NOT EXISTS FormacaoAcademica varchar(100) NULL;
CREATE TABLE IF NOT EXISTS SituacaoEmprego_Misi (Pk_SituacaoEmprego_Misi int NOT NULL PRIMARY KEY);
ALTER TABLE SituacaoEmprego_Misi ADD COLUMN IF NOT EXISTS SituacaoEmprego varchar(100) NULL;
CREATE TABLE IF NOT EXISTS SistemaSaude (Pk_SistemaSaude int NOT NULL PRIMARY KEY);
ALTER TABLE SistemaSaude ADD COLUMN IF NOT EXISTS SistemaSaude varchar(100) NULL;

USE Utilizadores;
-- GalmelioServices.RGPD_Helper.SaveRGPDLog(s): who saw whose personal data
CREATE TABLE IF NOT EXISTS RGPD_Log (
  PK_RGPD_Log int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Data datetime NOT NULL,
  IP varchar(50) NULL,
  Modulo varchar(100) NULL,
  Vista varchar(200) NULL,
  Autor varchar(255) NULL,
  Autor_Login varchar(100) NULL,
  Autor_Id int NOT NULL DEFAULT 0,
  Titulares longtext NULL,
  Detalhes text NULL
);

USE Recorrente;
-- GalmelioDestaques (Galmelio/Web/Destaques.vb): the logon form's two highlights per school year and program
CREATE TABLE IF NOT EXISTS Destaques (
  AnoLetivo int NOT NULL,
  Aplicacao varchar(100) NOT NULL,
  Numero int NOT NULL,
  Titulo varchar(255) NULL,
  Texto text NULL,
  Ativo tinyint(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (AnoLetivo, Aplicacao, Numero)
);
