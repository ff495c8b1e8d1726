-- Stand-in for the SQL Server database of Dalredex (part of the SQL Server stand-in, stubs/SqlServer):
-- the tables and stored procedures of the Operação screens (commands, messages, position requests,
-- revisions, observations, counter-passwords, mirroring, macro and list uploads, user logoff,
-- dedicated monitoring). Re-runnable: mariadb -uroot Dalredex < 50_operacao.sql

USE Dalredex;
-- MariaDB names stop at 64 characters: the three longer procedure names are created cut to 64
-- (the SQL Server stand-in cuts the names it is asked for the same way).

-- ---------------------------------------------------------------------------------------------
-- Tables and columns
-- ---------------------------------------------------------------------------------------------

-- Where an observation came from ('VEÍCULO', 'VEÍCULO - GRID PRINCIPAL'); internal users write up to 500 characters
ALTER TABLE tbObservacaoVeiculo ADD COLUMN IF NOT EXISTS Origem VARCHAR(50) NOT NULL DEFAULT 'VEÍCULO';
ALTER TABLE tbObservacaoVeiculo MODIFY COLUMN Observacao VARCHAR(500) NOT NULL;

-- Inputs and outputs of each vehicle with their last state (Tipo 'Entrada' or 'Saída'; Valor 1 on, 0 off)
CREATE TABLE IF NOT EXISTS tbSensorVeiculo (
    idSensorVeiculo     BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idCategoriaSensor   BIGINT       NOT NULL,
    Nome                VARCHAR(100) NOT NULL,
    Tipo                VARCHAR(20)  NOT NULL DEFAULT 'Entrada',
    Valor               TINYINT      NOT NULL DEFAULT 0,
    FlagAtivo           TINYINT(1)   NOT NULL DEFAULT 1,
    Data                DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbSensorVeiculo (idVeiculo, Tipo)
);

-- Batch commands (frmComandoLote): one row per vehicle, block and/or unblock scheduled
CREATE TABLE IF NOT EXISTS tbComandoLote (
    idComandoLote       BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idCliente           BIGINT       NOT NULL,
    idVeiculo           BIGINT       NOT NULL,
    Comando             VARCHAR(100) NOT NULL,
    DataBloqueio        DATETIME     NULL,
    DataDesbloqueio     DATETIME     NULL,
    Status              VARCHAR(30)  NOT NULL DEFAULT 'Pendente',
    idUsuario           BIGINT       NOT NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioAlteracao  BIGINT       NULL,
    DataAlteracao       DATETIME     NULL,
    KEY ix_tbComandoLote (idVeiculo, FakeDelete)
);

-- Revision requests and maintenance notices (Tipo 'Revisão' or 'Manutenção')
CREATE TABLE IF NOT EXISTS tbRevisaoManutencaoVeiculo (
    idRevisaoManutencaoVeiculo BIGINT    NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    Tipo                VARCHAR(20)  NOT NULL,
    idUsuario           BIGINT       NOT NULL,
    Data                DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbRevisaoManutencaoVeiculo (idVeiculo, Data)
);

-- Fences of a PGR sent to vehicles in a batch (Consulta 'Embarque de Cercas em Lote' follows them)
CREATE TABLE IF NOT EXISTS tbEmbarqueCercaAlvoLote (
    idEmbarqueCercaAlvoLote BIGINT   NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idPGR               BIGINT       NOT NULL,
    idVeiculo           BIGINT       NOT NULL,
    idUsuario           BIGINT       NOT NULL,
    Status              VARCHAR(30)  NOT NULL DEFAULT 'Pendente',
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbEmbarqueCercaAlvoLote (idVeiculo)
);

-- Log of macro uploads (frmEmbarcarMacros.GravaLog)
CREATE TABLE IF NOT EXISTS tbLogEmbarqueMacros (
    idLogEmbarqueMacros BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idUsuario           BIGINT       NOT NULL,
    idVeiculo           BIGINT       NULL,
    Data                DATETIME     NOT NULL,
    Mensagem            VARCHAR(1000) NOT NULL DEFAULT '',
    FlagErro            TINYINT(1)   NOT NULL DEFAULT 0
);

-- Keypad forms loaded on each equipment (set from a form group before an upload)
CREATE TABLE IF NOT EXISTS tbEquipamentoFormulario (
    idEquipamentoFormulario BIGINT   NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idEquipamento       BIGINT       NOT NULL,
    idFormulario        BIGINT       NOT NULL,
    idGrupo             BIGINT       NOT NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbEquipamentoFormulario (idEquipamento)
);

-- Dedicated monitoring of a vehicle (written by frmMonitoramentoDedicadoEvento, cancelled here)
CREATE TABLE IF NOT EXISTS tbVeiculoMonitoramentoDedicado (
    idVeiculoMonitoramentoDedicado BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo               BIGINT       NOT NULL,
    idUsuario               BIGINT       NULL,
    FlagMonitorarIgnicao    TINYINT(1)   NOT NULL DEFAULT 0,
    FlagMonitorarCercaAlvo  TINYINT(1)   NOT NULL DEFAULT 0,
    RaioCerca               INT          NOT NULL DEFAULT 100,
    FlagMonitorarCercaUF    TINYINT(1)   NOT NULL DEFAULT 0,
    FlagVoltouComunicar     TINYINT(1)   NOT NULL DEFAULT 0,
    FlagParouComunicar      TINYINT(1)   NOT NULL DEFAULT 0,
    MinutosSemComunicar     INT          NOT NULL DEFAULT 5,
    FlagBloquearVeiculo     TINYINT(1)   NOT NULL DEFAULT 0,
    HorarioBloquearVeiculo  DATETIME     NULL,
    FlagDesbloquearVeiculo  TINYINT(1)   NOT NULL DEFAULT 0,
    HorarioDesbloquearVeiculo DATETIME   NULL,
    ObservacaoMonitoramento VARCHAR(500) NOT NULL DEFAULT '',
    DataCriacao             DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    FakeDelete              TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioExclusao       BIGINT       NULL,
    DataExclusao            DATETIME     NULL,
    KEY ix_tbVeiculoMonitoramentoDedicado (idVeiculo)
);

-- Driver lists: the rows the upload screens read. frmListaMotorista (Cadastro) maintains them; created
-- here only when no earlier file has. (A PGR is the tbGrupo row, FlagPGR = 1, that frmPGR saves.)
CREATE TABLE IF NOT EXISTS tbListaMotorista (
    idListaMotorista    BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    Nome                VARCHAR(100) NOT NULL,
    Descricao           VARCHAR(200) NOT NULL DEFAULT '',
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);
CREATE TABLE IF NOT EXISTS tbListaMotoristaMotorista (
    idListaMotoristaMotorista BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idListaMotorista    BIGINT       NOT NULL,
    idMotorista         BIGINT       NOT NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    KEY ix_tbListaMotoristaMotorista (idListaMotorista)
);
CREATE TABLE IF NOT EXISTS tbListaMotoristaVeiculo (
    idListaMotoristaVeiculo BIGINT   NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idListaMotorista    BIGINT       NOT NULL,
    idVeiculo           BIGINT       NOT NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    KEY ix_tbListaMotoristaVeiculo (idListaMotorista)
);

-- The trailer-release command goes through a procedure instead of the web service
INSERT INTO Comunicacao.tbComando (idComando, NomeComando, Descricao, CategoriaComando)
VALUES (178, 'DesengateCavalo', 'Desengate Cavalo', 'Comando')
ON DUPLICATE KEY UPDATE NomeComando = VALUES(NomeComando);

