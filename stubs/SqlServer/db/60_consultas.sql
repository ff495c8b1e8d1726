-- Stand-in for the SQL Server database of Dalredex (part of the SQL Server stand-in, stubs/SqlServer):
-- the query screens of the Consulta menu and of the vehicle pop-up menu (frmMatrizConsulta children),
-- frmTrocaStatus (vehicle status change / open service calls) and frmContatos (vehicle contacts).
-- Each procedure computes its rows from the tables; the pending lists read what the Command_Manager
-- stand-in records in Comunicacao.tbOutboxStatus (Status 0 = pending). Re-runnable.

USE Dalredex;

-- ---------------------------------------------------------------------------------------------
-- Tables
-- ---------------------------------------------------------------------------------------------

-- Contacts of a vehicle (frmContatos). The phone numbers are kept as DDD + number.
CREATE TABLE IF NOT EXISTS tbContatoVeiculo (
    idContato           BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    Nome                VARCHAR(100) NOT NULL,
    Cargo               VARCHAR(100) NOT NULL DEFAULT '',
    RG                  VARCHAR(20)  NOT NULL DEFAULT '',
    CPF                 VARCHAR(20)  NOT NULL DEFAULT '',
    DDD1                VARCHAR(3)   NOT NULL DEFAULT '',
    Telefone1           VARCHAR(15)  NOT NULL DEFAULT '',
    DDD2                VARCHAR(3)   NOT NULL DEFAULT '',
    Telefone2           VARCHAR(15)  NOT NULL DEFAULT '',
    Email               VARCHAR(200) NOT NULL DEFAULT '',
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuarioCriacao    BIGINT       NULL,
    idUsuarioAlteracao  BIGINT       NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DataAlteracao       DATETIME     NULL,
    KEY ix_tbContatoVeiculo (idVeiculo)
);

-- Sub-statuses of each vehicle status (frmTrocaStatus); FlagGerarEvento = 1: choosing it opens an alert.
CREATE TABLE IF NOT EXISTS tbSubStatusVeiculo (
    idSubStatus         INT          NOT NULL PRIMARY KEY,
    idStatusVeiculo     INT          NOT NULL,
    SubStatus           VARCHAR(100) NOT NULL,
    FlagGerarEvento     TINYINT(1)   NOT NULL DEFAULT 0,
    KEY ix_tbSubStatusVeiculo (idStatusVeiculo)
);

-- Service calls: one row per status change of a vehicle (Ins_..._TrocaStatusVeiculo). FlagAberto = 1 while
-- the vehicle stays in that status (any status but ESTÁVEL); the next change closes it.
CREATE TABLE IF NOT EXISTS tbChamadoVeiculo (
    idChamado           BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idStatusVeiculo     INT          NOT NULL,
    Observacao          VARCHAR(1000) NOT NULL DEFAULT '',
    DataAbertura        DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DataEncerramento    DATETIME     NULL,
    FlagAberto          TINYINT(1)   NOT NULL DEFAULT 1,
    DataFechamento      DATETIME     NULL,
    idUsuario           BIGINT       NULL,
    KEY ix_tbChamadoVeiculo (idVeiculo, FlagAberto)
);

CREATE TABLE IF NOT EXISTS tbChamadoSubStatus (
    idChamado           BIGINT       NOT NULL,
    idSubStatus         INT          NOT NULL,
    PRIMARY KEY (idChamado, idSubStatus)
);

-- Last values read from the vehicles' CAN bus, one row per reading (the newest per sensor is the current one).
CREATE TABLE IF NOT EXISTS tbSensorTelemetriaCAN (
    idSensorTelemetriaCAN BIGINT     NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    Data                DATETIME     NOT NULL,
    Sensor              VARCHAR(100) NOT NULL,
    Valor               VARCHAR(50)  NOT NULL,
    Unidade             VARCHAR(20)  NOT NULL DEFAULT '',
    KEY ix_tbSensorTelemetriaCAN (idVeiculo, Sensor, Data)
);

-- Batch fence uploads: tbEmbarqueCercaAlvoLote (50_operacao.sql; Status 'Pendente', ...).

-- ---------------------------------------------------------------------------------------------
-- Rows the lists need
-- ---------------------------------------------------------------------------------------------

-- The vehicle statuses frmTrocaStatus knows by id (it selects 7, 12, 10, 6 from the status text, so id 6
-- has to be REVISÃO).
INSERT INTO tbStatusVeiculo (idStatusVeiculo, Status) VALUES
    (6, 'REVISÃO'), (7, 'ESTÁVEL'), (10, 'OCORRÊNCIA'), (12, 'MANUTENÇÃO')
ON DUPLICATE KEY UPDATE Status = VALUES(Status);

