-- Stand-in for the SQL Server database of Dalredex (part of the SQL Server stand-in, stubs/SqlServer):
-- the tables and stored procedures of the report screens (menu Relatório and the vehicle pop-up's
-- Pop_Rel_* items; base form frmMatrizRelatorio). Every report is computed from the rows the trackers'
-- server writes (tbPosicao, tbHistoricoSensor, tbHistoricoTemperatura, tbSensorTelemetriaCAN, tbEvento,
-- tbMensagemTeclado, Comunicacao.tbInboxStatus) and the rows the program's own jobs write (commands in
-- Comunicacao.tbOutboxStatus, observations, mirroring, logins, report schedules).
-- Re-runnable: mariadb -uroot Dalredex < 70_relatorios.sql

USE Dalredex;
SET NAMES utf8mb4;

-- ---------------------------------------------------------------------------------------------
-- Tables and columns
-- ---------------------------------------------------------------------------------------------

-- Sensor events sent by the trackers: one row per change of an input/output (Valor 1 on, 0 off)
CREATE TABLE IF NOT EXISTS tbHistoricoSensor (
    idHistoricoSensor   BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idCategoriaSensor   BIGINT       NOT NULL,
    Data                DATETIME     NOT NULL,
    Valor               TINYINT      NOT NULL DEFAULT 0,
    Velocidade          INT          NOT NULL DEFAULT 0,
    Latitude            DOUBLE       NOT NULL DEFAULT 0,
    Longitude           DOUBLE       NOT NULL DEFAULT 0,
    Endereco            VARCHAR(120) NULL,
    Cidade              VARCHAR(50)  NULL,
    UF                  VARCHAR(2)   NULL,
    KEY ix_tbHistoricoSensor (idVeiculo, Data)
);

-- Temperature readings sent by the trackers (Sensor 1..3)
CREATE TABLE IF NOT EXISTS tbHistoricoTemperatura (
    idHistoricoTemperatura BIGINT    NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    Data                DATETIME     NOT NULL,
    Sensor              TINYINT      NOT NULL DEFAULT 1,
    Temperatura         DECIMAL(6,2) NOT NULL,
    KEY ix_tbHistoricoTemperatura (idVeiculo, Data)
);

-- How a command went out: 0 GPRS (what the Command_Manager stand-in records), 1 satellite
ALTER TABLE Comunicacao.tbOutboxStatus ADD COLUMN IF NOT EXISTS TipoEnvio TINYINT NOT NULL DEFAULT 0;

-- Report schedules: tbAgendamentoRelatorio and tbTipoRelatorioAgendado (40_cadastros2.sql). The report server
-- sets Status 'Processado' and DataExecucao once it has produced a report.

-- ---------------------------------------------------------------------------------------------
-- Lists the combos read. The texts are the ones the forms test (cmbPersonalizado.Text); the two
-- report types carry the ids AlertadeVelocidade and frmJornadaDiaria test (30554 detailed, 30555
-- consolidated), detailed first (a drill-down selects the first item).
-- ---------------------------------------------------------------------------------------------
DELETE FROM tbConteudoAuxiliar WHERE NomeLista LIKE 'Rel70_%';
INSERT INTO tbConteudoAuxiliar (idConteudoAuxiliar, NomeLista, ItemLista, ValorLista, Ordem) VALUES
    (30554, 'Rel70_TipoRelatorio', 'Detalhado', '1', 1), (30555, 'Rel70_TipoRelatorio', 'Consolidado', '0', 2)
ON DUPLICATE KEY UPDATE NomeLista = VALUES(NomeLista), ItemLista = VALUES(ItemLista), ValorLista = VALUES(ValorLista), Ordem = VALUES(Ordem);
INSERT INTO tbConteudoAuxiliar (NomeLista, ItemLista, ValorLista, Ordem) VALUES
    ('Rel70_TipoHistoricoPosicao', 'Por Período', '0', 1), ('Rel70_TipoHistoricoPosicao', 'Últimas 10', '10', 2),
    ('Rel70_TipoHistoricoPosicao', 'Últimas 50', '50', 3), ('Rel70_TipoHistoricoPosicao', 'Últimas 100', '100', 4),
    ('Rel70_TipoMensagem', 'Todas', '2', 1), ('Rel70_TipoMensagem', 'Recebidas', '0', 2), ('Rel70_TipoMensagem', 'Enviadas', '1', 3),
    ('Rel70_TipoEnvioComando', 'Todos', '2', 1), ('Rel70_TipoEnvioComando', 'GPRS', '0', 2), ('Rel70_TipoEnvioComando', 'Satélite', '1', 3),
    ('Rel70_TipoHistoricoBloqueio', 'Bloqueio Ligado', '0', 1), ('Rel70_TipoHistoricoBloqueio', 'Todas', '1', 2),
    ('Rel70_TipoHistorico', 'Resumido', '0', 1), ('Rel70_TipoHistorico', 'Detalhado', '1', 2),
    ('Rel70_TipoContraSenha', 'Todas', '2', 1), ('Rel70_TipoContraSenha', 'Senha', '0', 2), ('Rel70_TipoContraSenha', 'Contra-Senha', '1', 3),
    ('Rel70_Ordenacao', 'Piores', '0', 1), ('Rel70_Ordenacao', 'Melhores', '1', 2),
    ('Rel70_Violacao', 'Alerta de Velocidade', '1', 1), ('Rel70_Violacao', 'Alerta de Sensor', '2', 2),
    ('Rel70_Violacao', 'Cerca Alvo', '3', 3), ('Rel70_Violacao', 'Cerca por Logradouro', '4', 4),
    ('Rel70_Violacao', 'Cerca Poligonal', '5', 5), ('Rel70_Violacao', 'Cerca Rota Deslocamento', '6', 6),
    ('Rel70_Violacao', 'Motorista Inválido', '7', 7), ('Rel70_Violacao', 'Aceleração Brusca', '8', 8),
    ('Rel70_Violacao', 'Freada Brusca', '9', 9),
    ('Rel70_SensoresTemperatura', 'Todos', '0', 1), ('Rel70_SensoresTemperatura', 'Sensor 1', '1', 2),
    ('Rel70_SensoresTemperatura', 'Sensor 2', '2', 3), ('Rel70_SensoresTemperatura', 'Sensor 3', '3', 4),
    ('Rel70_ListaVelocidade', '60 Km/h', '60', 1), ('Rel70_ListaVelocidade', '80 Km/h', '80', 2),
    ('Rel70_ListaVelocidade', '100 Km/h', '100', 3), ('Rel70_ListaVelocidade', '120 Km/h', '120', 4);

DELIMITER $$

-- ---------------------------------------------------------------------------------------------
-- Helpers
-- ---------------------------------------------------------------------------------------------

-- A vehicle passes the report filters: visible to the user (when given), of the client and group
-- (NULL, '' or '0': any) and in the vehicle list (NULL, '' or '0': all; else ids separated by commas)
DROP FUNCTION IF EXISTS fn70_VeiculoNoFiltro $$
CREATE FUNCTION fn70_VeiculoNoFiltro(p_idUsuario BIGINT, p_idCliente VARCHAR(20), p_idGrupo VARCHAR(20),
    p_Veiculos VARCHAR(4000), p_idVeiculo BIGINT) RETURNS TINYINT
READS SQL DATA
BEGIN
    IF p_idUsuario IS NOT NULL AND fn_Dalredex_VeiculoVisivel(p_idUsuario, p_idVeiculo) = 0 THEN RETURN 0; END IF;
    IF IFNULL(p_idCliente, '') NOT IN ('', '0')
       AND NOT EXISTS (SELECT 1 FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo AND v.idCliente = p_idCliente) THEN RETURN 0; END IF;
    IF IFNULL(p_idGrupo, '') NOT IN ('', '0')
       AND NOT EXISTS (SELECT 1 FROM tbGrupoVeiculo g WHERE g.idVeiculo = p_idVeiculo AND g.idGrupo = p_idGrupo AND g.FakeDelete = 0) THEN RETURN 0; END IF;
    IF IFNULL(p_Veiculos, '') NOT IN ('', '0') AND FIND_IN_SET(p_idVeiculo, REPLACE(p_Veiculos, ' ', '')) = 0 THEN RETURN 0; END IF;
    RETURN 1;
END $$

