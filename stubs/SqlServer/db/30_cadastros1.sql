-- Stand-in for the SQL Server stored procedures of Dalredex (part of the SQL Server stand-in,
-- stubs/SqlServer): the registration screens of part 1 (users, drivers, vehicles, GPS telemetry,
-- sensor/speed/temperature/no-driver alerts, groups, driver lists, risk managers, associations)
-- and the lookup lists their combos read. Each parameter is named p_<name>, in the order the
-- program passes them. Loaded as root by stubs/SqlServer/mariadb.sh; re-runnable on its own.

SET NAMES utf8mb4;
USE Dalredex;

-- ---------------------------------------------------------------------------------------------
-- Tables and columns these screens need
-- ---------------------------------------------------------------------------------------------
-- frmUsuario: the previous password (a new one may not repeat it)
ALTER TABLE tbUsuario ADD COLUMN IF NOT EXISTS SenhaAnterior VARCHAR(100) NULL;

-- frmMotorista: phones, address number/complement, level (0 Motorista, 7 Manobrista, 9 Supervisor),
-- licence validity
ALTER TABLE tbMotorista ADD COLUMN IF NOT EXISTS DDD1 VARCHAR(3) NOT NULL DEFAULT '';
ALTER TABLE tbMotorista ADD COLUMN IF NOT EXISTS DDD2 VARCHAR(3) NOT NULL DEFAULT '';
ALTER TABLE tbMotorista ADD COLUMN IF NOT EXISTS Telefone2 VARCHAR(30) NOT NULL DEFAULT '';
ALTER TABLE tbMotorista ADD COLUMN IF NOT EXISTS Numero VARCHAR(10) NOT NULL DEFAULT '';
ALTER TABLE tbMotorista ADD COLUMN IF NOT EXISTS Complemento VARCHAR(50) NOT NULL DEFAULT '';
ALTER TABLE tbMotorista ADD COLUMN IF NOT EXISTS Nivel INT NOT NULL DEFAULT 0;
ALTER TABLE tbMotorista ADD COLUMN IF NOT EXISTS ValidadeCNH DATETIME NULL;
-- The seeded drivers hold a licence validity date, as every driver frmMotorista saves does.
UPDATE tbMotorista SET ValidadeCNH = '2030-12-31' WHERE ValidadeCNH IS NULL;
ALTER TABLE tbMotorista ADD COLUMN IF NOT EXISTS idUsuarioAlteracao BIGINT NULL;
ALTER TABLE tbMotorista ADD COLUMN IF NOT EXISTS DataAlteracao DATETIME NULL;

-- frmGrupo: organisation of a group without client, automatic data extraction
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS idOrganizacao BIGINT NULL;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS FlagExtracaoDados TINYINT(1) NOT NULL DEFAULT 0;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS idUsuarioAlteracao BIGINT NULL;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS DataAlteracao DATETIME NULL;

-- frmGerenciadoraRisco / frmAssociacaoVeiculo
ALTER TABLE tbGerenciadoraRisco ADD COLUMN IF NOT EXISTS Email VARCHAR(200) NOT NULL DEFAULT '';

-- frmVeiculo: who changed the fleet number
ALTER TABLE tbVeiculo ADD COLUMN IF NOT EXISTS idUsuarioAlteracao BIGINT NULL;
ALTER TABLE tbVeiculo ADD COLUMN IF NOT EXISTS DataAlteracao DATETIME NULL;

-- CEP lookup (frmMotorista)
CREATE TABLE IF NOT EXISTS tbCEP (
    CEP                 VARCHAR(8)   NOT NULL PRIMARY KEY,
    Endereco            VARCHAR(120) NOT NULL,
    Bairro              VARCHAR(50)  NOT NULL,
    Cidade              VARCHAR(50)  NOT NULL,
    UF                  VARCHAR(2)   NOT NULL
);

-- GPS telemetry settings per vehicle (frmTelemetriaGPS, frmEmbarcarTelemetriaGPS)
CREATE TABLE IF NOT EXISTS tbTelemetriaGPS (
    idCalcTelemetria    INT          NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idProfile           BIGINT       NULL,
    VelocidadeSeco      DOUBLE       NOT NULL,
    VelocidadeChuva     DOUBLE       NOT NULL,
    AceleracaoBrusca    DOUBLE       NOT NULL,
    FreadaBrusca        DOUBLE       NOT NULL,
    Odometro            DOUBLE       NOT NULL,
    ToleranciaSeco      INT          NOT NULL,
    ToleranciaChuva     INT          NOT NULL,
    DataTransmissao     DATETIME     NULL,
    DataAlteracao       DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UNIQUE KEY ux_tbTelemetriaGPS_Veiculo (idVeiculo)
);