-- Commands of frmComandoLote (the texts the form tests)
INSERT INTO tbConteudoAuxiliar (NomeLista, ItemLista, ValorLista, Ordem)
SELECT l.NomeLista, l.ItemLista, l.ValorLista, l.Ordem FROM (
    SELECT 'ComandoLote' AS NomeLista, 'Bloqueio Agendado' AS ItemLista, '1' AS ValorLista, 1 AS Ordem
    UNION ALL SELECT 'ComandoLote', 'Bloqueio c/ Desbloqueio Agendado', '2', 2
    UNION ALL SELECT 'ComandoLote', 'Bloqueio e Desbloqueio Agendado', '3', 3) l
WHERE NOT EXISTS (SELECT 1 FROM tbConteudoAuxiliar c WHERE c.NomeLista = l.NomeLista AND c.ItemLista = l.ItemLista);

-- Inputs and outputs of the seeded vehicles
INSERT INTO tbSensorVeiculo (idSensorVeiculo, idVeiculo, idCategoriaSensor, Nome, Tipo, Valor, Data) VALUES
    (1, 1, 45, 'Ignição',  'Entrada', 1, NOW() - INTERVAL 2 MINUTE),
    (2, 1, 6, 'Botão de Pânico', 'Entrada', 0, NOW() - INTERVAL 2 MINUTE),
    (3, 1, 5, 'Bloqueio',  'Saída',   0, NOW() - INTERVAL 2 MINUTE),
    (4, 1, 46, 'Sirene',   'Saída',   0, NOW() - INTERVAL 2 MINUTE),
    (5, 2, 45, 'Ignição',  'Entrada', 0, NOW() - INTERVAL 8 MINUTE),
    (6, 2, 5, 'Bloqueio',  'Saída',   1, NOW() - INTERVAL 8 MINUTE),
    (7, 6, 45, 'Ignição',  'Entrada', 1, NOW() - INTERVAL 12 MINUTE),
    (8, 6, 5, 'Bloqueio',  'Saída',   0, NOW() - INTERVAL 12 MINUTE)
ON DUPLICATE KEY UPDATE Nome = VALUES(Nome);

DELIMITER $$

-- Which vehicles a user sees: fn_Dalredex_VeiculoVisivel (10_start.sql)
DROP FUNCTION IF EXISTS fnOperacao_VeiculoDoUsuario $$

-- Organisation filter of the lists that pass an organisation (0 = every organisation)
DROP FUNCTION IF EXISTS fnOperacao_ClienteDaOrganizacao $$
CREATE FUNCTION fnOperacao_ClienteDaOrganizacao(p_idOrganizacao BIGINT, p_idCliente BIGINT) RETURNS TINYINT
READS SQL DATA
BEGIN
    RETURN IFNULL(p_idOrganizacao, 0) = 0 OR p_idCliente IS NULL
        OR EXISTS (SELECT 1 FROM tbCliente c WHERE c.idCliente = p_idCliente AND c.idOrganizacao = p_idOrganizacao);
END $$

-- ---------------------------------------------------------------------------------------------
-- Vehicle screens (frmEnvioComando, frmAtivaDesativaEntrada)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicao $$
CREATE PROCEDURE Qry_Dalredex_Evento_RetornaVeiculoUltimaPosicao(IN p_idVeiculo BIGINT)
BEGIN
    SELECT up.Data, up.DataGPS, LEAST(up.Velocidade, 255) AS `Km/h`, up.Satelites AS `Satélites`, up.Sinal,
           CONCAT_WS(' - ', up.Endereco, CONCAT_WS('/', up.Cidade, up.UF)) AS `Endereço`,
           up.Latitude, up.Longitude, up.idUltimaPosicao, up.MCC, up.MNC, up.LAC, up.CellId AS CellID
    FROM tbUltimaPosicao up
    WHERE up.idVeiculo = p_idVeiculo;
END $$

-- p_FlagTipo: 0 inputs, 1 outputs, NULL both; p_idVeiculo NULL: every vehicle of the user
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensor $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculosUltimoEstadoSensor(IN p_idUsuario BIGINT, IN p_idVeiculo BIGINT, IN p_FlagTipo TINYINT)
BEGIN
    SELECT c.Nome AS Cliente, st.Status, v.Frota, v.Placa, s.Data, LEAST(IFNULL(up.Velocidade, 0), 255) AS `Km/h`,
           s.Tipo, s.Nome,
           CASE WHEN s.Valor = 1 THEN cs.AcaoLigar ELSE cs.AcaoDesligar END AS Estado,
           s.Valor
    FROM tbSensorVeiculo s
    JOIN tbVeiculo v ON v.idVeiculo = s.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbCategoriaSensor cs ON cs.idCategoriaSensor = s.idCategoriaSensor
    LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    LEFT JOIN tbStatusVeiculo st ON st.idStatusVeiculo = v.idStatusVeiculo
    WHERE s.FlagAtivo = 1
      AND (p_idVeiculo IS NULL OR s.idVeiculo = p_idVeiculo)
      AND (p_FlagTipo IS NULL OR s.Tipo = IF(p_FlagTipo = 1, 'Saída', 'Entrada'))
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa, s.Tipo, s.Nome;
END $$

-- p_FlagSaida: 0 the inputs, 1 the outputs
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_RetornaSensores_Atuadores $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_RetornaSensores_Atuadores(IN p_idUsuario BIGINT, IN p_idVeiculo BIGINT, IN p_FlagSaida TINYINT, IN p_FlagTodos TINYINT)
BEGIN
    SELECT s.Nome AS Sensor, s.idSensorVeiculo AS idSensor
    FROM tbSensorVeiculo s
    WHERE s.idVeiculo = p_idVeiculo AND s.FlagAtivo = 1
      AND s.Tipo = IF(IFNULL(p_FlagSaida, 0) = 1, 'Saída', 'Entrada')
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, s.idVeiculo)
    ORDER BY s.Nome;
END $$

-- Trailer release (code 178 of frmEnvioComando): recorded for the vehicle's equipment like the
-- commands the Command_Manager stand-in records; answers the gateway's success text or "1|Erro: ...".
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_Comandos_DesengateCavalo $$
CREATE PROCEDURE Qry_Dalredex_Operacao_Comandos_DesengateCavalo(IN p_idVeiculo BIGINT, IN p_Valor INT, IN p_idUsuario BIGINT)
BEGIN
    DECLARE v_idEquipamento BIGINT DEFAULT NULL;
    DECLARE v_NumSerie VARCHAR(50) DEFAULT NULL;
    SELECT e.idEquipamento, e.NumSerie INTO v_idEquipamento, v_NumSerie
    FROM tbVeiculo v JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
    WHERE v.idVeiculo = p_idVeiculo LIMIT 1;
    IF v_idEquipamento IS NULL THEN
        SELECT CONCAT('1|Erro: veículo ', IFNULL(p_idVeiculo, ''), ' sem equipamento.') AS Retorno;
    ELSE
        INSERT INTO Comunicacao.tbOutboxStatus (NumSerie, idComando, Status, idEquipamento, idVeiculo, idUsuario, Usuario,
                                                NomeComando, CategoriaComando, Parametros, idPrioridade, DataCadastro, DataStatus)
        SELECT v_NumSerie, 178, 0, v_idEquipamento, p_idVeiculo, p_idUsuario, u.Usuario,
               'DesengateCavalo', 'Comando', CONCAT('DesengateCavalo=', IFNULL(p_Valor, '')), '3', NOW(), NOW()
        FROM (SELECT 1) x LEFT JOIN tbUsuario u ON u.idUsuario = p_idUsuario;
        SELECT 'Comando Enviado ao Gateway com Sucesso!' AS Retorno;
    END IF;