-- The ranking/telemetry column an alert counts in, from its description
DROP FUNCTION IF EXISTS fn70_Violacao $$
CREATE FUNCTION fn70_Violacao(p_Descricao VARCHAR(100)) RETURNS VARCHAR(50)
DETERMINISTIC
BEGIN
    RETURN CASE
        WHEN p_Descricao LIKE '%Velocidade%' THEN 'Alerta de Velocidade'
        WHEN p_Descricao LIKE '%Cerca Alvo%' THEN 'Cerca Alvo'
        WHEN p_Descricao LIKE '%Logradouro%' THEN 'Cerca por Logradouro'
        WHEN p_Descricao LIKE '%Rota%' THEN 'Cerca Rota Deslocamento'
        WHEN p_Descricao LIKE '%Cerca%' THEN 'Cerca Poligonal'
        WHEN p_Descricao LIKE '%Motorista%' THEN 'Motorista Inválido'
        WHEN p_Descricao LIKE '%Acelera%' THEN 'Aceleração Brusca'
        WHEN p_Descricao LIKE '%Freada%' OR p_Descricao LIKE '%Frenagem%' THEN 'Freada Brusca'
        WHEN p_Descricao LIKE '%Sensor%' THEN 'Alerta de Sensor'
        ELSE ''
    END;
END $$

-- Seconds as 'HH:MM:SS' (hours may pass 24)
DROP FUNCTION IF EXISTS fn70_Tempo $$
CREATE FUNCTION fn70_Tempo(p_Segundos BIGINT) RETURNS VARCHAR(20)
DETERMINISTIC
BEGIN
    SET p_Segundos = IFNULL(p_Segundos, 0);
    RETURN CONCAT(LPAD(p_Segundos DIV 3600, 2, '0'), ':', LPAD((p_Segundos MOD 3600) DIV 60, 2, '0'), ':', LPAD(p_Segundos MOD 60, 2, '0'));
END $$

-- ---------------------------------------------------------------------------------------------
-- Filters of frmMatrizRelatorio
-- ---------------------------------------------------------------------------------------------

-- Groups of the client the user may see (a user bound to a group sees only that one); p_Todos = 1 adds "Todos" (0)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Filtro_RetornaGruposClienteUsuario $$
CREATE PROCEDURE Qry_Dalredex_Filtro_RetornaGruposClienteUsuario(IN p_idCliente BIGINT, IN p_idUsuario BIGINT, IN p_Todos TINYINT)
BEGIN
    SELECT Nome, idGrupo FROM (
        SELECT 'Todos' AS Nome, CAST(0 AS SIGNED) AS idGrupo, 0 AS Ordem FROM DUAL WHERE IFNULL(p_Todos, 0) = 1
        UNION ALL
        SELECT g.Nome, g.idGrupo, 1 FROM tbGrupo g JOIN tbUsuario u ON u.idUsuario = p_idUsuario
        WHERE g.idCliente = p_idCliente AND g.FakeDelete = 0 AND (u.idGrupo IS NULL OR u.idGrupo = g.idGrupo)
    ) x ORDER BY Ordem, Nome;
END $$

-- Vehicles of a group the user may see; p_Todos = 1 adds "Todos" (0). Columns: Veículo, idVeiculo
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaVeiculoPorGrupo $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaVeiculoPorGrupo(IN p_idGrupo BIGINT, IN p_idUsuario BIGINT, IN p_Todos TINYINT)
BEGIN
    SELECT `Veículo`, idVeiculo FROM (
        SELECT 'Todos' AS `Veículo`, CAST(0 AS SIGNED) AS idVeiculo, 0 AS Ordem FROM DUAL WHERE IFNULL(p_Todos, 0) = 1
        UNION ALL
        SELECT CONCAT(IF(v.Frota = '', '', CONCAT(v.Frota, ' - ')), v.Placa), v.idVeiculo, 1
        FROM tbGrupoVeiculo g JOIN tbVeiculo v ON v.idVeiculo = g.idVeiculo
        WHERE g.idGrupo = p_idGrupo AND g.FakeDelete = 0 AND v.FakeDelete = 0
          AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1
    ) x ORDER BY Ordem, `Veículo`;
END $$

-- Drivers of the client; p_Todos = 1 adds "Todos" (0). Columns: Motorista, idMotorista
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaMotorista $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaMotorista(IN p_idCliente BIGINT, IN p_idUsuario BIGINT, IN p_Todos TINYINT)
BEGIN
    SELECT Motorista, idMotorista FROM (
        SELECT 'Todos' AS Motorista, CAST(0 AS SIGNED) AS idMotorista, 0 AS Ordem FROM DUAL WHERE IFNULL(p_Todos, 0) = 1
        UNION ALL
        SELECT m.Nome, m.idMotorista, 1 FROM tbMotorista m WHERE m.idCliente = p_idCliente AND m.FakeDelete = 0
    ) x ORDER BY Ordem, Motorista;
END $$

-- ---------------------------------------------------------------------------------------------
-- Lists of the reports' own filter (cmbPersonalizado)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoPosicao $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoPosicao()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_TipoHistoricoPosicao' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaTipoMensagem $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaTipoMensagem()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_TipoMensagem' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaTipoEnvioComando $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaTipoEnvioComando()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_TipoEnvioComando' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoBloqueio $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoBloqueio()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_TipoHistoricoBloqueio' ORDER BY Ordem;
END $$

-- Used by the mirroring and the stop reports: Resumido / Detalhado
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoEspelhamento $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaTipoHistoricoEspelhamento()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_TipoHistorico' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaTipoSolicitacaoContraSenha $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaTipoSolicitacaoContraSenha()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_TipoContraSenha' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaTipoRelatorio $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaTipoRelatorio()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_TipoRelatorio' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaSensoresTemperatura $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaSensoresTemperatura()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_SensoresTemperatura' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaListaVelocidade $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaListaVelocidade()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_ListaVelocidade' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_Geral_RetornaTipoOrdenacao_RankingMotorist $$
CREATE PROCEDURE Qry_Dalredex_Operacao_Geral_RetornaTipoOrdenacao_RankingMotorist()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_Ordenacao' ORDER BY Ordem;
END $$

-- The violations a ranking can count; the first column is the name the form reads (row(0))
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaTipoAlerta $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaTipoAlerta()
BEGIN
    SELECT ItemLista AS `Violação`, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'Rel70_Violacao' ORDER BY Ordem;
END $$

-- Alerts a vehicle has had ("Todos" first); idVeiculo 0: every vehicle
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaAlerta_Veiculo $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaAlerta_Veiculo(IN p_idVeiculo BIGINT)
BEGIN
    SELECT `Descrição`, idEvento FROM (
        SELECT 'Todos' AS `Descrição`, CAST(0 AS SIGNED) AS idEvento, 0 AS Ordem
        UNION ALL
        SELECT e.Descricao, MIN(e.idEvento), 1 FROM tbEvento e
        WHERE IFNULL(p_idVeiculo, 0) = 0 OR e.idVeiculo = p_idVeiculo GROUP BY e.Descricao
    ) x ORDER BY Ordem, `Descrição`;
END $$

-- Origins of the vehicle's observations ("Todos" first). Columns: Tipo, idObservacao
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Geral_RetornaTipoObservacao $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Geral_RetornaTipoObservacao(IN p_idVeiculo BIGINT)
BEGIN
    SELECT Tipo, idObservacao FROM (
        SELECT 'Todos' AS Tipo, CAST(0 AS SIGNED) AS idObservacao, 0 AS Ordem
        UNION ALL
        SELECT o.Origem, MIN(o.idObservacaoVeiculo), 1 FROM tbObservacaoVeiculo o
        WHERE IFNULL(p_idVeiculo, 0) = 0 OR o.idVeiculo = p_idVeiculo GROUP BY o.Origem
    ) x ORDER BY Ordem, Tipo;
END $$

-- ---------------------------------------------------------------------------------------------
-- Position, sensor, blocking, trailer, CAN histories (one vehicle)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_Posicao_PERIODO $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_Posicao_PERIODO(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME)
BEGIN
    SELECT p.Data, p.DataGPS AS `Data GPS`, p.Velocidade AS `Km/h`, IF(p.Ignicao = 1, 'Ligada', 'Desligada') AS `Ignição`,
           IF(p.Bloqueio = 1, 'Ligado', 'Desligado') AS Bloqueio, p.Satelites AS `Satélites`, p.TipoTransmissao AS `Transmissão`,
           p.Endereco AS `Endereço`, p.Cidade, p.UF, p.Latitude, p.Longitude
    FROM tbPosicao p
    WHERE p.idVeiculo = p_idVeiculo AND p.Data BETWEEN p_DataInicio AND p_DataFim
    ORDER BY p.Data DESC;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_Posicao_TOP $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_Posicao_TOP(IN p_idVeiculo BIGINT, IN p_Qtde INT)