INSERT IGNORE INTO tbSubStatusVeiculo (idSubStatus, idStatusVeiculo, SubStatus, FlagGerarEvento) VALUES
    (1, 7, 'Operação normal', 0),
    (2, 7, 'Retorno de manutenção', 0),
    (3, 6, 'Revisão do equipamento', 0),
    (4, 6, 'Verificação de sensores', 0),
    (5, 6, 'Troca de antena', 0),
    (6, 10, 'Roubo/Furto', 1),
    (7, 10, 'Acidente', 1),
    (8, 10, 'Pane mecânica', 0),
    (9, 12, 'Manutenção mecânica', 0),
    (10, 12, 'Manutenção elétrica', 0),
    (11, 12, 'Funilaria', 0);

-- The filter combos of Con_Veiculo_Sem_Comunicacao read the lists 'TipoIgnicao' (2 any, 1 on, 0 off) and
-- 'TempoSemComunicacao' (minutes) of tbConteudoAuxiliar (02_seed.sql).

DELIMITER $$

-- ---------------------------------------------------------------------------------------------
-- Helpers
-- ---------------------------------------------------------------------------------------------

-- Vehicles a user sees: fn_Dalredex_VeiculoVisivel (10_start.sql), the main grid's rule.

-- Minutes as "1d 02h05m"
DROP FUNCTION IF EXISTS fn60_Tempo $$
CREATE FUNCTION fn60_Tempo(p_Minutos BIGINT) RETURNS VARCHAR(30)
DETERMINISTIC
BEGIN
    IF p_Minutos IS NULL THEN RETURN NULL; END IF;
    RETURN CONCAT(FLOOR(p_Minutos / 1440), 'd ', LPAD(FLOOR(MOD(p_Minutos, 1440) / 60), 2, '0'), 'h',
                  LPAD(MOD(p_Minutos, 60), 2, '0'), 'm');
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Espelhamento_Pendente: mirroring requests in the chosen states
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaEspelhamentos $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaEspelhamentos(
    p_idUsuario BIGINT, p_EspelhamentoSolicitado INT, p_EmAnalise INT, p_EspelhadoComSucesso INT,
    p_Cancelado INT, p_Recusado INT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, gr.NomeFantasia AS `Gerenciadora de Risco`, e.Status,
           e.DataSolicitacao AS `Data Solicitação`, e.DataInicio AS `Data Início`, e.DataFim AS `Data Fim`,
           IF(e.FlagEnviaComando = 1, 'Sim', 'Não') AS `Envia Comando`, us.Nome AS `Solicitado Por`
    FROM tbVeiculoGerenciadoraRiscoSeguradora e
    JOIN tbVeiculo v ON v.idVeiculo = e.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    JOIN tbGerenciadoraRisco gr ON gr.idGerenciadoraRisco = e.idGerenciadoraRisco
    LEFT JOIN tbUsuario us ON us.idUsuario = e.idUsuarioSolicitacao
    WHERE fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
      AND ((IFNULL(p_EspelhamentoSolicitado, 0) = 1 AND e.Status = 'Solicitado')
        OR (IFNULL(p_EmAnalise, 0) = 1 AND e.Status = 'Em Análise')
        OR (IFNULL(p_EspelhadoComSucesso, 0) = 1 AND e.Status = 'Aceito')
        OR (IFNULL(p_Cancelado, 0) = 1 AND e.Status = 'Encerrado')
        OR (IFNULL(p_Recusado, 0) = 1 AND e.Status = 'Recusado'))
    ORDER BY c.Nome, v.Placa, e.DataSolicitacao;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Comando_Pendente, Con_Mensagem_Pendente, Con_Solicitacao_Posicao_Pendente,
-- Con_Troca_Grupo_Mensagem_Pendente, Con_Envio_Cerca_Pendente: pending commands of one category.
-- Fences reach the vehicles as batch uploads of a PGR's fences (frmEmbarcarItensPGR writes
-- tbEmbarqueCercaAlvoLote): for EnvioCerca the uploads not yet confirmed are listed too.
-- TrocaGrupoMensagem lists the group changes (AlteraGrupoFormularios, command 133).
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaComunicacaoEnvioVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaComunicacaoEnvioVeiculos(p_idUsuario BIGINT, p_CategoriaComando VARCHAR(30))
BEGIN
    SELECT Cliente, Frota, Placa, `Nº Série`, Comando, `Parâmetros`, `Usuário`, `Data Envio`,
           fn60_Tempo(TIMESTAMPDIFF(MINUTE, `Data Envio`, NOW())) AS `Tempo Pendente`
    FROM (
        SELECT c.Nome AS Cliente, v.Frota, v.Placa, o.NumSerie AS `Nº Série`, IFNULL(k.Descricao, o.NomeComando) AS Comando,
               o.Parametros AS `Parâmetros`, o.Usuario AS `Usuário`, o.DataCadastro AS `Data Envio`
        FROM Comunicacao.tbOutboxStatus o
        LEFT JOIN Comunicacao.tbComando k ON k.idComando = o.idComando
        JOIN tbVeiculo v ON v.idVeiculo = o.idVeiculo OR (o.idVeiculo IS NULL AND v.idEquipamento = o.idEquipamento AND v.FakeDelete = 0)
        JOIN tbCliente c ON c.idCliente = v.idCliente
        WHERE o.Status = 0
          AND (o.CategoriaComando = p_CategoriaComando OR (p_CategoriaComando = 'TrocaGrupoMensagem' AND o.idComando = 133))
          AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
        UNION ALL
        SELECT c.Nome, v.Frota, v.Placa, e.NumSerie, 'Embarque de Cercas do PGR', CONCAT('idPGR=', l.idPGR),
               us.Usuario, l.DataCriacao
        FROM tbEmbarqueCercaAlvoLote l
        JOIN tbVeiculo v ON v.idVeiculo = l.idVeiculo
        JOIN tbCliente c ON c.idCliente = v.idCliente
        LEFT JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
        LEFT JOIN tbUsuario us ON us.idUsuario = l.idUsuario
        WHERE p_CategoriaComando = 'EnvioCerca'
          AND l.Status = 'Pendente'
          AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ) t
    ORDER BY Cliente, Placa, `Data Envio`;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Veiculo_Com_Motorista / Con_Veiculo_Sem_Motorista: vehicles with / without a driver linked now
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculosComMotorista $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculosComMotorista(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, m.Nome AS Motorista, m.CPF, m.Telefone,
           mv.DataInicio AS `Data Associação`, up.Data AS `Última Comunicação`
    FROM tbMotoristaVeiculo mv
    JOIN tbMotorista m ON m.idMotorista = mv.idMotorista
    JOIN tbVeiculo v ON v.idVeiculo = mv.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    WHERE mv.DataFim IS NULL
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculosSemMotorista $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculosSemMotorista(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Marca, v.Modelo,
           CASE up.Ignicao WHEN 1 THEN 'Ligada' WHEN 0 THEN 'Desligada' END AS `Ignição`,
           up.Velocidade AS `Km/h`, up.Data AS `Última Comunicação`, up.Endereco AS `Endereço`, up.Cidade, up.UF
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    WHERE NOT EXISTS (SELECT 1 FROM tbMotoristaVeiculo mv WHERE mv.idVeiculo = v.idVeiculo AND mv.DataFim IS NULL)
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Veiculo_Revisao: vehicles in status REVISÃO, or whose latest revision/maintenance record
-- (tbRevisaoManutencaoVeiculo, Ope_Solicitar_Revisao) is a revision request newer than their last
-- status change (frmTrocaStatus).
-- Con_Veiculo_Manutencao: vehicles in status MANUTENÇÃO (Ope_Informar_Manutencao or frmTrocaStatus).
-- The status names compare without case or accents (Revisão = REVISÃO).
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculosRevisao $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculosRevisao(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Modelo, e.NumSerie AS `Nº Série`, e.Modelo AS Equipamento,
           s.Status, IFNULL(ch.DataAbertura, r.Data) AS `Data Solicitação`, ch.Observacao AS `Observação`,
           us.Nome AS `Usuário`, up.Data AS `Última Comunicação`
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbStatusVeiculo s ON s.idStatusVeiculo = v.idStatusVeiculo
    LEFT JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
    LEFT JOIN tbChamadoVeiculo ch ON ch.idVeiculo = v.idVeiculo AND ch.FlagAberto = 1
    LEFT JOIN tbRevisaoManutencaoVeiculo r ON r.idRevisaoManutencaoVeiculo =
              (SELECT x.idRevisaoManutencaoVeiculo FROM tbRevisaoManutencaoVeiculo x WHERE x.idVeiculo = v.idVeiculo
               ORDER BY x.Data DESC, x.idRevisaoManutencaoVeiculo DESC LIMIT 1)
    LEFT JOIN tbUsuario us ON us.idUsuario = IF(ch.idChamado IS NULL, r.idUsuario, ch.idUsuario)
    LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    WHERE (s.Status = 'REVISÃO'
           OR (r.Tipo = 'Revisão'
               AND NOT EXISTS (SELECT 1 FROM tbChamadoVeiculo y WHERE y.idVeiculo = v.idVeiculo AND y.DataAbertura > r.Data)))
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculosManutencao $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculosManutencao(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, v.Marca, v.Modelo, s.Status,
           IFNULL(ch.DataAbertura, (SELECT MAX(r.Data) FROM tbRevisaoManutencaoVeiculo r
                                    WHERE r.idVeiculo = v.idVeiculo AND r.Tipo = 'Manutenção')) AS `Data Início`,
           ch.DataEncerramento AS `Previsão de Término`, ch.Observacao AS `Observação`, us.Nome AS `Usuário`,
           up.Data AS `Última Comunicação`
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    JOIN tbStatusVeiculo s ON s.idStatusVeiculo = v.idStatusVeiculo
    LEFT JOIN tbChamadoVeiculo ch ON ch.idVeiculo = v.idVeiculo AND ch.FlagAberto = 1
    LEFT JOIN tbUsuario us ON us.idUsuario = ch.idUsuario
    LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    WHERE s.Status = 'MANUTENÇÃO'
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Eqpto_Portatil: vehicles with a portable tracker (p_idVeiculo 0 or NULL: all of them)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaPortateis $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaPortateis(p_idUsuario BIGINT, p_idVeiculo BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, e.NumSerie AS `Nº Série`, e.Modelo AS Equipamento,
           up.NivelBateria AS `Bateria (%)`, IF(up.Carregando = 1, 'Sim', 'Não') AS Carregando,
           up.Data AS `Última Comunicação`, up.Endereco AS `Endereço`, up.Cidade, up.UF
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
    LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    WHERE e.FlagPortatil = 1
      AND (IFNULL(p_idVeiculo, 0) = 0 OR v.idVeiculo = p_idVeiculo)
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Veiculo_Sem_Comunicacao and its filter combos
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_Geral_RetornaTipoIgnicao $$
CREATE PROCEDURE Qry_Dalredex_Consulta_Geral_RetornaTipoIgnicao()
BEGIN
    SELECT CAST(ValorLista AS INT) AS idIgnicao, ItemLista AS Tipo
    FROM tbConteudoAuxiliar WHERE NomeLista = 'TipoIgnicao' ORDER BY Ordem;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_Geral_RetornaTempoSemComunicacao $$
CREATE PROCEDURE Qry_Dalredex_Consulta_Geral_RetornaTempoSemComunicacao()
BEGIN
    SELECT CAST(ValorLista AS INT) AS ValorTempo, ItemLista AS Tempo
    FROM tbConteudoAuxiliar WHERE NomeLista = 'TempoSemComunicacao' ORDER BY Ordem;
END $$

-- p_FlagIgn: 2 (or NULL) any ignition, 1 on, 0 off; p_Tempo: minutes without a position. A vehicle that
-- never reported counts as silent when the ignition is not filtered.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculosSemComunicacaoPorTempo $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculosSemComunicacaoPorTempo(p_idUsuario BIGINT, p_FlagIgn INT, p_Tempo INT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, e.NumSerie AS `Nº Série`,
           CASE up.Ignicao WHEN 1 THEN 'Ligada' WHEN 0 THEN 'Desligada' END AS `Ignição`,
           up.Data AS `Última Comunicação`,
           fn60_Tempo(TIMESTAMPDIFF(MINUTE, up.Data, NOW())) AS `Tempo sem Comunicação`,
           up.Endereco AS `Endereço`, up.Cidade, up.UF
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
    LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    WHERE v.FlagAtivo = 1
      AND (up.Data IS NULL OR up.Data < NOW() - INTERVAL IFNULL(p_Tempo, 0) MINUTE)
      AND (IFNULL(p_FlagIgn, 2) NOT IN (0, 1) OR up.Ignicao = p_FlagIgn)
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, up.Data;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Intervalo_Comunicacao_Equipamento: interval between each tracker's last two positions
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaTempoPosicaoVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaTempoPosicaoVeiculos(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, e.NumSerie AS `Nº Série`, e.Modelo AS Equipamento,
           p.Data AS `Última Comunicação`, p.Anterior AS `Comunicação Anterior`,
           TIMESTAMPDIFF(MINUTE, p.Anterior, p.Data) AS `Intervalo (min)`,
           (SELECT COUNT(*) FROM tbPosicao x WHERE x.idVeiculo = v.idVeiculo AND x.Data >= NOW() - INTERVAL 1 DAY) AS `Posições 24h`
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
    LEFT JOIN (SELECT idVeiculo, Data, Anterior
               FROM (SELECT idVeiculo, Data, LAG(Data) OVER (PARTITION BY idVeiculo ORDER BY Data) AS Anterior,
                            ROW_NUMBER() OVER (PARTITION BY idVeiculo ORDER BY Data DESC) AS n
                     FROM tbPosicao) t
               WHERE n = 1) p ON p.idVeiculo = v.idVeiculo
    WHERE fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Ultima_Posicao
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculosUltimaPosicao $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculosUltimaPosicao(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, IFNULL(v.Segmento, c.Segmento) AS Segmento, v.Frota, v.Placa,
           up.Data AS `Última Comunicação`, up.DataGPS AS `Data GPS`,
           CASE up.Ignicao WHEN 1 THEN 'Ligada' WHEN 0 THEN 'Desligada' END AS `Ignição`,
           up.Velocidade AS `Km/h`, up.Latitude, up.Longitude, up.Endereco AS `Endereço`, up.Cidade, up.UF,
           up.TipoTransmissao AS `Comunicação`
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    WHERE fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Ultima_TelemetriaCAN: the newest value of each CAN sensor of each vehicle
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaSensorTelemetriaCAN $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaSensorTelemetriaCAN(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, s.Sensor, s.Valor, s.Unidade, s.Data
    FROM tbSensorTelemetriaCAN s
    JOIN tbVeiculo v ON v.idVeiculo = s.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    WHERE s.Data = (SELECT MAX(x.Data) FROM tbSensorTelemetriaCAN x WHERE x.idVeiculo = s.idVeiculo AND x.Sensor = s.Sensor)
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa, s.Sensor;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Veic_Pern_Seg: vehicles stopped (ignition off) inside a point of interest of their client
-- (or one shared by all clients)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculoPernoiteSeguro $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculoPernoiteSeguro(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, pi.Descricao AS `Local Seguro`, cp.Categoria,
           up.Data AS `Última Comunicação`,
           ROUND(ST_Distance_Sphere(POINT(up.Longitude, up.Latitude), POINT(pi.Longitude, pi.Latitude))) AS `Distância (m)`,
           up.Endereco AS `Endereço`, up.Cidade, up.UF
    FROM tbVeiculo v
    JOIN tbCliente c ON c.idCliente = v.idCliente
    JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
    JOIN tbPontoInteresse pi ON pi.FakeDelete = 0 AND (pi.idCliente IS NULL OR pi.idCliente = v.idCliente)
    LEFT JOIN tbCategoriaPontoInteresse cp ON cp.idCategoriaPontoInteresse = pi.idCategoriaPontoInteresse
    WHERE up.Ignicao = 0
      AND ST_Distance_Sphere(POINT(up.Longitude, up.Latitude), POINT(pi.Longitude, pi.Latitude)) <= pi.Raio
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY up.Data DESC;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Alerta_Aberto: alerts not concluded
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaAlerta $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaAlerta(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, ev.Descricao AS Alerta, ev.Prioridade, ev.Status,
           ev.DataCriacao AS Data, fn60_Tempo(TIMESTAMPDIFF(MINUTE, ev.DataCriacao, NOW())) AS `Tempo em Aberto`,
           ev.Endereco AS `Endereço`, us.Nome AS `Em Tratamento Por`
    FROM tbEvento ev
    JOIN tbVeiculo v ON v.idVeiculo = ev.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbUsuario us ON us.idUsuario = ev.idUsuarioTratamento
    WHERE ev.Status <> 'Concluído'
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa, ev.DataCriacao;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Mensagem_Nao_Lida: keypad messages in a period. p_idEquipamento 0: all trackers;
-- p_FlagLida 0/1: unread/read only, NULL: both; p_FlagTipo is not used (one kind of message).
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaMensagens $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaMensagens(
    p_idUsuario BIGINT, p_idEquipamento BIGINT, p_FlagTipo INT, p_FlagLida INT, p_DataInicio DATETIME, p_DataFim DATETIME)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, m.Mensagem, m.Conteudo AS `Conteúdo`, m.Data,
           IF(m.FlagLida = 1, 'Sim', 'Não') AS Lida
    FROM tbMensagemTeclado m
    JOIN tbVeiculo v ON v.idVeiculo = m.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    WHERE (IFNULL(p_idEquipamento, 0) = 0 OR m.idEquipamento = p_idEquipamento OR v.idEquipamento = p_idEquipamento)
      AND (p_FlagLida IS NULL OR m.FlagLida = p_FlagLida)
      AND m.Data BETWEEN IFNULL(p_DataInicio, '1900-01-01') AND IFNULL(p_DataFim, NOW() + INTERVAL 1 DAY)
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa, m.Data;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Chamado_Aberto and frmTrocaStatus
-- ---------------------------------------------------------------------------------------------
-- Tempo Restante: hours left until the expected end (negative: overdue; NULL: no end date).
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaChamadosAbertos $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaChamadosAbertos(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, s.Status,
           (SELECT GROUP_CONCAT(ss.SubStatus ORDER BY ss.idSubStatus SEPARATOR ', ')
              FROM tbChamadoSubStatus cs JOIN tbSubStatusVeiculo ss ON ss.idSubStatus = cs.idSubStatus
             WHERE cs.idChamado = ch.idChamado) AS `Sub-Status`,
           ch.Observacao AS `Observação`, ch.DataAbertura AS `Data Abertura`,
           ch.DataEncerramento AS `Previsão de Encerramento`,
           TIMESTAMPDIFF(HOUR, NOW(), ch.DataEncerramento) AS `Tempo Restante`,
           us.Nome AS `Usuário`, v.idVeiculo
    FROM tbChamadoVeiculo ch
    JOIN tbVeiculo v ON v.idVeiculo = ch.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    JOIN tbStatusVeiculo s ON s.idStatusVeiculo = ch.idStatusVeiculo
    LEFT JOIN tbUsuario us ON us.idUsuario = ch.idUsuario
    WHERE ch.FlagAberto = 1
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY ch.DataEncerramento DESC, c.Nome, v.Placa;
END $$

-- The statuses a vehicle can be put in (those with sub-statuses)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_TrocarStatus_RetornaStatus $$
CREATE PROCEDURE Qry_Dalredex_Operacao_TrocarStatus_RetornaStatus(p_idVeiculo BIGINT)
BEGIN
    SELECT s.idStatusVeiculo AS idStatus, s.Status
    FROM tbStatusVeiculo s
    WHERE s.FlagAtivo = 1
      AND EXISTS (SELECT 1 FROM tbSubStatusVeiculo ss WHERE ss.idStatusVeiculo = s.idStatusVeiculo)
    ORDER BY s.Status;
END $$

-- Sub-statuses of a status; Marcado = 1 for those of the vehicle's open call in that status
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatus $$
CREATE PROCEDURE Qry_Dalredex_Operacao_TrocarStatus_RetornaSubStatus(p_idStatus INT, p_idVeiculo BIGINT)
BEGIN
    SELECT ss.idSubStatus, ss.SubStatus, IF(ss.FlagGerarEvento = 1, 'Sim', 'Não') AS `Gerar Evento`,
           CAST(EXISTS (SELECT 1 FROM tbChamadoVeiculo ch
                        JOIN tbChamadoSubStatus cs ON cs.idChamado = ch.idChamado
                        WHERE ch.idVeiculo = p_idVeiculo AND ch.FlagAberto = 1
                          AND ch.idStatusVeiculo = ss.idStatusVeiculo AND cs.idSubStatus = ss.idSubStatus) AS INT) AS Marcado
    FROM tbSubStatusVeiculo ss
    WHERE ss.idStatusVeiculo = p_idStatus
    ORDER BY ss.idSubStatus;
END $$

-- Puts the vehicle in the status: closes its open call, opens a new one (closed at once for ESTÁVEL) with the
-- chosen sub-statuses ("3;8;"), and opens an alert for each chosen sub-status that generates one.
-- The expected end date is kept only for MANUTENÇÃO (the only status the form shows it for).
DROP PROCEDURE IF EXISTS Ins_Dalredex_Operacao_TrocaStatus_TrocaStatusVeiculo $$
CREATE PROCEDURE Ins_Dalredex_Operacao_TrocaStatus_TrocaStatusVeiculo(
    p_idVeiculo BIGINT, p_idUsuario BIGINT, p_idStatus INT, p_DataEncerramento DATETIME,
    p_SubStatus VARCHAR(1000), p_Observacao VARCHAR(1000))
BEGIN
    DECLARE v_Status VARCHAR(50);
    DECLARE v_idChamado BIGINT;
    DECLARE v_Lista VARCHAR(1000);
    DECLARE v_Item VARCHAR(20);

    SELECT Status INTO v_Status FROM tbStatusVeiculo WHERE idStatusVeiculo = p_idStatus;
    IF v_Status IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Status inválido.';
    END IF;

    UPDATE tbChamadoVeiculo SET FlagAberto = 0, DataFechamento = NOW()
    WHERE idVeiculo = p_idVeiculo AND FlagAberto = 1;

    UPDATE tbVeiculo SET idStatusVeiculo = p_idStatus WHERE idVeiculo = p_idVeiculo;

    INSERT INTO tbChamadoVeiculo (idVeiculo, idStatusVeiculo, Observacao, DataAbertura, DataEncerramento, FlagAberto, DataFechamento, idUsuario)
    VALUES (p_idVeiculo, p_idStatus, IFNULL(p_Observacao, ''), NOW(),
            IF(v_Status = 'MANUTENÇÃO', p_DataEncerramento, NULL),
            IF(v_Status = 'ESTÁVEL', 0, 1), IF(v_Status = 'ESTÁVEL', NOW(), NULL), p_idUsuario);
    SET v_idChamado = LAST_INSERT_ID();

    SET v_Lista = IFNULL(p_SubStatus, '');
    WHILE v_Lista <> '' DO
        SET v_Item = TRIM(SUBSTRING_INDEX(v_Lista, ';', 1));
        SET v_Lista = IF(LOCATE(';', v_Lista) > 0, SUBSTRING(v_Lista, LOCATE(';', v_Lista) + 1), '');
        IF v_Item <> '' THEN
            INSERT IGNORE INTO tbChamadoSubStatus (idChamado, idSubStatus)
            SELECT v_idChamado, idSubStatus FROM tbSubStatusVeiculo
            WHERE idSubStatus = CAST(v_Item AS INT) AND idStatusVeiculo = p_idStatus;
        END IF;
    END WHILE;

    INSERT INTO tbEvento (idVeiculo, Descricao, Status, Observacao, Prioridade)
    SELECT p_idVeiculo, LEFT(CONCAT(v_Status, ': ', ss.SubStatus), 100), 'Aberto', IFNULL(p_Observacao, ''), 'ALTA'
    FROM tbChamadoSubStatus cs JOIN tbSubStatusVeiculo ss ON ss.idSubStatus = cs.idSubStatus
    WHERE cs.idChamado = v_idChamado AND ss.FlagGerarEvento = 1;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Embarque_Cerca_Lote: batch fence uploads (idSistema = the upload's id, hidden)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculosembarqueCercaAlvoLote $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculosembarqueCercaAlvoLote(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, e.NumSerie AS `Nº Série`, l.idPGR AS PGR, l.Status,
           l.DataCriacao AS `Data Cadastro`, us.Nome AS `Usuário`, l.idEmbarqueCercaAlvoLote AS idSistema
    FROM tbEmbarqueCercaAlvoLote l
    JOIN tbVeiculo v ON v.idVeiculo = l.idVeiculo
    JOIN tbCliente c ON c.idCliente = v.idCliente
    LEFT JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
    LEFT JOIN tbUsuario us ON us.idUsuario = l.idUsuario
    WHERE fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa, l.DataCriacao DESC;
END $$

-- ---------------------------------------------------------------------------------------------
-- Con_Embarque_IButton: driver-list (iButton / RFID card) uploads the Command_Manager recorded
-- (idSistema = idOutboxStatus, hidden). Status 3, 8, 9: acknowledged by the unit.
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaVeiculosEmbarqueIButton $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaVeiculosEmbarqueIButton(p_idUsuario BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Frota, v.Placa, o.NumSerie AS `Nº Série`, IFNULL(k.Descricao, o.NomeComando) AS Comando,
           CASE WHEN o.Status = 0 THEN 'Pendente' WHEN o.Status IN (3, 8, 9) THEN 'Confirmado' ELSE 'Enviado' END AS Status,
           o.DataCadastro AS `Data Envio`, o.DataStatus AS `Data Status`, o.Usuario AS `Usuário`,
           o.idOutboxStatus AS idSistema
    FROM Comunicacao.tbOutboxStatus o
    LEFT JOIN Comunicacao.tbComando k ON k.idComando = o.idComando
    JOIN tbVeiculo v ON v.idVeiculo = o.idVeiculo OR (o.idVeiculo IS NULL AND v.idEquipamento = o.idEquipamento AND v.FakeDelete = 0)
    JOIN tbCliente c ON c.idCliente = v.idCliente
    WHERE o.NomeComando IN ('LimpaConfiguracaoIButtonSuntech', 'EnviaConfiguracaoIButtonSuntech',
                            'LimpaConfiguracaoCartaoTecladoSINNAIRFID', 'EnviaConfiguracaoCartaoTecladoSINNAIRFID')
      AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo)
    ORDER BY c.Nome, v.Placa, o.DataCadastro DESC;
END $$

-- ---------------------------------------------------------------------------------------------
-- Pop_Con_TrocaComunicacao: the vehicle's switches between transmission types (GPRS, satellite, ...),
-- from its position history. p_FlagTipoRetorno 0: every switch; otherwise only the latest one.
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaTrocaComunicacao $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaTrocaComunicacao(p_idVeiculo BIGINT, p_FlagTipoRetorno INT)
BEGIN
    DECLARE v_Limite BIGINT DEFAULT IF(IFNULL(p_FlagTipoRetorno, 0) = 0, 1000000000, 1);
    SELECT t.TipoTransmissao AS Tipo, t.Data, t.Anterior AS `Comunicação Anterior`, t.TipoTransmissao AS `Comunicação Atual`,
           t.Endereco AS `Endereço`, t.Cidade, t.UF
    FROM (SELECT Data, TipoTransmissao, Endereco, Cidade, UF,
                 LAG(TipoTransmissao) OVER (ORDER BY Data, idPosicao) AS Anterior
          FROM tbPosicao WHERE idVeiculo = p_idVeiculo) t
    WHERE t.Anterior IS NOT NULL AND t.Anterior <> t.TipoTransmissao
    ORDER BY t.Data DESC
    LIMIT v_Limite;
END $$

-- ---------------------------------------------------------------------------------------------
-- Pop_Con_Contato_Veiculo (frmContatoVeiculo) and frmContatos
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaContatosVeiculos $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaContatosVeiculos(p_idVeiculo BIGINT)
BEGIN
    SELECT 'Contatos do Veículo' AS Tipo, ct.idContato, ct.Nome, ct.Cargo,
           IF(ct.Telefone1 = '', '', CONCAT('(', ct.DDD1, ') ', ct.Telefone1)) AS Telefone,
           IF(ct.Telefone2 = '', '', CONCAT('(', ct.DDD2, ') ', ct.Telefone2)) AS Celular,
           ct.Email AS `E-mail`, ct.RG, ct.CPF
    FROM tbContatoVeiculo ct
    WHERE ct.idVeiculo = p_idVeiculo AND ct.FakeDelete = 0
    ORDER BY ct.Nome;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_Contatos_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_Contatos_RetornaDados(p_IdContato BIGINT)
BEGIN
    SELECT idContato, idVeiculo, Nome, Cargo, RG, CPF, DDD1, Telefone1, DDD2, Telefone2, Email
    FROM tbContatoVeiculo WHERE idContato = p_IdContato AND FakeDelete = 0;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_Contatos $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_Contatos(
    p_IdUsuario BIGINT, p_IdVeiculo BIGINT, p_Nome VARCHAR(100), p_Cargo VARCHAR(100), p_RG VARCHAR(20), p_CPF VARCHAR(20),
    p_DDD1 VARCHAR(3), p_Telefone1 VARCHAR(15), p_DDD2 VARCHAR(3), p_Telefone2 VARCHAR(15), p_Email VARCHAR(200))
BEGIN
    INSERT INTO tbContatoVeiculo (idVeiculo, Nome, Cargo, RG, CPF, DDD1, Telefone1, DDD2, Telefone2, Email, idUsuarioCriacao)
    VALUES (p_IdVeiculo, p_Nome, IFNULL(p_Cargo, ''), IFNULL(p_RG, ''), IFNULL(p_CPF, ''), IFNULL(p_DDD1, ''),
            IFNULL(p_Telefone1, ''), IFNULL(p_DDD2, ''), IFNULL(p_Telefone2, ''), IFNULL(p_Email, ''), p_IdUsuario);
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Contatos_AtualizaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Contatos_AtualizaRegistro(
    p_IdContato BIGINT, p_IdUsuario BIGINT, p_IdVeiculo BIGINT, p_Nome VARCHAR(100), p_Cargo VARCHAR(100), p_RG VARCHAR(20),
    p_CPF VARCHAR(20), p_DDD1 VARCHAR(3), p_Telefone1 VARCHAR(15), p_DDD2 VARCHAR(3), p_Telefone2 VARCHAR(15), p_Email VARCHAR(200))
BEGIN
    UPDATE tbContatoVeiculo
    SET Nome = p_Nome, Cargo = IFNULL(p_Cargo, ''), RG = IFNULL(p_RG, ''), CPF = IFNULL(p_CPF, ''),
        DDD1 = IFNULL(p_DDD1, ''), Telefone1 = IFNULL(p_Telefone1, ''), DDD2 = IFNULL(p_DDD2, ''),
        Telefone2 = IFNULL(p_Telefone2, ''), Email = IFNULL(p_Email, ''),
        idUsuarioAlteracao = p_IdUsuario, DataAlteracao = NOW()
    WHERE idContato = p_IdContato AND FakeDelete = 0;
END $$

DROP PROCEDURE IF EXISTS Upd_Dalredex_Cadastro_Contatos_ApagaRegistro $$
CREATE PROCEDURE Upd_Dalredex_Cadastro_Contatos_ApagaRegistro(p_IdContato BIGINT, p_IdUsuario BIGINT)
BEGIN
    UPDATE tbContatoVeiculo SET FakeDelete = 1, idUsuarioAlteracao = p_IdUsuario, DataAlteracao = NOW()
    WHERE idContato = p_IdContato;
END $$

DELIMITER ;