END $$

-- ---------------------------------------------------------------------------------------------
-- Messages (frmEnvioMensagem): the free-text form of the equipment's client
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EnvioMensagem_RetornaIdFormularioEnvio $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EnvioMensagem_RetornaIdFormularioEnvio(IN p_IdEquipamento BIGINT)
BEGIN
    SELECT f.Indice AS IdFormularioEnvio
    FROM tbEquipamento e
    JOIN tbVeiculo v ON v.idEquipamento = e.idEquipamento AND v.FakeDelete = 0
    JOIN tbFormulario f ON (f.idCliente = v.idCliente OR f.idCliente IS NULL) AND f.FakeDelete = 0
    WHERE e.idEquipamento = p_IdEquipamento AND f.Tipo = 'Texto'
    ORDER BY f.idCliente IS NULL, f.Indice
    LIMIT 1;
END $$

-- ---------------------------------------------------------------------------------------------
-- Batch commands (frmComandoLote)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_ComandoLote_RetornaComandoLote $$
CREATE PROCEDURE Qry_Dalredex_Operacao_ComandoLote_RetornaComandoLote()
BEGIN
    SELECT ItemLista, idConteudoAuxiliar FROM tbConteudoAuxiliar WHERE NomeLista = 'ComandoLote' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_ComandoLote_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Operacao_ComandoLote_RetornaGrid(IN p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, cl.Comando, 'Agendado' AS `Tipo de Envio`,
           DATE_FORMAT(IFNULL(cl.DataBloqueio, cl.DataDesbloqueio), '%d/%m/%Y %H:%i:%s') AS `Enviar Após`, u.Nome AS `Criado Por`,
           DATE_FORMAT(cl.DataCriacao, '%d/%m/%Y %H:%i:%s') AS `Data Criação`,
           IFNULL(DATE_FORMAT(cl.DataDesbloqueio, '%d/%m/%Y %H:%i:%s'), '') AS `Válido Até`, cl.idComandoLote AS idSistema
    FROM tbComandoLote cl
    JOIN tbVeiculo v ON v.idVeiculo = cl.idVeiculo
    JOIN tbCliente c ON c.idCliente = cl.idCliente
    LEFT JOIN tbUsuario u ON u.idUsuario = cl.idUsuario
    WHERE cl.FakeDelete = 0 AND fn_Dalredex_VeiculoVisivel(p_idUsuario, cl.idVeiculo)
    ORDER BY cl.DataCriacao DESC, v.Placa;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComando $$
CREATE PROCEDURE Qry_Dalredex_Operacao_ComandoLote_RetornaVeiculosSemComando(IN p_idUsuario BIGINT, IN p_idCliente BIGINT)
BEGIN
    SELECT v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, v.idVeiculo
    FROM tbVeiculo v
    WHERE v.idCliente = p_idCliente AND v.FakeDelete = 0 AND v.idEquipamento IS NOT NULL
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
      AND NOT EXISTS (SELECT 1 FROM tbComandoLote cl WHERE cl.idVeiculo = v.idVeiculo AND cl.FakeDelete = 0 AND cl.Status = 'Pendente')
    ORDER BY v.Placa;
END $$

-- Dates below year 1900 are the form's empty date (Nothing) and are kept as NULL
DROP PROCEDURE IF EXISTS Ins_Dalredex_Operacao_ComandoLote $$
CREATE PROCEDURE Ins_Dalredex_Operacao_ComandoLote(IN p_idUsuario BIGINT, IN p_idCliente BIGINT, IN p_Comando VARCHAR(100),
    IN p_DataBloqueio DATETIME, IN p_DataDesbloqueio DATETIME, IN p_Veiculos VARCHAR(4000))
BEGIN
    DECLARE v_Lista VARCHAR(4000) DEFAULT IFNULL(p_Veiculos, '');
    DECLARE v_Item VARCHAR(30);
    WHILE LOCATE(';', v_Lista) > 0 DO
        SET v_Item = TRIM(SUBSTRING_INDEX(v_Lista, ';', 1));
        SET v_Lista = SUBSTRING(v_Lista, LOCATE(';', v_Lista) + 1);
        IF v_Item <> '' THEN
            INSERT INTO tbComandoLote (idCliente, idVeiculo, Comando, DataBloqueio, DataDesbloqueio, idUsuario)
            VALUES (p_idCliente, CAST(v_Item AS UNSIGNED), p_Comando,
                    IF(YEAR(p_DataBloqueio) < 1900, NULL, p_DataBloqueio),
                    IF(YEAR(p_DataDesbloqueio) < 1900, NULL, p_DataDesbloqueio), p_idUsuario);
        END IF;
    END WHILE;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Operacao_ComandoLote_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Operacao_ComandoLote_AtualizaRegistro(IN p_idComandoLote BIGINT, IN p_idUsuario BIGINT, IN p_idCliente BIGINT,
    IN p_Comando VARCHAR(100), IN p_DataBloqueio DATETIME, IN p_DataDesbloqueio DATETIME, IN p_Veiculos VARCHAR(4000))
BEGIN
    UPDATE tbComandoLote
    SET idCliente = p_idCliente, Comando = p_Comando,
        DataBloqueio = IF(YEAR(p_DataBloqueio) < 1900, NULL, p_DataBloqueio),
        DataDesbloqueio = IF(YEAR(p_DataDesbloqueio) < 1900, NULL, p_DataDesbloqueio),
        idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
    WHERE idComandoLote = p_idComandoLote;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Operacao_ComandoLote_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Operacao_ComandoLote_ApagaRegistro(IN p_idComandoLote BIGINT, IN p_idUsuario BIGINT)
BEGIN
    UPDATE tbComandoLote SET FakeDelete = 1, idUsuarioAlteracao = p_idUsuario, DataAlteracao = NOW()
    WHERE idComandoLote = p_idComandoLote;
END $$

-- ---------------------------------------------------------------------------------------------
-- Driver to vehicle links (frmAssociarMotoristaVeiculo); idCliente 0 = every client of the organisation
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_VinculaMotorista_RetornaVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Operacao_VinculaMotorista_RetornaVeiculos(IN p_idOrganizacao BIGINT, IN p_idCliente BIGINT)
BEGIN
    SELECT v.Placa, v.idVeiculo
    FROM tbVeiculo v JOIN tbCliente c ON c.idCliente = v.idCliente
    WHERE v.FakeDelete = 0 AND c.idOrganizacao = p_idOrganizacao AND (IFNULL(p_idCliente, 0) = 0 OR v.idCliente = p_idCliente)
    ORDER BY v.Placa;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_VinculaMotorista_RetornaMotorista $$
CREATE PROCEDURE Qry_Dalredex_Operacao_VinculaMotorista_RetornaMotorista(IN p_idOrganizacao BIGINT, IN p_idCliente BIGINT)
BEGIN
    SELECT m.Nome, m.idMotorista
    FROM tbMotorista m JOIN tbCliente c ON c.idCliente = m.idCliente
    WHERE m.FakeDelete = 0 AND c.idOrganizacao = p_idOrganizacao AND (IFNULL(p_idCliente, 0) = 0 OR m.idCliente = p_idCliente)
    ORDER BY m.Nome;
END $$

-- The links in force (no end date, or one still ahead); dates as dd/MM/yyyy, the typed table's 10 characters
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculos $$
CREATE PROCEDURE Qry_Dalredex_Operacao_VinculaMotorista_RetornaVinculos(IN p_idOrganizacao BIGINT, IN p_idCliente BIGINT)
BEGIN
    SELECT CONCAT(v.Placa, IF(v.Frota = '', '', CONCAT(' - ', v.Frota))) AS `Veículo`, m.Nome AS Motorista,
           DATE_FORMAT(mv.DataInicio, '%d/%m/%Y') AS `Data de Início`,
           IFNULL(DATE_FORMAT(mv.DataFim, '%d/%m/%Y'), '') AS `Data de Fim`,
           mv.idMotoristaVeiculo, mv.idVeiculo, mv.idMotorista
    FROM tbMotoristaVeiculo mv
    JOIN tbVeiculo v ON v.idVeiculo = mv.idVeiculo
    JOIN tbMotorista m ON m.idMotorista = mv.idMotorista
    JOIN tbCliente c ON c.idCliente = v.idCliente
    WHERE (mv.DataFim IS NULL OR mv.DataFim > NOW())
      AND c.idOrganizacao = p_idOrganizacao AND (IFNULL(p_idCliente, 0) = 0 OR v.idCliente = p_idCliente)
    ORDER BY mv.DataInicio DESC;
END $$

-- A vehicle has one driver at a time: the link in force is ended and the new one starts now
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_AssociaVeiculoMotorista $$
CREATE PROCEDURE Qry_Dalredex_Operacao_AssociaVeiculoMotorista(IN p_idVeiculo BIGINT, IN p_idMotorista BIGINT)
BEGIN
    UPDATE tbMotoristaVeiculo SET DataFim = NOW()
    WHERE idVeiculo = p_idVeiculo AND (DataFim IS NULL OR DataFim > NOW());
    INSERT INTO tbMotoristaVeiculo (idMotorista, idVeiculo, DataInicio) VALUES (p_idMotorista, p_idVeiculo, NOW());
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_CancelaAssociacaoVeiculoMotorista $$
CREATE PROCEDURE Qry_Dalredex_Operacao_CancelaAssociacaoVeiculoMotorista(IN p_idMotoristaVeiculo BIGINT)
BEGIN
    UPDATE tbMotoristaVeiculo SET DataFim = NOW() WHERE idMotoristaVeiculo = p_idMotoristaVeiculo;
END $$

-- ---------------------------------------------------------------------------------------------
-- Revision and maintenance (frmRevisaoManutencaoVeiculos)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_SolicitaRevMan_RetornaVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Operacao_SolicitaRevMan_RetornaVeiculos(IN p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Modelo, v.Cor,
           IFNULL((SELECT IF(r.Tipo = 'Revisão', 'Revisão Solicitada', 'Em Manutenção') FROM tbRevisaoManutencaoVeiculo r
                   WHERE r.idVeiculo = v.idVeiculo ORDER BY r.Data DESC, r.idRevisaoManutencaoVeiculo DESC LIMIT 1), sv.Status) AS Status,
           v.idVeiculo
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbStatusVeiculo sv ON sv.idStatusVeiculo = v.idStatusVeiculo
    WHERE fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Operacao_RevisaoManutencaoVeiculos_SolicitaRevisao $$
CREATE PROCEDURE Upd_Dalredex_Operacao_RevisaoManutencaoVeiculos_SolicitaRevisao(IN p_idVeiculo BIGINT, IN p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbRevisaoManutencaoVeiculo (idVeiculo, Tipo, idUsuario, Data) VALUES (p_idVeiculo, 'Revisão', p_idUsuario, NOW());
END $$

-- The vehicle also takes the status 'Manutenção'
DROP PROCEDURE IF EXISTS Upd_Dalredex_Operacao_RevisaoManutencaoVeiculos_InformaManutenca $$
CREATE PROCEDURE Upd_Dalredex_Operacao_RevisaoManutencaoVeiculos_InformaManutenca(IN p_idVeiculo BIGINT, IN p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbRevisaoManutencaoVeiculo (idVeiculo, Tipo, idUsuario, Data) VALUES (p_idVeiculo, 'Manutenção', p_idUsuario, NOW());
    UPDATE tbVeiculo v JOIN tbStatusVeiculo sv ON sv.Status = 'Manutenção'
    SET v.idStatusVeiculo = sv.idStatusVeiculo WHERE v.idVeiculo = p_idVeiculo;
END $$

-- ---------------------------------------------------------------------------------------------
-- Observations (frmInserirObservacao): idVeiculo 0 = every vehicle of the client the user sees
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Observacao $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Observacao(IN p_idVeiculo BIGINT, IN p_idCliente BIGINT, IN p_idUsuario BIGINT,
    IN p_DataHora DATETIME, IN p_Origem VARCHAR(50), IN p_Observacao VARCHAR(500))
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpObservacaoVeiculos;
    CREATE TEMPORARY TABLE tmpObservacaoVeiculos (idVeiculo BIGINT PRIMARY KEY);
    IF IFNULL(p_idVeiculo, 0) = 0 THEN
        INSERT INTO tmpObservacaoVeiculos
        SELECT v.idVeiculo FROM tbVeiculo v
        WHERE v.idCliente = p_idCliente AND v.FakeDelete = 0 AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo);
    ELSE
        INSERT INTO tmpObservacaoVeiculos VALUES (p_idVeiculo);
    END IF;
    INSERT INTO tbObservacaoVeiculo (idVeiculo, idUsuario, Observacao, Data, Origem)
    SELECT idVeiculo, p_idUsuario, p_Observacao, IFNULL(p_DataHora, NOW()), IFNULL(p_Origem, 'VEÍCULO') FROM tmpObservacaoVeiculos;
    UPDATE tbVeiculo v JOIN tmpObservacaoVeiculos t ON t.idVeiculo = v.idVeiculo SET v.Observacao = LEFT(p_Observacao, 150);
    DROP TEMPORARY TABLE tmpObservacaoVeiculos;
END $$

-- The panel of predefined messages: no user has one here (no table holds such panels)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Geral_InserirObservacao_ValidaPainelCustom $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Geral_InserirObservacao_ValidaPainelCustom(IN p_idUsuario BIGINT)
BEGIN
    SELECT 0 AS Validacao FROM tbUsuario WHERE idUsuario = p_idUsuario;
END $$

-- ---------------------------------------------------------------------------------------------
-- Counter-password (frmContraSenha)
-- ---------------------------------------------------------------------------------------------
-- SenhaEmbarcada '0' = the equipment has no embedded password
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_ContraSenha_RetornaSenhaEmbarcada $$
CREATE PROCEDURE Qry_Dalredex_Operacao_ContraSenha_RetornaSenhaEmbarcada(IN p_idVeiculo BIGINT)
BEGIN
    SELECT e.idEquipamento, e.NumSerie,
           IF(e.HabilitaContraSenha = 0 OR e.SenhaEmbarcada = '', '0', e.SenhaEmbarcada) AS SenhaEmbarcada, e.Modelo
    FROM tbVeiculo v JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
    WHERE v.idVeiculo = p_idVeiculo;
END $$

-- The unit's answer to the last counter-password request (XML Package/Data in tbInboxStatus.Mensagem)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_ContraSenha_RetornaContraSenha $$
CREATE PROCEDURE Qry_Dalredex_Operacao_ContraSenha_RetornaContraSenha(IN p_NumSerie VARCHAR(50))
BEGIN
    SELECT i.Mensagem
    FROM Comunicacao.tbInboxStatus i
    WHERE i.NumSerie = p_NumSerie AND i.idComando = 3 AND i.Mensagem IS NOT NULL
      AND i.DataCadastro >= IFNULL((SELECT MAX(o.DataCadastro) FROM Comunicacao.tbOutboxStatus o WHERE o.NumSerie = p_NumSerie AND o.idComando = 3), '1900-01-01')
    ORDER BY i.idInboxStatus DESC
    LIMIT 1;
END $$

-- ---------------------------------------------------------------------------------------------
-- Mirroring requests (frmSolicitarEspelhamento)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_Geral_RetornaTipoGR $$
CREATE PROCEDURE Qry_Dalredex_Operacao_Geral_RetornaTipoGR()
BEGIN
    SELECT ItemLista AS Tipo, CAST(ValorLista AS SIGNED) AS Indice FROM tbConteudoAuxiliar WHERE NomeLista = 'TipoGR' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_Geral_RetornaTipoSolicitacaoEspelhamento $$
CREATE PROCEDURE Qry_Dalredex_Operacao_Geral_RetornaTipoSolicitacaoEspelhamento()
BEGIN
    SELECT ItemLista AS Tipo, CAST(ValorLista AS SIGNED) AS Indice FROM tbConteudoAuxiliar WHERE NomeLista = 'TipoSolicitacaoEspelhamento' ORDER BY Ordem;
END $$

-- p_Status 1 ('Solicitar Espelhamento'): every vehicle of the user, with its request in force for the
-- chosen GR (Status '' when none); 2 ('Cancelar Solicitação'): only vehicles with a pending request.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_RetornaVeiculoGR $$
CREATE PROCEDURE Qry_Dalredex_Operacao_RetornaVeiculoGR(IN p_idUsuario BIGINT, IN p_idGerenciadoraRisco BIGINT, IN p_Status INT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor, IFNULL(g.Status, '') AS Status,
           g.idVeiculoGerenciadoraRiscoSeguradora, g.idGerenciadoraRisco, v.idVeiculo
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbVeiculoGerenciadoraRiscoSeguradora g ON g.idVeiculoGerenciadoraRiscoSeguradora = (
        SELECT g2.idVeiculoGerenciadoraRiscoSeguradora FROM tbVeiculoGerenciadoraRiscoSeguradora g2
        WHERE g2.idVeiculo = v.idVeiculo AND g2.idGerenciadoraRisco = IFNULL(p_idGerenciadoraRisco, 0)
          AND g2.Status IN ('Solicitado', 'Em Análise', 'Aceito')
        ORDER BY g2.idVeiculoGerenciadoraRiscoSeguradora DESC LIMIT 1)
    WHERE fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
      AND (IFNULL(p_Status, 1) <> 2 OR g.Status IN ('Solicitado', 'Em Análise'))
    ORDER BY c.Nome, v.Placa;
END $$

-- Positional call: GR, client, vehicle, user, may-send-commands, start, end, seven texts ('NULL'),
-- automatic flag, user again, acceptance flag. A request already in force is not repeated.
DROP PROCEDURE IF EXISTS Ins_Dalredex_Operacao_VeiculosEspelhamentoCliente $$
CREATE PROCEDURE Ins_Dalredex_Operacao_VeiculosEspelhamentoCliente(IN p_idGerenciadoraRisco BIGINT, IN p_idCliente BIGINT, IN p_idVeiculo BIGINT,
    IN p_idUsuario BIGINT, IN p_FlagEnviaComando TINYINT, IN p_DataInicio DATETIME, IN p_DataFim DATETIME,
    IN p_Seguradora VARCHAR(100), IN p_Texto2 VARCHAR(100), IN p_Texto3 VARCHAR(100), IN p_Texto4 VARCHAR(100),
    IN p_Texto5 VARCHAR(100), IN p_Texto6 VARCHAR(100), IN p_Texto7 VARCHAR(100),
    IN p_FlagAutomatico TINYINT, IN p_idUsuarioCadastro BIGINT, IN p_FlagAceite TINYINT)
BEGIN
    IF NOT EXISTS (SELECT 1 FROM tbVeiculoGerenciadoraRiscoSeguradora
                   WHERE idVeiculo = p_idVeiculo AND idGerenciadoraRisco = p_idGerenciadoraRisco
                     AND Status IN ('Solicitado', 'Em Análise', 'Aceito')) THEN
        INSERT INTO tbVeiculoGerenciadoraRiscoSeguradora (idVeiculo, idGerenciadoraRisco, Status, FlagEnviaComando, Seguradora,
                                                          DataSolicitacao, DataInicio, DataFim, idUsuarioSolicitacao)
        VALUES (p_idVeiculo, p_idGerenciadoraRisco, IF(IFNULL(p_FlagAceite, 0) = 1, 'Aceito', 'Solicitado'), IFNULL(p_FlagEnviaComando, 0),
                NULLIF(p_Seguradora, 'NULL'), NOW(), IF(IFNULL(p_FlagAceite, 0) = 1, IFNULL(p_DataInicio, NOW()), p_DataInicio), p_DataFim,
                IFNULL(p_idUsuario, p_idUsuarioCadastro));
    END IF;
END $$

-- Cancels a request (the row stays, as history, with Status 'Cancelado')
DROP PROCEDURE IF EXISTS Upd_Dalredex_Operacao_DesfazEspelhamentoVeiculoGR $$
CREATE PROCEDURE Upd_Dalredex_Operacao_DesfazEspelhamentoVeiculoGR(IN p_idVeiculoGerenciadoraRiscoSeguradora BIGINT, IN p_idUsuario BIGINT,
    IN p_Flag1 TINYINT, IN p_Flag2 TINYINT, IN p_idUsuarioAlteracao BIGINT)
BEGIN
    UPDATE tbVeiculoGerenciadoraRiscoSeguradora SET Status = 'Cancelado', DataFim = NOW()
    WHERE idVeiculoGerenciadoraRiscoSeguradora = p_idVeiculoGerenciadoraRiscoSeguradora;
END $$

-- ---------------------------------------------------------------------------------------------
-- Accepting, refusing and ending mirrorings (frmAceitarRecusarEncerrarEspelhamento)
-- p_Tipo 0: requests waiting for an answer; 3: mirrorings in force
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos $$
CREATE PROCEDURE Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos(IN p_idUsuario BIGINT, IN p_Tipo INT)
BEGIN
    SELECT g.FlagEnviaComando = 1 AS `Envia Comando`, c.Nome AS Cliente, gr.NomeFantasia AS `GR/Assoc`, g.Status,
           v.Frota, v.Placa, v.Marca, v.Modelo, IFNULL(sv.Status, '') AS `Status Veículo`,
           IF(v.PendenciaFinanceira = 1, 'Pendente', 'Em Dia') AS `Status Financeiro`,
           g.DataSolicitacao AS `Data de Solicitação`, IFNULL(g.Seguradora, '') AS Seguradora,
           g.idVeiculoGerenciadoraRiscoSeguradora
    FROM tbVeiculoGerenciadoraRiscoSeguradora g
    JOIN tbVeiculo v ON v.idVeiculo = g.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    JOIN tbGerenciadoraRisco gr ON gr.idGerenciadoraRisco = g.idGerenciadoraRisco
    LEFT JOIN tbStatusVeiculo sv ON sv.idStatusVeiculo = v.idStatusVeiculo
    WHERE fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
      AND IF(IFNULL(p_Tipo, 0) = 3, g.Status = 'Aceito', g.Status IN ('Solicitado', 'Em Análise'))
    ORDER BY g.DataSolicitacao, c.Nome, v.Placa;
END $$

-- p_Acao 1 accept (with the may-send-commands flag shown in the row), 2 refuse, 3 end
DROP PROCEDURE IF EXISTS Upd_Dalredex_Operacao_AceitaRecusaEncerraEspelhamento $$
CREATE PROCEDURE Upd_Dalredex_Operacao_AceitaRecusaEncerraEspelhamento(IN p_idVeiculoGerenciadoraRiscoSeguradora BIGINT, IN p_Acao INT,
    IN p_EnviaComando TINYINT, IN p_idUsuario BIGINT)
BEGIN
    UPDATE tbVeiculoGerenciadoraRiscoSeguradora
    SET Status = CASE p_Acao WHEN 1 THEN 'Aceito' WHEN 2 THEN 'Recusado' ELSE 'Encerrado' END,
        FlagEnviaComando = IF(p_Acao = 1, IFNULL(p_EnviaComando, 0), FlagEnviaComando),
        DataInicio = IF(p_Acao = 1, NOW(), DataInicio),
        DataFim = IF(p_Acao = 1, NULL, NOW())
    WHERE idVeiculoGerenciadoraRiscoSeguradora = p_idVeiculoGerenciadoraRiscoSeguradora
      AND p_Acao IN (1, 2, 3)
      AND Status IN (CASE WHEN p_Acao = 3 THEN 'Aceito' ELSE 'Solicitado' END, CASE WHEN p_Acao = 3 THEN 'Aceito' ELSE 'Em Análise' END);
END $$

-- ---------------------------------------------------------------------------------------------
-- Keypad groups (frmTrocaGrupoFormulario): the group numbers of the forms of the vehicle's client
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_Geral_RetornaGrupoMensagem $$
CREATE PROCEDURE Qry_Dalredex_Operacao_Geral_RetornaGrupoMensagem(IN p_idVeiculo BIGINT)
BEGIN
    SELECT DISTINCT CAST(f.GrupoOrigem AS CHAR) AS Grupo, f.GrupoOrigem AS GrupoMacro
    FROM tbVeiculo v JOIN tbFormulario f ON (f.idCliente = v.idCliente OR f.idCliente IS NULL) AND f.FakeDelete = 0
    WHERE v.idVeiculo = p_idVeiculo AND f.GrupoOrigem IS NOT NULL
    ORDER BY f.GrupoOrigem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupo $$
CREATE PROCEDURE Qry_Dalredex_Operacao_Geral_RetornaFormulariosGrupo(IN p_idVeiculo BIGINT, IN p_idGrupo INT)
BEGIN
    SELECT f.Indice AS `Índice`, f.Nome, f.Tipo
    FROM tbVeiculo v JOIN tbFormulario f ON (f.idCliente = v.idCliente OR f.idCliente IS NULL) AND f.FakeDelete = 0
    WHERE v.idVeiculo = p_idVeiculo AND f.GrupoOrigem = p_idGrupo
    ORDER BY f.Indice;
END $$

-- ---------------------------------------------------------------------------------------------
-- Macro upload (frmEmbarcarMacros): groups of forms (tbGrupo rows that hold forms)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EmbarcarMacros_RetornaGrupos $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EmbarcarMacros_RetornaGrupos(IN p_idOrganizacao BIGINT)
BEGIN
    SELECT g.Nome, g.idGrupo
    FROM tbGrupo g
    WHERE g.FakeDelete = 0 AND fnOperacao_ClienteDaOrganizacao(p_idOrganizacao, g.idCliente)
      AND EXISTS (SELECT 1 FROM tbGrupoFormulario gf WHERE gf.idGrupo = g.idGrupo AND gf.FakeDelete = 0)
    ORDER BY g.Nome;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EmbarcarMacros_RetornaFormularios $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EmbarcarMacros_RetornaFormularios(IN p_idGrupo BIGINT)
BEGIN
    SELECT f.Nome, f.Descricao AS DescricaoFormulario
    FROM tbGrupoFormulario gf JOIN tbFormulario f ON f.idFormulario = gf.idFormulario AND f.FakeDelete = 0
    WHERE gf.idGrupo = p_idGrupo AND gf.FakeDelete = 0
    ORDER BY gf.Ordem, f.Indice;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_EnviaFormulario_RetornaQtdeFormularios $$
CREATE PROCEDURE Qry_Dalredex_EnviaFormulario_RetornaQtdeFormularios(IN p_idGrupo BIGINT)
BEGIN
    SELECT COUNT(*) AS QtdeFormularios
    FROM tbGrupoFormulario gf JOIN tbFormulario f ON f.idFormulario = gf.idFormulario AND f.FakeDelete = 0
    WHERE gf.idGrupo = p_idGrupo AND gf.FakeDelete = 0;
END $$

-- Vehicles with a keypad; p_EmGPRS: last position by GPRS; p_PosAtualizada: position of the last hour
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EmbarcarMacros_RetornaVeiculos(IN p_idGrupo BIGINT, IN p_idUsuario BIGINT, IN p_EmGPRS TINYINT, IN p_PosAtualizada TINYINT)
BEGIN
    SELECT v.Frota, v.Placa, v.Modelo, sv.Status, e.Modelo AS ModeloEqpto, e.NumSerie, up.Data, v.idVeiculo,
           up.TipoTransmissao AS `Tipo Transmissão`, e.idEquipamento
    FROM tbVeiculo v
    JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento AND e.HabilitaTeclado = 1
    LEFT JOIN tbStatusVeiculo sv ON sv.idStatusVeiculo = v.idStatusVeiculo
    LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    WHERE fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
      AND (IFNULL(p_EmGPRS, 0) = 0 OR up.TipoTransmissao = 'GPRS')
      AND (IFNULL(p_PosAtualizada, 0) = 0 OR up.Data >= NOW() - INTERVAL 1 HOUR)
    ORDER BY v.Placa;
END $$

-- The forms of the group become the forms of the equipment, and the group its current one
DROP PROCEDURE IF EXISTS Qry_Dalredex_EquipamentoFormulario_ValidaAssociacaoFormulario $$
CREATE PROCEDURE Qry_Dalredex_EquipamentoFormulario_ValidaAssociacaoFormulario(IN p_idEquipamento BIGINT, IN p_idGrupo BIGINT)
BEGIN
    DELETE FROM tbEquipamentoFormulario WHERE idEquipamento = p_idEquipamento;
    INSERT INTO tbEquipamentoFormulario (idEquipamento, idFormulario, idGrupo)
    SELECT p_idEquipamento, gf.idFormulario, gf.idGrupo FROM tbGrupoFormulario gf WHERE gf.idGrupo = p_idGrupo AND gf.FakeDelete = 0;
    UPDATE tbEquipamento SET idGrupoFormularioAtual = p_idGrupo WHERE idEquipamento = p_idEquipamento;
END $$

-- Acknowledgements newer than the two baselines: what the unit sent back, or commands it confirmed
DROP PROCEDURE IF EXISTS Qry_Dalredex_EnvioMensagem_RetornoComandos $$
CREATE PROCEDURE Qry_Dalredex_EnvioMensagem_RetornoComandos(IN p_NumSerie VARCHAR(50), IN p_idInboxStatus BIGINT, IN p_idOutboxStatus BIGINT)
BEGIN
    SELECT i.idInboxStatus AS idStatus, i.idComando, i.Status, i.DataCadastro
    FROM Comunicacao.tbInboxStatus i
    WHERE i.NumSerie = p_NumSerie AND i.idInboxStatus > IFNULL(p_idInboxStatus, 0)
    UNION ALL
    SELECT o.idOutboxStatus, o.idComando, o.Status, o.DataStatus
    FROM Comunicacao.tbOutboxStatus o
    WHERE o.NumSerie = p_NumSerie AND o.idOutboxStatus > IFNULL(p_idOutboxStatus, 0) AND o.Status IN (3, 8, 9);
END $$

-- Positional call: user, vehicle, date, message, error flag
DROP PROCEDURE IF EXISTS InsLogEmbarqueMacros $$
CREATE PROCEDURE InsLogEmbarqueMacros(IN p_idUsuario BIGINT, IN p_idVeiculo BIGINT, IN p_Data DATETIME, IN p_Mensagem VARCHAR(1000), IN p_FlagErro TINYINT)
BEGIN
    INSERT INTO tbLogEmbarqueMacros (idUsuario, idVeiculo, Data, Mensagem, FlagErro)
    VALUES (p_idUsuario, p_idVeiculo, IFNULL(p_Data, NOW()), IFNULL(p_Mensagem, ''), IFNULL(p_FlagErro, 0));
END $$

-- ---------------------------------------------------------------------------------------------
-- Points of interest on the main map (0 = every organisation; 'TODOS' = every category)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_RetornaPontoInteresse $$
CREATE PROCEDURE Qry_Dalredex_Operacao_RetornaPontoInteresse(IN p_idOrganizacao BIGINT, IN p_Categoria VARCHAR(100))
BEGIN
    SELECT p.Latitude, p.Longitude, p.Descricao AS `Descrição`, p.Endereco AS `Endereço`, p.idPontoInteresse AS idSistema
    FROM tbPontoInteresse p
    JOIN tbCategoriaPontoInteresse cp ON cp.idCategoriaPontoInteresse = p.idCategoriaPontoInteresse
    WHERE p.FakeDelete = 0 AND fnOperacao_ClienteDaOrganizacao(p_idOrganizacao, p.idCliente)
      AND (IFNULL(p_Categoria, 'TODOS') IN ('', 'TODOS') OR cp.Categoria = p_Categoria)
    ORDER BY p.Descricao;
END $$

-- ---------------------------------------------------------------------------------------------
-- Users online (frmLogoffUsuario and the Consulta 'Usuários Online')
-- p_FlagRetornaTodos 0: only sessions in use; NULL/1: every session of the organisation
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaUsuariosOnline $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaUsuariosOnline(IN p_idUsuario BIGINT, IN p_FlagRetornaTodos TINYINT)
BEGIN
    SELECT u.Usuario AS `Usuário`, u.Nome, IFNULL(c.Nome, '') AS Cliente,
           IF(ul.Status = 1, IF(ul.ChaveAutenticacao = '99999', 'Encerrando', 'Online'), 'Offline') AS Status,
           ul.DataLogin AS `Data de Login`, ul.DataOperacao AS `Última Operação`, IFNULL(ul.Versao, '') AS `Versão`,
           u.idUsuario
    FROM tbUsuarioLogado ul
    JOIN tbUsuario u ON u.idUsuario = ul.idUsuario
    LEFT JOIN tbCliente c ON c.idCliente = u.idCliente
    JOIN tbUsuario eu ON eu.idUsuario = p_idUsuario
    WHERE (eu.FlagUsuarioInterno = 1 OR u.idOrganizacao = eu.idOrganizacao)
      AND (IFNULL(p_FlagRetornaTodos, 1) = 1 OR ul.Status = 1)
    ORDER BY ul.Status DESC, u.Nome;
END $$

-- Asks the session to end: its next check reads the key '99999' (Main.VerificaUsuarioLogado)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_DerrubaUsuarioOnline $$
CREATE PROCEDURE Qry_Dalredex_Operacao_DerrubaUsuarioOnline(IN p_idUsuario VARCHAR(50))
BEGIN
    UPDATE tbUsuarioLogado SET ChaveAutenticacao = '99999' WHERE idUsuario = CAST(p_idUsuario AS UNSIGNED) AND Status = 1;
END $$

-- ---------------------------------------------------------------------------------------------
-- Dedicated monitoring (frmCancelarMonitoramentoDedicado)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid(IN p_idOrganizacao BIGINT, IN p_idUsuario BIGINT, IN p_idRegistro BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Marca, v.Modelo, md.DataCriacao,
           IF(EXISTS (SELECT 1 FROM tbEvento ev WHERE ev.idVeiculo = v.idVeiculo AND ev.Status <> 'Concluído'), 'Sim', 'Não') AS FlagComEvento,
           IF(md.FlagMonitorarIgnicao = 1, 'Sim', 'Não') AS MonitorarIgn,
           IF(md.FlagMonitorarCercaAlvo = 1, 'Sim', 'Não') AS MonitorarCercaAlvo,
           IF(md.FlagMonitorarCercaUF = 1, 'Sim', 'Não') AS MonitorarCercaUF,
           IF(md.FlagVoltouComunicar = 1, 'Sim', 'Não') AS VoltouComunicar,
           IF(md.FlagParouComunicar = 1, 'Sim', 'Não') AS ParouComunicar,
           IF(md.FlagBloquearVeiculo = 1, 'Sim', 'Não') AS BloquearVeiculo,
           IF(md.FlagBloquearVeiculo = 1, DATE_FORMAT(md.HorarioBloquearVeiculo, '%H:%i'), '') AS HorarioBloquearVeiculo,
           IF(md.FlagDesbloquearVeiculo = 1, 'Sim', 'Não') AS DesBloquearVeiculo,
           IF(md.FlagDesbloquearVeiculo = 1, DATE_FORMAT(md.HorarioDesbloquearVeiculo, '%H:%i'), '') AS HorarioDesbloquearVeiculo,
           v.idVeiculo, md.idVeiculoMonitoramentoDedicado
    FROM tbVeiculoMonitoramentoDedicado md
    JOIN tbVeiculo v ON v.idVeiculo = md.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    WHERE md.FakeDelete = 0
      AND (IFNULL(p_idOrganizacao, 0) = 0 OR c.idOrganizacao = p_idOrganizacao)
      AND (IFNULL(p_idRegistro, 0) = 0 OR md.idVeiculoMonitoramentoDedicado = p_idRegistro)
    ORDER BY c.Nome, v.Placa;
END $$

-- Callers pass (id, vehicle, user) or (id, user, vehicle): only the id is relied on
DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_MonitoramentoDedicado_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_MonitoramentoDedicado_ApagaRegistro(IN p_idVeiculoMonitoramentoDedicado BIGINT, IN p_Param2 BIGINT, IN p_Param3 BIGINT)
BEGIN
    UPDATE tbVeiculoMonitoramentoDedicado SET FakeDelete = 1, DataExclusao = NOW()
    WHERE idVeiculoMonitoramentoDedicado = p_idVeiculoMonitoramentoDedicado;
    UPDATE tbVeiculo v SET v.FlagMonitoramentoDedicado = 0
    WHERE v.idVeiculo = (SELECT md.idVeiculo FROM tbVeiculoMonitoramentoDedicado md WHERE md.idVeiculoMonitoramentoDedicado = p_idVeiculoMonitoramentoDedicado)
      AND NOT EXISTS (SELECT 1 FROM tbVeiculoMonitoramentoDedicado md2 WHERE md2.idVeiculo = v.idVeiculo AND md2.FakeDelete = 0);
END $$

-- ---------------------------------------------------------------------------------------------
-- PGR item upload (frmEmbarcarItensPGR) and driver-list upload (frmEmbarcarListaMotorista)
-- Embarque columns: state of the last upload of that kind ('Pendente', 'Confirmado' or '').
-- ---------------------------------------------------------------------------------------------
DROP FUNCTION IF EXISTS fnOperacao_EstadoEmbarque $$
CREATE FUNCTION fnOperacao_EstadoEmbarque(p_idVeiculo BIGINT, p_Comandos VARCHAR(300)) RETURNS VARCHAR(20)
READS SQL DATA
BEGIN
    RETURN IFNULL((SELECT IF(o.Status IN (3, 8, 9), 'Confirmado', 'Pendente') FROM Comunicacao.tbOutboxStatus o
                   WHERE o.idVeiculo = p_idVeiculo AND FIND_IN_SET(o.NomeComando, p_Comandos)
                   ORDER BY o.idOutboxStatus DESC LIMIT 1), '');
END $$

-- The PGRs Cad_PGR_Embarcador_Regiao saves: tbGrupo rows with FlagPGR = 1 (40_cadastros2.sql), of the
-- organisation of their client
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaPGR $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaPGR(IN p_idOrganizacao BIGINT)
BEGIN
    SELECT p.Nome, p.idGrupo AS idSistema FROM tbGrupo p
    LEFT JOIN tbCliente c ON c.idCliente = p.idCliente
    WHERE p.FakeDelete = 0 AND p.FlagPGR = 1 AND (IFNULL(p_idOrganizacao, 0) = 0 OR c.idOrganizacao = p_idOrganizacao)
    ORDER BY p.Nome;
END $$

-- p_idGrupo: the PGR; its vehicles are in tbGrupoVeiculo, its temperature limits those of its temperature alert
-- (tbGrupoItemPGR, the lowest sensor first)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EmbarcarItensPGR_RetornaVeiculos(IN p_idGrupo BIGINT, IN p_idUsuario BIGINT)
BEGIN
    SELECT v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor,
           fnOperacao_EstadoEmbarque(v.idVeiculo, 'EnviaConfiguracaoIButtonSuntech,EnviaConfiguracaoCartaoTecladoSINNAIRFID') AS `Embarque de Motoristas`,
           fnOperacao_EstadoEmbarque(v.idVeiculo, 'EnviaFormulariosGrupo,EnviaDadosFormularios') AS `Embarque de Mensagens`,
           fnOperacao_EstadoEmbarque(v.idVeiculo, 'EnviaConfiguracaoTemperaturaCalamp') AS `Embarque de Temperaturas`,
           IFNULL((SELECT l.Status FROM tbEmbarqueCercaAlvoLote l WHERE l.idVeiculo = v.idVeiculo AND l.idPGR = p.idGrupo
                   ORDER BY l.idEmbarqueCercaAlvoLote DESC LIMIT 1), '') AS `Embarque de Cercas`,
           IFNULL(t.TempMinima, 0) AS TempMin, IFNULL(t.TempMaxima, 0) AS TempMax, v.idVeiculo
    FROM tbGrupo p
    JOIN tbGrupoVeiculo pv ON pv.idGrupo = p.idGrupo AND pv.FakeDelete = 0
    JOIN tbVeiculo v ON v.idVeiculo = pv.idVeiculo
    LEFT JOIN tbAlertaTemperatura t ON t.idAlertaTemperatura =
        (SELECT a.idAlertaTemperatura FROM tbGrupoItemPGR i JOIN tbAlertaTemperatura a ON a.idAlertaTemperatura = i.idRegistro
         WHERE i.idGrupo = p.idGrupo AND i.NomeTabela = 'tbAlertaTemperatura' AND i.FakeDelete = 0 AND a.FakeDelete = 0
         ORDER BY a.IndiceTemp, a.idAlertaTemperatura LIMIT 1)
    WHERE p.idGrupo = p_idGrupo AND p.FlagPGR = 1 AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY v.Placa;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Operacao_EmbarqueCercaAlvoLote $$
CREATE PROCEDURE Ins_Dalredex_Operacao_EmbarqueCercaAlvoLote(IN p_idPGR BIGINT, IN p_idVeiculo BIGINT, IN p_idUsuario BIGINT)
BEGIN
    INSERT INTO tbEmbarqueCercaAlvoLote (idPGR, idVeiculo, idUsuario) VALUES (p_idPGR, p_idVeiculo, p_idUsuario);
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaListas $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaListas(IN p_idOrganizacao BIGINT)
BEGIN
    SELECT l.Nome, l.idListaMotorista AS idSistema FROM tbListaMotorista l
    WHERE l.FakeDelete = 0 AND (IFNULL(p_idOrganizacao, 0) = 0 OR l.idOrganizacao = p_idOrganizacao)
    ORDER BY l.Nome;
END $$

-- p_idGrupo: the driver list; idGrupo goes back with each vehicle
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaVeiculos(IN p_idGrupo BIGINT, IN p_idUsuario BIGINT)
BEGIN
    SELECT v.Frota, v.Placa, v.Marca, v.Modelo, v.Cor,
           fnOperacao_EstadoEmbarque(v.idVeiculo, 'EnviaConfiguracaoIButtonSuntech,EnviaConfiguracaoCartaoTecladoSINNAIRFID') AS `Embarque de Motoristas`,
           fnOperacao_EstadoEmbarque(v.idVeiculo, 'EnviaFormulariosGrupo,EnviaDadosFormularios') AS `Embarque de Mensagens`,
           IFNULL((SELECT l.Status FROM tbEmbarqueCercaAlvoLote l WHERE l.idVeiculo = v.idVeiculo
                   ORDER BY l.idEmbarqueCercaAlvoLote DESC LIMIT 1), '') AS `Embarque de Cercas`,
           v.idVeiculo, lv.idListaMotorista AS idGrupo
    FROM tbListaMotoristaVeiculo lv
    JOIN tbVeiculo v ON v.idVeiculo = lv.idVeiculo
    WHERE lv.idListaMotorista = p_idGrupo AND lv.FakeDelete = 0 AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY v.Placa;
END $$

-- The iButton ids of the list's drivers (name cut to 64 characters)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaIbuttonCarta $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EmbarcarListaMotorista_RetornaIbuttonCarta(IN p_idGrupo BIGINT)
BEGIN
    SELECT m.Ibutton FROM tbListaMotoristaMotorista lm JOIN tbMotorista m ON m.idMotorista = lm.idMotorista AND m.FakeDelete = 0
    WHERE lm.idListaMotorista = p_idGrupo AND lm.FakeDelete = 0 AND m.Ibutton <> ''
    ORDER BY m.Nome;
END $$

DELIMITER ;