BEGIN
    SELECT p.Data, p.DataGPS AS `Data GPS`, p.Velocidade AS `Km/h`, IF(p.Ignicao = 1, 'Ligada', 'Desligada') AS `Ignição`,
           IF(p.Bloqueio = 1, 'Ligado', 'Desligado') AS Bloqueio, p.Satelites AS `Satélites`, p.TipoTransmissao AS `Transmissão`,
           p.Endereco AS `Endereço`, p.Cidade, p.UF, p.Latitude, p.Longitude
    FROM tbPosicao p
    WHERE p.idVeiculo = p_idVeiculo
    ORDER BY p.Data DESC
    LIMIT p_Qtde;
END $$

-- p_idCategoriaSensor NULL: every sensor (0 is the door)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_Sensor $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_Sensor(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_idCategoriaSensor BIGINT)
BEGIN
    SELECT h.Data, cs.Nome AS Sensor, IF(h.Valor = 1, cs.AcaoLigar, cs.AcaoDesligar) AS Estado, h.Velocidade AS `Km/h`,
           h.Endereco AS `Endereço`, h.Cidade, h.UF, h.Latitude, h.Longitude
    FROM tbHistoricoSensor h JOIN tbCategoriaSensor cs ON cs.idCategoriaSensor = h.idCategoriaSensor
    WHERE h.idVeiculo = p_idVeiculo AND h.Data BETWEEN p_DataInicio AND p_DataFim
      AND (p_idCategoriaSensor IS NULL OR h.idCategoriaSensor = p_idCategoriaSensor)
    ORDER BY h.Data DESC;
END $$

-- p_FlagMostraLiberado 0: only positions with the lock on; 1: every position with its lock state
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_VeiculoBloqueado $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_VeiculoBloqueado(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_FlagMostraLiberado TINYINT)
BEGIN
    SELECT p.Data, IF(p.Bloqueio = 1, 'Ligado', 'Desligado') AS Bloqueio, p.Velocidade AS `Km/h`,
           IF(p.Ignicao = 1, 'Ligada', 'Desligada') AS `Ignição`, p.Endereco AS `Endereço`, p.Cidade, p.UF, p.Latitude, p.Longitude
    FROM tbPosicao p
    WHERE p.idVeiculo = p_idVeiculo AND p.Data BETWEEN p_DataInicio AND p_DataFim
      AND (IFNULL(p_FlagMostraLiberado, 1) = 1 OR p.Bloqueio = 1)
    ORDER BY p.Data DESC;
END $$

-- Trailer coupled (Bloqueio 3) / uncoupled (2): the positions where the state changed
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_HistoricoVeiculoEngatado $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_HistoricoVeiculoEngatado(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME)
BEGIN
    SELECT x.Data, IF(x.Bloqueio = 3, 'Engatada', 'Desengatada') AS Carreta, x.Velocidade AS `Km/h`,
           x.Endereco AS `Endereço`, x.Cidade, x.UF, x.Latitude, x.Longitude
    FROM (SELECT p.*, LAG(p.Bloqueio) OVER (ORDER BY p.Data, p.idPosicao) AS Anterior
          FROM tbPosicao p WHERE p.idVeiculo = p_idVeiculo AND p.Bloqueio IN (2, 3)) x
    WHERE x.Data BETWEEN p_DataInicio AND p_DataFim AND (x.Anterior IS NULL OR x.Anterior <> x.Bloqueio)
    ORDER BY x.Data DESC;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorios_Historico_SensorTelemetriaCAN $$
CREATE PROCEDURE Qry_Dalredex_Relatorios_Historico_SensorTelemetriaCAN(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME)
BEGIN
    SELECT s.Data, v.Placa, s.Sensor, s.Valor, s.Unidade
    FROM tbSensorTelemetriaCAN s JOIN tbVeiculo v ON v.idVeiculo = s.idVeiculo
    WHERE s.idVeiculo = p_idVeiculo AND s.Data BETWEEN p_DataInicio AND p_DataFim
    ORDER BY s.Data DESC, s.Sensor;
END $$

-- ---------------------------------------------------------------------------------------------
-- Stops and usage, computed from the positions
-- ---------------------------------------------------------------------------------------------

-- A stop is a run of positions at 0 km/h; it ends at the next position. p_TipoRelatorio 0: one row
-- per day (Data); 1: one row per stop (Início)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_ParadaVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_ParadaVeiculo(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME,
    IN p_TipoRelatorio TINYINT, IN p_idOrganizacaoUsuario BIGINT, IN p_idUsuario BIGINT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmp70Parada;
    CREATE TEMPORARY TABLE tmp70Parada AS
    SELECT MIN(y.Data) AS Inicio, MAX(IFNULL(y.Proxima, y.Data)) AS Fim,
           SUBSTRING_INDEX(GROUP_CONCAT(IFNULL(y.Endereco, '') ORDER BY y.Data), ',', 1) AS Endereco,
           MIN(y.Cidade) AS Cidade, MIN(y.UF) AS UF, MIN(y.Latitude) AS Latitude, MIN(y.Longitude) AS Longitude
    FROM (SELECT x.*, SUM(x.Comeca) OVER (ORDER BY x.Data, x.idPosicao) AS Parada
          FROM (SELECT p.*, IF(p.Velocidade = 0 AND IFNULL(LAG(p.Velocidade) OVER (ORDER BY p.Data, p.idPosicao), 1) <> 0, 1, 0) AS Comeca,
                       LEAD(p.Data) OVER (ORDER BY p.Data, p.idPosicao) AS Proxima
                FROM tbPosicao p
                WHERE p.idVeiculo = p_idVeiculo AND p.Data BETWEEN p_DataInicio AND p_DataFim) x) y
    WHERE y.Velocidade = 0
    GROUP BY y.Parada;

    IF IFNULL(p_TipoRelatorio, 1) = 0 THEN
        SELECT CAST(DATE(t.Inicio) AS DATETIME) AS Data, v.Placa, COUNT(*) AS `Quantidade de Paradas`,
               fn70_Tempo(SUM(TIMESTAMPDIFF(SECOND, t.Inicio, t.Fim))) AS `Tempo Parado`
        FROM tmp70Parada t JOIN tbVeiculo v ON v.idVeiculo = p_idVeiculo
        GROUP BY DATE(t.Inicio), v.Placa ORDER BY 1 DESC;
    ELSE
        SELECT t.Inicio AS `Início`, t.Fim, fn70_Tempo(TIMESTAMPDIFF(SECOND, t.Inicio, t.Fim)) AS `Duração`,
               t.Endereco AS `Endereço`, t.Cidade, t.UF, t.Latitude, t.Longitude
        FROM tmp70Parada t ORDER BY t.Inicio DESC;
    END IF;
    DROP TEMPORARY TABLE IF EXISTS tmp70Parada;
END $$

-- One row per day: ignition-on time (each position's ignition held until the next), distance, top speed
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_UtilizacaoVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_UtilizacaoVeiculo(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME)
BEGIN
    SELECT CAST(DATE(x.Data) AS DATETIME) AS Data, v.Placa,
           MIN(IF(x.Ignicao = 1, x.Data, NULL)) AS `Primeira Ignição Ligada`,
           MAX(IF(x.Ignicao = 1, x.Data, NULL)) AS `Última Ignição Ligada`,
           fn70_Tempo(SUM(IF(x.Ignicao = 1, TIMESTAMPDIFF(SECOND, x.Data, IFNULL(x.Proxima, x.Data)), 0))) AS `Tempo Ligado`,
           ROUND(SUM(IFNULL(fn_Dalredex_DistanciaMetros(x.LatAnt, x.LonAnt, x.Latitude, x.Longitude), 0)) / 1000, 2) AS `Distância (Km)`,
           MAX(x.Velocidade) AS `Velocidade Máxima`, COUNT(*) AS `Posições`
    FROM (SELECT p.*, LEAD(p.Data) OVER (ORDER BY p.Data, p.idPosicao) AS Proxima,
                 LAG(p.Latitude) OVER (ORDER BY p.Data, p.idPosicao) AS LatAnt,
                 LAG(p.Longitude) OVER (ORDER BY p.Data, p.idPosicao) AS LonAnt
          FROM tbPosicao p WHERE p.idVeiculo = p_idVeiculo AND p.Data BETWEEN p_DataInicio AND p_DataFim) x
    JOIN tbVeiculo v ON v.idVeiculo = x.idVeiculo
    GROUP BY DATE(x.Data), v.Placa
    ORDER BY 1 DESC;
END $$

-- ---------------------------------------------------------------------------------------------
-- Alerts, messages, commands, counter-passwords, group changes, observations, mirroring
-- ---------------------------------------------------------------------------------------------

-- p_Alerta: the description chosen ("Todos": all); idVeiculo 0: every vehicle of the client the user
-- sees; alerts handled by the central (FlagCentral) only for internal users
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_Alerta $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_Alerta(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME,
    IN p_Alerta VARCHAR(100), IN p_FlagUsoInterno TINYINT, IN p_idCliente VARCHAR(20), IN p_idUsuario BIGINT)
BEGIN
    SELECT e.DataCriacao AS Data, v.Placa, v.Frota, e.Descricao AS Alerta, e.Status, e.Prioridade,
           e.Endereco AS `Endereço`, e.DataConclusao AS `Data Conclusão`, e.Observacao AS `Observação`
    FROM tbEvento e JOIN tbVeiculo v ON v.idVeiculo = e.idVeiculo
    WHERE e.DataCriacao BETWEEN p_DataInicio AND p_DataFim
      AND (IFNULL(p_idVeiculo, 0) = 0 OR e.idVeiculo = p_idVeiculo)
      AND (IFNULL(p_Alerta, '') IN ('', 'Todos') OR e.Descricao = p_Alerta)
      AND (IFNULL(p_FlagUsoInterno, 0) = 1 OR e.FlagCentral = 0)
      AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, NULL, NULL, v.idVeiculo) = 1
    ORDER BY e.DataCriacao DESC;
END $$

-- How many times each alert happened per vehicle
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_OcorrenciaAlertaVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_OcorrenciaAlertaVeiculo(IN p_idUsuario BIGINT, IN p_idCliente VARCHAR(20), IN p_idVeiculo VARCHAR(20),
    IN p_DataInicio DATETIME, IN p_DataFim DATETIME)
BEGIN
    SELECT v.Placa, v.Frota, e.Descricao AS Alerta, COUNT(*) AS Quantidade,
           MIN(e.DataCriacao) AS `Primeira Ocorrência`, MAX(e.DataCriacao) AS `Última Ocorrência`
    FROM tbEvento e JOIN tbVeiculo v ON v.idVeiculo = e.idVeiculo
    WHERE e.DataCriacao BETWEEN p_DataInicio AND p_DataFim
      AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, NULL, p_idVeiculo, v.idVeiculo) = 1
    GROUP BY v.Placa, v.Frota, e.Descricao
    ORDER BY v.Placa, Quantidade DESC;
