-- Stand-in for the SQL Server database of Dalredex (part of the SQL Server stand-in, stubs/SqlServer):
-- the tables and stored procedures of the Cadastro screens of part 2: fences (alvo, tempo limite,
-- logradouro, poligonal, rota de deslocamento), points of interest, PGR plans and their items,
-- command lists, report scheduling, automatic mirroring and its acceptance.
-- Each parameter is named p_<name>, in the order the program passes it; the stand-in passes NULL for
-- a missing one. A PGR is a tbGrupo row with FlagPGR = 1 (its messages live in tbGrupoFormulario,
-- its vehicles in tbGrupoVeiculo, as the program's own SQL shows).
-- MariaDB names stop at 64 characters: longer procedure names are created cut to 64, as the stand-in
-- cuts the names it is asked for. Re-runnable: mariadb -uroot Dalredex < 40_cadastros2.sql

USE Dalredex;

-- ---------------------------------------------------------------------------------------------
-- Tables and columns
-- ---------------------------------------------------------------------------------------------

-- Fences. Duration 0 is stored as 01/01/1900 .. 31/12/9999 (the program's own convention).
CREATE TABLE IF NOT EXISTS tbCercaAlvo (
    idCercaAlvo         BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    idPOI               BIGINT       NOT NULL DEFAULT 0,
    Descricao           VARCHAR(100) NOT NULL,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    FlagAlertaEntrada   TINYINT(1)   NOT NULL DEFAULT 0,
    FlagAlertaSaida     TINYINT(1)   NOT NULL DEFAULT 0,
    Email               VARCHAR(200) NOT NULL DEFAULT '',
    Raio                INT          NOT NULL DEFAULT 500,
    FlagEvento          INT          NOT NULL DEFAULT 0,
    Latitude            DOUBLE       NOT NULL DEFAULT 0,
    Longitude           DOUBLE       NOT NULL DEFAULT 0,
    NivelRisco          INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioCriacao    BIGINT       NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL,
    KEY ix_tbCercaAlvo (idOrganizacao, FakeDelete)
);

-- HoraChegada and Permanencia are seconds since midnight
CREATE TABLE IF NOT EXISTS tbCercaTempoLimite (
    idCercaTempoLimite  BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    idPOI               BIGINT       NOT NULL DEFAULT 0,
    Descricao           VARCHAR(100) NOT NULL,
    Email               VARCHAR(200) NOT NULL DEFAULT '',
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    HoraChegada         INT          NOT NULL DEFAULT 0,
    Permanencia         INT          NOT NULL DEFAULT 0,
    Raio                INT          NOT NULL DEFAULT 500,
    FlagAlertaEntrada   TINYINT(1)   NOT NULL DEFAULT 0,
    FlagAlertaSaida     TINYINT(1)   NOT NULL DEFAULT 0,
    FlagEvento          INT          NOT NULL DEFAULT 0,
    Latitude            DOUBLE       NOT NULL DEFAULT 0,
    Longitude           DOUBLE       NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioCriacao    BIGINT       NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL
);

CREATE TABLE IF NOT EXISTS tbCercaLogradouro (
    idCercaLogradouro   BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    Descricao           VARCHAR(100) NOT NULL,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    UF                  VARCHAR(50)  NOT NULL DEFAULT '',
    Cidade              VARCHAR(100) NOT NULL DEFAULT '',
    Bairro              VARCHAR(100) NOT NULL DEFAULT '',
    Endereco            VARCHAR(200) NOT NULL DEFAULT '',
    FlagAlertaEntrada   TINYINT(1)   NOT NULL DEFAULT 0,
    FlagAlertaSaida     TINYINT(1)   NOT NULL DEFAULT 0,
    FlagUF              TINYINT(1)   NOT NULL DEFAULT 0,
    FlagCidade          TINYINT(1)   NOT NULL DEFAULT 0,
    FlagBairro          TINYINT(1)   NOT NULL DEFAULT 0,
    FlagEndereco        TINYINT(1)   NOT NULL DEFAULT 0,
    Email               VARCHAR(200) NOT NULL DEFAULT '',
    FlagEvento          INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioCriacao    BIGINT       NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL
);

-- Polygon fences; Velocidade > 0 turns the speed alert on. Points in tbCercaPoligonoPonto, in order.
CREATE TABLE IF NOT EXISTS tbCercaPoligono (
    idCercaPoligono     BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    Descricao           VARCHAR(100) NOT NULL,
    Email               VARCHAR(200) NOT NULL DEFAULT '',
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    Velocidade          INT          NOT NULL DEFAULT 0,
    FlagAlertaEntrada   TINYINT(1)   NOT NULL DEFAULT 0,
    FlagAlertaSaida     TINYINT(1)   NOT NULL DEFAULT 0,
    FlagEvento          INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioCriacao    BIGINT       NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL
);

CREATE TABLE IF NOT EXISTS tbCercaPoligonoPonto (
    idCercaPoligonoPonto BIGINT      NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idCercaPoligono     BIGINT       NOT NULL,
    Ordem               INT          NOT NULL,
    Ponto               VARCHAR(100) NOT NULL,
    KEY ix_tbCercaPoligonoPonto (idCercaPoligono, Ordem)
);

-- Route fences (SentidoRota: the ValorLista of list 'SentidoRota'); points: route then waypoints
CREATE TABLE IF NOT EXISTS tbCercaRota (
    idCercaRota         BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    Descricao           VARCHAR(100) NOT NULL,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    Email               VARCHAR(200) NOT NULL DEFAULT '',
    Raio                INT          NOT NULL DEFAULT 100,
    SentidoRota         INT          NOT NULL DEFAULT 1,
    FlagEvento          INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioCriacao    BIGINT       NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL
);

CREATE TABLE IF NOT EXISTS tbCercaRotaPonto (
    idCercaRotaPonto    BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idCercaRota         BIGINT       NOT NULL,
    Ordem               INT          NOT NULL,
    Tipo                VARCHAR(20)  NOT NULL DEFAULT 'Rota',
    Ponto               VARCHAR(1000) NOT NULL,
    KEY ix_tbCercaRotaPonto (idCercaRota, Ordem)
);

-- Points of interest: the organisation that registered it, who changed it last
ALTER TABLE tbPontoInteresse ADD COLUMN IF NOT EXISTS idOrganizacao BIGINT NULL;
ALTER TABLE tbPontoInteresse ADD COLUMN IF NOT EXISTS Tipo VARCHAR(50) NOT NULL DEFAULT '';
ALTER TABLE tbPontoInteresse ADD COLUMN IF NOT EXISTS idUsuarioAlteracao BIGINT NULL;
ALTER TABLE tbPontoInteresse ADD COLUMN IF NOT EXISTS DataAlteracao DATETIME NULL;

-- PGR plans are groups: their flags and alert settings (minutes for the stop/idle alerts, 0 = off)
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS FlagPGR TINYINT(1) NOT NULL DEFAULT 0;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS FlagAcaoCerca INT NOT NULL DEFAULT 0;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS FlagPerdaGPS TINYINT(1) NOT NULL DEFAULT 0;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS FlagBloqueioMotivo TINYINT(1) NOT NULL DEFAULT 0;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS FlagAlertaParado INT NOT NULL DEFAULT 0;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS FlagAlertaOcioso INT NOT NULL DEFAULT 0;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS idUsuarioAlteracao BIGINT NULL;
ALTER TABLE tbGrupo ADD COLUMN IF NOT EXISTS DataAlteracao DATETIME NULL;

-- Drivers of a PGR (the program names the table tbGrupoMotorista)
CREATE TABLE IF NOT EXISTS tbGrupoMotorista (
    idGrupoMotorista    BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idGrupo             BIGINT       NOT NULL,
    idMotorista         BIGINT       NOT NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuario           BIGINT       NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbGrupoMotorista (idGrupo, idMotorista)
);

-- Fences and alerts of a PGR: NomeTabela is the table the program names (tbCercaAlvo, tbCercaPoligono,
-- tbCercaLogradouro, tbCercaRota, tbAlertaSensor, tbAlertaVelocidade, tbAlertaTemperatura)
CREATE TABLE IF NOT EXISTS tbGrupoItemPGR (
    idGrupoItemPGR      BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idGrupo             BIGINT       NOT NULL,
    idRegistro          BIGINT       NOT NULL,
    TipoItem            VARCHAR(30)  NOT NULL,
    NomeTabela          VARCHAR(50)  NOT NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuario           BIGINT       NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbGrupoItemPGR (idGrupo, NomeTabela)
);

-- Command lists of a vehicle and their ordered items
CREATE TABLE IF NOT EXISTS tbListaComando (
    idComando           BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idCliente           BIGINT       NOT NULL,
    Nome                VARCHAR(100) NOT NULL,
    Descricao           VARCHAR(200) NOT NULL DEFAULT '',
    idUsuario           BIGINT       NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL
);

CREATE TABLE IF NOT EXISTS tbItemListaComando (
    idItemComando       BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idComando           BIGINT       NOT NULL,
    idVeiculo           BIGINT       NOT NULL,
    Envio               VARCHAR(50)  NOT NULL DEFAULT '',
    idCategoriaSensor   BIGINT       NOT NULL,
    Sensor              VARCHAR(100) NOT NULL DEFAULT '',
    Acao                VARCHAR(50)  NOT NULL DEFAULT '',
    Indice              INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    KEY ix_tbItemListaComando (idComando, Indice)
);

-- Report scheduling: one row per vehicle; Status 'Pendente' until the report is generated ('Processado')
CREATE TABLE IF NOT EXISTS tbTipoRelatorioAgendado (
    idTipoRelatorioAgendado INT      NOT NULL PRIMARY KEY,
    Nome                VARCHAR(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS tbAgendamentoRelatorio (
    idAgendamentoRelatorio BIGINT    NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idUsuario           BIGINT       NOT NULL,
    idCliente           BIGINT       NOT NULL,
    idVeiculo           BIGINT       NOT NULL,
    idTipoVeiculo       BIGINT       NOT NULL DEFAULT 0,
    idRelatorio         INT          NOT NULL,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    EmailAviso          VARCHAR(200) NOT NULL DEFAULT '',
    DataSolicitacao     DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DataExecucao        DATETIME     NULL,
    Status              VARCHAR(30)  NOT NULL DEFAULT 'Pendente',
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL
);
-- (70_relatorios.sql creates the same table for the report history; these columns are this screen's)
ALTER TABLE tbAgendamentoRelatorio ADD COLUMN IF NOT EXISTS idTipoVeiculo BIGINT NOT NULL DEFAULT 0;
ALTER TABLE tbAgendamentoRelatorio ADD COLUMN IF NOT EXISTS FakeDelete TINYINT(1) NOT NULL DEFAULT 0;
ALTER TABLE tbAgendamentoRelatorio ADD COLUMN IF NOT EXISTS idUsuarioAlteracao BIGINT NULL;
ALTER TABLE tbAgendamentoRelatorio ADD COLUMN IF NOT EXISTS DataAlteracao DATETIME NULL;

-- Automatic mirroring of a client's vehicles to a risk manager / association
CREATE TABLE IF NOT EXISTS tbEspelhamentoAutomatico (
    idEspelhamentoAutomatico BIGINT  NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NOT NULL,
    idGerenciadoraRisco BIGINT       NOT NULL,
    idGrupo             BIGINT       NULL,
    FlagEnviaComando    INT          NOT NULL DEFAULT 0,
    FlagControleEspelhamento INT     NOT NULL DEFAULT 0,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    idUsuario           BIGINT       NOT NULL,
    IPOrigem            VARCHAR(50)  NOT NULL DEFAULT '',
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL
);

-- Automatic acceptance (risk-manager side): all clients, or the clients in tbItemClienteAceite...
CREATE TABLE IF NOT EXISTS tbAceiteEspelhamentoAutomatico (
    idAceiteEspelhamentoAutomatico BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idGerenciadoraRisco BIGINT       NOT NULL,
    FlagTodosClientes   INT          NOT NULL DEFAULT 0,
    idStatus            INT          NOT NULL DEFAULT 0,
    idGrupo             BIGINT       NULL,
    DataInicio          DATETIME     NOT NULL,
    DataFim             DATETIME     NOT NULL,
    idUsuario           BIGINT       NOT NULL,
    IPOrigem            VARCHAR(50)  NOT NULL DEFAULT '',
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL
);

CREATE TABLE IF NOT EXISTS tbItemClienteAceiteEspelhamentoAutomatico (
    idItemClienteAceiteEspelhamentoAutomatico BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idAceiteEspelhamentoAutomatico BIGINT NOT NULL,
    idCliente           BIGINT       NOT NULL,
    idStatus            INT          NOT NULL,
    idGrupo             BIGINT       NULL,
    idUsuario           BIGINT       NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbItemClienteAceite (idAceiteEspelhamentoAutomatico)
);

-- ---------------------------------------------------------------------------------------------
-- Rows the combos of these screens read
-- ---------------------------------------------------------------------------------------------
-- The names the report history (70_relatorios.sql) gives each id
INSERT INTO tbTipoRelatorioAgendado (idTipoRelatorioAgendado, Nome) VALUES
    (2, 'Posição'), (3, 'Utilização'), (4, 'Utilização Fora do Expediente'),
    (5, 'Distância Percorrida'), (6, 'Posição Detalhada'), (7, 'Identificação do Motorista')
ON DUPLICATE KEY UPDATE Nome = VALUES(Nome);

INSERT INTO tbConteudoAuxiliar (NomeLista, ItemLista, ValorLista, Ordem)
SELECT t.NomeLista, t.ItemLista, t.ValorLista, t.Ordem
  FROM (SELECT 'AcaoCercaPGR' AS NomeLista, 'Somente Alertar' AS ItemLista, '0' AS ValorLista, 1 AS Ordem
        UNION ALL SELECT 'AcaoCercaPGR', 'Alertar ao Entrar na Cerca', '1', 2
        UNION ALL SELECT 'AcaoCercaPGR', 'Alertar ao Sair da Cerca', '2', 3
        UNION ALL SELECT 'StatusAceiteEspelhamento', 'Aceito', '1', 1
        UNION ALL SELECT 'StatusAceiteEspelhamento', 'Em Análise', '2', 2
        UNION ALL SELECT 'PrioridadeEnvio', 'Normal', '3', 1
        UNION ALL SELECT 'PrioridadeEnvio', 'Urgente', '1', 2
        UNION ALL SELECT 'PrioridadeEnvio', 'Satelital', '8', 3) t
 WHERE NOT EXISTS (SELECT 1 FROM tbConteudoAuxiliar c WHERE c.NomeLista = t.NomeLista AND c.ItemLista = t.ItemLista);

DELIMITER $$

-- ---------------------------------------------------------------------------------------------
-- Helpers
-- ---------------------------------------------------------------------------------------------

-- The organisation a new record belongs to: the one passed, else the client's, else the user's
DROP FUNCTION IF EXISTS fn_Cad2_Organizacao $$
CREATE FUNCTION fn_Cad2_Organizacao(p_idOrganizacao BIGINT, p_idCliente BIGINT, p_idUsuario BIGINT) RETURNS BIGINT
READS SQL DATA
BEGIN
    RETURN COALESCE(NULLIF(p_idOrganizacao, 0),
                    (SELECT idOrganizacao FROM tbCliente WHERE idCliente = p_idCliente),
                    (SELECT idOrganizacao FROM tbUsuario WHERE idUsuario = p_idUsuario), 0);
END $$

-- 'Indeterminado' for the 01/01/1900 .. 31/12/9999 pair, else 'Até a Data de Fim' (list TipoDuracaoAlerta)
DROP FUNCTION IF EXISTS fn_Cad2_Duracao $$
CREATE FUNCTION fn_Cad2_Duracao(p_DataFim DATETIME) RETURNS VARCHAR(50)
DETERMINISTIC
BEGIN
    RETURN IF(YEAR(p_DataFim) >= 9999, 'Indeterminado', 'Até a Data de Fim');
END $$

DROP FUNCTION IF EXISTS fn_Cad2_DataFim $$
CREATE FUNCTION fn_Cad2_DataFim(p_DataFim DATETIME) RETURNS VARCHAR(20)
DETERMINISTIC
BEGIN
    RETURN IF(YEAR(p_DataFim) >= 9999, '', DATE_FORMAT(p_DataFim, '%d/%m/%Y %H:%i:%s'));
END $$

DROP FUNCTION IF EXISTS fn_Cad2_GerarAlerta $$
CREATE FUNCTION fn_Cad2_GerarAlerta(p_FlagEvento INT) RETURNS VARCHAR(100)
READS SQL DATA
BEGIN
    RETURN COALESCE((SELECT ItemLista FROM tbConteudoAuxiliar
                      WHERE NomeLista = 'TipoGeracaoAlerta' AND ValorLista = CAST(p_FlagEvento AS CHAR) LIMIT 1),
                    IF(p_FlagEvento = 1, 'Gerar Alerta', 'Somente Registrar'));
END $$

-- 1 when a record of organisation p_idRegistro is listed for filter p_idFiltro (0 = all)
DROP FUNCTION IF EXISTS fn_Cad2_Filtro $$
CREATE FUNCTION fn_Cad2_Filtro(p_idFiltro BIGINT, p_idOrganizacaoRegistro BIGINT) RETURNS TINYINT
DETERMINISTIC
BEGIN
    RETURN p_idFiltro IS NULL OR p_idFiltro = 0 OR p_idOrganizacaoRegistro = p_idFiltro;
END $$

-- Writes the points of a polygon ("p|p|p") or of a route (Tipo, "p|p") in order
DROP PROCEDURE IF EXISTS prc_Cad2_GravaPontos $$
CREATE PROCEDURE prc_Cad2_GravaPontos(p_Tabela VARCHAR(20), p_id BIGINT, p_Tipo VARCHAR(20), p_Pontos TEXT)
BEGIN
    DECLARE v_Resto TEXT DEFAULT COALESCE(p_Pontos, '');
    DECLARE v_Ponto TEXT;
    DECLARE v_Ordem INT;
    IF p_Tabela = 'Poligono' THEN
        SELECT COALESCE(MAX(Ordem), 0) INTO v_Ordem FROM tbCercaPoligonoPonto WHERE idCercaPoligono = p_id;
    ELSE
        SELECT COALESCE(MAX(Ordem), 0) INTO v_Ordem FROM tbCercaRotaPonto WHERE idCercaRota = p_id;
    END IF;
    WHILE v_Resto <> '' DO
        SET v_Ponto = TRIM(SUBSTRING_INDEX(v_Resto, '|', 1));
        SET v_Resto = IF(LOCATE('|', v_Resto) > 0, SUBSTRING(v_Resto, LOCATE('|', v_Resto) + 1), '');
        IF v_Ponto <> '' THEN
            SET v_Ordem = v_Ordem + 1;
            IF p_Tabela = 'Poligono' THEN
                INSERT INTO tbCercaPoligonoPonto (idCercaPoligono, Ordem, Ponto) VALUES (p_id, v_Ordem, v_Ponto);
            ELSE
                INSERT INTO tbCercaRotaPonto (idCercaRota, Ordem, Tipo, Ponto) VALUES (p_id, v_Ordem, p_Tipo, v_Ponto);
            END IF;
        END IF;
    END WHILE;
END $$

-- ---------------------------------------------------------------------------------------------
-- Lists shared by these screens
-- ---------------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaSimNao $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaSimNao()
BEGIN
    SELECT ItemLista AS Opcao, CAST(ValorLista AS SIGNED) AS Valor
      FROM tbConteudoAuxiliar WHERE NomeLista = 'SimNao' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaSentidoRota $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaSentidoRota()
BEGIN
    SELECT ItemLista AS Descricao, CAST(ValorLista AS SIGNED) AS idSentido
      FROM tbConteudoAuxiliar WHERE NomeLista = 'SentidoRota' ORDER BY Ordem;
END $$

-- Groups (not PGR plans) of an organisation's clients (0 = all organisations)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaGrupos $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaGrupos(p_idOrganizacao BIGINT)
BEGIN
    SELECT g.Nome, g.idGrupo AS idSistema
      FROM tbGrupo g
      LEFT JOIN tbCliente c ON c.idCliente = g.idCliente
     WHERE g.FakeDelete = 0 AND g.FlagPGR = 0
       AND (COALESCE(p_idOrganizacao, 0) = 0 OR c.idOrganizacao = p_idOrganizacao)
     ORDER BY g.Nome;
END $$

-- Risk managers (p_Tipo 0) / associations (1) / both (2 or none)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_RetornaGR $$
CREATE PROCEDURE Qry_Dalredex_Operacao_RetornaGR(p_Tipo INT, p_idOrganizacao BIGINT)
BEGIN
    SELECT NomeFantasia AS Fantasia, idGerenciadoraRisco
      FROM tbGerenciadoraRisco
     WHERE FakeDelete = 0
       AND (p_Tipo IS NULL OR p_Tipo NOT IN (0, 1) OR FlagAssociacao = p_Tipo)
     ORDER BY NomeFantasia;
END $$

-- Send modes of a command: satellite only for equipment with a satellite antenna or hybrid
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_Geral_RetornaPrioridade $$
CREATE PROCEDURE Qry_Dalredex_Operacao_Geral_RetornaPrioridade(p_AntenaSatelital INT, p_Hibrido INT)
BEGIN
    SELECT ItemLista AS NomePrioridade, CAST(ValorLista AS SIGNED) AS Prioridade
      FROM tbConteudoAuxiliar
     WHERE NomeLista = 'PrioridadeEnvio'
       AND (ValorLista <> '8' OR COALESCE(p_AntenaSatelital, 0) = 1 OR COALESCE(p_Hibrido, 0) = 1)
     ORDER BY Ordem;
END $$

-- Outputs of a vehicle (frmCadListaComandos: idVeiculo; frmEnvioComando: idVeiculo, FlagUsuarioInterno, idUsuario)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_Geral_RetornaSaidasVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Operacao_Geral_RetornaSaidasVeiculo(p_idVeiculo BIGINT, p_FlagUsuarioInterno INT, p_idUsuario BIGINT)
BEGIN
    SELECT s.Nome AS `Saída`, s.idCategoriaSensor
      FROM tbSensorVeiculo s
     WHERE s.idVeiculo = p_idVeiculo AND s.Tipo = 'Saída' AND s.FlagAtivo = 1
     ORDER BY s.Nome;
END $$

-- ---------------------------------------------------------------------------------------------
-- Cerca Alvo
-- ---------------------------------------------------------------------------------------------

-- Duração in the 10 characters the list's typed table holds, as the PGR lists give it.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaGrid(p_idCliente BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT c.Nome AS Cliente, a.Descricao AS `Descrição`, CAST(a.Raio AS CHAR) AS Raio,
           COALESCE(p.Descricao, '') AS `Ponto de Interesse`,
           IF(a.FlagAlertaEntrada = 1, 'Sim', 'Não') AS `Ao Entrar`, IF(a.FlagAlertaSaida = 1, 'Sim', 'Não') AS `Ao Sair`,
           fn_Cad2_GerarAlerta(a.FlagEvento) AS `Gerar Alerta`, IF(YEAR(a.DataFim) >= 9999, 'Permanente', 'Temporário') AS `Duração`,
           fn_Cad2_DataFim(a.DataFim) AS `Data de Fim`, a.Email AS `E-mail`, a.Latitude, a.Longitude,
           DATE_FORMAT(COALESCE(a.DataAlteracao, a.DataCriacao), '%d/%m/%Y %H:%i:%s') AS `Data Alteração`,
           COALESCE(u.Nome, '') AS `Alterado Por`, a.idCercaAlvo AS idSistema
      FROM tbCercaAlvo a
      LEFT JOIN tbCliente c ON c.idCliente = a.idCliente
      LEFT JOIN tbPontoInteresse p ON p.idPontoInteresse = a.idPOI
      LEFT JOIN tbUsuario u ON u.idUsuario = COALESCE(a.idUsuarioAlteracao, a.idUsuarioCriacao)
     WHERE a.FakeDelete = 0 AND fn_Cad2_Filtro(p_idCliente, a.idOrganizacao)
     ORDER BY a.Descricao;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Alvo_RetornaDados(p_idRegistro BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, idPOI, Descricao, Raio, NivelRisco, DataInicio, DataFim, Email,
           FlagAlertaEntrada, FlagAlertaSaida, FlagEvento, Latitude, Longitude
      FROM tbCercaAlvo WHERE idCercaAlvo = p_idRegistro;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Cerca_Alvo $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Cerca_Alvo(
    p_idOrganizacao BIGINT, p_idCliente BIGINT, p_idPOI BIGINT, p_Descricao VARCHAR(100), p_DataInicio DATETIME, p_DataFim DATETIME,
    p_FlagAlertaEntrada INT, p_FlagAlertaSaida INT, p_Email VARCHAR(200), p_Raio INT, p_FlagEvento INT, p_idUsuario BIGINT,
    p_Latitude DOUBLE, p_Longitude DOUBLE, p_NivelRisco INT)
BEGIN
    INSERT INTO tbCercaAlvo (idOrganizacao, idCliente, idPOI, Descricao, DataInicio, DataFim, FlagAlertaEntrada, FlagAlertaSaida,
                             Email, Raio, FlagEvento, Latitude, Longitude, NivelRisco, idUsuarioCriacao)
    VALUES (fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, COALESCE(p_idPOI, 0), p_Descricao,
            p_DataInicio, p_DataFim, COALESCE(p_FlagAlertaEntrada, 0), COALESCE(p_FlagAlertaSaida, 0), COALESCE(p_Email, ''),
            COALESCE(p_Raio, 500), COALESCE(p_FlagEvento, 0), COALESCE(p_Latitude, 0), COALESCE(p_Longitude, 0),
            COALESCE(p_NivelRisco, 0), p_idUsuario);
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_Alvo_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_Alvo_AtualizaRegistro(
    p_idSistema BIGINT, p_idOrganizacao BIGINT, p_idCliente BIGINT, p_idPOI BIGINT, p_Descricao VARCHAR(100), p_DataInicio DATETIME,
    p_DataFim DATETIME, p_FlagAlertaEntrada INT, p_FlagAlertaSaida INT, p_Email VARCHAR(200), p_Raio INT, p_FlagEvento INT,
    p_idUsuario BIGINT, p_Latitude DOUBLE, p_Longitude DOUBLE, p_NivelRisco INT)
BEGIN
    UPDATE tbCercaAlvo
       SET idOrganizacao = fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           idPOI = COALESCE(p_idPOI, 0), Descricao = p_Descricao, DataInicio = p_DataInicio, DataFim = p_DataFim,
           FlagAlertaEntrada = COALESCE(p_FlagAlertaEntrada, 0), FlagAlertaSaida = COALESCE(p_FlagAlertaSaida, 0),
           Email = COALESCE(p_Email, ''), Raio = COALESCE(p_Raio, Raio), FlagEvento = COALESCE(p_FlagEvento, 0),
           Latitude = COALESCE(p_Latitude, Latitude), Longitude = COALESCE(p_Longitude, Longitude),
           NivelRisco = COALESCE(p_NivelRisco, 0), idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idCercaAlvo = p_idSistema;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_Alvo_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_Alvo_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbCercaAlvo SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW() WHERE idCercaAlvo = p_idSistema;
END $$

-- ---------------------------------------------------------------------------------------------
-- Cerca Tempo Limite
-- ---------------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, t.Descricao AS `Descrição`, CAST(t.Raio AS CHAR) AS Raio,
           COALESCE(p.Descricao, '') AS `Ponto de Interesse`,
           IF(t.FlagAlertaEntrada = 1, 'Sim', 'Não') AS `Ao Entrar`, IF(t.FlagAlertaSaida = 1, 'Sim', 'Não') AS `Ao Sair`,
           fn_Cad2_GerarAlerta(t.FlagEvento) AS `Gerar Alerta`, fn_Cad2_Duracao(t.DataFim) AS `Duração`,
           fn_Cad2_DataFim(t.DataFim) AS `Data de Fim`,
           TIME_FORMAT(SEC_TO_TIME(t.HoraChegada), '%H:%i') AS `Hora Chegada`,
           TIME_FORMAT(SEC_TO_TIME(t.Permanencia), '%H:%i') AS `Tempo Permanência`,
           t.Email AS `E-mail`, t.idCercaTempoLimite AS idSistema
      FROM tbCercaTempoLimite t
      LEFT JOIN tbCliente c ON c.idCliente = t.idCliente
      LEFT JOIN tbPontoInteresse p ON p.idPontoInteresse = t.idPOI
     WHERE t.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, t.idOrganizacao)
     ORDER BY t.Descricao;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_TempoLimite_RetornaDados(p_idRegistro BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, idPOI, Descricao, Raio, DataInicio, DataFim, Email, HoraChegada, Permanencia,
           FlagAlertaEntrada, FlagAlertaSaida, FlagEvento, Latitude, Longitude
      FROM tbCercaTempoLimite WHERE idCercaTempoLimite = p_idRegistro;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Cerca_TempoLimite $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Cerca_TempoLimite(
    p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Descricao VARCHAR(100), p_Email VARCHAR(200), p_DataInicio DATETIME, p_DataFim DATETIME,
    p_HoraChegada INT, p_Permanencia INT, p_Raio INT, p_FlagAlertaEntrada INT, p_FlagAlertaSaida INT, p_FlagEvento INT,
    p_idUsuario BIGINT, p_Latitude DOUBLE, p_Longitude DOUBLE)
BEGIN
    INSERT INTO tbCercaTempoLimite (idOrganizacao, idCliente, Descricao, Email, DataInicio, DataFim, HoraChegada, Permanencia, Raio,
                                    FlagAlertaEntrada, FlagAlertaSaida, FlagEvento, Latitude, Longitude, idUsuarioCriacao)
    VALUES (fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, p_Descricao, COALESCE(p_Email, ''),
            p_DataInicio, p_DataFim, COALESCE(p_HoraChegada, 0), COALESCE(p_Permanencia, 0), COALESCE(p_Raio, 500),
            COALESCE(p_FlagAlertaEntrada, 0), COALESCE(p_FlagAlertaSaida, 0), COALESCE(p_FlagEvento, 0),
            COALESCE(p_Latitude, 0), COALESCE(p_Longitude, 0), p_idUsuario);
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_TempoLimite_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_TempoLimite_AtualizaRegistro(
    p_idSistema BIGINT, p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Descricao VARCHAR(100), p_Email VARCHAR(200), p_DataInicio DATETIME,
    p_DataFim DATETIME, p_HoraChegada INT, p_Permanencia INT, p_Raio INT, p_FlagAlertaEntrada INT, p_FlagAlertaSaida INT,
    p_FlagEvento INT, p_idUsuario BIGINT, p_Latitude DOUBLE, p_Longitude DOUBLE)
BEGIN
    UPDATE tbCercaTempoLimite
       SET idOrganizacao = fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           Descricao = p_Descricao, Email = COALESCE(p_Email, ''), DataInicio = p_DataInicio, DataFim = p_DataFim,
           HoraChegada = COALESCE(p_HoraChegada, 0), Permanencia = COALESCE(p_Permanencia, 0), Raio = COALESCE(p_Raio, Raio),
           FlagAlertaEntrada = COALESCE(p_FlagAlertaEntrada, 0), FlagAlertaSaida = COALESCE(p_FlagAlertaSaida, 0),
           FlagEvento = COALESCE(p_FlagEvento, 0), Latitude = COALESCE(p_Latitude, Latitude),
           Longitude = COALESCE(p_Longitude, Longitude), idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idCercaTempoLimite = p_idSistema;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_TempoLimite_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_TempoLimite_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbCercaTempoLimite SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idCercaTempoLimite = p_idSistema;
END $$

-- ---------------------------------------------------------------------------------------------
-- Cerca Logradouro
-- ---------------------------------------------------------------------------------------------

-- Duração in the 10 characters the list's typed table holds, as the PGR lists give it.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Logradouro_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Logradouro_RetornaGrid(p_idCliente BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT c.Nome AS Cliente, l.Descricao AS `Descrição`,
           CONCAT_WS(', ', NULLIF(l.Endereco, ''), NULLIF(l.Bairro, ''), NULLIF(l.Cidade, ''), NULLIF(l.UF, '')) AS Logradouro,
           IF(l.FlagAlertaEntrada = 1, 'Sim', 'Não') AS `Ao Entrar`, IF(l.FlagAlertaSaida = 1, 'Sim', 'Não') AS `Ao Sair`,
           fn_Cad2_GerarAlerta(l.FlagEvento) AS `Gerar Alerta`, IF(YEAR(l.DataFim) >= 9999, 'Permanente', 'Temporário') AS `Duração`,
           fn_Cad2_DataFim(l.DataFim) AS `Data de Fim`,
           IF(l.FlagUF = 1, 'Sim', 'Não') AS UF, IF(l.FlagCidade = 1, 'Sim', 'Não') AS Cidade,
           IF(l.FlagBairro = 1, 'Sim', 'Não') AS Bairro, IF(l.FlagEndereco = 1, 'Sim', 'Não') AS `Endereço`,
           l.Email, l.idCercaLogradouro AS idSistema,
           DATE_FORMAT(COALESCE(l.DataAlteracao, l.DataCriacao), '%d/%m/%Y %H:%i:%s') AS `Data Alteração`,
           COALESCE(u.Nome, '') AS `Alterado Por`
      FROM tbCercaLogradouro l
      LEFT JOIN tbCliente c ON c.idCliente = l.idCliente
      LEFT JOIN tbUsuario u ON u.idUsuario = COALESCE(l.idUsuarioAlteracao, l.idUsuarioCriacao)
     WHERE l.FakeDelete = 0 AND fn_Cad2_Filtro(p_idCliente, l.idOrganizacao)
     ORDER BY l.Descricao;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Logradouro_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Logradouro_RetornaDados(p_idRegistro BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, Descricao, DataInicio, DataFim, Email, Endereco, Bairro, Cidade, UF,
           FlagUF, FlagCidade, FlagBairro, FlagEndereco, FlagAlertaEntrada, FlagAlertaSaida, FlagEvento
      FROM tbCercaLogradouro WHERE idCercaLogradouro = p_idRegistro;
END $$

-- The address parts arrive in the order UF, Cidade, Bairro, Endereco (frmCercaLogradouro: parts 3, 2, 1, 0)
DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Cerca_Logradouro $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Cerca_Logradouro(
    p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Descricao VARCHAR(100), p_DataInicio DATETIME, p_DataFim DATETIME,
    p_UF VARCHAR(50), p_Cidade VARCHAR(100), p_Bairro VARCHAR(100), p_Endereco VARCHAR(200),
    p_FlagAlertaEntrada INT, p_FlagAlertaSaida INT, p_FlagUF INT, p_FlagCidade INT, p_FlagBairro INT, p_FlagEndereco INT,
    p_Email VARCHAR(200), p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbCercaLogradouro (idOrganizacao, idCliente, Descricao, DataInicio, DataFim, UF, Cidade, Bairro, Endereco,
                                   FlagAlertaEntrada, FlagAlertaSaida, FlagUF, FlagCidade, FlagBairro, FlagEndereco, Email,
                                   FlagEvento, idUsuarioCriacao)
    VALUES (fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, p_Descricao, p_DataInicio, p_DataFim,
            COALESCE(p_UF, ''), COALESCE(p_Cidade, ''), COALESCE(p_Bairro, ''), COALESCE(p_Endereco, ''),
            COALESCE(p_FlagAlertaEntrada, 0), COALESCE(p_FlagAlertaSaida, 0), COALESCE(p_FlagUF, 0), COALESCE(p_FlagCidade, 0),
            COALESCE(p_FlagBairro, 0), COALESCE(p_FlagEndereco, 0), COALESCE(p_Email, ''), COALESCE(p_FlagEvento, 0), p_idUsuario);
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_Logradouro_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_Logradouro_AtualizaRegistro(
    p_idSistema BIGINT, p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Descricao VARCHAR(100), p_DataInicio DATETIME, p_DataFim DATETIME,
    p_UF VARCHAR(50), p_Cidade VARCHAR(100), p_Bairro VARCHAR(100), p_Endereco VARCHAR(200),
    p_FlagAlertaEntrada INT, p_FlagAlertaSaida INT, p_FlagUF INT, p_FlagCidade INT, p_FlagBairro INT, p_FlagEndereco INT,
    p_Email VARCHAR(200), p_FlagEvento INT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbCercaLogradouro
       SET idOrganizacao = fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           Descricao = p_Descricao, DataInicio = p_DataInicio, DataFim = p_DataFim, UF = COALESCE(p_UF, ''),
           Cidade = COALESCE(p_Cidade, ''), Bairro = COALESCE(p_Bairro, ''), Endereco = COALESCE(p_Endereco, ''),
           FlagAlertaEntrada = COALESCE(p_FlagAlertaEntrada, 0), FlagAlertaSaida = COALESCE(p_FlagAlertaSaida, 0),
           FlagUF = COALESCE(p_FlagUF, 0), FlagCidade = COALESCE(p_FlagCidade, 0), FlagBairro = COALESCE(p_FlagBairro, 0),
           FlagEndereco = COALESCE(p_FlagEndereco, 0), Email = COALESCE(p_Email, ''), FlagEvento = COALESCE(p_FlagEvento, 0),
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idCercaLogradouro = p_idSistema;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_Logradouro_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_Logradouro_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbCercaLogradouro SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idCercaLogradouro = p_idSistema;
END $$

-- ---------------------------------------------------------------------------------------------
-- Cerca Poligonal (and its copy)
-- ---------------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Poligono_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Poligono_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT c.Nome AS Cliente, g.Descricao AS `Descrição`,
           IF(g.FlagAlertaEntrada = 1, 'Sim', 'Não') AS `Ao Entrar`, IF(g.FlagAlertaSaida = 1, 'Sim', 'Não') AS `Ao Sair`,
           fn_Cad2_GerarAlerta(g.FlagEvento) AS `Gerar Alerta`, fn_Cad2_Duracao(g.DataFim) AS `Duração`,
           fn_Cad2_DataFim(g.DataFim) AS `Data de Fim`, g.Email AS `E-mail`,
           COALESCE(u.Nome, '') AS `Alterado Por`,
           DATE_FORMAT(COALESCE(g.DataAlteracao, g.DataCriacao), '%d/%m/%Y %H:%i:%s') AS `Data Alteração`,
           (SELECT COUNT(*) FROM tbCercaPoligonoPonto pp WHERE pp.idCercaPoligono = g.idCercaPoligono) AS Pontos,
           g.idCercaPoligono AS idSistema
      FROM tbCercaPoligono g
      LEFT JOIN tbCliente c ON c.idCliente = g.idCliente
      LEFT JOIN tbUsuario u ON u.idUsuario = COALESCE(g.idUsuarioAlteracao, g.idUsuarioCriacao)
     WHERE g.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, g.idOrganizacao)
     ORDER BY g.Descricao;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Poligonal_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Poligonal_RetornaDados(p_idRegistro BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, Descricao, Velocidade, DataInicio, DataFim, Email, FlagAlertaEntrada, FlagAlertaSaida, FlagEvento
      FROM tbCercaPoligono WHERE idCercaPoligono = p_idRegistro;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Poligonal_RetornaDados_Coordenadas $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Poligonal_RetornaDados_Coordenadas(p_idRegistro BIGINT)
BEGIN
    SELECT Ponto FROM tbCercaPoligonoPonto WHERE idCercaPoligono = p_idRegistro ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Cerca_Poligonal $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Cerca_Poligonal(
    p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Descricao VARCHAR(100), p_Email VARCHAR(200), p_DataInicio DATETIME, p_DataFim DATETIME,
    p_Velocidade INT, p_FlagAlertaEntrada INT, p_FlagAlertaSaida INT, p_FlagEvento INT, p_idUsuario BIGINT, p_Pontos TEXT)
BEGIN
    DECLARE v_id BIGINT;
    INSERT INTO tbCercaPoligono (idOrganizacao, idCliente, Descricao, Email, DataInicio, DataFim, Velocidade,
                                 FlagAlertaEntrada, FlagAlertaSaida, FlagEvento, idUsuarioCriacao)
    VALUES (fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, p_Descricao, COALESCE(p_Email, ''),
            p_DataInicio, p_DataFim, COALESCE(p_Velocidade, 0), COALESCE(p_FlagAlertaEntrada, 0), COALESCE(p_FlagAlertaSaida, 0),
            COALESCE(p_FlagEvento, 0), p_idUsuario);
    SET v_id = LAST_INSERT_ID();
    CALL prc_Cad2_GravaPontos('Poligono', v_id, 'Poligono', p_Pontos);
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_Poligonal_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_Poligonal_AtualizaRegistro(
    p_idSistema BIGINT, p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Descricao VARCHAR(100), p_Email VARCHAR(200), p_DataInicio DATETIME,
    p_DataFim DATETIME, p_Velocidade INT, p_FlagAlertaEntrada INT, p_FlagAlertaSaida INT, p_FlagEvento INT, p_idUsuario BIGINT,
    p_Pontos TEXT)
BEGIN
    UPDATE tbCercaPoligono
       SET idOrganizacao = fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           Descricao = p_Descricao, Email = COALESCE(p_Email, ''), DataInicio = p_DataInicio, DataFim = p_DataFim,
           Velocidade = COALESCE(p_Velocidade, 0), FlagAlertaEntrada = COALESCE(p_FlagAlertaEntrada, 0),
           FlagAlertaSaida = COALESCE(p_FlagAlertaSaida, 0), FlagEvento = COALESCE(p_FlagEvento, 0),
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idCercaPoligono = p_idSistema;
    -- An empty answer from the map keeps the points already stored
    IF COALESCE(p_Pontos, '') <> '' THEN
        DELETE FROM tbCercaPoligonoPonto WHERE idCercaPoligono = p_idSistema;
        CALL prc_Cad2_GravaPontos('Poligono', p_idSistema, 'Poligono', p_Pontos);
    END IF;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_Poligonal_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_Poligonal_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbCercaPoligono SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idCercaPoligono = p_idSistema;
END $$

-- Copies a fence under a new description (frmCopiaAlerta_Cerca: idUsuario, id, 'CercaPoligono', new description)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_CopiaAlerta_Cerca $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_CopiaAlerta_Cerca(p_idUsuario BIGINT, p_idAlerta BIGINT, p_Tipo VARCHAR(50), p_NovaDescricao VARCHAR(100))
BEGIN
    DECLARE v_id BIGINT;
    IF p_Tipo = 'CercaPoligono' THEN
        INSERT INTO tbCercaPoligono (idOrganizacao, idCliente, Descricao, Email, DataInicio, DataFim, Velocidade,
                                     FlagAlertaEntrada, FlagAlertaSaida, FlagEvento, idUsuarioCriacao)
        SELECT idOrganizacao, idCliente, p_NovaDescricao, Email, DataInicio, DataFim, Velocidade,
               FlagAlertaEntrada, FlagAlertaSaida, FlagEvento, p_idUsuario
          FROM tbCercaPoligono WHERE idCercaPoligono = p_idAlerta;
        SET v_id = LAST_INSERT_ID();
        INSERT INTO tbCercaPoligonoPonto (idCercaPoligono, Ordem, Ponto)
        SELECT v_id, Ordem, Ponto FROM tbCercaPoligonoPonto WHERE idCercaPoligono = p_idAlerta;
    ELSE
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Tipo de cadastro desconhecido para cópia.';
    END IF;
END $$

-- ---------------------------------------------------------------------------------------------
-- Cerca Rota de Deslocamento
-- ---------------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaGrid(p_idCliente BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, r.Descricao AS `Descrição`, CAST(r.Raio AS CHAR) AS Raio,
           fn_Cad2_GerarAlerta(r.FlagEvento) AS `Gerar Alerta`, fn_Cad2_Duracao(r.DataFim) AS `Duração`,
           fn_Cad2_DataFim(r.DataFim) AS `Data de Fim`,
           COALESCE((SELECT ItemLista FROM tbConteudoAuxiliar WHERE NomeLista = 'SentidoRota' AND ValorLista = CAST(r.SentidoRota AS CHAR) LIMIT 1), '') AS Sentido,
           r.Email AS `E-mail`, r.idCercaRota AS idSistema
      FROM tbCercaRota r
      LEFT JOIN tbCliente c ON c.idCliente = r.idCliente
     WHERE r.FakeDelete = 0 AND fn_Cad2_Filtro(p_idCliente, r.idOrganizacao)
     ORDER BY r.Descricao;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaDados(p_idRegistro BIGINT)
BEGIN
    SELECT idOrganizacao, idCliente, SentidoRota, Descricao, Raio, DataInicio, DataFim, Email, FlagEvento
      FROM tbCercaRota WHERE idCercaRota = p_idRegistro;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaDados_Coordenada $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Cerca_Deslocamento_RetornaDados_Coordenada(p_idRegistro BIGINT)
BEGIN
    SELECT Ponto FROM tbCercaRotaPonto WHERE idCercaRota = p_idRegistro ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Cerca_Deslocamento $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Cerca_Deslocamento(
    p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Descricao VARCHAR(100), p_DataInicio DATETIME, p_DataFim DATETIME,
    p_Email VARCHAR(200), p_Raio INT, p_SentidoRota INT, p_FlagEvento INT, p_idUsuario BIGINT, p_LatLong TEXT, p_WayPoint TEXT)
BEGIN
    DECLARE v_id BIGINT;
    INSERT INTO tbCercaRota (idOrganizacao, idCliente, Descricao, DataInicio, DataFim, Email, Raio, SentidoRota, FlagEvento, idUsuarioCriacao)
    VALUES (fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, p_Descricao, p_DataInicio, p_DataFim,
            COALESCE(p_Email, ''), COALESCE(p_Raio, 100), COALESCE(p_SentidoRota, 1), COALESCE(p_FlagEvento, 0), p_idUsuario);
    SET v_id = LAST_INSERT_ID();
    CALL prc_Cad2_GravaPontos('Rota', v_id, 'Rota', p_LatLong);
    CALL prc_Cad2_GravaPontos('Rota', v_id, 'WayPoint', p_WayPoint);
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_Deslocamento_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_Deslocamento_AtualizaRegistro(
    p_idSistema BIGINT, p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Descricao VARCHAR(100), p_DataInicio DATETIME, p_DataFim DATETIME,
    p_Email VARCHAR(200), p_Raio INT, p_SentidoRota INT, p_FlagEvento INT, p_idUsuario BIGINT, p_LatLong TEXT, p_WayPoint TEXT)
BEGIN
    UPDATE tbCercaRota
       SET idOrganizacao = fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           Descricao = p_Descricao, DataInicio = p_DataInicio, DataFim = p_DataFim, Email = COALESCE(p_Email, ''),
           Raio = COALESCE(p_Raio, Raio), SentidoRota = COALESCE(p_SentidoRota, SentidoRota), FlagEvento = COALESCE(p_FlagEvento, 0),
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idCercaRota = p_idSistema;
    IF COALESCE(p_LatLong, '') <> '' OR COALESCE(p_WayPoint, '') <> '' THEN
        DELETE FROM tbCercaRotaPonto WHERE idCercaRota = p_idSistema;
        CALL prc_Cad2_GravaPontos('Rota', p_idSistema, 'Rota', p_LatLong);
        CALL prc_Cad2_GravaPontos('Rota', p_idSistema, 'WayPoint', p_WayPoint);
    END IF;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Cerca_Deslocamento_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Cerca_Deslocamento_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbCercaRota SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW() WHERE idCercaRota = p_idSistema;
END $$

-- ---------------------------------------------------------------------------------------------
-- Pontos de Interesse
-- ---------------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PontoInteresse_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PontoInteresse_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT c.Nome AS Cliente, cp.Categoria, p.Descricao AS `Descrição`, p.Endereco AS `Endereço`,
           p.Latitude, p.Longitude, p.idPontoInteresse AS idSistema
      FROM tbPontoInteresse p
      JOIN tbCategoriaPontoInteresse cp ON cp.idCategoriaPontoInteresse = p.idCategoriaPontoInteresse
      LEFT JOIN tbCliente c ON c.idCliente = p.idCliente
     WHERE p.FakeDelete = 0
       AND (COALESCE(p_idOrganizacao, 0) = 0 OR COALESCE(p.idOrganizacao, c.idOrganizacao, p_idOrganizacao) = p_idOrganizacao)
     ORDER BY p.Descricao;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PontoInteresse_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PontoInteresse_RetornaDados(p_idRegistro BIGINT)
BEGIN
    SELECT p.idOrganizacao, p.idCliente, cp.Categoria, p.Descricao, p.Latitude, p.Longitude
      FROM tbPontoInteresse p
      JOIN tbCategoriaPontoInteresse cp ON cp.idCategoriaPontoInteresse = p.idCategoriaPontoInteresse
     WHERE p.idPontoInteresse = p_idRegistro;
END $$

-- The category arrives as its text (the combo's value); an unknown one is added to the list
DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_PontoInteresse $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_PontoInteresse(
    p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Categoria VARCHAR(100), p_Descricao VARCHAR(100), p_Latitude DOUBLE,
    p_Longitude DOUBLE, p_Tipo VARCHAR(50), p_idUsuario BIGINT)
BEGIN
    DECLARE v_idCategoria BIGINT;
    SELECT idCategoriaPontoInteresse INTO v_idCategoria FROM tbCategoriaPontoInteresse WHERE Categoria = p_Categoria LIMIT 1;
    IF v_idCategoria IS NULL THEN
        INSERT INTO tbCategoriaPontoInteresse (Categoria) VALUES (p_Categoria);
        SET v_idCategoria = LAST_INSERT_ID();
    END IF;
    INSERT INTO tbPontoInteresse (idOrganizacao, idCliente, idCategoriaPontoInteresse, Descricao, Latitude, Longitude, Tipo, idUsuarioAlteracao, DataAlteracao)
    VALUES (fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), p_idCliente, v_idCategoria, p_Descricao,
            p_Latitude, p_Longitude, COALESCE(p_Tipo, ''), p_idUsuario, NOW());
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_PontoInteresse_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_PontoInteresse_AtualizaRegistro(
    p_idSistema BIGINT, p_idOrganizacao BIGINT, p_idCliente BIGINT, p_Categoria VARCHAR(100), p_Descricao VARCHAR(100),
    p_Latitude DOUBLE, p_Longitude DOUBLE, p_Tipo VARCHAR(50), p_idUsuario BIGINT)
BEGIN
    DECLARE v_idCategoria BIGINT;
    SELECT idCategoriaPontoInteresse INTO v_idCategoria FROM tbCategoriaPontoInteresse WHERE Categoria = p_Categoria LIMIT 1;
    IF v_idCategoria IS NULL THEN
        INSERT INTO tbCategoriaPontoInteresse (Categoria) VALUES (p_Categoria);
        SET v_idCategoria = LAST_INSERT_ID();
    END IF;
    UPDATE tbPontoInteresse
       SET idOrganizacao = fn_Cad2_Organizacao(p_idOrganizacao, p_idCliente, p_idUsuario), idCliente = p_idCliente,
           idCategoriaPontoInteresse = v_idCategoria, Descricao = p_Descricao,
           Latitude = COALESCE(p_Latitude, Latitude), Longitude = COALESCE(p_Longitude, Longitude), Tipo = COALESCE(p_Tipo, ''),
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idPontoInteresse = p_idSistema;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_PontoInteresse_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_PontoInteresse_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbPontoInteresse SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idPontoInteresse = p_idSistema;
END $$

-- ---------------------------------------------------------------------------------------------
-- PGR (a tbGrupo row with FlagPGR = 1) and its items
-- ---------------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT c.Nome AS Cliente, g.Nome, g.Descricao AS `Descrição`,
           (SELECT COUNT(*) FROM tbGrupoVeiculo x WHERE x.idGrupo = g.idGrupo AND x.FakeDelete = 0) AS `Veículos`,
           (SELECT COUNT(*) FROM tbGrupoMotorista x WHERE x.idGrupo = g.idGrupo AND x.FakeDelete = 0) AS Motoristas,
           (SELECT COUNT(*) FROM tbGrupoFormulario x WHERE x.idGrupo = g.idGrupo AND x.FakeDelete = 0) AS Mensagens,
           (SELECT COUNT(*) FROM tbGrupoItemPGR x WHERE x.idGrupo = g.idGrupo AND x.FakeDelete = 0 AND x.TipoItem = 'Cerca') AS `Cercas Eletrônicas`,
           (SELECT COUNT(*) FROM tbGrupoItemPGR x WHERE x.idGrupo = g.idGrupo AND x.FakeDelete = 0 AND x.TipoItem = 'Sensor') AS `Alertas de Sensores`,
           (SELECT COUNT(*) FROM tbGrupoItemPGR x WHERE x.idGrupo = g.idGrupo AND x.FakeDelete = 0 AND x.TipoItem = 'Velocidade') AS `Alertas de Velocidade`,
           (SELECT COUNT(*) FROM tbGrupoItemPGR x WHERE x.idGrupo = g.idGrupo AND x.FakeDelete = 0 AND x.TipoItem = 'Temperatura') AS `Alertas de Temperatura`,
           g.idGrupo AS idSistema
      FROM tbGrupo g
      LEFT JOIN tbCliente c ON c.idCliente = g.idCliente
     WHERE g.FakeDelete = 0 AND g.FlagPGR = 1
       AND (COALESCE(p_idOrganizacao, 0) = 0 OR c.idOrganizacao = p_idOrganizacao)
     ORDER BY g.Nome;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaDados(p_idGrupo BIGINT)
BEGIN
    SELECT idCliente, Nome, Descricao, FlagPerdaGPS, FlagBloqueioMotivo, FlagAlertaParado, FlagAlertaOcioso, FlagAcaoCerca
      FROM tbGrupo WHERE idGrupo = p_idGrupo;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaAcaoCerca $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaAcaoCerca(p_idUsuario BIGINT)
BEGIN
    SELECT ItemLista AS Acao, CAST(ValorLista AS SIGNED) AS idAcao
      FROM tbConteudoAuxiliar WHERE NomeLista = 'AcaoCercaPGR' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_PGR $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_PGR(p_idCliente BIGINT, p_Nome VARCHAR(100), p_Descricao VARCHAR(200), p_FlagPGR INT,
                                           p_idUsuario BIGINT, p_FlagAcaoCerca INT)
BEGIN
    INSERT INTO tbGrupo (idCliente, Nome, Descricao, idUsuarioCriacao, FlagPGR, FlagAcaoCerca)
    VALUES (COALESCE(p_idCliente, (SELECT idCliente FROM tbUsuario WHERE idUsuario = p_idUsuario)), p_Nome, COALESCE(p_Descricao, ''),
            p_idUsuario, COALESCE(p_FlagPGR, 1), COALESCE(p_FlagAcaoCerca, 0));
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_PGR_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_PGR_AtualizaRegistro(p_idGrupo BIGINT, p_idCliente BIGINT, p_Nome VARCHAR(100), p_Descricao VARCHAR(200),
                                                            p_FlagPGR INT, p_idUsuario BIGINT, p_FlagAcaoCerca INT)
BEGIN
    UPDATE tbGrupo
       SET idCliente = COALESCE(p_idCliente, idCliente), Nome = p_Nome, Descricao = COALESCE(p_Descricao, ''),
           FlagPGR = COALESCE(p_FlagPGR, 1), FlagAcaoCerca = COALESCE(p_FlagAcaoCerca, 0),
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idGrupo = p_idGrupo;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_PGR_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_PGR_ApagaRegistro(p_idGrupo BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbGrupo SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW() WHERE idGrupo = p_idGrupo;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_AlertaPerdaGPS $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_AlertaPerdaGPS(p_idGrupo BIGINT, p_idUsuario BIGINT, p_Flag INT)
BEGIN
    UPDATE tbGrupo SET FlagPerdaGPS = COALESCE(p_Flag, 0), idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW() WHERE idGrupo = p_idGrupo;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_AlertaBloqueio $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_AlertaBloqueio(p_idGrupo BIGINT, p_idUsuario BIGINT, p_Flag INT)
BEGIN
    UPDATE tbGrupo SET FlagBloqueioMotivo = COALESCE(p_Flag, 0), idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW() WHERE idGrupo = p_idGrupo;
END $$

-- Minutes the vehicle may stay stopped; 0 when the alert is off
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_AlertaTempoParado $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_AlertaTempoParado(p_idGrupo BIGINT, p_idUsuario BIGINT, p_Flag INT, p_Minutos INT)
BEGIN
    UPDATE tbGrupo SET FlagAlertaParado = IF(COALESCE(p_Flag, 0) = 1, COALESCE(p_Minutos, 0), 0),
                       idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idGrupo = p_idGrupo;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_AlertaTempoOcioso $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_AlertaTempoOcioso(p_idGrupo BIGINT, p_idUsuario BIGINT, p_Flag INT, p_Minutos INT)
BEGIN
    UPDATE tbGrupo SET FlagAlertaOcioso = IF(COALESCE(p_Flag, 0) = 1, COALESCE(p_Minutos, 0), 0),
                       idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idGrupo = p_idGrupo;
END $$

-- Adds an item to a PGR in the table the program names (frmItemPGR; frmPGR message reordering)
DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_ItemPGR $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_ItemPGR(p_idGrupo BIGINT, p_idItem BIGINT, p_TipoItem VARCHAR(30), p_NomeTabela VARCHAR(50), p_idUsuario BIGINT)
BEGIN
    CASE p_NomeTabela
        WHEN 'tbGrupoVeiculo' THEN
            IF NOT EXISTS (SELECT 1 FROM tbGrupoVeiculo WHERE idGrupo = p_idGrupo AND idVeiculo = p_idItem AND FakeDelete = 0) THEN
                INSERT INTO tbGrupoVeiculo (idGrupo, idVeiculo) VALUES (p_idGrupo, p_idItem);
            END IF;
        WHEN 'tbGrupoMotorista' THEN
            IF NOT EXISTS (SELECT 1 FROM tbGrupoMotorista WHERE idGrupo = p_idGrupo AND idMotorista = p_idItem AND FakeDelete = 0) THEN
                INSERT INTO tbGrupoMotorista (idGrupo, idMotorista, idUsuario) VALUES (p_idGrupo, p_idItem, p_idUsuario);
            END IF;
        WHEN 'tbGrupoFormulario' THEN
            -- Appended at the end: the reordering batch deletes all, then adds them back in the new order
            IF NOT EXISTS (SELECT 1 FROM tbGrupoFormulario WHERE idGrupo = p_idGrupo AND idFormulario = p_idItem AND FakeDelete = 0) THEN
                INSERT INTO tbGrupoFormulario (idGrupo, idFormulario, Ordem, idUsuario)
                SELECT p_idGrupo, p_idItem, COALESCE(MAX(Ordem), 0) + 1, p_idUsuario
                  FROM tbGrupoFormulario WHERE idGrupo = p_idGrupo AND FakeDelete = 0;
            END IF;
        ELSE
            IF NOT EXISTS (SELECT 1 FROM tbGrupoItemPGR WHERE idGrupo = p_idGrupo AND idRegistro = p_idItem
                              AND NomeTabela = p_NomeTabela AND FakeDelete = 0) THEN
                INSERT INTO tbGrupoItemPGR (idGrupo, idRegistro, TipoItem, NomeTabela, idUsuario)
                VALUES (p_idGrupo, p_idItem, p_TipoItem, p_NomeTabela, p_idUsuario);
            END IF;
    END CASE;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_ItemPGR_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_ItemPGR_ApagaRegistro(p_idGrupo BIGINT, p_idItem BIGINT, p_TipoItem VARCHAR(30), p_NomeTabela VARCHAR(50), p_idUsuario BIGINT)
BEGIN
    CASE p_NomeTabela
        WHEN 'tbGrupoVeiculo' THEN
            UPDATE tbGrupoVeiculo SET FakeDelete = 1 WHERE idGrupo = p_idGrupo AND idVeiculo = p_idItem;
        WHEN 'tbGrupoMotorista' THEN
            UPDATE tbGrupoMotorista SET FakeDelete = 1 WHERE idGrupo = p_idGrupo AND idMotorista = p_idItem;
        WHEN 'tbGrupoFormulario' THEN
            UPDATE tbGrupoFormulario SET FakeDelete = 1 WHERE idGrupo = p_idGrupo AND idFormulario = p_idItem;
        ELSE
            UPDATE tbGrupoItemPGR SET FakeDelete = 1 WHERE idGrupo = p_idGrupo AND idRegistro = p_idItem AND NomeTabela = p_NomeTabela;
    END CASE;
END $$

-- The items of a PGR (grids of frmPGR)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaVeiculos(p_idGrupo BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, v.idVeiculo
      FROM tbGrupoVeiculo gv
      JOIN tbVeiculo v ON v.idVeiculo = gv.idVeiculo
      JOIN tbCliente c ON c.idCliente = v.idCliente
     WHERE gv.idGrupo = p_idGrupo AND gv.FakeDelete = 0
     ORDER BY v.Placa;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaMotoristas $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaMotoristas(p_idGrupo BIGINT)
BEGIN
    SELECT m.Nome, m.RM AS `Matrícula`, m.CategoriaCNH AS `Nível`, m.RG, m.CPF, m.idMotorista
      FROM tbGrupoMotorista gm
      JOIN tbMotorista m ON m.idMotorista = gm.idMotorista
     WHERE gm.idGrupo = p_idGrupo AND gm.FakeDelete = 0
     ORDER BY m.Nome;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaMensagens $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaMensagens(p_idGrupo BIGINT)
BEGIN
    SELECT f.Nome AS Mensagem, f.Descricao AS `Descrição`, f.GrupoOrigem AS `Grupo Origem`, f.GrupoDestino AS `Grupo Destino`,
           f.Sentido, CAST(gf.Ordem AS SIGNED) AS `Índice`, f.idFormulario AS idMensagem
      FROM tbGrupoFormulario gf
      JOIN tbFormulario f ON f.idFormulario = gf.idFormulario
     WHERE gf.idGrupo = p_idGrupo AND gf.FakeDelete = 0
     ORDER BY gf.Ordem, gf.idGrupoFormulario;
END $$

-- The fences of a PGR from the four fence tables
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaCercas $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaCercas(p_idGrupo BIGINT)
BEGIN
    SELECT x.`Descrição`, x.Tipo, x.`Ao Entrar`, x.`Ao Sair`, x.`Gerar Alerta`, x.`Duração`, x.`Data de Fim`, x.`E-mail`, x.idCerca
      FROM (
        SELECT a.Descricao AS `Descrição`, 'Cerca Alvo' AS Tipo, IF(a.FlagAlertaEntrada = 1, 'Sim', 'Não') AS `Ao Entrar`,
               IF(a.FlagAlertaSaida = 1, 'Sim', 'Não') AS `Ao Sair`, fn_Cad2_GerarAlerta(a.FlagEvento) AS `Gerar Alerta`,
               fn_Cad2_Duracao(a.DataFim) AS `Duração`, fn_Cad2_DataFim(a.DataFim) AS `Data de Fim`, a.Email AS `E-mail`, a.idCercaAlvo AS idCerca
          FROM tbGrupoItemPGR i JOIN tbCercaAlvo a ON a.idCercaAlvo = i.idRegistro
         WHERE i.idGrupo = p_idGrupo AND i.FakeDelete = 0 AND i.NomeTabela = 'tbCercaAlvo'
        UNION ALL
        SELECT g.Descricao, 'Cerca Poligonal', IF(g.FlagAlertaEntrada = 1, 'Sim', 'Não'), IF(g.FlagAlertaSaida = 1, 'Sim', 'Não'),
               fn_Cad2_GerarAlerta(g.FlagEvento), fn_Cad2_Duracao(g.DataFim), fn_Cad2_DataFim(g.DataFim), g.Email, g.idCercaPoligono
          FROM tbGrupoItemPGR i JOIN tbCercaPoligono g ON g.idCercaPoligono = i.idRegistro
         WHERE i.idGrupo = p_idGrupo AND i.FakeDelete = 0 AND i.NomeTabela = 'tbCercaPoligono'
        UNION ALL
        SELECT l.Descricao, 'Cerca Logradouro', IF(l.FlagAlertaEntrada = 1, 'Sim', 'Não'), IF(l.FlagAlertaSaida = 1, 'Sim', 'Não'),
               fn_Cad2_GerarAlerta(l.FlagEvento), fn_Cad2_Duracao(l.DataFim), fn_Cad2_DataFim(l.DataFim), l.Email, l.idCercaLogradouro
          FROM tbGrupoItemPGR i JOIN tbCercaLogradouro l ON l.idCercaLogradouro = i.idRegistro
         WHERE i.idGrupo = p_idGrupo AND i.FakeDelete = 0 AND i.NomeTabela = 'tbCercaLogradouro'
        UNION ALL
        SELECT r.Descricao, 'Cerca Rota', 'Não', 'Sim',
               fn_Cad2_GerarAlerta(r.FlagEvento), fn_Cad2_Duracao(r.DataFim), fn_Cad2_DataFim(r.DataFim), r.Email, r.idCercaRota
          FROM tbGrupoItemPGR i JOIN tbCercaRota r ON r.idCercaRota = i.idRegistro
         WHERE i.idGrupo = p_idGrupo AND i.FakeDelete = 0 AND i.NomeTabela = 'tbCercaRota'
      ) x
     ORDER BY x.Tipo, x.`Descrição`;
END $$

-- Alerts of a PGR: the alert tables of Cadastros part 1 (tbAlertaSensor, tbAlertaVelocidade, tbAlertaTemperatura).
-- The sensor and speed lists give Duração in the 10 characters their typed tables hold: 'Permanente' for the
-- 01/01/1900 .. 31/12/9999 pair, else 'Temporário' (the end date is in Data de Fim).
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaSensores $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaSensores(p_idGrupo BIGINT)
BEGIN
    SELECT cs.Nome AS Sensor, IF(s.FlagLigado = 1, 'Sim', 'Não') AS `Ao Ligar`, IF(s.FlagDesligado = 1, 'Sim', 'Não') AS `Ao Desligar`,
           s.DataInicio AS `Data de Início`, fn_Cad2_GerarAlerta(s.FlagEvento) AS `Gerar Alerta`,
           IF(YEAR(s.DataFim) >= 9999, 'Permanente', 'Temporário') AS `Duração`,
           fn_Cad2_DataFim(s.DataFim) AS `Data de Fim`, s.Email AS `E-mail`, s.idAlertaSensor
      FROM tbGrupoItemPGR i
      JOIN tbAlertaSensor s ON s.idAlertaSensor = i.idRegistro
      LEFT JOIN tbCategoriaSensor cs ON cs.idCategoriaSensor = s.idCategoriaSensor
     WHERE i.idGrupo = p_idGrupo AND i.FakeDelete = 0 AND i.NomeTabela = 'tbAlertaSensor';
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaVelocidades $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaVelocidades(p_idGrupo BIGINT)
BEGIN
    SELECT CONCAT(s.Velocidade, ' Km/h') AS Velocidade, s.DataInicio AS `Data de Início`, fn_Cad2_GerarAlerta(s.FlagEvento) AS `Gerar Alerta`,
           IF(YEAR(s.DataFim) >= 9999, 'Permanente', 'Temporário') AS `Duração`, fn_Cad2_DataFim(s.DataFim) AS `Data de Fim`, s.Email AS `E-mail`,
           s.idAlertaVelocidade
      FROM tbGrupoItemPGR i
      JOIN tbAlertaVelocidade s ON s.idAlertaVelocidade = i.idRegistro
     WHERE i.idGrupo = p_idGrupo AND i.FakeDelete = 0 AND i.NomeTabela = 'tbAlertaVelocidade';
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_PGR_RetornaTemperaturas $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_PGR_RetornaTemperaturas(p_idGrupo BIGINT)
BEGIN
    SELECT s.IndiceTemp AS `N° Sensor`, s.TempMinima AS `Temp. Min.`, s.TempMaxima AS `Temp. Máx.`, s.DataInicio AS `Data de Início`,
           fn_Cad2_GerarAlerta(s.FlagEvento) AS `Gerar Alerta`, fn_Cad2_Duracao(s.DataFim) AS `Duração`,
           fn_Cad2_DataFim(s.DataFim) AS `Data de Fim`, s.Email AS `E-mail`, s.idAlertaTemperatura
      FROM tbGrupoItemPGR i
      JOIN tbAlertaTemperatura s ON s.idAlertaTemperatura = i.idRegistro
     WHERE i.idGrupo = p_idGrupo AND i.FakeDelete = 0 AND i.NomeTabela = 'tbAlertaTemperatura';
END $$

-- What may still be added to a PGR (frmItemPGR: @idGrupo, [@idOrganizacao,] @idUsuario)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ItemPGR_RetornaVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ItemPGR_RetornaVeiculos(p_idGrupo BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, v.idVeiculo
      FROM tbVeiculo v
      JOIN tbCliente c ON c.idCliente = v.idCliente
     WHERE v.FakeDelete = 0 AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1
       AND NOT EXISTS (SELECT 1 FROM tbGrupoVeiculo gv WHERE gv.idGrupo = p_idGrupo AND gv.idVeiculo = v.idVeiculo AND gv.FakeDelete = 0)
     ORDER BY c.Nome, v.Placa;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ItemPGR_RetornaMotoristas $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ItemPGR_RetornaMotoristas(p_idGrupo BIGINT, p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, m.Nome, m.RM AS `Matrícula`, m.RG, m.CPF, m.idMotorista
      FROM tbMotorista m
      JOIN tbCliente c ON c.idCliente = m.idCliente
     WHERE m.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, c.idOrganizacao)
       AND NOT EXISTS (SELECT 1 FROM tbGrupoMotorista gm WHERE gm.idGrupo = p_idGrupo AND gm.idMotorista = m.idMotorista AND gm.FakeDelete = 0)
     ORDER BY m.Nome;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ItemPGR_RetornaMensagens $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ItemPGR_RetornaMensagens(p_idGrupo BIGINT, p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT f.Nome AS Mensagem, f.Descricao AS `Descrição`, f.Sentido, f.Indice AS `Índice`, f.idFormulario AS idMensagem
      FROM tbFormulario f
      LEFT JOIN tbCliente c ON c.idCliente = f.idCliente
     WHERE f.FakeDelete = 0 AND (f.idCliente IS NULL OR fn_Cad2_Filtro(p_idOrganizacao, c.idOrganizacao))
       AND NOT EXISTS (SELECT 1 FROM tbGrupoFormulario gf WHERE gf.idGrupo = p_idGrupo AND gf.idFormulario = f.idFormulario AND gf.FakeDelete = 0)
     ORDER BY f.Indice;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ItemPGR_RetornaCercas $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ItemPGR_RetornaCercas(p_idGrupo BIGINT, p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT x.`Descrição`, x.Tipo, x.NomeTabela, x.idCerca
      FROM (
        SELECT Descricao AS `Descrição`, 'Cerca Alvo' AS Tipo, 'tbCercaAlvo' AS NomeTabela, idCercaAlvo AS idCerca, idOrganizacao, FakeDelete
          FROM tbCercaAlvo
        UNION ALL SELECT Descricao, 'Cerca Poligonal', 'tbCercaPoligono', idCercaPoligono, idOrganizacao, FakeDelete FROM tbCercaPoligono
        UNION ALL SELECT Descricao, 'Cerca Logradouro', 'tbCercaLogradouro', idCercaLogradouro, idOrganizacao, FakeDelete FROM tbCercaLogradouro
        UNION ALL SELECT Descricao, 'Cerca Rota', 'tbCercaRota', idCercaRota, idOrganizacao, FakeDelete FROM tbCercaRota
      ) x
     WHERE x.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, x.idOrganizacao)
       AND NOT EXISTS (SELECT 1 FROM tbGrupoItemPGR i WHERE i.idGrupo = p_idGrupo AND i.idRegistro = x.idCerca
                          AND i.NomeTabela = x.NomeTabela AND i.FakeDelete = 0)
     ORDER BY x.Tipo, x.`Descrição`;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ItemPGR_RetornaSensores $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ItemPGR_RetornaSensores(p_idGrupo BIGINT, p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT cs.Nome AS Sensor, s.DataInicio AS `Data de Início`, fn_Cad2_Duracao(s.DataFim) AS `Duração`,
           fn_Cad2_DataFim(s.DataFim) AS `Data de Fim`, s.idAlertaSensor
      FROM tbAlertaSensor s
      LEFT JOIN tbCategoriaSensor cs ON cs.idCategoriaSensor = s.idCategoriaSensor
     WHERE s.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, s.idOrganizacao)
       AND NOT EXISTS (SELECT 1 FROM tbGrupoItemPGR i WHERE i.idGrupo = p_idGrupo AND i.idRegistro = s.idAlertaSensor
                          AND i.NomeTabela = 'tbAlertaSensor' AND i.FakeDelete = 0);
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ItemPGR_RetornaVelocidades $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ItemPGR_RetornaVelocidades(p_idGrupo BIGINT, p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT CONCAT(s.Velocidade, ' Km/h') AS Velocidade, s.DataInicio AS `Data de Início`, fn_Cad2_Duracao(s.DataFim) AS `Duração`,
           fn_Cad2_DataFim(s.DataFim) AS `Data de Fim`, s.idAlertaVelocidade
      FROM tbAlertaVelocidade s
     WHERE s.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, s.idOrganizacao)
       AND NOT EXISTS (SELECT 1 FROM tbGrupoItemPGR i WHERE i.idGrupo = p_idGrupo AND i.idRegistro = s.idAlertaVelocidade
                          AND i.NomeTabela = 'tbAlertaVelocidade' AND i.FakeDelete = 0);
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_ItemPGR_RetornaTemperaturas $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_ItemPGR_RetornaTemperaturas(p_idGrupo BIGINT, p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT s.IndiceTemp AS `N° Sensor`, s.TempMinima AS `Temp. Min.`, s.TempMaxima AS `Temp. Máx.`, s.DataInicio AS `Data de Início`,
           fn_Cad2_Duracao(s.DataFim) AS `Duração`, fn_Cad2_DataFim(s.DataFim) AS `Data de Fim`, s.idAlertaTemperatura
      FROM tbAlertaTemperatura s
     WHERE s.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, s.idOrganizacao)
       AND NOT EXISTS (SELECT 1 FROM tbGrupoItemPGR i WHERE i.idGrupo = p_idGrupo AND i.idRegistro = s.idAlertaTemperatura
                          AND i.NomeTabela = 'tbAlertaTemperatura' AND i.FakeDelete = 0);
END $$

-- ---------------------------------------------------------------------------------------------
-- Listas de Comandos
-- ---------------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Lista_Comandos_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT l.idComando, l.Nome AS Comando, l.Descricao AS `Descrição`, l.idCliente, c.Nome AS Cliente
      FROM tbListaComando l
      JOIN tbCliente c ON c.idCliente = l.idCliente
     WHERE l.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, c.idOrganizacao)
     ORDER BY l.Nome;
END $$

-- The id of the (not deleted) list with this name, 0 when there is none
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_RetonaIdComando $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_RetonaIdComando(p_Nome VARCHAR(100))
BEGIN
    SELECT COALESCE(MAX(idComando), 0) AS idComando FROM tbListaComando WHERE Nome = p_Nome AND FakeDelete = 0;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_ListaComandos $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_ListaComandos(p_idCliente BIGINT, p_Nome VARCHAR(100), p_Descricao VARCHAR(200), p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbListaComando (idCliente, Nome, Descricao, idUsuario) VALUES (p_idCliente, p_Nome, COALESCE(p_Descricao, ''), p_idUsuario);
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_ItensdoComando $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_ItensdoComando(p_idComando BIGINT, p_idVeiculo BIGINT, p_Envio VARCHAR(50), p_idCatSensor BIGINT,
                                                      p_Sensor VARCHAR(100), p_Acao VARCHAR(50), p_Indice INT)
BEGIN
    INSERT INTO tbItemListaComando (idComando, idVeiculo, Envio, idCategoriaSensor, Sensor, Acao, Indice)
    VALUES (p_idComando, p_idVeiculo, COALESCE(p_Envio, ''), p_idCatSensor, COALESCE(p_Sensor, ''), COALESCE(p_Acao, ''), COALESCE(p_Indice, 0));
END $$

-- Saved item of an edited list: its new position (and the list's description)
DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_ItensListaComandos_ExcluiRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_ItensListaComandos_ExcluiRegistro(p_idComando BIGINT, p_idItemComando BIGINT, p_Indice INT, p_Descricao VARCHAR(200))
BEGIN
    UPDATE tbItemListaComando SET Indice = COALESCE(p_Indice, Indice) WHERE idItemComando = p_idItemComando AND idComando = p_idComando;
    IF p_Descricao IS NOT NULL THEN
        UPDATE tbListaComando SET Descricao = p_Descricao, DataAlteracao = NOW() WHERE idComando = p_idComando;
    END IF;
END $$

DROP PROCEDURE IF EXISTS Del_Dalredex_Cadastro_ItensListaComandos_ExcluiRegistro $$
CREATE PROCEDURE Del_Dalredex_Cadastro_ItensListaComandos_ExcluiRegistro(p_idComando BIGINT, p_idItemComando BIGINT)
BEGIN
    DELETE FROM tbItemListaComando WHERE idComando = p_idComando AND idItemComando = p_idItemComando;
END $$

DROP PROCEDURE IF EXISTS Del_Dalredex_Cadastro_ListaComandos_ExcluiRegistro $$
CREATE PROCEDURE Del_Dalredex_Cadastro_ListaComandos_ExcluiRegistro(p_idComando BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbListaComando SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW() WHERE idComando = p_idComando;
    UPDATE tbItemListaComando SET FakeDelete = 1 WHERE idComando = p_idComando;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Lista_Itens_Do_Comando $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Lista_Itens_Do_Comando(p_idComando BIGINT)
BEGIN
    SELECT l.Nome AS Comando, l.Descricao AS `Descrição`, l.Descricao, l.idCliente, c.Nome AS Cliente,
           i.idVeiculo, v.Placa AS Veiculo, i.Envio, l.idComando, i.idItemComando, i.idCategoriaSensor AS idCatSensor,
           i.Sensor, i.Acao AS `Ação`, i.Indice
      FROM tbItemListaComando i
      JOIN tbListaComando l ON l.idComando = i.idComando
      JOIN tbCliente c ON c.idCliente = l.idCliente
      JOIN tbVeiculo v ON v.idVeiculo = i.idVeiculo
     WHERE i.idComando = p_idComando AND i.FakeDelete = 0
     ORDER BY i.Indice, i.idItemComando;
END $$

-- ---------------------------------------------------------------------------------------------
-- Agendamento de Relatórios
-- ---------------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaTipoRelatorioA $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaTipoRelatorioA()
BEGIN
    SELECT Nome AS ItemLista, idTipoRelatorioAgendado AS idConteudoAuxiliar FROM tbTipoRelatorioAgendado ORDER BY idTipoRelatorioAgendado;
END $$

-- Vehicle types of a client's vehicles (0 = all types)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaTipoVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaTipoVeiculo(p_idCliente BIGINT)
BEGIN
    SELECT 'Todos' AS TipoVeiculo, CAST(0 AS SIGNED) AS idTipoVeiculo
    UNION ALL
    SELECT t.ItemLista, t.idConteudoAuxiliar
      FROM tbConteudoAuxiliar t
     WHERE t.NomeLista = 'TipoVeiculo'
       AND EXISTS (SELECT 1 FROM tbVeiculo v WHERE v.idCliente = p_idCliente AND v.FakeDelete = 0 AND v.TipoVeiculo = t.ValorLista);
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorio $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AgendamentoRelatorio_VeiculoRelatorio(p_idCliente BIGINT, p_idUsuario BIGINT, p_idTipoVeiculo BIGINT)
BEGIN
    SELECT v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, v.idVeiculo
      FROM tbVeiculo v
     WHERE v.idCliente = p_idCliente AND v.FakeDelete = 0
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1
       AND (COALESCE(p_idTipoVeiculo, 0) = 0
            OR v.TipoVeiculo = (SELECT ValorLista FROM tbConteudoAuxiliar WHERE idConteudoAuxiliar = p_idTipoVeiculo))
     ORDER BY v.Frota, v.Placa;
END $$

-- Schedules of the user's organisation (internal users: all)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal(p_idUsuario BIGINT)
BEGIN
    SELECT CAST(a.idAgendamentoRelatorio AS SIGNED) AS IdAgendamentoRelatorio, c.Nome AS Cliente, a.idCliente, a.idVeiculo,
           v.Frota, v.Placa, t.Nome AS `Relatório`, a.DataSolicitacao AS `Data Solicitação`, a.DataFim AS `Data Previsão`,
           a.DataInicio AS `Data Inicio`, a.DataFim AS `Data Fim`, a.Status, a.DataExecucao AS `Data Execução`,
           a.EmailAviso AS Email, u.Nome AS UsuarioSolicitacao
      FROM tbAgendamentoRelatorio a
      JOIN tbCliente c ON c.idCliente = a.idCliente
      JOIN tbVeiculo v ON v.idVeiculo = a.idVeiculo
      LEFT JOIN tbTipoRelatorioAgendado t ON t.idTipoRelatorioAgendado = a.idRelatorio
      LEFT JOIN tbUsuario u ON u.idUsuario = a.idUsuario
      JOIN tbUsuario me ON me.idUsuario = p_idUsuario
     WHERE a.FakeDelete = 0 AND (me.FlagUsuarioInterno = 1 OR c.idOrganizacao = me.idOrganizacao)
     ORDER BY a.DataSolicitacao DESC, a.idAgendamentoRelatorio DESC;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AgendamentoRelatorio_RetornaDados(p_idAgendamento BIGINT)
BEGIN
    SELECT a.idVeiculo, a.idTipoVeiculo, a.idCliente, t.Nome AS TipoRelatorio, a.DataInicio AS dtInicio, a.DataFim AS dtFim, a.EmailAviso AS Email
      FROM tbAgendamentoRelatorio a
      LEFT JOIN tbTipoRelatorioAgendado t ON t.idTipoRelatorioAgendado = a.idRelatorio
     WHERE a.idAgendamentoRelatorio = p_idAgendamento;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_AgendamentoRelatorio $$
CREATE PROCEDURE Ins_Dalredex_AgendamentoRelatorio(p_idUsuario BIGINT, p_idCliente BIGINT, p_IdVeiculo BIGINT, p_idTipoVeiculo BIGINT,
                                                   p_datainicio DATETIME, p_dataFim DATETIME, p_EmailAviso VARCHAR(200), p_idRelatorio INT)
BEGIN
    IF p_dataFim < p_datainicio THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'A data final não pode ser menor que a data inicial.';
    END IF;
    INSERT INTO tbAgendamentoRelatorio (idUsuario, idCliente, idVeiculo, idTipoVeiculo, idRelatorio, DataInicio, DataFim, EmailAviso)
    VALUES (p_idUsuario, p_idCliente, p_IdVeiculo, COALESCE(p_idTipoVeiculo, 0), p_idRelatorio, p_datainicio, p_dataFim, COALESCE(p_EmailAviso, ''));
END $$

-- An edited schedule: the form sends the insert's values and the schedule id; only the period and the
-- e-mail are editable (the form locks the client, report and vehicle type)
DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_AgendamentoRelatorio_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_AgendamentoRelatorio_AtualizaRegistro(p_idUsuario BIGINT, p_idCliente BIGINT, p_IdVeiculo BIGINT,
                                                   p_idTipoVeiculo BIGINT, p_datainicio DATETIME, p_dataFim DATETIME, p_EmailAviso VARCHAR(200),
                                                   p_idRelatorio INT, p_idAgendamento BIGINT)
BEGIN
    IF p_dataFim < p_datainicio THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'A data final não pode ser menor que a data inicial.';
    END IF;
    UPDATE tbAgendamentoRelatorio SET DataInicio = p_datainicio, DataFim = p_dataFim, EmailAviso = COALESCE(p_EmailAviso, ''),
                                      idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAgendamentoRelatorio = p_idAgendamento;
END $$

DROP PROCEDURE IF EXISTS Del_Dalredex_Cadastro_AgendamentoRelatorio $$
CREATE PROCEDURE Del_Dalredex_Cadastro_AgendamentoRelatorio(p_idAgendamento BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAgendamentoRelatorio SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAgendamentoRelatorio = p_idAgendamento;
END $$

-- ---------------------------------------------------------------------------------------------
-- Espelhamento Automático
-- ---------------------------------------------------------------------------------------------

-- Duracao in the 10 characters the list's typed table holds, as the PGR lists give it.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid(p_idOrganizacao BIGINT, p_idUsuario BIGINT, p_idRegistro INT)
BEGIN
    SELECT c.Nome AS Cliente, g.NomeFantasia AS GR_ASsoc, IF(e.FlagControleEspelhamento = 1, 'Sim', 'Não') AS PermiteControle,
           IF(e.FlagEnviaComando = 1, 'Sim', 'Não') AS EnviaComando, e.DataCriacao, IF(YEAR(e.DataFim) >= 9999, 'Permanente', 'Temporário') AS Duracao,
           e.DataInicio, fn_Cad2_DataFim(e.DataFim) AS DataFim,
           IF(NOW() BETWEEN e.DataInicio AND e.DataFim, 'Sim', 'Não') AS Ativo,
           u.Nome AS CriadoPor, e.IPOrigem, CAST(e.idEspelhamentoAutomatico AS SIGNED) AS idSistema
      FROM tbEspelhamentoAutomatico e
      JOIN tbCliente c ON c.idCliente = e.idCliente
      JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = e.idGerenciadoraRisco
      LEFT JOIN tbUsuario u ON u.idUsuario = e.idUsuario
     WHERE e.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, e.idOrganizacao)
     ORDER BY c.Nome, g.NomeFantasia;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaDados(p_idEspelhamentoAutomatico BIGINT)
BEGIN
    SELECT idCliente, idGerenciadoraRisco, FlagEnviaComando, FlagControleEspelhamento, DataInicio, DataFim
      FROM tbEspelhamentoAutomatico WHERE idEspelhamentoAutomatico = p_idEspelhamentoAutomatico;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_EspelhamentoAutomatico $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_EspelhamentoAutomatico(p_idCliente BIGINT, p_idGerenciadoraRisco BIGINT, p_idGrupo BIGINT,
    p_EnviaComando INT, p_PermiteControle INT, p_DataInicio DATETIME, p_DataFim DATETIME, p_idUsuario BIGINT, p_IPOrigem VARCHAR(50))
BEGIN
    INSERT INTO tbEspelhamentoAutomatico (idOrganizacao, idCliente, idGerenciadoraRisco, idGrupo, FlagEnviaComando, FlagControleEspelhamento,
                                          DataInicio, DataFim, idUsuario, IPOrigem)
    VALUES (fn_Cad2_Organizacao(0, p_idCliente, p_idUsuario), p_idCliente, p_idGerenciadoraRisco, p_idGrupo, COALESCE(p_EnviaComando, 0),
            COALESCE(p_PermiteControle, 0), p_DataInicio, p_DataFim, p_idUsuario, COALESCE(p_IPOrigem, ''));
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_EspelhamentoAutomatico_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_EspelhamentoAutomatico_AtualizaRegistro(p_idSistema BIGINT, p_idCliente BIGINT, p_idGerenciadoraRisco BIGINT,
    p_idGrupo BIGINT, p_EnviaComando INT, p_PermiteControle INT, p_DataInicio DATETIME, p_DataFim DATETIME, p_idUsuario BIGINT, p_IPOrigem VARCHAR(50))
BEGIN
    UPDATE tbEspelhamentoAutomatico
       SET idOrganizacao = fn_Cad2_Organizacao(0, p_idCliente, p_idUsuario), idCliente = p_idCliente, idGerenciadoraRisco = p_idGerenciadoraRisco,
           idGrupo = p_idGrupo, FlagEnviaComando = COALESCE(p_EnviaComando, 0), FlagControleEspelhamento = COALESCE(p_PermiteControle, 0),
           DataInicio = p_DataInicio, DataFim = p_DataFim, IPOrigem = COALESCE(p_IPOrigem, IPOrigem),
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idEspelhamentoAutomatico = p_idSistema;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_EspelhamentoAutomatico_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_EspelhamentoAutomatico_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbEspelhamentoAutomatico SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idEspelhamentoAutomatico = p_idSistema;
END $$

-- ---------------------------------------------------------------------------------------------
-- Aceite de Espelhamento Automático
-- ---------------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaStatus $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaStatus()
BEGIN
    SELECT ItemLista AS Status, CAST(ValorLista AS SIGNED) AS idStatus
      FROM tbConteudoAuxiliar WHERE NomeLista = 'StatusAceiteEspelhamento' ORDER BY Ordem;
END $$

-- Duracao in the 10 characters the list's typed table holds, as the PGR lists give it.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGrid(p_idOrganizacao BIGINT)
BEGIN
    SELECT g.NomeFantasia AS GR_ASsoc, IF(a.FlagTodosClientes = 1, 'Sim', 'Não') AS TodosClientes,
           (SELECT ItemLista FROM tbConteudoAuxiliar WHERE NomeLista = 'StatusAceiteEspelhamento' AND ValorLista = CAST(a.idStatus AS CHAR) LIMIT 1) AS StatusPadrao,
           gr.Nome AS Grupo, a.DataCriacao, IF(YEAR(a.DataFim) >= 9999, 'Permanente', 'Temporário') AS Duracao, a.DataInicio, fn_Cad2_DataFim(a.DataFim) AS DataFim,
           IF(NOW() BETWEEN a.DataInicio AND a.DataFim, 'Sim', 'Não') AS Ativo, u.Nome AS CriadoPor, a.IPOrigem,
           CAST(a.idAceiteEspelhamentoAutomatico AS SIGNED) AS idSistema
      FROM tbAceiteEspelhamentoAutomatico a
      JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = a.idGerenciadoraRisco
      LEFT JOIN tbGrupo gr ON gr.idGrupo = a.idGrupo
      LEFT JOIN tbUsuario u ON u.idUsuario = a.idUsuario
     WHERE a.FakeDelete = 0 AND fn_Cad2_Filtro(p_idOrganizacao, a.idOrganizacao)
     ORDER BY g.NomeFantasia;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridCl $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaGridCl(p_idAceiteEspelhamentoAutomatico BIGINT)
BEGIN
    SELECT c.Nome AS Cliente,
           COALESCE((SELECT ItemLista FROM tbConteudoAuxiliar WHERE NomeLista = 'StatusAceiteEspelhamento' AND ValorLista = CAST(i.idStatus AS CHAR) LIMIT 1), '') AS Status,
           gr.Nome AS Grupo, CAST(i.idItemClienteAceiteEspelhamentoAutomatico AS SIGNED) AS idSistema
      FROM tbItemClienteAceiteEspelhamentoAutomatico i
      JOIN tbCliente c ON c.idCliente = i.idCliente
      LEFT JOIN tbGrupo gr ON gr.idGrupo = i.idGrupo
     WHERE i.idAceiteEspelhamentoAutomatico = p_idAceiteEspelhamentoAutomatico AND i.FakeDelete = 0
     ORDER BY c.Nome;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaDados(p_idSistema BIGINT)
BEGIN
    SELECT idGerenciadoraRisco, FlagTodosClientes, idStatus, idGrupo, DataInicio, DataFim
      FROM tbAceiteEspelhamentoAutomatico WHERE idAceiteEspelhamentoAutomatico = p_idSistema;
END $$

-- Both return the record's id (read with ExecuteScalar)
DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_AceiteEspelhamentoAutomatico $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_AceiteEspelhamentoAutomatico(p_idGerenciadoraRisco BIGINT, p_FlagTodosClientes INT, p_idStatus INT,
    p_idGrupo BIGINT, p_DataInicio DATETIME, p_DataFim DATETIME, p_idUsuario BIGINT, p_IPOrigem VARCHAR(50))
BEGIN
    INSERT INTO tbAceiteEspelhamentoAutomatico (idOrganizacao, idGerenciadoraRisco, FlagTodosClientes, idStatus, idGrupo, DataInicio, DataFim,
                                                idUsuario, IPOrigem)
    VALUES (fn_Cad2_Organizacao(0, NULL, p_idUsuario), p_idGerenciadoraRisco, COALESCE(p_FlagTodosClientes, 0), COALESCE(p_idStatus, 0),
            p_idGrupo, p_DataInicio, p_DataFim, p_idUsuario, COALESCE(p_IPOrigem, ''));
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS idSistema;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_AtualizaRegis $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_AtualizaRegis(p_idSistema BIGINT, p_idGerenciadoraRisco BIGINT,
    p_FlagTodosClientes INT, p_idStatus INT, p_idGrupo BIGINT, p_DataInicio DATETIME, p_DataFim DATETIME, p_idUsuario BIGINT, p_IPOrigem VARCHAR(50))
BEGIN
    UPDATE tbAceiteEspelhamentoAutomatico
       SET idGerenciadoraRisco = p_idGerenciadoraRisco, FlagTodosClientes = COALESCE(p_FlagTodosClientes, 0), idStatus = COALESCE(p_idStatus, 0),
           idGrupo = p_idGrupo, DataInicio = p_DataInicio, DataFim = p_DataFim, IPOrigem = COALESCE(p_IPOrigem, IPOrigem),
           idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAceiteEspelhamentoAutomatico = p_idSistema;
    SELECT CAST(p_idSistema AS SIGNED) AS idSistema;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_ApagaRegistro(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbAceiteEspelhamentoAutomatico SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
     WHERE idAceiteEspelhamentoAutomatico = p_idSistema;
END $$

-- Clients that may still be added to an acceptance rule (idUsuario, 0, 1, idAceite)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaClient $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_AceiteEspelhamentoAutomatico_RetornaClient(p_idUsuario BIGINT, p_Flag1 INT, p_Flag2 INT,
                                                                                  p_idAceiteEspelhamentoAutomatico BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, c.idCliente
      FROM tbCliente c
      JOIN tbUsuario u ON u.idUsuario = p_idUsuario
     WHERE c.FakeDelete = 0 AND c.FlagAtivo = 1
       AND (u.FlagUsuarioInterno = 1 OR c.idOrganizacao = u.idOrganizacao)
       AND NOT EXISTS (SELECT 1 FROM tbItemClienteAceiteEspelhamentoAutomatico i
                        WHERE i.idAceiteEspelhamentoAutomatico = p_idAceiteEspelhamentoAutomatico AND i.idCliente = c.idCliente AND i.FakeDelete = 0)
     ORDER BY c.Nome;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_ItemClienteAceiteEspelhamentoAutomatico $$
CREATE PROCEDURE Ins_Dalredex_ItemClienteAceiteEspelhamentoAutomatico(p_idAceiteEspelhamentoAutomatico BIGINT, p_idCliente BIGINT, p_idStatus INT,
                                                                      p_idGrupo BIGINT, p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbItemClienteAceiteEspelhamentoAutomatico (idAceiteEspelhamentoAutomatico, idCliente, idStatus, idGrupo, idUsuario)
    VALUES (p_idAceiteEspelhamentoAutomatico, p_idCliente, p_idStatus, p_idGrupo, p_idUsuario);
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_ItemClienteAceiteEspelhamentoAutomatico_Ap $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_ItemClienteAceiteEspelhamentoAutomatico_Ap(p_idAceiteEspelhamentoAutomatico BIGINT, p_idSistema BIGINT,
                                                                                  p_idUsuario BIGINT)
BEGIN
    UPDATE tbItemClienteAceiteEspelhamentoAutomatico SET FakeDelete = 1
     WHERE idAceiteEspelhamentoAutomatico = p_idAceiteEspelhamentoAutomatico AND idItemClienteAceiteEspelhamentoAutomatico = p_idSistema;
END $$

DELIMITER ;