-- Alert definitions. DataInicio 1900-01-01 and DataFim 9999-12-31 mean "no time limit".
-- FlagEvento: 1 generate an alert, 0 only record (list TipoGeracaoAlerta).
CREATE TABLE IF NOT EXISTS tbAlertaSensor (
    idAlertaSensor      BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    idCategoriaSensor   BIGINT       NOT NULL,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    FlagLigado          TINYINT(1)   NOT NULL DEFAULT 0,
    FlagDesligado       TINYINT(1)   NOT NULL DEFAULT 0,
    Email               VARCHAR(500) NOT NULL DEFAULT '',
    FlagEvento          INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

CREATE TABLE IF NOT EXISTS tbAlertaVelocidade (
    idAlertaVelocidade  BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    Velocidade          INT          NOT NULL,
    Email               VARCHAR(500) NOT NULL DEFAULT '',
    FlagEvento          INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- IndiceTemp: the temperature sensor (list SensorTemperatura)
CREATE TABLE IF NOT EXISTS tbAlertaTemperatura (
    idAlertaTemperatura BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    IndiceTemp          INT          NOT NULL,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    TempMinima          INT          NOT NULL,
    TempMaxima          INT          NOT NULL,
    Email               VARCHAR(500) NOT NULL DEFAULT '',
    FlagEvento          INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

CREATE TABLE IF NOT EXISTS tbAlertaVeiculoSemMotorista (
    idAlertaVeiculoSemMotorista BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    Email               VARCHAR(500) NOT NULL DEFAULT '',
    FlagEvento          INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- Driver lists (frmListaMotorista): the drivers of a list and the vehicles they may use.
-- Also read by Ope_Embarcar_ListaMotorista.
CREATE TABLE IF NOT EXISTS tbListaMotorista (
    idListaMotorista    BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    Nome                VARCHAR(100) NOT NULL,
    Descricao           VARCHAR(200) NOT NULL DEFAULT '',
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

CREATE TABLE IF NOT EXISTS tbListaMotoristaVeiculo (
    idListaMotoristaVeiculo BIGINT   NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idListaMotorista    BIGINT       NOT NULL,
    idVeiculo           BIGINT       NOT NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    KEY ix_tbListaMotoristaVeiculo (idListaMotorista)
);

CREATE TABLE IF NOT EXISTS tbListaMotoristaMotorista (
    idListaMotoristaMotorista BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idListaMotorista    BIGINT       NOT NULL,
    idMotorista         BIGINT       NOT NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    KEY ix_tbListaMotoristaMotorista (idListaMotorista)
);
-- 50_operacao.sql creates the same tables when it loads alone; these columns are this file's own.
ALTER TABLE tbListaMotorista ADD COLUMN IF NOT EXISTS idUsuarioAlteracao BIGINT NULL;
ALTER TABLE tbListaMotorista ADD COLUMN IF NOT EXISTS DataAlteracao DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP;
ALTER TABLE tbListaMotoristaVeiculo ADD COLUMN IF NOT EXISTS idUsuario BIGINT NULL;
ALTER TABLE tbListaMotoristaMotorista ADD COLUMN IF NOT EXISTS idUsuario BIGINT NULL;

-- ---------------------------------------------------------------------------------------------
-- Rows the combos of these screens read
-- ---------------------------------------------------------------------------------------------
-- frmMotorista sends the level by the text shown: Motorista 0, Manobrista 7, Supervisor 9.
-- frmUsuario: Administrador 1, Comum 0, Restrito 2. Temperature sensors 1-4.
INSERT INTO tbConteudoAuxiliar (NomeLista, ItemLista, ValorLista, Ordem)
SELECT l.NomeLista, l.ItemLista, l.ValorLista, l.Ordem
  FROM (SELECT 'NivelMotorista' AS NomeLista, 'Motorista' AS ItemLista, '0' AS ValorLista, 1 AS Ordem
        UNION ALL SELECT 'NivelMotorista', 'Manobrista', '7', 2
        UNION ALL SELECT 'NivelMotorista', 'Supervisor', '9', 3
        UNION ALL SELECT 'TipoUsuario', 'Administrador', '1', 1
        UNION ALL SELECT 'TipoUsuario', 'Comum', '0', 2
        UNION ALL SELECT 'TipoUsuario', 'Restrito', '2', 3
        UNION ALL SELECT 'SensorTemperatura', 'Sensor de Temperatura 1', '1', 1
        UNION ALL SELECT 'SensorTemperatura', 'Sensor de Temperatura 2', '2', 2
        UNION ALL SELECT 'SensorTemperatura', 'Sensor de Temperatura 3', '3', 3
        UNION ALL SELECT 'SensorTemperatura', 'Sensor de Temperatura 4', '4', 4) l
 WHERE NOT EXISTS (SELECT 1 FROM tbConteudoAuxiliar c WHERE c.NomeLista = l.NomeLista AND c.ItemLista = l.ItemLista);

INSERT IGNORE INTO tbCEP (CEP, Endereco, Bairro, Cidade, UF) VALUES
    ('01001000', 'Praça da Sé', 'Sé', 'São Paulo', 'SP'),
    ('80010000', 'Praça Tiradentes', 'Centro', 'Curitiba', 'PR'),
    ('20040002', 'Rua da Assembleia', 'Centro', 'Rio de Janeiro', 'RJ');

UPDATE tbGerenciadoraRisco SET Email = 'contato@gralfa.example' WHERE idGerenciadoraRisco = 1 AND Email = '';
UPDATE tbGerenciadoraRisco SET Email = 'contato@associacaobeta.example' WHERE idGerenciadoraRisco = 2 AND Email = '';

DELIMITER $$

-- ---------------------------------------------------------------------------------------------
-- Helpers
-- ---------------------------------------------------------------------------------------------
-- The organisation of a new record: the one given, else the client's, else the user's.
DROP FUNCTION IF EXISTS fn_Cad1_Organizacao$$
CREATE FUNCTION fn_Cad1_Organizacao(p_idOrganizacao BIGINT, p_idCliente BIGINT, p_idUsuario BIGINT) RETURNS BIGINT
READS SQL DATA
BEGIN
    IF COALESCE(p_idOrganizacao, 0) <> 0 THEN RETURN p_idOrganizacao; END IF;
    IF p_idCliente IS NOT NULL THEN
        RETURN (SELECT idOrganizacao FROM tbCliente WHERE idCliente = p_idCliente);
    END IF;
    RETURN (SELECT idOrganizacao FROM tbUsuario WHERE idUsuario = p_idUsuario);
END$$

-- 1 when the user may see the client: internal users see every client; others the clients of their
-- organisation, only their own client when they are bound to one.
DROP FUNCTION IF EXISTS fn_Cad1_ClienteVisivel$$
CREATE FUNCTION fn_Cad1_ClienteVisivel(p_idUsuario BIGINT, p_idCliente BIGINT) RETURNS TINYINT
READS SQL DATA
BEGIN
    RETURN COALESCE((SELECT u.FlagUsuarioInterno = 1
                            OR (c.idOrganizacao = u.idOrganizacao AND (u.idCliente IS NULL OR u.idCliente = c.idCliente))
                       FROM tbUsuario u JOIN tbCliente c ON c.idCliente = p_idCliente
                      WHERE u.idUsuario = p_idUsuario AND c.FakeDelete = 0), 0);
END$$

-- 1 when a registration row (organisation, client) belongs in the user's lists: organisation 0
-- (internal users) lists every one; rows without client are seen by the whole organisation.
DROP FUNCTION IF EXISTS fn_Cad1_RegistroVisivel$$
CREATE FUNCTION fn_Cad1_RegistroVisivel(p_idOrganizacaoFiltro BIGINT, p_idUsuario BIGINT,
                                        p_idOrganizacao BIGINT, p_idCliente BIGINT) RETURNS TINYINT
READS SQL DATA
BEGIN
    IF COALESCE(p_idOrganizacaoFiltro, 0) <> 0 AND p_idOrganizacao <> p_idOrganizacaoFiltro THEN RETURN 0; END IF;
    IF p_idCliente IS NULL THEN RETURN 1; END IF;
    RETURN fn_Cad1_ClienteVisivel(p_idUsuario, p_idCliente);
END$$

-- "Indeterminado" for the no-limit pair of dates, else the other duration type
DROP FUNCTION IF EXISTS fn_Cad1_Duracao$$
CREATE FUNCTION fn_Cad1_Duracao(p_DataInicio DATETIME, p_DataFim DATETIME) RETURNS VARCHAR(100)
READS SQL DATA
BEGIN
    RETURN (SELECT ItemLista FROM tbConteudoAuxiliar
             WHERE NomeLista = 'TipoDuracaoAlerta'
               AND ValorLista = IF(DATE(p_DataInicio) = '1900-01-01' AND DATE(p_DataFim) = '9999-12-31', '0', '1')
             LIMIT 1);
END$$

DROP FUNCTION IF EXISTS fn_Cad1_DataFim$$
CREATE FUNCTION fn_Cad1_DataFim(p_DataInicio DATETIME, p_DataFim DATETIME) RETURNS VARCHAR(19)
DETERMINISTIC
BEGIN
    IF DATE(p_DataInicio) = '1900-01-01' AND DATE(p_DataFim) = '9999-12-31' THEN RETURN NULL; END IF;
    RETURN DATE_FORMAT(p_DataFim, '%d/%m/%Y %H:%i:%s');
END$$

DROP FUNCTION IF EXISTS fn_Cad1_GerarAlerta$$
CREATE FUNCTION fn_Cad1_GerarAlerta(p_FlagEvento INT) RETURNS VARCHAR(100)
READS SQL DATA
BEGIN
    RETURN (SELECT ItemLista FROM tbConteudoAuxiliar
             WHERE NomeLista = 'TipoGeracaoAlerta' AND ValorLista = CAST(p_FlagEvento AS CHAR) LIMIT 1);
END$$

-- ---------------------------------------------------------------------------------------------
-- Lookup lists
-- ---------------------------------------------------------------------------------------------
-- Clients the user may choose. p_FlagTodos = 1 puts "TODOS" (0) first; p_idCliente limits to one.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaCliente$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaCliente(p_idUsuario BIGINT, p_FlagTodos INT, p_FlagCadastro INT, p_idCliente BIGINT)
BEGIN
    SELECT Cliente, idCliente
      FROM (SELECT 'TODOS' AS Cliente, CAST(0 AS SIGNED) AS idCliente, 0 AS Ordem
             FROM DUAL WHERE COALESCE(p_FlagTodos, 0) = 1
            UNION ALL
            SELECT c.Nome, c.idCliente, 1
              FROM tbCliente c
             WHERE c.FakeDelete = 0 AND c.FlagAtivo = 1
               AND fn_Cad1_ClienteVisivel(p_idUsuario, c.idCliente) = 1
               AND (p_idCliente IS NULL OR c.idCliente = p_idCliente)) t
     ORDER BY Ordem, Cliente;
END$$

-- Vehicles of a client (0: every client) the user may see. p_FlagTodos = 1 puts "TODOS" (0) first.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaVeiculo$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaVeiculo(p_idCliente BIGINT, p_idUsuario BIGINT, p_FlagTodos INT, p_idVeiculo BIGINT)
BEGIN
    SELECT `Veículo`, idVeiculo
      FROM (SELECT 'TODOS' AS `Veículo`, CAST(0 AS SIGNED) AS idVeiculo, 0 AS Ordem
             FROM DUAL WHERE COALESCE(p_FlagTodos, 0) = 1
            UNION ALL
            SELECT CONCAT_WS(' - ', NULLIF(v.Frota, ''), v.Placa), v.idVeiculo, 1
              FROM tbVeiculo v
             WHERE v.FakeDelete = 0
               AND (COALESCE(p_idCliente, 0) = 0 OR v.idCliente = p_idCliente)
               AND (p_idVeiculo IS NULL OR v.idVeiculo = p_idVeiculo)
               AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1) t
     ORDER BY Ordem, `Veículo`;
END$$

-- Sensor categories (frmAlertaSensor); with a vehicle, the sensors that vehicle has (frmHistoricoSensor)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaCategoriaSensor$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaCategoriaSensor(p_idUsuario BIGINT, p_idVeiculo BIGINT, p_Flag INT)
BEGIN
    SELECT cs.Nome AS Sensor, cs.idCategoriaSensor
      FROM tbCategoriaSensor cs
     WHERE COALESCE(p_idVeiculo, 0) = 0
        OR EXISTS (SELECT 1 FROM tbSensorVeiculo sv WHERE sv.idVeiculo = p_idVeiculo AND sv.idCategoriaSensor = cs.idCategoriaSensor)
     ORDER BY cs.Nome;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaSensorTemperatura$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaSensorTemperatura()
BEGIN
    SELECT ItemLista AS Sensor, CAST(ValorLista AS SIGNED) AS IndiceSensor
      FROM tbConteudoAuxiliar WHERE NomeLista = 'SensorTemperatura' ORDER BY Ordem;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaTipoDuracaoAlerta()
BEGIN
    SELECT ItemLista AS Tipo, CAST(ValorLista AS SIGNED) AS idDuracao
      FROM tbConteudoAuxiliar WHERE NomeLista = 'TipoDuracaoAlerta' ORDER BY Ordem;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaTipoGeracaoAlerta()
BEGIN
    SELECT ItemLista AS Tipo, CAST(ValorLista AS SIGNED) AS idGeracao
      FROM tbConteudoAuxiliar WHERE NomeLista = 'TipoGeracaoAlerta' ORDER BY Ordem;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Geral_RetornaUF$$
CREATE PROCEDURE Qry_Dalredex_Geral_RetornaUF()
BEGIN
    SELECT ItemLista FROM tbConteudoAuxiliar WHERE NomeLista = 'UF' ORDER BY Ordem;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Motorista_RetornaTipomotorista$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Motorista_RetornaTipomotorista()
BEGIN
    SELECT ItemLista FROM tbConteudoAuxiliar WHERE NomeLista = 'NivelMotorista' ORDER BY Ordem;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Motorista_RetornaCategoriaHabilitacao$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Motorista_RetornaCategoriaHabilitacao()
BEGIN
    SELECT ItemLista FROM tbConteudoAuxiliar WHERE NomeLista = 'CategoriaCNH' ORDER BY Ordem;
END$$

-- POI categories; p_FlagTodos = 1 puts "TODOS" first (frmPreferenciaUsuario)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PontoInteresse_RetornaCategoria$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PontoInteresse_RetornaCategoria(p_FlagTodos INT)
BEGIN
    SELECT POICategoria
      FROM (SELECT 'TODOS' AS POICategoria, 0 AS Ordem FROM DUAL WHERE COALESCE(p_FlagTodos, 0) = 1
            UNION ALL
            SELECT Categoria, 1 FROM tbCategoriaPontoInteresse) t
     ORDER BY Ordem, POICategoria;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_PesquisaCEP$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_PesquisaCEP(p_CEP VARCHAR(20))
BEGIN
    SELECT Endereco, Bairro, Cidade, UF
      FROM tbCEP WHERE CEP = REPLACE(REPLACE(TRIM(p_CEP), '-', ''), '.', '');
END$$

-- ---------------------------------------------------------------------------------------------
-- Users (frmUsuario). FlagAdministrador: 1 administrator, 0 common, 2 restricted.
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Usuario_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Usuario_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    DECLARE v_Interno TINYINT DEFAULT 0;
    SELECT FlagUsuarioInterno INTO v_Interno FROM tbUsuario WHERE idUsuario = p_idUsuario;

    SELECT c.Nome                                              AS Cliente,
           u.Nome,
           u.RG,
           u.CPF,
           u.Usuario                                           AS `Usuário`,
           CASE u.FlagAdministrador WHEN 1 THEN 'Administrador' WHEN 2 THEN 'Restrito' ELSE 'Comum' END AS `Tipo Usuário`,
           u.Email                                             AS `E-mail`,
           DATE_FORMAT(u.DataValidade, '%d/%m/%Y %H:%i:%s')    AS `Válido Até`,
           IF(DATE(u.DataValidade) = '9999-12-31', 'Indeterminado', 'Até a Data de Fim') AS `Duração`,
           IF(DATE(u.DataValidade) = '9999-12-31', NULL, DATE_FORMAT(u.DataValidade, '%d/%m/%Y %H:%i:%s')) AS `Data de Fim`,
           u.idUsuario                                         AS idSistema,
           (SELECT DATE_FORMAT(MAX(a.Data), '%d/%m/%Y %H:%i:%s') FROM tbControleAcesso a WHERE a.idUsuario = u.idUsuario) AS `Acesso Sistema`
      FROM tbUsuario u
      LEFT JOIN tbCliente c ON c.idCliente = u.idCliente
     WHERE u.FakeDelete = 0
       AND (u.FlagUsuarioInterno = 0 OR v_Interno = 1)
       AND fn_Cad1_RegistroVisivel(p_idOrganizacao, p_idUsuario, u.idOrganizacao, u.idCliente) = 1
     ORDER BY u.Nome;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Usuario_RetornaDados$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Usuario_RetornaDados(p_idUsuario BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, CAST(FlagAdministrador AS CHAR) AS FlagAdministrador,
           Nome, RG, CPF, DataValidade, Usuario, Senha, Email AS `E-mail`, FlagNotificacaoUso AS FlagEmail
      FROM tbUsuario WHERE idUsuario = p_idUsuario;
END$$

-- The menu items (areas with idPai 0), checked where the user has the permission (administrators and internal users
-- see every item anyway)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuario$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Usuario_RetornaPermissoesUsuario(p_idUsuario BIGINT)
BEGIN
    SELECT m.NomeExibicao AS `Permissões`, m.idMenuSistema, COALESCE(m.idPai, 0) AS idPai,
           EXISTS (SELECT 1 FROM tbUsuarioMenuSistema um WHERE um.idUsuario = p_idUsuario AND um.idMenuSistema = m.idMenuSistema) AS Marcado
      FROM tbMenuSistema m
     WHERE m.FlagAtivo = 1 AND m.FlagSubMenu = 0 AND m.FlagUsuarioInterno = 0 AND m.FlagSeparador = 0
     ORDER BY (m.idPai IS NOT NULL), m.Ordem, m.idMenuSistema;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Usuario_RetornaTipoUsuario$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Usuario_RetornaTipoUsuario(p_FlagUsuarioInterno INT, p_idCliente BIGINT)
BEGIN
    SELECT ItemLista, ValorLista AS idConteudoAuxiliar
      FROM tbConteudoAuxiliar WHERE NomeLista = 'TipoUsuario' ORDER BY Ordem;
END$$

-- Count of other users with this login (the login is unique, deleted users included)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Usuario_VerificaUsuarioCadastrado$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Usuario_VerificaUsuarioCadastrado(p_idUsuario BIGINT, p_Usuario VARCHAR(50))
BEGIN
    SELECT CAST(COUNT(*) AS SIGNED) AS Qtde
      FROM tbUsuario WHERE Usuario = TRIM(p_Usuario) AND idUsuario <> COALESCE(p_idUsuario, 0);
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Usuario_RetornaUltimaSenha$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Usuario_RetornaUltimaSenha(p_idUsuario BIGINT)
BEGIN
    SELECT COALESCE(SenhaAnterior, '') AS SenhaAnterior FROM tbUsuario WHERE idUsuario = p_idUsuario;
END$$

-- Shared by insert and update: the user's permissions from "id;id;...", and a new administrator
-- turns the organisation's current one into a common user.
DROP PROCEDURE IF EXISTS prc_Cad1_GravaUsuarioExtras$$
CREATE PROCEDURE prc_Cad1_GravaUsuarioExtras(p_idUsuario BIGINT, p_Permissoes TEXT)
BEGIN
    DECLARE v_Org BIGINT;
    DECLARE v_Adm INT;
    SELECT idOrganizacao, FlagAdministrador INTO v_Org, v_Adm FROM tbUsuario WHERE idUsuario = p_idUsuario;
    IF v_Adm = 1 THEN
        UPDATE tbUsuario SET FlagAdministrador = 0
         WHERE idOrganizacao = v_Org AND idUsuario <> p_idUsuario AND FlagAdministrador = 1 AND FlagUsuarioInterno = 0;
    END IF;
    DELETE FROM tbUsuarioMenuSistema WHERE idUsuario = p_idUsuario;
    IF COALESCE(TRIM(p_Permissoes), '') <> '' THEN
        INSERT IGNORE INTO tbUsuarioMenuSistema (idUsuario, idMenuSistema)
        SELECT p_idUsuario, j.id
          FROM JSON_TABLE(CONCAT('[', REPLACE(p_Permissoes, ';', ','), ']'), '$[*]' COLUMNS (id INT PATH '$')) j
         WHERE EXISTS (SELECT 1 FROM tbMenuSistema m WHERE m.idMenuSistema = j.id);
    END IF;
END$$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Usuario$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Usuario(p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Nome VARCHAR(100),
    p_CPF VARCHAR(20), p_RG VARCHAR(20), p_DataValidade DATETIME, p_FlagEmail INT, p_FlagAdministrador INT,
    p_Usuario VARCHAR(50), p_Senha VARCHAR(100), p_Email VARCHAR(200), p_idUsuarioAlteracao BIGINT, p_Permissoes TEXT)
BEGIN
    DECLARE v_id BIGINT;
    INSERT INTO tbUsuario (idOrganizacao, idCliente, Usuario, Senha, Nome, Email, CPF, RG, DataValidade,
                           FlagAdministrador, FlagNotificacaoUso, idUsuarioAlteracao, DataAlteracao)
    VALUES (fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuarioAlteracao), p_idCliente, TRIM(p_Usuario), p_Senha,
            TRIM(p_Nome), COALESCE(p_Email, ''), COALESCE(p_CPF, ''), COALESCE(p_RG, ''), p_DataValidade,
            COALESCE(p_FlagAdministrador, 0), COALESCE(p_FlagEmail, 0), p_idUsuarioAlteracao, NOW());
    SET v_id = LAST_INSERT_ID();
    CALL prc_Cad1_GravaUsuarioExtras(v_id, p_Permissoes);
END$$

-- An empty password keeps the current one; a new one moves the current one to SenhaAnterior.
DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Usuario_AtualizaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Usuario_AtualizaRegistro(p_idSistema BIGINT, p_idOrganizacao BIGINT, p_idCliente BIGINT,
    p_Nome VARCHAR(100), p_CPF VARCHAR(20), p_RG VARCHAR(20), p_DataValidade DATETIME, p_FlagEmail INT,
    p_FlagAdministrador INT, p_Usuario VARCHAR(50), p_Senha VARCHAR(100), p_Email VARCHAR(200),
    p_idUsuarioAlteracao BIGINT, p_Permissoes TEXT)
BEGIN
    UPDATE tbUsuario
       SET SenhaAnterior = IF(COALESCE(p_Senha, '') <> '' AND p_Senha <> Senha, Senha, SenhaAnterior),
           Senha = IF(COALESCE(p_Senha, '') <> '', p_Senha, Senha),
           idOrganizacao = fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuarioAlteracao),
           idCliente = p_idCliente, Nome = TRIM(p_Nome), CPF = COALESCE(p_CPF, ''), RG = COALESCE(p_RG, ''),
           DataValidade = p_DataValidade, FlagNotificacaoUso = COALESCE(p_FlagEmail, 0),
           FlagAdministrador = COALESCE(p_FlagAdministrador, 0), Usuario = TRIM(p_Usuario), Email = COALESCE(p_Email, ''),
           idUsuarioAlteracao = p_idUsuarioAlteracao, DataAlteracao = NOW()
     WHERE idUsuario = p_idSistema;
    CALL prc_Cad1_GravaUsuarioExtras(p_idSistema, p_Permissoes);
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Usuario_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Usuario_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbUsuario SET FakeDelete = 1, FlagAtivo = 0, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idUsuario = p_idSistema;
END$$

-- ---------------------------------------------------------------------------------------------
-- Drivers (frmMotorista)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Motorista_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Motorista_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, m.Nome, m.RM AS `Matrícula`, m.Ibutton AS `IButton_Cartão`,
           CASE m.Nivel WHEN 7 THEN 'Manobrista' WHEN 9 THEN 'Supervisor' ELSE 'Motorista' END AS `Nível`,
           m.RG, m.CPF,
           TRIM(CONCAT(IF(m.DDD1 <> '', CONCAT('(', m.DDD1, ') '), ''), m.Telefone)) AS Telefone,
           TRIM(CONCAT(IF(m.DDD2 <> '', CONCAT('(', m.DDD2, ') '), ''), m.Telefone2)) AS Celular,
           m.CNH AS `Habilitação`, m.CategoriaCNH AS Categoria, DATE_FORMAT(m.ValidadeCNH, '%d/%m/%Y') AS Validade,
           m.idMotorista AS idSistema
      FROM tbMotorista m
      JOIN tbCliente c ON c.idCliente = m.idCliente
     WHERE m.FakeDelete = 0
       AND fn_Cad1_RegistroVisivel(p_idOrganizacao, p_idUsuario, c.idOrganizacao, m.idCliente) = 1
     ORDER BY m.Nome;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Motorista_RetornaDados$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Motorista_RetornaDados(p_idMotorista BIGINT)
BEGIN
    SELECT c.idOrganizacao, m.idCliente, m.Nome, m.RG, m.CPF, m.DDD1, m.Telefone AS Telefone1, m.DDD2, m.Telefone2,
           m.CEP, m.Endereco, m.Numero, m.Complemento AS Compl, m.Bairro, m.Cidade, m.UF, m.RM, m.Ibutton AS IButton,
           m.Nivel, m.Senha, m.CNH AS HabilitacaoRegistro, m.CategoriaCNH AS HabilitacaoCategoria,
           m.ValidadeCNH AS HabilitacaoValidade
      FROM tbMotorista m JOIN tbCliente c ON c.idCliente = m.idCliente
     WHERE m.idMotorista = p_idMotorista;
END$$

-- Passwords of the organisation's other drivers (the program refuses equal or adjacent ones)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Motorista_RetornaSenhasMotorista$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Motorista_RetornaSenhasMotorista(p_idOrganizacao BIGINT, p_idMotorista BIGINT)
BEGIN
    SELECT m.Senha
      FROM tbMotorista m JOIN tbCliente c ON c.idCliente = m.idCliente
     WHERE m.FakeDelete = 0 AND c.idOrganizacao = p_idOrganizacao
       AND m.idMotorista <> COALESCE(p_idMotorista, 0)
       AND m.Senha REGEXP '^[0-9]{1,9}$';
END$$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Motorista$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Motorista(p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Nome VARCHAR(100),
    p_RG VARCHAR(20), p_CPF VARCHAR(20), p_DDD1 VARCHAR(3), p_Telefone1 VARCHAR(30), p_DDD2 VARCHAR(3),
    p_Telefone2 VARCHAR(30), p_CEP VARCHAR(10), p_Endereco VARCHAR(120), p_Numero VARCHAR(10),
    p_Complemento VARCHAR(50), p_Bairro VARCHAR(50), p_Cidade VARCHAR(50), p_UF VARCHAR(2), p_RM VARCHAR(30),
    p_IButton VARCHAR(30), p_Nivel INT, p_Senha VARCHAR(30), p_HabilitacaoRegistro VARCHAR(20),
    p_HabilitacaoCategoria VARCHAR(5), p_HabilitacaoValidade DATETIME, p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbMotorista (idCliente, Nome, RG, CPF, DDD1, Telefone, DDD2, Telefone2, CEP, Endereco, Numero,
                             Complemento, Bairro, Cidade, UF, RM, Ibutton, Nivel, Senha, CNH, CategoriaCNH, ValidadeCNH,
                             idUsuarioAlteracao, DataAlteracao)
    VALUES (p_idCliente, TRIM(p_Nome), COALESCE(p_RG, ''), COALESCE(p_CPF, ''), COALESCE(p_DDD1, ''), COALESCE(p_Telefone1, ''),
            COALESCE(p_DDD2, ''), COALESCE(p_Telefone2, ''), COALESCE(p_CEP, ''), COALESCE(p_Endereco, ''), COALESCE(p_Numero, ''),
            COALESCE(p_Complemento, ''), COALESCE(p_Bairro, ''), COALESCE(p_Cidade, ''), NULLIF(p_UF, ''), COALESCE(p_RM, ''),
            COALESCE(p_IButton, ''), COALESCE(p_Nivel, 0), COALESCE(p_Senha, ''), COALESCE(p_HabilitacaoRegistro, ''),
            COALESCE(p_HabilitacaoCategoria, ''), p_HabilitacaoValidade, p_idUsuario, NOW());
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Motorista_AtualizaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Motorista_AtualizaRegistro(p_idSistema BIGINT, p_idOrganizacao BIGINT, p_idCliente BIGINT,
    p_Nome VARCHAR(100), p_RG VARCHAR(20), p_CPF VARCHAR(20), p_DDD1 VARCHAR(3), p_Telefone1 VARCHAR(30), p_DDD2 VARCHAR(3),
    p_Telefone2 VARCHAR(30), p_CEP VARCHAR(10), p_Endereco VARCHAR(120), p_Numero VARCHAR(10),
    p_Complemento VARCHAR(50), p_Bairro VARCHAR(50), p_Cidade VARCHAR(50), p_UF VARCHAR(2), p_RM VARCHAR(30),
    p_IButton VARCHAR(30), p_Nivel INT, p_Senha VARCHAR(30), p_HabilitacaoRegistro VARCHAR(20),
    p_HabilitacaoCategoria VARCHAR(5), p_HabilitacaoValidade DATETIME, p_idUsuario BIGINT)
BEGIN
    UPDATE tbMotorista
       SET idCliente = p_idCliente, Nome = TRIM(p_Nome), RG = COALESCE(p_RG, ''), CPF = COALESCE(p_CPF, ''),
           DDD1 = COALESCE(p_DDD1, ''), Telefone = COALESCE(p_Telefone1, ''), DDD2 = COALESCE(p_DDD2, ''),
           Telefone2 = COALESCE(p_Telefone2, ''), CEP = COALESCE(p_CEP, ''), Endereco = COALESCE(p_Endereco, ''),
           Numero = COALESCE(p_Numero, ''), Complemento = COALESCE(p_Complemento, ''), Bairro = COALESCE(p_Bairro, ''),
           Cidade = COALESCE(p_Cidade, ''), UF = NULLIF(p_UF, ''), RM = COALESCE(p_RM, ''), Ibutton = COALESCE(p_IButton, ''),
           Nivel = COALESCE(p_Nivel, 0), Senha = COALESCE(p_Senha, ''), CNH = COALESCE(p_HabilitacaoRegistro, ''),
           CategoriaCNH = COALESCE(p_HabilitacaoCategoria, ''), ValidadeCNH = p_HabilitacaoValidade,
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idMotorista = p_idSistema;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Motorista_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Motorista_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbMotorista SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idMotorista = p_idSistema;
END$$

-- ---------------------------------------------------------------------------------------------
-- Vehicles (frmVeiculo: only the fleet number is edited here)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Veiculo_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Veiculo_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT c.Nome AS Cliente, COALESCE(v.Segmento, '') AS Segmento, v.Proprietario AS `Proprietário`,
           IF(EXISTS (SELECT 1 FROM tbVeiculoGerenciadoraRiscoSeguradora g
                       WHERE g.idVeiculo = v.idVeiculo AND g.Status = 'Aceito'), 'Sim', 'Não') AS Espelhado,
           v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, v.Chassi, v.Renavam,
           v.AnoFabricacao AS `Ano Fabricação`, v.AnoModelo AS `Ano Modelo`, s.Status,
           e.Produto, COALESCE(e.VersaoImobilizador, '') AS `Versão Imobilizador`, e.Configuracao AS `Configuração`,
           e.Modelo AS Equipamento, CAST(e.NumSerie AS SIGNED) AS NumSerie, e.Operadora, e.Telefone,
           e.SimCard AS `SIM Card`, IF(v.PendenciaFinanceira = 1, 'Pendente', 'Em Dia') AS PendenciaFinanc,
           v.idEquipamento, v.idVeiculo AS idSistema
      FROM tbVeiculo v
      JOIN tbCliente c ON c.idCliente = v.idCliente
      LEFT JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
      LEFT JOIN tbStatusVeiculo s ON s.idStatusVeiculo = v.idStatusVeiculo
     WHERE v.FakeDelete = 0
       AND (COALESCE(p_idOrganizacao, 0) = 0 OR c.idOrganizacao = p_idOrganizacao)
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1
     ORDER BY c.Nome, v.Placa;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Veiculo_AtualizaFrota$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Veiculo_AtualizaFrota(p_idVeiculo BIGINT, p_Frota VARCHAR(100), p_idUsuario BIGINT)
BEGIN
    UPDATE tbVeiculo SET Frota = TRIM(COALESCE(p_Frota, '')), idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idVeiculo = p_idVeiculo;
END$$

-- ---------------------------------------------------------------------------------------------
-- GPS telemetry (frmTelemetriaGPS; the grid is also read by frmEmbarcarTelemetriaGPS)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid(p_idUsuario BIGINT)
BEGIN
    SELECT t.idCalcTelemetria, IFNULL(t.idProfile, 0) AS idProfile, t.VelocidadeSeco, t.VelocidadeChuva, t.AceleracaoBrusca, t.FreadaBrusca,
           t.Odometro AS `Odômetro`, v.Placa, v.idVeiculo, t.DataTransmissao, e.Modelo, v.idEquipamento, v.idCliente,
           t.ToleranciaSeco, t.ToleranciaChuva
      FROM tbTelemetriaGPS t
      JOIN tbVeiculo v ON v.idVeiculo = t.idVeiculo
      LEFT JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
     WHERE v.FakeDelete = 0 AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1
     ORDER BY v.Placa;
END$$

-- A vehicle has one setting: inserting a second one is refused.
DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_TelemetriaGPS$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_TelemetriaGPS(p_idVeiculo BIGINT, p_VelocidadeSeco DOUBLE, p_VelocidadeChuva DOUBLE,
    p_AceleracaoBrusca DOUBLE, p_FreadaBrusca DOUBLE, p_Odometro DOUBLE, p_ToleranciaSeco INT, p_ToleranciaChuva INT)
BEGIN
    IF EXISTS (SELECT 1 FROM tbTelemetriaGPS WHERE idVeiculo = p_idVeiculo) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'O veículo já possui configuração de telemetria GPS.';
    END IF;
    INSERT INTO tbTelemetriaGPS (idVeiculo, VelocidadeSeco, VelocidadeChuva, AceleracaoBrusca, FreadaBrusca, Odometro,
                                 ToleranciaSeco, ToleranciaChuva)
    VALUES (p_idVeiculo, p_VelocidadeSeco, p_VelocidadeChuva, p_AceleracaoBrusca, p_FreadaBrusca, p_Odometro,
            p_ToleranciaSeco, p_ToleranciaChuva);
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_TelemetriaGPS$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_TelemetriaGPS(p_idVeiculo BIGINT, p_VelocidadeSeco DOUBLE, p_VelocidadeChuva DOUBLE,
    p_AceleracaoBrusca DOUBLE, p_FreadaBrusca DOUBLE, p_Odometro DOUBLE, p_ToleranciaSeco INT, p_ToleranciaChuva INT)
BEGIN
    UPDATE tbTelemetriaGPS
       SET VelocidadeSeco = p_VelocidadeSeco, VelocidadeChuva = p_VelocidadeChuva, AceleracaoBrusca = p_AceleracaoBrusca,
           FreadaBrusca = p_FreadaBrusca, Odometro = p_Odometro, ToleranciaSeco = p_ToleranciaSeco,
           ToleranciaChuva = p_ToleranciaChuva, DataAlteracao = NOW()
     WHERE idVeiculo = p_idVeiculo;
END$$

DROP PROCEDURE IF EXISTS Delete_Dalredex_Cadastro_TelemetriaGPS$$
CREATE PROCEDURE Delete_Dalredex_Cadastro_TelemetriaGPS(p_idVeiculo BIGINT)
BEGIN
    DELETE FROM tbTelemetriaGPS WHERE idVeiculo = p_idVeiculo;
END$$

-- ---------------------------------------------------------------------------------------------
-- Sensor alerts (frmAlertaSensor)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT COALESCE(c.Nome, 'TODOS') AS Cliente, cs.Nome AS Sensor,
           IF(a.FlagLigado = 1, 'Sim', 'Não') AS `Ao Ligar`, IF(a.FlagDesligado = 1, 'Sim', 'Não') AS `Ao Desligar`,
           fn_Cad1_GerarAlerta(a.FlagEvento) AS `Gerar Alerta`, fn_Cad1_Duracao(a.DataInicio, a.DataFim) AS `Duração`,
           fn_Cad1_DataFim(a.DataInicio, a.DataFim) AS `Data de Fim`, a.Email AS `E-mail`,
           u.Nome AS `Alterado Por`, DATE_FORMAT(a.DataAlteracao, '%d/%m/%Y %H:%i:%s') AS `Data Alteração`,
           a.idAlertaSensor AS idSistema
      FROM tbAlertaSensor a
      JOIN tbCategoriaSensor cs ON cs.idCategoriaSensor = a.idCategoriaSensor
      LEFT JOIN tbCliente c ON c.idCliente = a.idCliente
      LEFT JOIN tbUsuario u ON u.idUsuario = a.idUsuarioAlteracao
     WHERE a.FakeDelete = 0
       AND fn_Cad1_RegistroVisivel(p_idOrganizacao, p_idUsuario, a.idOrganizacao, a.idCliente) = 1
     ORDER BY Cliente, Sensor;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaDados$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaDados(p_idAlerta BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, idCategoriaSensor, DataInicio, DataFim, Email,
           FlagLigado, FlagDesligado, FlagEvento
      FROM tbAlertaSensor WHERE idAlertaSensor = p_idAlerta;
END$$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Alerta_Sensor$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Alerta_Sensor(p_idOrganizacao BIGINT, p_idCliente BIGINT, p_idCategoriaSensor BIGINT,
    p_DataInicio DATETIME, p_DataFim DATETIME, p_FlagLigado INT, p_FlagDesligado INT, p_Email VARCHAR(500),
    p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbAlertaSensor (idOrganizacao, idCliente, idCategoriaSensor, DataInicio, DataFim, FlagLigado, FlagDesligado,
                                Email, FlagEvento, idUsuarioAlteracao, DataAlteracao)
    VALUES (fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, p_idCategoriaSensor,
            p_DataInicio, p_DataFim, COALESCE(p_FlagLigado, 0), COALESCE(p_FlagDesligado, 0), COALESCE(p_Email, ''),
            COALESCE(p_FlagEvento, 0), p_idUsuario, NOW());
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Alerta_Sensor_AtualizaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Alerta_Sensor_AtualizaRegistro(p_idSistema BIGINT, p_idOrganizacao BIGINT, p_idCliente BIGINT,
    p_idCategoriaSensor BIGINT, p_DataInicio DATETIME, p_DataFim DATETIME, p_FlagLigado INT, p_FlagDesligado INT,
    p_Email VARCHAR(500), p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAlertaSensor
       SET idOrganizacao = fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           idCategoriaSensor = p_idCategoriaSensor, DataInicio = p_DataInicio, DataFim = p_DataFim,
           FlagLigado = COALESCE(p_FlagLigado, 0), FlagDesligado = COALESCE(p_FlagDesligado, 0), Email = COALESCE(p_Email, ''),
           FlagEvento = COALESCE(p_FlagEvento, 0), idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAlertaSensor = p_idSistema;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Alerta_Sensor_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Alerta_Sensor_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAlertaSensor SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAlertaSensor = p_idSistema;
END$$

-- ---------------------------------------------------------------------------------------------
-- Speed alerts (frmAlertaVelocidade)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT COALESCE(c.Nome, 'TODOS') AS Cliente, CONCAT(a.Velocidade, ' Km/h') AS Velocidade,
           fn_Cad1_GerarAlerta(a.FlagEvento) AS `Gerar Alerta`, fn_Cad1_Duracao(a.DataInicio, a.DataFim) AS `Duração`,
           fn_Cad1_DataFim(a.DataInicio, a.DataFim) AS `Data de Fim`, a.Email AS `E-mail`,
           u.Nome AS `Alterado Por`, DATE_FORMAT(a.DataAlteracao, '%d/%m/%Y %H:%i:%s') AS `Data Alteração`,
           a.idAlertaVelocidade AS idSistema
      FROM tbAlertaVelocidade a
      LEFT JOIN tbCliente c ON c.idCliente = a.idCliente
      LEFT JOIN tbUsuario u ON u.idUsuario = a.idUsuarioAlteracao
     WHERE a.FakeDelete = 0
       AND fn_Cad1_RegistroVisivel(p_idOrganizacao, p_idUsuario, a.idOrganizacao, a.idCliente) = 1
     ORDER BY Cliente, a.Velocidade;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaDados$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Alerta_Velocidade_RetornaDados(p_idAlerta BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, DataInicio, DataFim, Email, Velocidade, FlagEvento
      FROM tbAlertaVelocidade WHERE idAlertaVelocidade = p_idAlerta;
END$$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Alerta_Velocidade$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Alerta_Velocidade(p_idOrganizacao BIGINT, p_idCliente BIGINT, p_DataInicio DATETIME,
    p_DataFim DATETIME, p_Velocidade INT, p_Email VARCHAR(500), p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbAlertaVelocidade (idOrganizacao, idCliente, DataInicio, DataFim, Velocidade, Email, FlagEvento,
                                    idUsuarioAlteracao, DataAlteracao)
    VALUES (fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, p_DataInicio, p_DataFim,
            p_Velocidade, COALESCE(p_Email, ''), COALESCE(p_FlagEvento, 0), p_idUsuario, NOW());
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Alerta_Velocidade_AtualizaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Alerta_Velocidade_AtualizaRegistro(p_idSistema BIGINT, p_idOrganizacao BIGINT,
    p_idCliente BIGINT, p_DataInicio DATETIME, p_DataFim DATETIME, p_Velocidade INT, p_Email VARCHAR(500),
    p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAlertaVelocidade
       SET idOrganizacao = fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           DataInicio = p_DataInicio, DataFim = p_DataFim, Velocidade = p_Velocidade, Email = COALESCE(p_Email, ''),
           FlagEvento = COALESCE(p_FlagEvento, 0), idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAlertaVelocidade = p_idSistema;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Alerta_Velocidade_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Alerta_Velocidade_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAlertaVelocidade SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAlertaVelocidade = p_idSistema;
END$$

-- ---------------------------------------------------------------------------------------------
-- Temperature alerts (frmAlertaTemperatura)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Alerta_Temperatura_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Alerta_Temperatura_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT COALESCE(c.Nome, 'TODOS') AS Cliente,
           COALESCE((SELECT l.ItemLista FROM tbConteudoAuxiliar l
                      WHERE l.NomeLista = 'SensorTemperatura' AND l.ValorLista = CAST(a.IndiceTemp AS CHAR) LIMIT 1),
                    CONCAT('Sensor ', a.IndiceTemp)) AS Sensor,
           CONCAT(a.TempMinima, ' °C') AS Minima, CONCAT(a.TempMaxima, ' °C') AS Maxima,
           fn_Cad1_GerarAlerta(a.FlagEvento) AS `Gerar Alerta`, fn_Cad1_Duracao(a.DataInicio, a.DataFim) AS `Duração`,
           fn_Cad1_DataFim(a.DataInicio, a.DataFim) AS `Data de Fim`, a.Email AS `E-mail`,
           u.Nome AS `Alterado Por`, DATE_FORMAT(a.DataAlteracao, '%d/%m/%Y %H:%i:%s') AS `Data Alteração`,
           a.idAlertaTemperatura AS idSistema
      FROM tbAlertaTemperatura a
      LEFT JOIN tbCliente c ON c.idCliente = a.idCliente
      LEFT JOIN tbUsuario u ON u.idUsuario = a.idUsuarioAlteracao
     WHERE a.FakeDelete = 0
       AND fn_Cad1_RegistroVisivel(p_idOrganizacao, p_idUsuario, a.idOrganizacao, a.idCliente) = 1
     ORDER BY Cliente, a.IndiceTemp;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Alerta_Temperatura_RetornaDados$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Alerta_Temperatura_RetornaDados(p_idAlerta BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, IndiceTemp, TempMinima, TempMaxima, DataInicio, DataFim, Email, FlagEvento
      FROM tbAlertaTemperatura WHERE idAlertaTemperatura = p_idAlerta;
END$$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Alerta_Temperatura$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Alerta_Temperatura(p_idOrganizacao BIGINT, p_idCliente BIGINT, p_IndiceTemp INT,
    p_DataInicio DATETIME, p_DataFim DATETIME, p_TempMinima INT, p_TempMaxima INT, p_Email VARCHAR(500),
    p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbAlertaTemperatura (idOrganizacao, idCliente, IndiceTemp, DataInicio, DataFim, TempMinima, TempMaxima,
                                     Email, FlagEvento, idUsuarioAlteracao, DataAlteracao)
    VALUES (fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, p_IndiceTemp, p_DataInicio,
            p_DataFim, p_TempMinima, p_TempMaxima, COALESCE(p_Email, ''), COALESCE(p_FlagEvento, 0), p_idUsuario, NOW());
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Alerta_Temperatura_AtualizaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Alerta_Temperatura_AtualizaRegistro(p_idSistema BIGINT, p_idOrganizacao BIGINT,
    p_idCliente BIGINT, p_IndiceTemp INT, p_DataInicio DATETIME, p_DataFim DATETIME, p_TempMinima INT, p_TempMaxima INT,
    p_Email VARCHAR(500), p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAlertaTemperatura
       SET idOrganizacao = fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           IndiceTemp = p_IndiceTemp, DataInicio = p_DataInicio, DataFim = p_DataFim, TempMinima = p_TempMinima,
           TempMaxima = p_TempMaxima, Email = COALESCE(p_Email, ''), FlagEvento = COALESCE(p_FlagEvento, 0),
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAlertaTemperatura = p_idSistema;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Alerta_Temperatura_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Alerta_Temperatura_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAlertaTemperatura SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAlertaTemperatura = p_idSistema;
END$$

-- ---------------------------------------------------------------------------------------------
-- Vehicle-without-driver alerts (frmAlertasVeiculosSemMotorista). The delete prompt reads the
-- column Sensor, which the grid does not show: it carries the client's name.
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT COALESCE(c.Nome, 'TODOS') AS Cliente,
           fn_Cad1_GerarAlerta(a.FlagEvento) AS `Gerar Alerta`, fn_Cad1_Duracao(a.DataInicio, a.DataFim) AS `Duração`,
           fn_Cad1_DataFim(a.DataInicio, a.DataFim) AS `Data de Fim`, a.Email AS `E-mail`,
           a.idAlertaVeiculoSemMotorista AS idSistema, COALESCE(c.Nome, 'TODOS') AS Sensor
      FROM tbAlertaVeiculoSemMotorista a
      LEFT JOIN tbCliente c ON c.idCliente = a.idCliente
     WHERE a.FakeDelete = 0
       AND fn_Cad1_RegistroVisivel(p_idOrganizacao, p_idUsuario, a.idOrganizacao, a.idCliente) = 1
     ORDER BY Cliente;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_RetornaDados$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_RetornaDados(p_idAlerta BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, DataInicio, DataFim, Email, FlagEvento
      FROM tbAlertaVeiculoSemMotorista WHERE idAlertaVeiculoSemMotorista = p_idAlerta;
END$$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Alerta_VeiculoSemMotorista$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Alerta_VeiculoSemMotorista(p_idOrganizacao BIGINT, p_idCliente BIGINT,
    p_DataInicio DATETIME, p_DataFim DATETIME, p_Email VARCHAR(500), p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbAlertaVeiculoSemMotorista (idOrganizacao, idCliente, DataInicio, DataFim, Email, FlagEvento,
                                             idUsuarioAlteracao, DataAlteracao)
    VALUES (fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, p_DataInicio, p_DataFim,
            COALESCE(p_Email, ''), COALESCE(p_FlagEvento, 0), p_idUsuario, NOW());
END$$

-- The name is cut to 64 characters (MariaDB's limit); the stand-in cuts the called name the same way.
DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Alerta_VeiculoSemmotorista_AtualizaRegistr$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Alerta_VeiculoSemmotorista_AtualizaRegistr(p_idSistema BIGINT, p_idOrganizacao BIGINT,
    p_idCliente BIGINT, p_DataInicio DATETIME, p_DataFim DATETIME, p_Email VARCHAR(500), p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAlertaVeiculoSemMotorista
       SET idOrganizacao = fn_Cad1_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           DataInicio = p_DataInicio, DataFim = p_DataFim, Email = COALESCE(p_Email, ''),
           FlagEvento = COALESCE(p_FlagEvento, 0), idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAlertaVeiculoSemMotorista = p_idSistema;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Alerta_VeiculoSemMotorista_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAlertaVeiculoSemMotorista SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAlertaVeiculoSemMotorista = p_idSistema;
END$$

-- ---------------------------------------------------------------------------------------------
-- Groups of vehicles and users (frmGrupo, frmItemGrupo)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Grupo_RetornaGrid$$
-- frmGrupo sends its organisation (0 for internal users) under the name @idCliente. PGRs (FlagPGR = 1,
-- added by 40_cadastros2.sql) are groups of their own screen, not listed here.
CREATE PROCEDURE Qry_Dalredex_Cadastro_Grupo_RetornaGrid(p_idCliente BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT COALESCE(c.Nome, 'TODOS') AS Cliente, g.Nome, g.Descricao AS `Descrição`,
           (SELECT COUNT(*) FROM tbGrupoVeiculo gv WHERE gv.idGrupo = g.idGrupo AND gv.FakeDelete = 0) AS `Veículos`,
           (SELECT COUNT(*) FROM tbGrupoUsuario gu WHERE gu.idGrupo = g.idGrupo AND gu.FakeDelete = 0) AS `Usuários`,
           IF(g.FlagExtracaoDados = 1, 'Sim', 'Não') AS `Extração`,
           g.idGrupo AS idSistema
      FROM tbGrupo g
      LEFT JOIN tbCliente c ON c.idCliente = g.idCliente
     WHERE g.FakeDelete = 0 AND g.FlagPGR = 0
       AND fn_Cad1_RegistroVisivel(p_idCliente, p_idUsuario,
               COALESCE(g.idOrganizacao, c.idOrganizacao, (SELECT idOrganizacao FROM tbUsuario WHERE idUsuario = g.idUsuarioCriacao)),
               g.idCliente) = 1
     ORDER BY Cliente, g.Nome;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Grupo_RetornaDados$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Grupo_RetornaDados(p_idGrupo BIGINT)
BEGIN
    SELECT idCliente, Nome, Descricao, FlagExtracaoDados FROM tbGrupo WHERE idGrupo = p_idGrupo;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Grupo_RetornaVeiculos$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Grupo_RetornaVeiculos(p_idGrupo BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, v.idVeiculo
      FROM tbGrupoVeiculo gv
      JOIN tbVeiculo v ON v.idVeiculo = gv.idVeiculo
      JOIN tbCliente c ON c.idCliente = v.idCliente
     WHERE gv.idGrupo = p_idGrupo AND gv.FakeDelete = 0 AND v.FakeDelete = 0
     ORDER BY v.Placa;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Grupo_RetornaUsuarios$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Grupo_RetornaUsuarios(p_idGrupo BIGINT)
BEGIN
    SELECT u.Nome, u.Usuario, u.idUsuario
      FROM tbGrupoUsuario gu JOIN tbUsuario u ON u.idUsuario = gu.idUsuario
     WHERE gu.idGrupo = p_idGrupo AND gu.FakeDelete = 0 AND u.FakeDelete = 0
     ORDER BY u.Nome;
END$$

-- Candidates for a group: the vehicles / users of its client (or organisation) not yet in it
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ItemGrupo_RetornaVeiculos$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ItemGrupo_RetornaVeiculos(p_idGrupo BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, v.idVeiculo
      FROM tbVeiculo v
      JOIN tbCliente c ON c.idCliente = v.idCliente
      JOIN tbGrupo g ON g.idGrupo = p_idGrupo
     WHERE v.FakeDelete = 0
       AND (g.idCliente IS NULL OR v.idCliente = g.idCliente)
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1
       AND NOT EXISTS (SELECT 1 FROM tbGrupoVeiculo gv WHERE gv.idGrupo = p_idGrupo AND gv.idVeiculo = v.idVeiculo AND gv.FakeDelete = 0)
     ORDER BY c.Nome, v.Placa;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ItemGrupo_RetornaUsuarios$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ItemGrupo_RetornaUsuarios(p_idGrupo BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT u.Nome, u.Usuario, u.idUsuario
      FROM tbUsuario u
      JOIN tbGrupo g ON g.idGrupo = p_idGrupo
      JOIN tbUsuario eu ON eu.idUsuario = p_idUsuario
     WHERE u.FakeDelete = 0 AND u.FlagUsuarioInterno = 0
       AND u.idOrganizacao = COALESCE(g.idOrganizacao, (SELECT idOrganizacao FROM tbCliente WHERE idCliente = g.idCliente), eu.idOrganizacao)
       AND (g.idCliente IS NULL OR u.idCliente IS NULL OR u.idCliente = g.idCliente)
       AND NOT EXISTS (SELECT 1 FROM tbGrupoUsuario gu WHERE gu.idGrupo = p_idGrupo AND gu.idUsuario = u.idUsuario AND gu.FakeDelete = 0)
     ORDER BY u.Nome;
END$$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Grupo$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Grupo(p_idCliente BIGINT, p_Nome VARCHAR(100), p_Descricao VARCHAR(200),
    p_Tipo INT, p_idUsuario BIGINT, p_FlagExtracaoDados INT)
BEGIN
    INSERT INTO tbGrupo (idCliente, idOrganizacao, Nome, Descricao, FlagExtracaoDados, idUsuarioCriacao, idUsuarioAlteracao, DataAlteracao)
    VALUES (p_idCliente, fn_Cad1_Organizacao(NULL, p_idCliente, p_idUsuario), TRIM(p_Nome), COALESCE(p_Descricao, ''),
            COALESCE(p_FlagExtracaoDados, 0), p_idUsuario, p_idUsuario, NOW());
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Grupo_AtualizaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Grupo_AtualizaRegistro(p_idSistema BIGINT, p_idCliente BIGINT, p_Nome VARCHAR(100),
    p_Descricao VARCHAR(200), p_Tipo INT, p_idUsuario BIGINT, p_FlagExtracaoDados INT)
BEGIN
    UPDATE tbGrupo
       SET idCliente = p_idCliente, idOrganizacao = fn_Cad1_Organizacao(NULL, p_idCliente, p_idUsuario), Nome = TRIM(p_Nome),
           Descricao = COALESCE(p_Descricao, ''), FlagExtracaoDados = COALESCE(p_FlagExtracaoDados, 0),
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idGrupo = p_idSistema;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Grupo_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Grupo_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbGrupo SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW() WHERE idGrupo = p_idSistema;
    UPDATE tbGrupoVeiculo SET FakeDelete = 1 WHERE idGrupo = p_idSistema;
    UPDATE tbGrupoUsuario SET FakeDelete = 1 WHERE idGrupo = p_idSistema;
END$$

-- p_Tipo 'Veículo' or 'Usuário' (the program also names the table)
DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_ItemGrupo$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_ItemGrupo(p_idGrupo BIGINT, p_idItem BIGINT, p_Tipo VARCHAR(30), p_Tabela VARCHAR(50), p_idUsuario BIGINT)
BEGIN
    IF LEFT(p_Tipo, 1) = 'V' THEN
        INSERT INTO tbGrupoVeiculo (idGrupo, idVeiculo)
        SELECT p_idGrupo, p_idItem FROM DUAL
         WHERE NOT EXISTS (SELECT 1 FROM tbGrupoVeiculo WHERE idGrupo = p_idGrupo AND idVeiculo = p_idItem AND FakeDelete = 0);
    ELSE
        INSERT INTO tbGrupoUsuario (idGrupo, idUsuario)
        SELECT p_idGrupo, p_idItem FROM DUAL
         WHERE NOT EXISTS (SELECT 1 FROM tbGrupoUsuario WHERE idGrupo = p_idGrupo AND idUsuario = p_idItem AND FakeDelete = 0);
    END IF;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_ItemGrupo_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_ItemGrupo_ApagaRegistro(p_idGrupo BIGINT, p_idItem BIGINT, p_Tipo VARCHAR(30), p_Tabela VARCHAR(50), p_idUsuario BIGINT)
BEGIN
    IF LEFT(p_Tipo, 1) = 'V' THEN
        DELETE FROM tbGrupoVeiculo WHERE idGrupo = p_idGrupo AND idVeiculo = p_idItem;
    ELSE
        DELETE FROM tbGrupoUsuario WHERE idGrupo = p_idGrupo AND idUsuario = p_idItem;
    END IF;
END$$

-- ---------------------------------------------------------------------------------------------
-- Driver lists (frmListaMotorista, frmItemListaMotorista)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ListaMotorista_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ListaMotorista_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT COALESCE(c.Nome, 'TODOS') AS Cliente, l.Nome, l.Descricao AS `Descrição`,
           CAST((SELECT COUNT(*) FROM tbListaMotoristaVeiculo lv WHERE lv.idListaMotorista = l.idListaMotorista AND lv.FakeDelete = 0) AS INT) AS `Veículos`,
           CAST((SELECT COUNT(*) FROM tbListaMotoristaMotorista lm WHERE lm.idListaMotorista = l.idListaMotorista AND lm.FakeDelete = 0) AS INT) AS Motorista,
           l.idListaMotorista AS idSistema
      FROM tbListaMotorista l
      LEFT JOIN tbCliente c ON c.idCliente = l.idCliente
     WHERE l.FakeDelete = 0
       AND fn_Cad1_RegistroVisivel(p_idOrganizacao, p_idUsuario, l.idOrganizacao, l.idCliente) = 1
     ORDER BY Cliente, l.Nome;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ListaMotorista_RetornaDados$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ListaMotorista_RetornaDados(p_idLista BIGINT)
BEGIN
    SELECT idCliente, Nome, Descricao FROM tbListaMotorista WHERE idListaMotorista = p_idLista;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculos$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ListaMotorista_RetornaVeiculos(p_idGrupo BIGINT)
BEGIN
    SELECT v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, v.idVeiculo
      FROM tbListaMotoristaVeiculo lv JOIN tbVeiculo v ON v.idVeiculo = lv.idVeiculo
     WHERE lv.idListaMotorista = p_idGrupo AND lv.FakeDelete = 0 AND v.FakeDelete = 0
     ORDER BY v.Placa;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristas$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ListaMotorista_RetornaMotoristas(p_idGrupo BIGINT)
BEGIN
    SELECT m.Nome, m.Ibutton, m.RM, m.UF, m.Cidade, m.Bairro, m.idMotorista
      FROM tbListaMotoristaMotorista lm JOIN tbMotorista m ON m.idMotorista = lm.idMotorista
     WHERE lm.idListaMotorista = p_idGrupo AND lm.FakeDelete = 0 AND m.FakeDelete = 0
     ORDER BY m.Nome;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ListaMotorista_ItemGrupo_RetornaVeiculos$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ListaMotorista_ItemGrupo_RetornaVeiculos(p_idGrupo BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, v.idVeiculo
      FROM tbVeiculo v
      JOIN tbCliente c ON c.idCliente = v.idCliente
      JOIN tbListaMotorista l ON l.idListaMotorista = p_idGrupo
     WHERE v.FakeDelete = 0 AND c.idOrganizacao = l.idOrganizacao
       AND (l.idCliente IS NULL OR v.idCliente = l.idCliente)
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1
       AND NOT EXISTS (SELECT 1 FROM tbListaMotoristaVeiculo lv WHERE lv.idListaMotorista = p_idGrupo AND lv.idVeiculo = v.idVeiculo AND lv.FakeDelete = 0)
     ORDER BY c.Nome, v.Placa;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ListaMotorista_ItemGrupo_RetornaMotorista$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ListaMotorista_ItemGrupo_RetornaMotorista(p_idGrupo BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, m.Nome, m.Ibutton, m.RM, m.idMotorista
      FROM tbMotorista m
      JOIN tbCliente c ON c.idCliente = m.idCliente
      JOIN tbListaMotorista l ON l.idListaMotorista = p_idGrupo
     WHERE m.FakeDelete = 0 AND c.idOrganizacao = l.idOrganizacao
       AND (l.idCliente IS NULL OR m.idCliente = l.idCliente)
       AND fn_Cad1_ClienteVisivel(p_idUsuario, m.idCliente) = 1
       AND NOT EXISTS (SELECT 1 FROM tbListaMotoristaMotorista lm WHERE lm.idListaMotorista = p_idGrupo AND lm.idMotorista = m.idMotorista AND lm.FakeDelete = 0)
     ORDER BY m.Nome;
END$$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_ListaMotorista_CadGrupo$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_ListaMotorista_CadGrupo(p_idCliente BIGINT, p_Nome VARCHAR(100), p_Descricao VARCHAR(200), p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbListaMotorista (idOrganizacao, idCliente, Nome, Descricao, idUsuarioAlteracao, DataAlteracao)
    VALUES (fn_Cad1_Organizacao(NULL, p_idCliente, p_idUsuario), p_idCliente, TRIM(p_Nome), COALESCE(p_Descricao, ''), p_idUsuario, NOW());
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_ListaMotorista_AtualizaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_ListaMotorista_AtualizaRegistro(p_idSistema BIGINT, p_idCliente BIGINT, p_Nome VARCHAR(100),
    p_Descricao VARCHAR(200), p_idUsuario BIGINT)
BEGIN
    UPDATE tbListaMotorista
       SET idCliente = p_idCliente, idOrganizacao = fn_Cad1_Organizacao(NULL, p_idCliente, p_idUsuario), Nome = TRIM(p_Nome),
           Descricao = COALESCE(p_Descricao, ''), idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idListaMotorista = p_idSistema;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_ListaMotorista_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_ListaMotorista_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbListaMotorista SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idListaMotorista = p_idSistema;
END$$

-- p_Tipo 'Veículo' or 'Motorista'
DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_ListaMotorista_ItemGrupo$$
CREATE PROCEDURE Ins_Dalredex_Cadastro_ListaMotorista_ItemGrupo(p_idGrupo BIGINT, p_idItem BIGINT, p_Tipo VARCHAR(30), p_Tabela VARCHAR(50), p_idUsuario BIGINT)
BEGIN
    IF LEFT(p_Tipo, 1) = 'V' THEN
        INSERT INTO tbListaMotoristaVeiculo (idListaMotorista, idVeiculo, idUsuario)
        SELECT p_idGrupo, p_idItem, p_idUsuario FROM DUAL
         WHERE NOT EXISTS (SELECT 1 FROM tbListaMotoristaVeiculo WHERE idListaMotorista = p_idGrupo AND idVeiculo = p_idItem AND FakeDelete = 0);
    ELSE
        INSERT INTO tbListaMotoristaMotorista (idListaMotorista, idMotorista, idUsuario)
        SELECT p_idGrupo, p_idItem, p_idUsuario FROM DUAL
         WHERE NOT EXISTS (SELECT 1 FROM tbListaMotoristaMotorista WHERE idListaMotorista = p_idGrupo AND idMotorista = p_idItem AND FakeDelete = 0);
    END IF;
END$$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_ListaMotorista_ItemGrupo_ApagaRegistro$$
CREATE PROCEDURE Upd_Dalredex_Cadastro_ListaMotorista_ItemGrupo_ApagaRegistro(p_idGrupo BIGINT, p_idItem BIGINT, p_Tipo VARCHAR(30), p_Tabela VARCHAR(50), p_idUsuario BIGINT)
BEGIN
    IF LEFT(p_Tipo, 1) = 'V' THEN
        DELETE FROM tbListaMotoristaVeiculo WHERE idListaMotorista = p_idGrupo AND idVeiculo = p_idItem;
    ELSE
        DELETE FROM tbListaMotoristaMotorista WHERE idListaMotorista = p_idGrupo AND idMotorista = p_idItem;
    END IF;
END$$

-- ---------------------------------------------------------------------------------------------
-- Risk managers and associations (read-only lists)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_GerenciadoraRisco_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_GerenciadoraRisco_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT RazaoSocial AS `Razão Social`, NomeFantasia AS `Nome Fantasia`, CNPJ, InscricaoEstadual AS `Inscr_ Estadual`,
           Email AS `E-mail`, CAST(idGerenciadoraRisco AS INT) AS idSistema
      FROM tbGerenciadoraRisco WHERE FakeDelete = 0 AND FlagAssociacao = 0 ORDER BY RazaoSocial;
END$$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Associacao_RetornaGrid$$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Associacao_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT RazaoSocial AS `Razão Social`, NomeFantasia AS `Nome Fantasia`, CNPJ, InscricaoEstadual AS `Inscr_ Estadual`,
           Email AS `E-mail`, CAST(idGerenciadoraRisco AS INT) AS idSistema
      FROM tbGerenciadoraRisco WHERE FakeDelete = 0 AND FlagAssociacao = 1 ORDER BY RazaoSocial;
END$$

DELIMITER ;