END $$

-- Received (keypad, tbMensagemTeclado) and sent (commands of category Mensagem) messages.
-- p_FlagTipo 0 received, 1 sent, 2 both
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_Mensagem $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_Mensagem(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_FlagTipo TINYINT)
BEGIN
    SELECT * FROM (
        SELECT m.Data, m.Mensagem, 'Recebida' AS Sentido, m.Conteudo AS `Conteúdo`,
               IF(m.FlagLida = 1, 'Lida', 'Não Lida') AS Status, u.Nome AS `Usuário`
        FROM tbMensagemTeclado m LEFT JOIN tbUsuario u ON u.idUsuario = m.idUsuarioLeitura
        WHERE m.idVeiculo = p_idVeiculo AND m.Data BETWEEN p_DataInicio AND p_DataFim AND IFNULL(p_FlagTipo, 2) IN (0, 2)
        UNION ALL
        SELECT o.DataCadastro, o.NomeComando, 'Enviada', IFNULL(o.Parametros, ''),
               CASE WHEN o.Status IN (3, 8, 9) THEN 'Entregue' ELSE 'Pendente' END, o.Usuario
        FROM Comunicacao.tbOutboxStatus o
        WHERE o.idVeiculo = p_idVeiculo AND o.CategoriaComando = 'Mensagem' AND o.idComando <> 133
          AND o.DataCadastro BETWEEN p_DataInicio AND p_DataFim AND IFNULL(p_FlagTipo, 2) IN (1, 2)
    ) x ORDER BY Data DESC;
END $$

-- Commands sent to the vehicle (what the Command_Manager recorded). p_TipoEnvio 0 GPRS, 1 satellite, 2 all
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_Comando $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_Comando(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_TipoEnvio TINYINT)
BEGIN
    SELECT o.DataCadastro AS Data, IFNULL(c.Descricao, o.NomeComando) AS Comando, o.CategoriaComando AS Categoria,
           IFNULL(o.Parametros, '') AS `Parâmetros`, o.Usuario AS `Usuário`,
           CASE WHEN o.Status IN (3, 8, 9) THEN 'Entregue' ELSE 'Pendente' END AS Status,
           IF(o.TipoEnvio = 1, 'Satélite', 'GPRS') AS `Tipo de Envio`, o.DataStatus AS `Data Status`
    FROM Comunicacao.tbOutboxStatus o LEFT JOIN Comunicacao.tbComando c ON c.idComando = o.idComando
    WHERE o.idVeiculo = p_idVeiculo AND o.DataCadastro BETWEEN p_DataInicio AND p_DataFim
      AND (IFNULL(p_TipoEnvio, 2) = 2 OR o.TipoEnvio = p_TipoEnvio)
    ORDER BY o.DataCadastro DESC;
END $$

-- Counter-password: the requests sent (GeraContraSenha, command 3) and the answers the units sent back
-- (Comunicacao.tbInboxStatus, command 3). p_TipoAcao 0 requests, 1 answers, 2 both
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_ContraSenha $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_ContraSenha(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_TipoAcao TINYINT)
BEGIN
    SELECT * FROM (
        SELECT o.DataCadastro AS Data, 'Senha' AS Tipo, o.Usuario AS `Usuário`, IFNULL(o.Parametros, '') AS `Conteúdo`,
               CASE WHEN o.Status IN (3, 8, 9) THEN 'Entregue' ELSE 'Pendente' END AS Status
        FROM Comunicacao.tbOutboxStatus o
        WHERE o.idVeiculo = p_idVeiculo AND o.idComando = 3 AND o.DataCadastro BETWEEN p_DataInicio AND p_DataFim
          AND IFNULL(p_TipoAcao, 2) IN (0, 2)
        UNION ALL
        SELECT i.DataCadastro, 'Contra-Senha', '', IFNULL(i.Mensagem, ''), 'Recebida'
        FROM Comunicacao.tbInboxStatus i
        JOIN tbEquipamento q ON q.NumSerie = i.NumSerie
        JOIN tbVeiculo v ON v.idEquipamento = q.idEquipamento
        WHERE v.idVeiculo = p_idVeiculo AND i.idComando = 3 AND i.DataCadastro BETWEEN p_DataInicio AND p_DataFim
          AND IFNULL(p_TipoAcao, 2) IN (1, 2)
    ) x ORDER BY Data DESC;
END $$

-- Message-group changes sent to the vehicle (AlteraGrupoFormularios, command 133)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_TrocaGrupoMensagem $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_TrocaGrupoMensagem(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME)
BEGIN
    SELECT o.DataCadastro AS Data, v.Placa, o.Usuario AS `Usuário`, IFNULL(o.Parametros, '') AS `Parâmetros`,
           CASE WHEN o.Status IN (3, 8, 9) THEN 'Entregue' ELSE 'Pendente' END AS Status, o.DataStatus AS `Data Status`
    FROM Comunicacao.tbOutboxStatus o JOIN tbVeiculo v ON v.idVeiculo = o.idVeiculo
    WHERE o.idVeiculo = p_idVeiculo AND o.idComando = 133 AND o.DataCadastro BETWEEN p_DataInicio AND p_DataFim
    ORDER BY o.DataCadastro DESC;
END $$

-- p_Tipo: the origin chosen ("Todos": all)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_Observacao $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_Observacao(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_Tipo VARCHAR(50))
BEGIN
    SELECT o.Data, v.Placa, o.Origem AS Tipo, u.Nome AS `Usuário`, o.Observacao AS `Observação`
    FROM tbObservacaoVeiculo o JOIN tbVeiculo v ON v.idVeiculo = o.idVeiculo
    LEFT JOIN tbUsuario u ON u.idUsuario = o.idUsuario
    WHERE o.idVeiculo = p_idVeiculo AND o.Data BETWEEN p_DataInicio AND p_DataFim
      AND (IFNULL(p_Tipo, '') IN ('', 'Todos') OR o.Origem = p_Tipo)
    ORDER BY o.Data DESC;
END $$

-- Mirroring to risk managers. p_TipoRelatorio 0: one row per request; 1: one row per event
-- (request, start, end) dated in the period
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_Historico_EspelhamentoVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_Historico_EspelhamentoVeiculo(IN p_idVeiculo BIGINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_TipoRelatorio TINYINT)
BEGIN
    IF IFNULL(p_TipoRelatorio, 1) = 0 THEN
        SELECT e.DataSolicitacao AS `Data de Solicitação`, g.NomeFantasia AS Gerenciadora, IFNULL(e.Seguradora, '') AS Seguradora,
               e.Status, e.DataInicio AS `Data de Início`, e.DataFim AS `Data de Fim`, u.Nome AS `Usuário`
        FROM tbVeiculoGerenciadoraRiscoSeguradora e
        JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = e.idGerenciadoraRisco
        LEFT JOIN tbUsuario u ON u.idUsuario = e.idUsuarioSolicitacao
        WHERE e.idVeiculo = p_idVeiculo AND e.DataSolicitacao BETWEEN p_DataInicio AND p_DataFim
        ORDER BY e.DataSolicitacao DESC;
    ELSE
        SELECT * FROM (
            SELECT e.DataSolicitacao AS Data, 'Solicitação' AS Evento, g.NomeFantasia AS Gerenciadora, e.Status
            FROM tbVeiculoGerenciadoraRiscoSeguradora e JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = e.idGerenciadoraRisco
            WHERE e.idVeiculo = p_idVeiculo
            UNION ALL
            SELECT e.DataInicio, 'Início', g.NomeFantasia, e.Status
            FROM tbVeiculoGerenciadoraRiscoSeguradora e JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = e.idGerenciadoraRisco
            WHERE e.idVeiculo = p_idVeiculo AND e.DataInicio IS NOT NULL
            UNION ALL
            SELECT e.DataFim, 'Fim', g.NomeFantasia, e.Status
            FROM tbVeiculoGerenciadoraRiscoSeguradora e JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = e.idGerenciadoraRisco
            WHERE e.idVeiculo = p_idVeiculo AND e.DataFim IS NOT NULL
        ) x WHERE x.Data BETWEEN p_DataInicio AND p_DataFim ORDER BY x.Data DESC;
    END IF;
END $$

-- ---------------------------------------------------------------------------------------------
-- Rankings: alerts counted per driver (the driver bound to the vehicle when the alert happened) or
-- per vehicle; Total sums the chosen violations only
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_RankingMotorista $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_RankingMotorista(IN p_idUsuario BIGINT, IN p_idCliente VARCHAR(20), IN p_idVeiculo VARCHAR(20),
    IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_AlertaVelocidade TINYINT, IN p_AlertaSensor TINYINT, IN p_CercaAlvo TINYINT,
    IN p_CercaLogradouro TINYINT, IN p_CercaPoligono TINYINT, IN p_CercaRota TINYINT, IN p_MotoristaInvalido TINYINT,
    IN p_AceleracaoBrusca TINYINT, IN p_FreadaBrusca TINYINT)
BEGIN
    SELECT r.Motorista, r.`Alerta de Velocidade`, r.`Alerta de Sensor`, r.`Cerca Alvo`, r.`Cerca por Logradouro`, r.`Cerca Poligonal`,
           r.`Cerca Rota Deslocamento`, r.`Motorista Inválido`, r.`Aceleração Brusca`, r.`Freada Brusca`,
           r.`Alerta de Velocidade` * IFNULL(p_AlertaVelocidade, 0) + r.`Alerta de Sensor` * IFNULL(p_AlertaSensor, 0)
           + r.`Cerca Alvo` * IFNULL(p_CercaAlvo, 0) + r.`Cerca por Logradouro` * IFNULL(p_CercaLogradouro, 0)
           + r.`Cerca Poligonal` * IFNULL(p_CercaPoligono, 0) + r.`Cerca Rota Deslocamento` * IFNULL(p_CercaRota, 0)
           + r.`Motorista Inválido` * IFNULL(p_MotoristaInvalido, 0) + r.`Aceleração Brusca` * IFNULL(p_AceleracaoBrusca, 0)
           + r.`Freada Brusca` * IFNULL(p_FreadaBrusca, 0) AS Total
    FROM (SELECT m.Nome AS Motorista,
                 SUM(x.V = 'Alerta de Velocidade') AS `Alerta de Velocidade`, SUM(x.V = 'Alerta de Sensor') AS `Alerta de Sensor`,
                 SUM(x.V = 'Cerca Alvo') AS `Cerca Alvo`, SUM(x.V = 'Cerca por Logradouro') AS `Cerca por Logradouro`,
                 SUM(x.V = 'Cerca Poligonal') AS `Cerca Poligonal`, SUM(x.V = 'Cerca Rota Deslocamento') AS `Cerca Rota Deslocamento`,
                 SUM(x.V = 'Motorista Inválido') AS `Motorista Inválido`, SUM(x.V = 'Aceleração Brusca') AS `Aceleração Brusca`,
                 SUM(x.V = 'Freada Brusca') AS `Freada Brusca`
          FROM (SELECT e.idVeiculo, e.DataCriacao, fn70_Violacao(e.Descricao) AS V FROM tbEvento e
                WHERE e.DataCriacao BETWEEN p_DataInicio AND p_DataFim
                  AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, NULL, p_idVeiculo, e.idVeiculo) = 1) x
          JOIN tbMotoristaVeiculo mv ON mv.idVeiculo = x.idVeiculo AND x.DataCriacao >= mv.DataInicio
                                    AND (mv.DataFim IS NULL OR x.DataCriacao < mv.DataFim)
          JOIN tbMotorista m ON m.idMotorista = mv.idMotorista
          GROUP BY m.idMotorista, m.Nome) r
    ORDER BY Total DESC, r.Motorista;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_RankingVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_RankingVeiculo(IN p_idUsuario BIGINT, IN p_idCliente VARCHAR(20), IN p_idMotorista VARCHAR(20),
    IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_AlertaVelocidade TINYINT, IN p_AlertaSensor TINYINT, IN p_CercaAlvo TINYINT,
    IN p_CercaLogradouro TINYINT, IN p_CercaPoligono TINYINT, IN p_CercaRota TINYINT, IN p_MotoristaInvalido TINYINT,
    IN p_AceleracaoBrusca TINYINT, IN p_FreadaBrusca TINYINT)
BEGIN
    SELECT r.`Veículo`, r.`Alerta de Velocidade`, r.`Alerta de Sensor`, r.`Cerca Alvo`, r.`Cerca por Logradouro`, r.`Cerca Poligonal`,
           r.`Cerca Rota Deslocamento`, r.`Motorista Inválido`, r.`Aceleração Brusca`, r.`Freada Brusca`,
           r.`Alerta de Velocidade` * IFNULL(p_AlertaVelocidade, 0) + r.`Alerta de Sensor` * IFNULL(p_AlertaSensor, 0)
           + r.`Cerca Alvo` * IFNULL(p_CercaAlvo, 0) + r.`Cerca por Logradouro` * IFNULL(p_CercaLogradouro, 0)
           + r.`Cerca Poligonal` * IFNULL(p_CercaPoligono, 0) + r.`Cerca Rota Deslocamento` * IFNULL(p_CercaRota, 0)
           + r.`Motorista Inválido` * IFNULL(p_MotoristaInvalido, 0) + r.`Aceleração Brusca` * IFNULL(p_AceleracaoBrusca, 0)
           + r.`Freada Brusca` * IFNULL(p_FreadaBrusca, 0) AS Total
    FROM (SELECT CONCAT(IF(v.Frota = '', '', CONCAT(v.Frota, ' - ')), v.Placa) AS `Veículo`,
                 SUM(x.V = 'Alerta de Velocidade') AS `Alerta de Velocidade`, SUM(x.V = 'Alerta de Sensor') AS `Alerta de Sensor`,
                 SUM(x.V = 'Cerca Alvo') AS `Cerca Alvo`, SUM(x.V = 'Cerca por Logradouro') AS `Cerca por Logradouro`,
                 SUM(x.V = 'Cerca Poligonal') AS `Cerca Poligonal`, SUM(x.V = 'Cerca Rota Deslocamento') AS `Cerca Rota Deslocamento`,
                 SUM(x.V = 'Motorista Inválido') AS `Motorista Inválido`, SUM(x.V = 'Aceleração Brusca') AS `Aceleração Brusca`,
                 SUM(x.V = 'Freada Brusca') AS `Freada Brusca`
          FROM (SELECT e.idVeiculo, e.DataCriacao, fn70_Violacao(e.Descricao) AS V FROM tbEvento e
                WHERE e.DataCriacao BETWEEN p_DataInicio AND p_DataFim
                  AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, NULL, NULL, e.idVeiculo) = 1
                  AND (IFNULL(p_idMotorista, '') IN ('', '0') OR EXISTS (
                       SELECT 1 FROM tbMotoristaVeiculo mv WHERE mv.idVeiculo = e.idVeiculo AND mv.idMotorista = p_idMotorista
                          AND e.DataCriacao >= mv.DataInicio AND (mv.DataFim IS NULL OR e.DataCriacao < mv.DataFim)))) x
          JOIN tbVeiculo v ON v.idVeiculo = x.idVeiculo
          GROUP BY v.idVeiculo, v.Placa, v.Frota) r
    ORDER BY Total DESC, r.`Veículo`;
END $$

-- ---------------------------------------------------------------------------------------------
-- Temperatures
-- ---------------------------------------------------------------------------------------------
-- p_Tipo 'Detalhado': every reading; 'Consolidado': per vehicle, day and sensor. idVeiculo 0: every
-- vehicle of the group (group 0: any). idSensor: the item of the sensor list picked (its ValorLista is
-- the sensor; 'Todos', 0, or none: every sensor)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Carrega_Historico_Sensores_Temperatura $$
CREATE PROCEDURE Qry_Dalredex_Carrega_Historico_Sensores_Temperatura(IN p_idGrupo VARCHAR(20), IN p_idVeiculo VARCHAR(20),
    IN p_DataInicio DATETIME, IN p_DataFim DATETIME, IN p_Tipo VARCHAR(20), IN p_idSensor VARCHAR(20))
BEGIN
    DECLARE v_Sensor VARCHAR(100);
    SET v_Sensor = IFNULL((SELECT ValorLista FROM tbConteudoAuxiliar WHERE idConteudoAuxiliar = p_idSensor), '0');
    IF p_Tipo = 'Consolidado' THEN
        SELECT v.idCliente, v.idVeiculo, v.Placa, CAST(DATE(t.Data) AS DATETIME) AS Data, CONCAT('Sensor ', t.Sensor) AS Sensor,
               MIN(t.Temperatura) AS `Mínima (°C)`, MAX(t.Temperatura) AS `Máxima (°C)`, ROUND(AVG(t.Temperatura), 2) AS `Média (°C)`,
               COUNT(*) AS Leituras
        FROM tbHistoricoTemperatura t JOIN tbVeiculo v ON v.idVeiculo = t.idVeiculo
        WHERE t.Data BETWEEN p_DataInicio AND p_DataFim
          AND fn70_VeiculoNoFiltro(NULL, NULL, p_idGrupo, p_idVeiculo, v.idVeiculo) = 1
          AND (v_Sensor = '0' OR t.Sensor = v_Sensor)
        GROUP BY v.idCliente, v.idVeiculo, v.Placa, DATE(t.Data), t.Sensor
        ORDER BY v.Placa, 4 DESC, t.Sensor;
    ELSE
        SELECT v.idCliente, v.idVeiculo, t.Data, v.Placa, CONCAT('Sensor ', t.Sensor) AS Sensor, t.Temperatura AS `Temperatura (°C)`
        FROM tbHistoricoTemperatura t JOIN tbVeiculo v ON v.idVeiculo = t.idVeiculo
        WHERE t.Data BETWEEN p_DataInicio AND p_DataFim
          AND fn70_VeiculoNoFiltro(NULL, NULL, p_idGrupo, p_idVeiculo, v.idVeiculo) = 1
          AND (v_Sensor = '0' OR t.Sensor = v_Sensor)
        ORDER BY t.Data DESC, t.Sensor;
    END IF;
END $$

-- ---------------------------------------------------------------------------------------------
-- Logbook, speed alerts, daily journey, telemetry (several vehicles: p_idVeiculo is a list)
-- ---------------------------------------------------------------------------------------------

-- Logbook rows: ignition changes (Tipo IGNICAO, from the positions) and speed alerts (Tipo VELOCIDADE,
-- from the alerts). p_Tipo 'VELOCIDADE': the speed alerts only; anything else: both
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorios_DiarioBordo $$
CREATE PROCEDURE Qry_Dalredex_Relatorios_DiarioBordo(IN p_DataInicio DATETIME, IN p_DataFinal DATETIME, IN p_idUsuario BIGINT,
    IN p_idOrganizacao BIGINT, IN p_idCliente VARCHAR(20), IN p_idGrupo VARCHAR(20), IN p_idVeiculo VARCHAR(4000), IN p_Tipo VARCHAR(20))
BEGIN
    SELECT * FROM (
        SELECT x.idPosicao AS idDiarioBordo, x.idVeiculo, v.Placa, CAST(DATE(x.Data) AS DATETIME) AS Data, TIME_FORMAT(x.Data, '%H:%i:%s') AS Hora,
               'IGNICAO' AS Tipo, IF(x.Ignicao = 1, 'Ligado', 'Desligado') AS Status, IF(x.Ignicao = 1, 'Ligado', 'Desligado') AS `Violação`,
               x.Velocidade AS `Km/h`, x.Endereco AS `Endereço`
        FROM (SELECT p.*, LAG(p.Ignicao) OVER (PARTITION BY p.idVeiculo ORDER BY p.Data, p.idPosicao) AS Anterior
              FROM tbPosicao p WHERE p.Data BETWEEN p_DataInicio AND p_DataFinal) x
        JOIN tbVeiculo v ON v.idVeiculo = x.idVeiculo
        WHERE IFNULL(p_Tipo, '') <> 'VELOCIDADE' AND (x.Anterior IS NULL OR x.Anterior <> x.Ignicao)
          AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, p_idGrupo, p_idVeiculo, v.idVeiculo) = 1
        UNION ALL
        SELECT e.idEvento, e.idVeiculo, v.Placa, CAST(DATE(e.DataCriacao) AS DATETIME), TIME_FORMAT(e.DataCriacao, '%H:%i:%s'),
               'VELOCIDADE', e.Status, e.Descricao, NULL, e.Endereco
        FROM tbEvento e JOIN tbVeiculo v ON v.idVeiculo = e.idVeiculo
        WHERE e.DataCriacao BETWEEN p_DataInicio AND p_DataFinal AND fn70_Violacao(e.Descricao) = 'Alerta de Velocidade'
          AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, p_idGrupo, p_idVeiculo, v.idVeiculo) = 1
    ) d ORDER BY Data DESC, Placa, Hora;
END $$

-- Speed alerts counted per vehicle
DROP PROCEDURE IF EXISTS Qry_Dalredex_DiarioBordo_RetornaQuantidade $$
CREATE PROCEDURE Qry_Dalredex_DiarioBordo_RetornaQuantidade(IN p_DataInicio DATETIME, IN p_DataFinal DATETIME, IN p_idUsuario BIGINT,
    IN p_idOrganizacao BIGINT, IN p_idCliente VARCHAR(20), IN p_idGrupo VARCHAR(20), IN p_idVeiculo VARCHAR(4000), IN p_Tipo VARCHAR(20))
BEGIN
    SELECT v.idVeiculo, v.idCliente, v.Placa, v.Frota, COUNT(*) AS Quantidade,
           MIN(e.DataCriacao) AS `Primeiro Alerta`, MAX(e.DataCriacao) AS `Último Alerta`
    FROM tbEvento e JOIN tbVeiculo v ON v.idVeiculo = e.idVeiculo
    WHERE e.DataCriacao BETWEEN p_DataInicio AND p_DataFinal AND fn70_Violacao(e.Descricao) = 'Alerta de Velocidade'
      AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, p_idGrupo, p_idVeiculo, v.idVeiculo) = 1
    GROUP BY v.idVeiculo, v.idCliente, v.Placa, v.Frota
    ORDER BY Quantidade DESC, v.Placa;
END $$

-- Daily journey. p_Detalhado 1: the logbook rows of the vehicle; 0: per vehicle and day, from the
-- first to the last ignition-on position, time with the ignition on and moving / stopped
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorios_Jornada_Diaria $$
CREATE PROCEDURE Qry_Dalredex_Relatorios_Jornada_Diaria(IN p_DataInicio DATETIME, IN p_DataFinal DATETIME, IN p_idUsuario BIGINT,
    IN p_idOrganizacao BIGINT, IN p_idCliente VARCHAR(20), IN p_idGrupo VARCHAR(20), IN p_idVeiculo VARCHAR(4000), IN p_Tipo VARCHAR(20),
    IN p_Detalhado TINYINT)
BEGIN
    IF IFNULL(p_Detalhado, 0) = 1 THEN
        CALL Qry_Dalredex_Relatorios_DiarioBordo(p_DataInicio, p_DataFinal, p_idUsuario, p_idOrganizacao, p_idCliente, p_idGrupo, p_idVeiculo, p_Tipo);
    ELSE
        SELECT x.idVeiculo AS idveiculo, v.Placa, CAST(DATE(x.Data) AS DATETIME) AS Data,
               MIN(IF(x.Ignicao = 1, x.Data, NULL)) AS `Início da Jornada`, MAX(IF(x.Ignicao = 1, x.Data, NULL)) AS `Fim da Jornada`,
               fn70_Tempo(SUM(IF(x.Ignicao = 1 AND x.Velocidade > 0, TIMESTAMPDIFF(SECOND, x.Data, IFNULL(x.Proxima, x.Data)), 0))) AS `Tempo Dirigindo`,
               fn70_Tempo(SUM(IF(x.Ignicao = 1 AND x.Velocidade = 0, TIMESTAMPDIFF(SECOND, x.Data, IFNULL(x.Proxima, x.Data)), 0))) AS `Tempo Parado Ligado`
        FROM (SELECT p.*, LEAD(p.Data) OVER (PARTITION BY p.idVeiculo, DATE(p.Data) ORDER BY p.Data, p.idPosicao) AS Proxima
              FROM tbPosicao p WHERE p.Data BETWEEN p_DataInicio AND p_DataFinal) x
        JOIN tbVeiculo v ON v.idVeiculo = x.idVeiculo
        WHERE fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, p_idGrupo, p_idVeiculo, v.idVeiculo) = 1
        GROUP BY x.idVeiculo, v.Placa, DATE(x.Data)
        HAVING `Início da Jornada` IS NOT NULL
        ORDER BY 3 DESC, v.Placa;
    END IF;
END $$

-- Telemetry per vehicle: distance (between consecutive positions), top speed, time with the ignition
-- on, speed alerts and harsh acceleration / braking alerts
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorios_Telemetria $$
CREATE PROCEDURE Qry_Dalredex_Relatorios_Telemetria(IN p_DataInicio DATETIME, IN p_DataFinal DATETIME, IN p_idUsuario BIGINT,
    IN p_idOrganizacao BIGINT, IN p_idCliente VARCHAR(20), IN p_idGrupo VARCHAR(20), IN p_idVeiculo VARCHAR(4000))
BEGIN
    SELECT v.idVeiculo, v.Placa, CONCAT(IF(v.Frota = '', '', CONCAT(v.Frota, ' - ')), v.Placa) AS `Veículo`,
           ROUND(IFNULL(d.Metros, 0) / 1000, 2) AS `KMTotal(Km)`, IFNULL(d.VelMax, 0) AS `Velocidade Máxima`,
           fn70_Tempo(d.Ligado) AS `Tempo Ligado`,
           IFNULL(a.Velocidade, 0) AS `Alertas de Velocidade`, IFNULL(a.Velocidade, 0) AS QtdeAlertasVelocidade,
           CAST(0 AS SIGNED) AS QtdeAlertasVelocidadeChuva,
           IFNULL(a.Aceleracao, 0) AS `Aceleração Brusca`, IFNULL(a.Freada, 0) AS `Freada Brusca`, v.FakeDelete
    FROM tbVeiculo v
    LEFT JOIN (SELECT x.idVeiculo, SUM(IFNULL(fn_Dalredex_DistanciaMetros(x.LatAnt, x.LonAnt, x.Latitude, x.Longitude), 0)) AS Metros,
                      MAX(x.Velocidade) AS VelMax,
                      SUM(IF(x.Ignicao = 1, TIMESTAMPDIFF(SECOND, x.Data, IFNULL(x.Proxima, x.Data)), 0)) AS Ligado
               FROM (SELECT p.*, LAG(p.Latitude) OVER w AS LatAnt, LAG(p.Longitude) OVER w AS LonAnt, LEAD(p.Data) OVER w AS Proxima
                     FROM tbPosicao p WHERE p.Data BETWEEN p_DataInicio AND p_DataFinal
                     WINDOW w AS (PARTITION BY p.idVeiculo ORDER BY p.Data, p.idPosicao)) x
               GROUP BY x.idVeiculo) d ON d.idVeiculo = v.idVeiculo
    LEFT JOIN (SELECT e.idVeiculo, SUM(fn70_Violacao(e.Descricao) = 'Alerta de Velocidade') AS Velocidade,
                      SUM(fn70_Violacao(e.Descricao) = 'Aceleração Brusca') AS Aceleracao,
                      SUM(fn70_Violacao(e.Descricao) = 'Freada Brusca') AS Freada
               FROM tbEvento e WHERE e.DataCriacao BETWEEN p_DataInicio AND p_DataFinal GROUP BY e.idVeiculo) a ON a.idVeiculo = v.idVeiculo
    WHERE v.FakeDelete = 0 AND (d.idVeiculo IS NOT NULL OR a.idVeiculo IS NOT NULL)
      AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, p_idGrupo, p_idVeiculo, v.idVeiculo) = 1
    ORDER BY v.Placa;
END $$

-- Positions above the speed chosen ('80 Km/h' -> 80); idVeiculo 0: every vehicle of the client the user sees
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorios_VelocidadeLimite $$
CREATE PROCEDURE Qry_Dalredex_Relatorios_VelocidadeLimite(IN p_idVeiculo VARCHAR(20), IN p_DataInicio DATETIME, IN p_DataFim DATETIME,
    IN p_VelocidadeLimite VARCHAR(30), IN p_idUsuario BIGINT, IN p_idCliente VARCHAR(20))
BEGIN
    DECLARE v_Limite INT DEFAULT CAST(REGEXP_SUBSTR(IFNULL(p_VelocidadeLimite, ''), '[0-9]+') AS UNSIGNED);
    SELECT v.Placa, v.Frota, p.Data, p.Velocidade AS `Km/h`, v_Limite AS `Limite (Km/h)`, p.Velocidade - v_Limite AS `Excesso (Km/h)`,
           p.Endereco AS `Endereço`, p.Cidade, p.UF, p.Latitude, p.Longitude
    FROM tbPosicao p JOIN tbVeiculo v ON v.idVeiculo = p.idVeiculo
    WHERE p.Data BETWEEN p_DataInicio AND p_DataFim AND p.Velocidade > IFNULL(v_Limite, 0)
      AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, NULL, p_idVeiculo, v.idVeiculo) = 1
    ORDER BY v.Placa, p.Data DESC;
END $$

-- ---------------------------------------------------------------------------------------------
-- System access log
-- ---------------------------------------------------------------------------------------------
-- Users of the organisation ("Todos" first); a user bound to a client sees that client's users only
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_HistoricoAcessoSistema_RetornaUsuarios $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_HistoricoAcessoSistema_RetornaUsuarios(IN p_idUsuario BIGINT)
BEGIN
    SELECT Nome, idUsuario FROM (
        SELECT 'Todos' AS Nome, CAST(0 AS SIGNED) AS idUsuario, 0 AS Ordem
        UNION ALL
        SELECT u.Nome, u.idUsuario, 1 FROM tbUsuario u JOIN tbUsuario eu ON eu.idUsuario = p_idUsuario
        WHERE u.idOrganizacao = eu.idOrganizacao AND u.FakeDelete = 0
          AND (eu.idCliente IS NULL OR eu.FlagUsuarioInterno = 1 OR u.idCliente = eu.idCliente)
    ) x ORDER BY Ordem, Nome;
END $$

-- p_idUsuarioBusca 0: every user the caller may see
DROP PROCEDURE IF EXISTS Qry_Dalredex_Relatorio_HistoricoAcessoSistema_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Relatorio_HistoricoAcessoSistema_RetornaGrid(IN p_idUsuario BIGINT, IN p_idUsuarioBusca BIGINT,
    IN p_DataInicio DATETIME, IN p_DataFim DATETIME)
BEGIN
    SELECT a.Data, u.Nome AS `Usuário`, u.Usuario AS Login, a.Operacao AS `Operação`, a.IP, a.Sistema
    FROM tbControleAcesso a JOIN tbUsuario u ON u.idUsuario = a.idUsuario
    JOIN tbUsuario eu ON eu.idUsuario = p_idUsuario
    WHERE a.Data BETWEEN p_DataInicio AND p_DataFim
      AND (IFNULL(p_idUsuarioBusca, 0) = 0 OR a.idUsuario = p_idUsuarioBusca)
      AND u.idOrganizacao = eu.idOrganizacao
      AND (eu.idCliente IS NULL OR eu.FlagUsuarioInterno = 1 OR u.idCliente = eu.idCliente)
    ORDER BY a.Data DESC, a.idControleAcesso DESC;
END $$

-- ---------------------------------------------------------------------------------------------
-- Scheduled reports already produced (Status 'Processado') and their contents, computed from the
-- positions of the schedule's vehicle in its period. p_IdAgendamentoRelatorio: ids separated by ';'.
-- Names longer than 64 characters are created cut to 64 (the SQL Server stand-in cuts them alike).
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Historico_Relatorios_Agendados_Realizados $$
CREATE PROCEDURE Qry_Dalredex_Historico_Relatorios_Agendados_Realizados(IN p_idCliente VARCHAR(20), IN p_idTipoRelatorio VARCHAR(20), IN p_idUsuario BIGINT)
BEGIN
    SELECT a.idAgendamentoRelatorio AS IdAgendamentoRelatorio, a.idCliente, a.idVeiculo, v.Placa, v.Frota,
           IFNULL(t.Nome, '') AS `Relatório`,
           a.DataInicio AS `Data Início`, a.DataFim AS `Data Fim`, a.DataSolicitacao AS `Data Solicitação`,
           a.DataExecucao AS `Data Execução`, a.EmailAviso AS Email
    FROM tbAgendamentoRelatorio a JOIN tbVeiculo v ON v.idVeiculo = a.idVeiculo
    LEFT JOIN tbTipoRelatorioAgendado t ON t.idTipoRelatorioAgendado = a.idRelatorio
    WHERE a.Status = 'Processado' AND a.FakeDelete = 0
      AND (IFNULL(p_idTipoRelatorio, '') IN ('', '0') OR a.idRelatorio = p_idTipoRelatorio)
      AND fn70_VeiculoNoFiltro(p_idUsuario, p_idCliente, NULL, NULL, v.idVeiculo) = 1
    ORDER BY a.DataExecucao DESC, v.Placa;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Historico_Relatorios_Agendados_PosicaoAgendado $$
CREATE PROCEDURE Qry_Dalredex_Historico_Relatorios_Agendados_PosicaoAgendado(IN p_IdAgendamentoRelatorio VARCHAR(4000))
BEGIN
    SELECT p.idPosicao AS IdRelatorioPosicao, v.Placa, p.Data, p.Velocidade AS `Km/h`, IF(p.Ignicao = 1, 'Ligada', 'Desligada') AS `Ignição`,
           p.Endereco AS `Endereço`, p.Cidade, p.UF, p.Latitude, p.Longitude
    FROM tbAgendamentoRelatorio a JOIN tbVeiculo v ON v.idVeiculo = a.idVeiculo
    JOIN tbPosicao p ON p.idVeiculo = a.idVeiculo AND p.Data BETWEEN a.DataInicio AND a.DataFim
    WHERE FIND_IN_SET(a.idAgendamentoRelatorio, REPLACE(p_IdAgendamentoRelatorio, ';', ',')) > 0
    ORDER BY v.Placa, p.Data;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Historico_Relatorios_Agendados_UtilizacaoAgendado $$
CREATE PROCEDURE Qry_Dalredex_Historico_Relatorios_Agendados_UtilizacaoAgendado(IN p_IdAgendamentoRelatorio VARCHAR(4000))
BEGIN
    SELECT MIN(x.idPosicao) AS idRelatorioUtilizacaoVeiculo, v.Placa, CAST(DATE(x.Data) AS DATETIME) AS Data,
           MIN(IF(x.Ignicao = 1, x.Data, NULL)) AS `Primeira Ignição Ligada`, MAX(IF(x.Ignicao = 1, x.Data, NULL)) AS `Última Ignição Ligada`,
           fn70_Tempo(SUM(IF(x.Ignicao = 1, TIMESTAMPDIFF(SECOND, x.Data, IFNULL(x.Proxima, x.Data)), 0))) AS `Tempo Ligado`
    FROM (SELECT p.*, a.idAgendamentoRelatorio, LEAD(p.Data) OVER (PARTITION BY a.idAgendamentoRelatorio ORDER BY p.Data, p.idPosicao) AS Proxima
          FROM tbAgendamentoRelatorio a JOIN tbPosicao p ON p.idVeiculo = a.idVeiculo AND p.Data BETWEEN a.DataInicio AND a.DataFim
          WHERE FIND_IN_SET(a.idAgendamentoRelatorio, REPLACE(p_IdAgendamentoRelatorio, ';', ',')) > 0) x
    JOIN tbVeiculo v ON v.idVeiculo = x.idVeiculo
    GROUP BY x.idAgendamentoRelatorio, v.Placa, DATE(x.Data)
    ORDER BY v.Placa, 3;
END $$

-- Use outside working hours: positions with the ignition on before 08:00, after 18:00 or at weekends
DROP PROCEDURE IF EXISTS Qry_Dalredex_Historico_Relatorios_Agendados_UtilizacaoForaExpedi $$
CREATE PROCEDURE Qry_Dalredex_Historico_Relatorios_Agendados_UtilizacaoForaExpedi(IN p_IdAgendamentoRelatorio VARCHAR(4000))
BEGIN
    SELECT p.idPosicao AS idRelatorioUtilizacaoForaExpediente, v.Placa, p.Data, p.Velocidade AS `Km/h`,
           p.Endereco AS `Endereço`, p.Cidade, p.UF
    FROM tbAgendamentoRelatorio a JOIN tbVeiculo v ON v.idVeiculo = a.idVeiculo
    JOIN tbPosicao p ON p.idVeiculo = a.idVeiculo AND p.Data BETWEEN a.DataInicio AND a.DataFim
    WHERE FIND_IN_SET(a.idAgendamentoRelatorio, REPLACE(p_IdAgendamentoRelatorio, ';', ',')) > 0
      AND p.Ignicao = 1 AND (HOUR(p.Data) < 8 OR HOUR(p.Data) >= 18 OR DAYOFWEEK(p.Data) IN (1, 7))
    ORDER BY v.Placa, p.Data;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Historico_Relatorios_Agendados_RelatorioDistanciaPe $$
CREATE PROCEDURE Qry_Dalredex_Historico_Relatorios_Agendados_RelatorioDistanciaPe(IN p_IdAgendamentoRelatorio VARCHAR(4000))
BEGIN
    SELECT MIN(x.idPosicao) AS idRelatorioGestaoDistanciaPercorrida, v.Placa, CAST(DATE(x.Data) AS DATETIME) AS Data,
           ROUND(SUM(IFNULL(fn_Dalredex_DistanciaMetros(x.LatAnt, x.LonAnt, x.Latitude, x.Longitude), 0)) / 1000, 2) AS `Distância (Km)`
    FROM (SELECT p.*, a.idAgendamentoRelatorio,
                 LAG(p.Latitude) OVER w AS LatAnt, LAG(p.Longitude) OVER w AS LonAnt
          FROM tbAgendamentoRelatorio a JOIN tbPosicao p ON p.idVeiculo = a.idVeiculo AND p.Data BETWEEN a.DataInicio AND a.DataFim
          WHERE FIND_IN_SET(a.idAgendamentoRelatorio, REPLACE(p_IdAgendamentoRelatorio, ';', ',')) > 0
          WINDOW w AS (PARTITION BY a.idAgendamentoRelatorio ORDER BY p.Data, p.idPosicao)) x
    JOIN tbVeiculo v ON v.idVeiculo = x.idVeiculo
    GROUP BY x.idAgendamentoRelatorio, v.Placa, DATE(x.Data)
    ORDER BY v.Placa, 3;
END $$

-- The drivers bound to the vehicle during the schedule's period
DROP PROCEDURE IF EXISTS Qry_Dalredex_Historico_Relatorios_Agendados_RelatorioIdentificac $$
CREATE PROCEDURE Qry_Dalredex_Historico_Relatorios_Agendados_RelatorioIdentificac(IN p_IdAgendamentoRelatorio VARCHAR(4000))
BEGIN
    SELECT mv.idMotoristaVeiculo AS IdRelatorioIdentificacaoMotorista, v.Placa, m.Nome AS Motorista, m.CNH,
           mv.DataInicio AS `Início`, mv.DataFim AS Fim
    FROM tbAgendamentoRelatorio a JOIN tbVeiculo v ON v.idVeiculo = a.idVeiculo
    JOIN tbMotoristaVeiculo mv ON mv.idVeiculo = a.idVeiculo AND mv.DataInicio <= a.DataFim AND (mv.DataFim IS NULL OR mv.DataFim >= a.DataInicio)
    JOIN tbMotorista m ON m.idMotorista = mv.idMotorista
    WHERE FIND_IN_SET(a.idAgendamentoRelatorio, REPLACE(p_IdAgendamentoRelatorio, ';', ',')) > 0
    ORDER BY v.Placa, mv.DataInicio;
END $$

DELIMITER ;
